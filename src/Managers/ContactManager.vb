#Region "Imports"
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business
#End Region

Namespace Managers
    ''' <summary>
    ''' Every member is Shared and builds a SQL string for the contact table that is passed to
    ''' Common.DataHandler, so the class holds no state between calls. The fixed reads
    ''' (GetByPrimaryKey, GetAll, GetTable, CountAll, GetByPatient) skip rows whose data_state
    ''' equals DataState.Deleted. The *ByWhere methods send the caller's text unchanged, and Delete
    ''' removes the row itself.
    ''' </summary>
    Public NotInheritable Class ContactManager

#Region "Primary key Select"
        ''' <summary>
        ''' DataObjectMethodAttribute with Select and False lists this as a non-default select
        ''' method for data source designers such as ObjectDataSource.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey( _
            ByVal contact_id As Integer) As FENDAZA.Business.Contact

            Dim dt As DataTable
            Dim dr As DataRow

            Dim sql As New StringBuilder

            ' The key filter and the data_state filter are joined with AND, so a soft-deleted
            ' contact gives the same result as an id that does not exist.
            sql.Append("SELECT * FROM contact WHERE ")
            sql.Append(String.Format("contact_id = {0}", _
                FENDAZA.Common.Utility.ToSqlValue(contact_id)))
            sql.Append(String.Format(" AND data_state <> {0}", _
                FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' GetDataTable receives the finished statement text; the shown code adds no
            ' parameters.
            dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            ' Callers must check for Nothing, which covers both a missing id and a soft-deleted
            ' one; no exception is raised here.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only Rows(0) is mapped, so any further matching rows are ignored.
                dr = dt.Rows(0)
                Dim biz As FENDAZA.Business.Contact
                biz = New FENDAZA.Business.Contact
                ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere,
                ' and the column list again in Insert and Update. A new column has to be added in
                ' all five places. DataRow lookup by name ignores case, so "Contact_id" finds the
                ' contact_id column.
                biz.Contact_id = FENDAZA.Common.Utility.NullToZero(dr("Contact_id"))
                biz.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
                biz.Contact_date = FENDAZA.Common.Utility.NullToDate(dr("Contact_date"))
                ' Contact_time is kept as a string, apart from the Contact_date value, and
                ' GetByPatient sorts on both columns.
                biz.Contact_time = FENDAZA.Common.Utility.NullToString(dr("Contact_time"))
                biz.Contact_category_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_category_kbn"))
                biz.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
                biz.Advertise_id = FENDAZA.Common.Utility.NullToZero(dr("Advertise_id"))
                biz.Contact_media_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_media_kbn"))
                biz.Content = FENDAZA.Common.Utility.NullToString(dr("Content"))
                biz.Content_text = FENDAZA.Common.Utility.NullToString(dr("Content_text"))
                biz.Age = FENDAZA.Common.Utility.NullToZero(dr("Age"))
                biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
                Return biz
            End If

        End Function
#End Region

#Region "Select All rows"
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Contact)
            ' GetAll passes only the soft-delete filter to GetByWhere, with no ORDER BY, so the
            ' database decides the row order.
            Return GetByWhere(String.Format("data_state <> {0}", _
                FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "Select by Where"
        ''' <summary>
        ''' The where text is appended after " WHERE " as given, so it can also carry trailing
        ''' clauses such as ORDER BY, which GetByPatient relies on.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere( _
            ByVal whereSQL As String) As List(Of FENDAZA.Business.Contact)

            Dim dt As DataTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM contact")
            ' An empty string leaves out the WHERE clause and returns every row, soft-deleted ones
            ' included. Reading Length means a Nothing argument throws here instead of being
            ' treated as empty.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            ' The list starts empty and is returned even when no row matches, so callers get an
            ' empty list rather than Nothing.
            Dim bizTable As New List(Of FENDAZA.Business.Contact)
            For Each dr As DataRow In dt.Rows
                Dim biz As FENDAZA.Business.Contact
                biz = New FENDAZA.Business.Contact
                biz.Contact_id = FENDAZA.Common.Utility.NullToZero(dr("Contact_id"))
                biz.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
                biz.Contact_date = FENDAZA.Common.Utility.NullToDate(dr("Contact_date"))
                biz.Contact_time = FENDAZA.Common.Utility.NullToString(dr("Contact_time"))
                biz.Contact_category_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_category_kbn"))
                biz.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
                biz.Advertise_id = FENDAZA.Common.Utility.NullToZero(dr("Advertise_id"))
                biz.Contact_media_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_media_kbn"))
                biz.Content = FENDAZA.Common.Utility.NullToString(dr("Content"))
                biz.Content_text = FENDAZA.Common.Utility.NullToString(dr("Content_text"))
                biz.Age = FENDAZA.Common.Utility.NullToZero(dr("Age"))
                biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
                bizTable.Add(biz)
            Next

            Return bizTable

        End Function
#End Region

#Region "Select All rows as UW strongly typed table"
        ''' <summary>
        ''' GetTable is the typed-table form of GetAll: same soft-delete filter, with the result
        ''' built by GetTableByWhere.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As ContactTable
            Return GetTableByWhere(String.Format("data_state <> {0}", _
                FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "Select by Where as UW strongly typed table"
        ''' <summary>
        ''' It runs the same query as GetByWhere, but the rows are copied into a ContactTable
        ''' instead of Business.Contact objects.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere( _
            ByVal whereSQL As String) As ContactTable

            Dim dt As DataTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM contact")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            Dim uwTable As New ContactTable
            For Each dr As DataRow In dt.Rows
                Dim uw As ContactRow
                ' NewContactRow creates a row with the table's schema, but the row only joins the
                ' table when AddContactRow is called below.
                uw = uwTable.NewContactRow()
                uw.Contact_id = FENDAZA.Common.Utility.NullToZero(dr("Contact_id"))
                uw.Patient_id = FENDAZA.Common.Utility.NullToZero(dr("Patient_id"))
                uw.Contact_date = FENDAZA.Common.Utility.NullToDate(dr("Contact_date"))
                uw.Contact_time = FENDAZA.Common.Utility.NullToString(dr("Contact_time"))
                uw.Contact_category_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_category_kbn"))
                uw.Treatment_id = FENDAZA.Common.Utility.NullToZero(dr("Treatment_id"))
                uw.Advertise_id = FENDAZA.Common.Utility.NullToZero(dr("Advertise_id"))
                uw.Contact_media_kbn = FENDAZA.Common.Utility.NullToZero(dr("Contact_media_kbn"))
                uw.Content = FENDAZA.Common.Utility.NullToString(dr("Content"))
                uw.Content_text = FENDAZA.Common.Utility.NullToString(dr("Content_text"))
                uw.Age = FENDAZA.Common.Utility.NullToZero(dr("Age"))
                uw.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
                uw.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
                uw.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
                uw.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
                uw.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
                uw.Data_state = FENDAZA.Common.Utility.NullToZero(dr("Data_state"))
                uwTable.AddContactRow(uw)
            Next

            Return uwTable

        End Function
#End Region

#Region "Insert"
        ''' <summary>
        ''' Insert with True marks this as the default insert method for data source designers. It
        ''' takes a Models.Contact, while the read methods return Business.Contact.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert( _
            ByVal biz As FENDAZA.Models.Contact)

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database. The exception message is the text of BrokenRulesList.
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException( _
                    biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' The column list must stay in the same order as the values appended below. contact_id
            ' is written explicitly, so the caller must set it first, for example from GetNewID.
            sql.Append("INSERT INTO contact (")
            sql.Append("contact_id")
            sql.Append(",patient_id")
            sql.Append(",contact_date")
            sql.Append(",contact_time")
            sql.Append(",contact_category_kbn")
            sql.Append(",treatment_id")
            sql.Append(",advertise_id")
            sql.Append(",contact_media_kbn")
            sql.Append(",content")
            sql.Append(",content_text")
            sql.Append(",age")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Only the first value is appended without a leading comma; each later one is prefixed
            ' with ", " so the list lines up with the columns.
            sql.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Contact_id))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Patient_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_date)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_time)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_category_kbn)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Advertise_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_media_kbn)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Content)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Content_text)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Age)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
            sql.Append(String.Concat(", ", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
            sql.Append(")")

            ' The statement is sent to DataHandler.Insert, and the shown code returns nothing to
            ' the caller.
            FENDAZA.Common.DataHandler.Insert(sql.ToString())

        End Sub
#End Region

#Region "Update"
        ''' <summary>
        ''' Update with True marks this as the default update method; the object must carry every
        ''' column, not only the changed ones.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update( _
            ByVal biz As FENDAZA.Models.Contact)

            ' The same IsValid check as Insert, which throws before any SQL runs.
            If Not biz.IsValid Then
                Throw New FENDAZA.Common.InvalidBusinessObjectException( _
                    biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            ' SET covers every column except contact_id, which is used only in WHERE. create_date
            ' and create_user_id are overwritten too, so the object must still hold their stored
            ' values.
            sql.Append("UPDATE contact SET ")
            ' AppendLine puts a line break after each assignment, which SQL treats as whitespace.
            ' The commas lead each following line, so the first assignment needs none.
            sql.AppendLine(String.Format("patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", contact_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_date)))
            sql.AppendLine(String.Format(", contact_time = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_time)))
            sql.AppendLine(String.Format(", contact_category_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_category_kbn)))
            sql.AppendLine(String.Format(", treatment_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Treatment_id)))
            sql.AppendLine(String.Format(", advertise_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Advertise_id)))
            sql.AppendLine(String.Format(", contact_media_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_media_kbn)))
            sql.AppendLine(String.Format(", content = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Content)))
            sql.AppendLine(String.Format(", content_text = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Content_text)))
            sql.AppendLine(String.Format(", age = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Age)))
            sql.AppendLine(String.Format(", base_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
            ' The WHERE matches on contact_id alone with no data_state condition, so a
            ' soft-deleted row is updated as well.
            sql.Append(String.Format(" WHERE contact_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Contact_id)))

            FENDAZA.Common.DataHandler.Update(sql.ToString())

        End Sub
#End Region

#Region "Delete"
        ''' <summary>
        ''' This removes the row outright by key, whatever its data_state, while the read methods
        ''' only hide rows marked Deleted.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete( _
            ByVal contact_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM contact WHERE ")
            sql.Append(String.Format("contact_id = {0}", _
                FENDAZA.Common.Utility.ToSqlValue(contact_id)))

            FENDAZA.Common.DataHandler.Delete(sql.ToString())

        End Sub
#End Region

#Region "Delete By Where"
        ''' <summary>
        ''' Unlike the select and count methods, this does not check for an empty string, so
        ''' whereSQL is always placed after " WHERE ". Its text decides which rows are physically
        ''' removed.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere( _
            ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM contact")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            FENDAZA.Common.DataHandler.Delete(sql.ToString())

        End Sub
#End Region

#Region "Count All"
        ''' <summary>
        ''' CountAll applies the same soft-delete filter as GetAll, so its result equals
        ''' GetAll().Count for the same data.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", _
                FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
#End Region

#Region "Count By Where"
        ''' <summary>
        ''' The count comes from loading every matching row and returning Rows.Count, not from a
        ''' COUNT query. The empty-string rule is the same as GetByWhere: no WHERE, so every row is
        ''' counted, deleted ones included.
        ''' </summary>
        Public Shared Function CountByWhere( _
            ByVal whereSQL As String) As Integer

            Dim dt As DataTable

            Dim sql As New StringBuilder
            ' The trailing space here plus the leading space of " WHERE " gives two spaces, which
            ' SQL ignores.
            sql.Append("SELECT * FROM contact ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString())

            Return dt.Rows.Count

        End Function
#End Region

#Region "Get New ID"
        ''' <summary>
        ''' PostgreSQL NEXTVAL advances contact_contact_id_seq and returns the new value. Each call
        ''' uses up a number even if no insert follows, so ids can have gaps. The scalar is
        ''' converted with CInt.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('contact_contact_id_seq')")
            ' GetScalar returns the single value of the one-row, one-column result.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

        ''' <summary>
        ''' The filter text is built here and handed to GetByWhere. For patient_id 42 it reads
        ''' "patient_id = 42 AND data_state &lt;&gt; '…' ORDER BY contact_date,contact_time". The
        ''' ORDER BY works only because GetByWhere appends whereSQL at the very end of the
        ''' statement.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatient( _
            ByVal patient_id As Integer) As List(Of FENDAZA.Business.Contact)

            Dim sql As New StringBuilder
            ' patient_id is formatted directly as an integer instead of going through ToSqlValue
            ' as the other key filters do.
            sql.Append(String.Format("patient_id = {0}", patient_id))
            ' The ToSqlValue result is wrapped in single quotes here. The rows are sorted by date,
            ' then by the time string within one date.
            sql.Append(String.Format(" AND data_state <> '{0}' ORDER BY contact_date,contact_time", _
                FENDAZA.Common.Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return GetByWhere(sql.ToString())

        End Function

    End Class
End Namespace
