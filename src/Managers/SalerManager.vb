Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers

    ''' <summary>
    ''' This class is used to do CRUD task for the table - "saler".<br/>
    ''' </summary>
    Public NotInheritable Class SalerManager

#Region "GetByPrimaryKey"

        ''' <summary>
        ''' Get DataRow by primary key, which translated to an entity object.
        ''' </summary>
        ''' <returns>An entity object. Returns Nothing if the primary key not found.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal saler_id As Integer) As Saler
            ' Builds the SELECT with both the key and a data_state test, so a row whose data_state
            ' is the Deleted value is treated the same as a missing one and the caller gets
            ' Nothing.
            Dim sql As String
            Dim builder As StringBuilder = New StringBuilder

            builder.Append("SELECT * FROM saler WHERE ")
            builder.Append(String.Format("saler_id = {0}", Common.Utility.ToSqlValue(saler_id)))
            ' The Deleted enum value is passed through ToSqlValue and then wrapped in quotes. Any
            ' other query that must hide deleted rows (GetTable, GetValidAll, CountAll) repeats
            ' this same condition rather than sharing it.
            builder.Append(String.Format(" AND data_state <> '{0}'", Common.Utility.ToSqlValue(DataState.Deleted)))
            sql = builder.ToString()

            Dim table As DataTable
            table = DataHandler.GetDataTable(sql)
            ' No matching row, or only a deleted one, ends here with Nothing rather than an
            ' exception. Callers must test the result before using it.
            If table.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read. Any further rows the query might return are ignored.
            Dim row As DataRow = table.Rows(0)
            Dim obj As Saler = New Saler()
            ' Each column is read by name and passed through a NullTo* helper chosen by the
            ' property's type: integers, strings and dates. The same 19-column mapping is repeated
            ' in GetByWhere and GetTableByWhere, so a new column has to be added in all three
            ' places.
            obj.Saler_id = Common.Utility.NullToZero(row("Saler_id"))
            obj.Saler_name = Common.Utility.NullToString(row("Saler_name"))
            obj.Zipcode = Common.Utility.NullToString(row("Zipcode"))
            obj.Address1 = Common.Utility.NullToString(row("Address1"))
            obj.Address2 = Common.Utility.NullToString(row("Address2"))
            obj.Phone = Common.Utility.NullToString(row("Phone"))
            obj.Fax = Common.Utility.NullToString(row("Fax"))
            obj.Charge_section = Common.Utility.NullToString(row("Charge_section"))
            obj.Charge_name = Common.Utility.NullToString(row("Charge_name"))
            obj.Email_address = Common.Utility.NullToString(row("Email_address"))
            obj.Remark = Common.Utility.NullToString(row("Remark"))
            obj.Seq = Common.Utility.NullToZero(row("Seq"))
            obj.Expire_date = Common.Utility.NullToDate(row("Expire_date"))
            obj.Base_id = Common.Utility.NullToZero(row("Base_id"))
            obj.Create_date = Common.Utility.NullToDate(row("Create_date"))
            obj.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
            obj.Update_date = Common.Utility.NullToDate(row("Update_date"))
            obj.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
            ' The stored integer is cast straight to the DataState enum. A number with no matching
            ' member still converts and simply holds that value.
            obj.Data_state = CType(Common.Utility.NullToZero(row("Data_state")), DataState)

            Return obj
        End Function

#End Region

#Region "GetByWhere"

        ''' <summary>
        ''' Get entity object collection by specified condition, which same as where section in sql.
        ''' </summary>
        ''' <returns>A entity object collection.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Saler)
            ' The where text is appended verbatim after WHERE, so it can also carry a trailing
            ' ORDER BY, as GetAll and GetValidAll pass. This method adds no data_state filter of
            ' its own.
            Dim sql As String
            Dim builder As StringBuilder = New StringBuilder

            builder.Append("SELECT * FROM saler")

            ' An empty string selects every row of the table, deleted ones included. Passing
            ' Nothing fails here, because Length is read on a null reference.
            If whereSQL.Length > 0 Then        ' if query all, just ignore the where section
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            sql = builder.ToString()

            Dim table As DataTable
            table = DataHandler.GetDataTable(sql)

            ' The list is built in the order the rows come back from the query. An empty result
            ' gives an empty list, never Nothing.
            Dim list As List(Of Saler) = New List(Of Saler)()
            For Each row As DataRow In table.Rows
                Dim obj As Saler = New Saler()
                obj.Saler_id = Common.Utility.NullToZero(row("Saler_id"))
                obj.Saler_name = Common.Utility.NullToString(row("Saler_name"))
                obj.Zipcode = Common.Utility.NullToString(row("Zipcode"))
                obj.Address1 = Common.Utility.NullToString(row("Address1"))
                obj.Address2 = Common.Utility.NullToString(row("Address2"))
                obj.Phone = Common.Utility.NullToString(row("Phone"))
                obj.Fax = Common.Utility.NullToString(row("Fax"))
                obj.Charge_section = Common.Utility.NullToString(row("Charge_section"))
                obj.Charge_name = Common.Utility.NullToString(row("Charge_name"))
                obj.Email_address = Common.Utility.NullToString(row("Email_address"))
                obj.Remark = Common.Utility.NullToString(row("Remark"))
                obj.Seq = Common.Utility.NullToZero(row("Seq"))
                obj.Expire_date = Common.Utility.NullToDate(row("Expire_date"))
                obj.Base_id = Common.Utility.NullToZero(row("Base_id"))
                obj.Create_date = Common.Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Common.Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = CType(Common.Utility.NullToZero(row("Data_state")), DataState)
                list.Add(obj)
            Next

            Return list
        End Function

#End Region

#Region "GetTable"

        ''' <summary>
        ''' Get a strong typed DataTable SalerTable.
        ''' </summary>
        ''' <returns>A strong typed DataTable SalerTable.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As SalerTable
            ' Returns every row not marked Deleted, sorted by seq. For example, rows with seq 3, 1
            ' and 2 come back as 1, 2, 3.
            Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get a strong typed DataTable SalerTable.
        ''' </summary>
        ''' <returns>A strong typed DataTable SalerTable.</returns>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As SalerTable
            Dim sql As String
            Dim builder As StringBuilder = New StringBuilder

            builder.Append("SELECT * FROM saler")

            ' Same rules as GetByWhere: an empty string returns all rows with no filter, and any
            ' ORDER BY must be part of the passed text.
            If whereSQL.Length > 0 Then        ' if query all, just ignore the where section
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            sql = builder.ToString()

            Dim table As DataTable
            table = DataHandler.GetDataTable(sql)

            ' Fills a typed SalerTable instead of a List. This suits callers that bind to a
            ' DataTable, while the conversion from DataRow is the same as in GetByWhere.
            Dim result As SalerTable = New SalerTable()
            For Each row As DataRow In table.Rows
                ' NewSalerRow creates a row with the typed table's schema that is not yet
                ' attached. It only joins the result once AddSalerRow runs after all fields are
                ' set.
                Dim newRow As SalerRow = result.NewSalerRow()
                newRow.Saler_id = Common.Utility.NullToZero(row("Saler_id"))
                newRow.Saler_name = Common.Utility.NullToString(row("Saler_name"))
                newRow.Zipcode = Common.Utility.NullToString(row("Zipcode"))
                newRow.Address1 = Common.Utility.NullToString(row("Address1"))
                newRow.Address2 = Common.Utility.NullToString(row("Address2"))
                newRow.Phone = Common.Utility.NullToString(row("Phone"))
                newRow.Fax = Common.Utility.NullToString(row("Fax"))
                newRow.Charge_section = Common.Utility.NullToString(row("Charge_section"))
                newRow.Charge_name = Common.Utility.NullToString(row("Charge_name"))
                newRow.Email_address = Common.Utility.NullToString(row("Email_address"))
                newRow.Remark = Common.Utility.NullToString(row("Remark"))
                newRow.Seq = Common.Utility.NullToZero(row("Seq"))
                newRow.Expire_date = Common.Utility.NullToDate(row("Expire_date"))
                newRow.Base_id = Common.Utility.NullToZero(row("Base_id"))
                newRow.Create_date = Common.Utility.NullToDate(row("Create_date"))
                newRow.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
                newRow.Update_date = Common.Utility.NullToDate(row("Update_date"))
                newRow.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
                newRow.Data_state = CType(Common.Utility.NullToZero(row("Data_state")), DataState)
                result.AddSalerRow(newRow)
            Next

            Return result
        End Function

#End Region

#Region "Delete"

        ''' <summary>
        ''' Delete from database by primary key.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal saler_id As Integer)
            ' This is a physical DELETE, unlike the read methods, which only hide rows whose
            ' data_state is Deleted. The row is gone rather than flagged.
            Dim builder As StringBuilder = New StringBuilder
            builder.Append("DELETE FROM saler WHERE ")
            builder.Append(String.Format("saler_id = {0}", Common.Utility.ToSqlValue(saler_id)))

            DataHandler.Delete(builder.ToString())
            ' The cache for the Saler domain is invalidated only after DataHandler.Delete returns.
            ' If the statement throws, the exception skips this call and the cache is left as it
            ' was.
            Cache.Invalidate(FENDAZA.Common.Domains.Saler)
        End Sub

        ''' <summary>
        ''' Delete from database by whereSQL.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim builder As StringBuilder = New StringBuilder
            builder.Append("DELETE FROM saler")
            ' WHERE is always added and the caller's text follows it unchanged, so the condition
            ' alone decides which rows are removed. An empty string leaves nothing after WHERE.
            builder.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(builder.ToString())
            Cache.Invalidate(FENDAZA.Common.Domains.Saler)
        End Sub

#End Region

#Region "Count"

        Public Shared Function CountAll() As Integer
            ' Counts the same set GetTable returns: rows not marked Deleted. The ORDER BY carried
            ' in the condition does not change the count.
            Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
        End Function


        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim builder As StringBuilder = New StringBuilder

            ' The trailing space here plus the leading space in " WHERE " leaves two spaces, which
            ' SQL ignores.
            builder.Append("SELECT * FROM saler ")

            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' The count is taken by loading every matching row and reading Rows.Count on the
            ' client, not by a SQL COUNT. Its cost grows with the number of rows matched.
            Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())

            Return table.Rows.Count

        End Function

#End Region

#Region "GetSequence"

        ''' <summary>
        ''' Return next sequence, using sequence if possible.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim builder As StringBuilder = New StringBuilder
            ' NEXTVAL is the PostgreSQL sequence function. Each call advances saler_saler_id_seq,
            ' so an id is used up even if the insert that was meant to use it never runs.
            builder.Append("SELECT NEXTVAL('saler_saler_id_seq')")
            ' GetScalar's result is converted with CInt. The caller assigns this value to Saler_id
            ' before Insert, since CreateSqlForInsert writes whatever Saler_id holds.
            Return CInt(DataHandler.GetScalar(builder.ToString()))
        End Function

        ''' <summary>
        ''' Return next sequence for sort.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim builder As StringBuilder = New StringBuilder
            ' Gives the next sort position after the highest seq among live rows. For example, if
            ' the live maximum is 7 it returns 8, and when no live rows exist COALESCE turns the
            ' NULL maximum into 0, giving 1.
            builder.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM saler")
            ' Deleted rows are left out, so a seq held only by a deleted row can be handed out
            ' again. The Deleted value is not wrapped in quotes here, unlike GetByPrimaryKey.
            builder.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return CInt(DataHandler.GetScalar(builder.ToString()))
        End Function

#End Region

#Region "Get Collection Methods"

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Saler)
            ' Lists rows not marked Deleted, ordered by seq. The condition text goes to
            ' GetByWhere, which adds the WHERE keyword itself.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetValidAll(ByVal reference_date As DateTime) As List(Of Saler)
            Dim builder As StringBuilder = New StringBuilder
            ' A row is valid when it has no expire_date, or when that date is on or after
            ' reference_date. Because the comparison is >=, a row expiring exactly at the
            ' reference moment is still included.
            builder.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            ' The expiry test is wrapped in parentheses so that its OR does not swallow this AND.
            ' Without them, any row with a NULL expire_date would pass even if it is deleted.
            builder.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            ' ORDER BY has to come last in the text because GetByWhere places the whole string
            ' after WHERE.
            builder.Append(String.Format(" ORDER BY seq"))

            Return GetByWhere(builder.ToString())
        End Function

#End Region

#Region "Insert"

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Saler)
            ' CreateSqlForInsert checks the object first, so an invalid Saler throws before
            ' anything reaches DataHandler or the cache.
            DataHandler.Insert(CreateSqlForInsert(biz))
            ' Invalidation follows the insert so readers of the Saler domain cache do not keep a
            ' list that lacks the new row.
            Cache.Invalidate(FENDAZA.Common.Domains.Saler)
        End Sub

        Public Shared Function CreateSqlForInsert(ByVal biz As FENDAZA.Models.Saler) As String
            ' Validation runs before any SQL is built. When IsValid is false, the text of
            ' BrokenRulesList travels in the exception message and no statement is returned.
            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

            Dim builder As StringBuilder = New StringBuilder
            ' The 19 column names below must stay in the same order as the 19 values appended
            ' after VALUES, since SQL pairs them by position. Adding a column means adding it to
            ' both lists.
            builder.Append("INSERT INTO saler (")
            builder.Append("saler_id")
            builder.Append(",saler_name")
            builder.Append(",zipcode")
            builder.Append(",address1")
            builder.Append(",address2")
            builder.Append(",phone")
            builder.Append(",fax")
            builder.Append(",charge_section")
            builder.Append(",charge_name")
            builder.Append(",email_address")
            builder.Append(",remark")
            builder.Append(",seq")
            builder.Append(",expire_date")
            builder.Append(",base_id")
            builder.Append(",create_date")
            builder.Append(",create_user_id")
            builder.Append(",update_date")
            builder.Append(",update_user_id")
            builder.Append(",data_state")
            builder.Append(")")
            builder.Append(" VALUES (")
            ' saler_id is taken from the object, not generated here, so it must already be set
            ' (for example from GetNewID). Each value is formatted by ToSqlValue according to its
            ' type.
            builder.Append(Common.Utility.ToSqlValue(biz.Saler_id))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Saler_name))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Zipcode))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Address1))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Address2))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Phone))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Fax))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Charge_section))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Charge_name))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Email_address))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Remark))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Seq))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Expire_date))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            builder.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            builder.Append(")")

            Return builder.ToString()
        End Function

#End Region

#Region "Update"

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Saler)
            DataHandler.Update(CreateSqlForUpdate(biz))
            Cache.Invalidate(FENDAZA.Common.Domains.Saler)
        End Sub

        Public Shared Function CreateSqlForUpdate(ByVal biz As FENDAZA.Models.Saler) As String
            ' Uses the same validation gate as the insert path, so Update throws
            ' InvalidBusinessObjectException for an object with broken rules.
            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

            Dim builder As StringBuilder = New StringBuilder
            ' Every column except saler_id is overwritten, including create_date and
            ' create_user_id. The object must therefore carry the stored creation values, or those
            ' values are replaced with what it holds.
            builder.Append("UPDATE saler SET ")
            ' AppendLine puts a line break after each assignment. SQL treats it as whitespace, so
            ' the commas leading each next assignment still join them into one SET list.
            builder.AppendLine(String.Format("saler_name = {0}", Common.Utility.ToSqlValue(biz.Saler_name)))
            builder.AppendLine(String.Format(", zipcode = {0}", Common.Utility.ToSqlValue(biz.Zipcode)))
            builder.AppendLine(String.Format(", address1 = {0}", Common.Utility.ToSqlValue(biz.Address1)))
            builder.AppendLine(String.Format(", address2 = {0}", Common.Utility.ToSqlValue(biz.Address2)))
            builder.AppendLine(String.Format(", phone = {0}", Common.Utility.ToSqlValue(biz.Phone)))
            builder.AppendLine(String.Format(", fax = {0}", Common.Utility.ToSqlValue(biz.Fax)))
            builder.AppendLine(String.Format(", charge_section = {0}", Common.Utility.ToSqlValue(biz.Charge_section)))
            builder.AppendLine(String.Format(", charge_name = {0}", Common.Utility.ToSqlValue(biz.Charge_name)))
            builder.AppendLine(String.Format(", email_address = {0}", Common.Utility.ToSqlValue(biz.Email_address)))
            builder.AppendLine(String.Format(", remark = {0}", Common.Utility.ToSqlValue(biz.Remark)))
            builder.AppendLine(String.Format(", seq = {0}", Common.Utility.ToSqlValue(biz.Seq)))
            builder.AppendLine(String.Format(", expire_date = {0}", Common.Utility.ToSqlValue(biz.Expire_date)))
            builder.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            builder.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            builder.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            builder.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            ' data_state is written like any other field, so setting it to Deleted here flags the
            ' row. GetByPrimaryKey, GetAll and GetTable then stop returning it, without a DELETE.
            builder.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The key alone selects the row. If no row has this saler_id, the UPDATE matches
            ' nothing and the data is unchanged, though the cache is still invalidated afterwards
            ' by Update.
            builder.Append(String.Format(" WHERE saler_id = {0}", Common.Utility.ToSqlValue(biz.Saler_id)))

            Return builder.ToString()
        End Function

#End Region

    End Class

End Namespace
