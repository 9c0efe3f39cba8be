Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports System.ComponentModel
Imports System.Text

Namespace Managers

''' <summary>
''' Reads and writes rows of the contact_template table by building SQL text and passing it to
''' DataHandler, then copying each returned row column by column into Business.Contact_template
''' objects or a typed Contact_templateTable. GetAll, GetTable and CountAll add a filter that hides
''' rows whose data_state is Deleted, then delegate to their ByWhere variants, which add a WHERE
''' clause only when given non-empty text. Insert and Update take a Models.Contact_template, reject
''' it when IsValid is false, and write every column. Insert stores whatever id the object carries,
''' so the id must be set beforehand, for example from GetNewID. All members are shared and no state
''' is kept between calls.
''' </summary>
Public NotInheritable Class Contact_templateManager

    ''' <summary>
    ''' The constructor does nothing because every member is shared.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The attribute lets the ObjectDataSource designer offer this method as a select source; False
    ''' means it is not the default select method.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal contact_template_id As Integer) As Business.Contact_template

        Dim sbSQL As New StringBuilder

        sbSQL.Append("SELECT * FROM contact_template WHERE ")
        ' The id is formatted through ToSqlValue and written directly into the statement text, so
        ' the whole query goes to DataHandler as a single string.
        sbSQL.Append(String.Format("contact_template_id = {0}", Utility.ToSqlValue(contact_template_id)))
        ' A row marked Deleted counts as absent here, so its id returns Nothing just like an id
        ' that does not exist.
        sbSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
        ' Callers must check for Nothing, since a missing row produces no exception.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, because a match on the key is expected to be unique.
        Dim dr As DataRow = dt.Rows(0)
        Dim obj As New Business.Contact_template

        ' The Utility helpers turn DBNull into zero, an empty string or a default date, so a NULL
        ' column never throws.
        obj.Contact_template_id = Utility.NullToZero(dr("Contact_template_id"))
        obj.Contact_template_name = Utility.NullToString(dr("Contact_template_name"))
        ' CType to an enum does not check the value, so a stored number with no ContactCategory
        ' member still comes through as that number.
        obj.Contact_category_kbn = CType(Utility.NullToZero(dr("Contact_category_kbn")), ContactCategory)
        obj.Content = Utility.NullToString(dr("Content"))
        obj.Content_text = Utility.NullToString(dr("Content_text"))
        obj.Seq = Utility.NullToZero(dr("Seq"))
        obj.Base_id = Utility.NullToZero(dr("Base_id"))
        obj.Create_date = Utility.NullToDate(dr("Create_date"))
        obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        obj.Update_date = Utility.NullToDate(dr("Update_date"))
        obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        obj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

        Return obj

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Contact_template)

        ' The filter text contains no WHERE keyword because GetByWhere adds it.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL is inserted verbatim after WHERE. An empty string returns every row, deleted ones
    ''' included. Nothing throws on .Length. Trailing clauses also work: passing "seq &gt; 0 ORDER
    ''' BY seq" produces "... WHERE seq &gt; 0 ORDER BY seq".
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Contact_template)

        Dim sbSQL As New StringBuilder
        sbSQL.Append("SELECT * FROM contact_template")
        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
        Dim list As New List(Of Business.Contact_template)

        ' An empty result gives an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows

            Dim obj As New Business.Contact_template

            ' These mapping lines repeat those in GetByPrimaryKey and GetTableByWhere, so a new
            ' column has to be added in all three places.
            obj.Contact_template_id = Utility.NullToZero(dr("Contact_template_id"))
            obj.Contact_template_name = Utility.NullToString(dr("Contact_template_name"))
            obj.Contact_category_kbn = CType(Utility.NullToZero(dr("Contact_category_kbn")), ContactCategory)
            obj.Content = Utility.NullToString(dr("Content"))
            obj.Content_text = Utility.NullToString(dr("Content_text"))
            obj.Seq = Utility.NullToZero(dr("Seq"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            obj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            list.Add(obj)

        Next

        Return list

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Contact_templateTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' This is the same query logic as GetByWhere, but it fills a typed table, which suits data
    ''' binding.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Contact_templateTable

        Dim sbSQL As New StringBuilder
        sbSQL.Append("SELECT * FROM contact_template")
        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
        Dim tbl As New Contact_templateTable

        For Each dr As DataRow In dt.Rows

            ' The row is created by the table so that it has the table's schema. It is not part of
            ' the table until AddContact_templateRow is called.
            Dim row As Contact_templateRow = tbl.NewContact_templateRow()

            row.Contact_template_id = Utility.NullToZero(dr("Contact_template_id"))
            row.Contact_template_name = Utility.NullToString(dr("Contact_template_name"))
            row.Contact_category_kbn = CType(Utility.NullToZero(dr("Contact_category_kbn")), ContactCategory)
            row.Content = Utility.NullToString(dr("Content"))
            row.Content_text = Utility.NullToString(dr("Content_text"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            tbl.AddContact_templateRow(row)

        Next

        Return tbl

    End Function

    ''' <summary>
    ''' True marks this as the default insert method for ObjectDataSource binding.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Contact_template)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The exception message is the text of BrokenRulesList.
        If Not biz.IsValid Then
          Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sbSQL As New StringBuilder
        sbSQL.Append("INSERT INTO contact_template (")
        sbSQL.Append("contact_template_id")
        sbSQL.Append(",contact_template_name")
        sbSQL.Append(",contact_category_kbn")
        sbSQL.Append(",content")
        sbSQL.Append(",content_text")
        sbSQL.Append(",seq")
        sbSQL.Append(",base_id")
        sbSQL.Append(",create_date")
        sbSQL.Append(",create_user_id")
        sbSQL.Append(",update_date")
        sbSQL.Append(",update_user_id")
        sbSQL.Append(",data_state")
        sbSQL.Append(")")
        sbSQL.Append(" VALUES (")
        ' The id is written as supplied and is not generated here, so a zero or duplicate id
        ' reaches the database unchanged.
        sbSQL.Append(Utility.ToSqlValue(biz.Contact_template_id))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Contact_template_name))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Contact_category_kbn))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Content))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Content_text))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sbSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sbSQL.Append(")")

        DataHandler.Insert(sbSQL.ToString())

    End Sub

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Contact_template)

        ' Update applies the same validation gate as Insert.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sbSQL As New StringBuilder
        sbSQL.Append("UPDATE contact_template SET ")
        ' AppendLine puts each SET clause on its own line. The leading comma on each later clause
        ' keeps the list valid.
        sbSQL.AppendLine(String.Format("contact_template_name = {0}", Utility.ToSqlValue(biz.Contact_template_name)))
        sbSQL.AppendLine(String.Format(", contact_category_kbn = {0}", Utility.ToSqlValue(biz.Contact_category_kbn)))
        sbSQL.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue(biz.Content)))
        sbSQL.AppendLine(String.Format(", content_text = {0}", Utility.ToSqlValue(biz.Content_text)))
        sbSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sbSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are overwritten too, so the object must still carry the
        ' original creation values or they will be replaced.
        sbSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sbSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sbSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sbSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sbSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' contact_template_id appears only in the WHERE clause and is never changed by Update. If
        ' no row has that id, nothing is updated.
        sbSQL.Append(String.Format(" WHERE contact_template_id = {0}", Utility.ToSqlValue(biz.Contact_template_id)))

        DataHandler.Update(sbSQL.ToString())

    End Sub

    ''' <summary>
    ''' This physically removes the row, whereas the read methods only skip rows whose data_state is
    ''' Deleted.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal contact_template_id As Integer)

        Dim sbSQL As New StringBuilder
        sbSQL.Append("DELETE FROM contact_template WHERE ")
        sbSQL.Append(String.Format("contact_template_id = {0}", Utility.ToSqlValue(contact_template_id)))

        DataHandler.Delete(sbSQL.ToString())

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sbSQL As New StringBuilder
        sbSQL.Append("DELETE FROM contact_template")
        ' WHERE is always added here, unlike in the select methods, so whereSQL must hold a
        ' condition.
        sbSQL.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sbSQL.ToString())

    End Sub

    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' The count is taken by loading every matching row and reading Rows.Count, not by a COUNT
    ''' query.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sbSQL As New StringBuilder
        sbSQL.Append("SELECT * FROM contact_template ")
        If whereSQL.Length > 0 Then
            sbSQL.Append(" WHERE ")
            sbSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())

        Return dt.Rows.Count

    End Function

    Public Shared Function GetNewID() As Integer

        Dim sbSQL As New StringBuilder
        ' NEXTVAL advances the database sequence each time it is called, so a fetched id is used
        ' up even if the insert never happens.
        sbSQL.Append("SELECT NEXTVAL('contact_template_contact_template_id_seq')")

        Return CType(DataHandler.GetScalar(sbSQL.ToString()), Integer)

    End Function

    Public Shared Function GetNewSEQ() As Integer

        Dim sbSQL As New StringBuilder
        ' This gives one more than the highest seq among non-deleted rows. For example, if the
        ' live rows have seq 1, 2 and 5, the result is 6; with no live rows, COALESCE makes it 0 +
        ' 1 = 1. Deleted rows are ignored, so their seq values can be reused.
        sbSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM contact_template")
        sbSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return CType(DataHandler.GetScalar(sbSQL.ToString()), Integer)

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByContactCategoryKbn(ByVal contact_category_kbn As Common.Enums.ContactCategory) As List(Of Business.Contact_template)

        Dim sbSQL As New StringBuilder
        ' The condition is built without WHERE because GetByWhere adds it.
        sbSQL.Append(String.Format("contact_category_kbn = {0}", Utility.ToSqlValue(contact_category_kbn)))
        sbSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' ORDER BY is carried inside the where text and lands after the conditions, so the list
        ' comes back sorted by display order, unlike GetAll.
        sbSQL.Append(" ORDER BY seq")

        Dim list As List(Of Business.Contact_template) = GetByWhere(sbSQL.ToString())

        Return list

    End Function

End Class

End Namespace
