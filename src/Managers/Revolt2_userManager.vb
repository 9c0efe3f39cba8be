Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Reads and writes rows of the revolt2_user table by building SQL text with StringBuilder and
    ''' passing it to DataHandler, which runs it and returns a DataTable, a scalar or nothing. The
    ''' read methods turn each returned row into a Revolt2_user object or a typed Revolt2_userRow,
    ''' copying the same eleven columns, while the write methods take a Models.Revolt2_user and
    ''' check IsValid before sending any SQL. Deletion follows two conventions: rows whose
    ''' data_state equals DataState.Deleted count as removed for GetByPrimaryKey, GetAll, GetTable
    ''' and CountAll, whereas Delete and DeleteByWhere remove rows outright. New keys come either
    ''' from GetNewID, whose value the caller places on the model before Insert, or from the
    ''' sequence that Insert2 calls inside its own statement.
    ''' </summary>
    Public NotInheritable Class Revolt2_userManager


#Region "Select"

        ''' <summary>
        ''' DataObjectMethodAttribute marks each method for design-time data binding; the Boolean
        ''' says whether it is the default method of its kind. Returns Nothing both when the id does
        ''' not exist and when that row has been soft-deleted, so callers cannot tell the two cases
        ''' apart.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal revolt2_user_id As Integer) As Revolt2_user

            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM revolt2_user WHERE ")
            sql.Append(String.Format("revolt2_user_id = {0}", _
                                     Utility.ToSqlValue(revolt2_user_id)))

            ' This filter makes a row hidden by Update_data_state invisible here, even though it
            ' is still stored.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is used, since the filter is on the key column.
            Dim dr As DataRow = dt.Rows(0)
            Dim obj As New Revolt2_user
            ' Column lookup in a DataRow ignores case when no exact match exists, so these
            ' mixed-case names still find the lower-case columns. Each value passes through a
            ' Utility.NullTo* helper before assignment.
            obj.Revolt2_user_id = Utility.NullToZero(dr.Item("Revolt2_user_id"))
            obj.Revolt2_user_group_id = Utility.NullToZero(dr.Item("Revolt2_user_group_id"))
            obj.Revolt2_user_group_name = Utility.NullToString(dr.Item("Revolt2_user_group_name"))
            obj.Master_code = Utility.NullToString(dr.Item("Master_code"))
            obj.Master_name = Utility.NullToString(dr.Item("Master_name"))
            obj.Santeikanousuu = Utility.NullToZero(dr.Item("Santeikanousuu"))
            obj.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            obj.Data_state = Utility.NullToZero(dr.Item("Data_state"))
            Return obj

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Revolt2_user)

            ' GetAll is GetByWhere with the soft-delete filter, so deleted rows are left out.
            Dim whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return GetByWhere(whereSQL)

        End Function

        ''' <summary>
        ''' whereSQL is inserted verbatim after WHERE and no data_state filter is added, so deleted
        ''' rows come back unless the caller's text excludes them. An empty string selects every
        ''' row, and Nothing fails at the Length call.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Revolt2_user)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM revolt2_user")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of Revolt2_user)
            ' The mapping repeats GetByPrimaryKey column for column; a new column must be added to
            ' both, and to GetTableByWhere, Insert, Insert2 and Update.
            For Each dr As DataRow In dt.Rows
                Dim obj As New Revolt2_user
                obj.Revolt2_user_id = Utility.NullToZero(dr.Item("Revolt2_user_id"))
                obj.Revolt2_user_group_id = Utility.NullToZero(dr.Item("Revolt2_user_group_id"))
                obj.Revolt2_user_group_name = Utility.NullToString(dr.Item("Revolt2_user_group_name"))
                obj.Master_code = Utility.NullToString(dr.Item("Master_code"))
                obj.Master_name = Utility.NullToString(dr.Item("Master_name"))
                obj.Santeikanousuu = Utility.NullToZero(dr.Item("Santeikanousuu"))
                obj.Create_date = Utility.NullToDate(dr.Item("Create_date"))
                obj.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
                obj.Update_date = Utility.NullToDate(dr.Item("Update_date"))
                obj.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
                obj.Data_state = Utility.NullToZero(dr.Item("Data_state"))
                list.Add(obj)
            Next

            Return list

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Revolt2_userTable

            ' Same soft-delete filter as GetAll, but the result is the typed table instead of a
            ' list.
            Dim whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return GetTableByWhere(whereSQL)

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Revolt2_userTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM revolt2_user")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Revolt2_userTable
            For Each dr As DataRow In dt.Rows
                ' NewRevolt2_userRow only creates a row with the table's schema; it becomes part
                ' of the table only after AddRevolt2_userRow below.
                Dim row As Revolt2_userRow = table.NewRevolt2_userRow
                row.Revolt2_user_id = Utility.NullToZero(dr.Item("Revolt2_user_id"))
                row.Revolt2_user_group_id = Utility.NullToZero(dr.Item("Revolt2_user_group_id"))
                row.Revolt2_user_group_name = Utility.NullToString(dr.Item("Revolt2_user_group_name"))
                row.Master_code = Utility.NullToString(dr.Item("Master_code"))
                row.Master_name = Utility.NullToString(dr.Item("Master_name"))
                row.Santeikanousuu = Utility.NullToZero(dr.Item("Santeikanousuu"))
                row.Create_date = Utility.NullToDate(dr.Item("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr.Item("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr.Item("Data_state"))
                table.AddRevolt2_userRow(row)
            Next

            Return table

        End Function

#End Region

#Region "Insert"

        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Revolt2_user)

            ' Validation happens before any SQL is built, so an invalid object throws
            ' InvalidBusinessObjectException carrying the broken-rule text and the table is
            ' untouched.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO revolt2_user (")
            sql.Append("revolt2_user_id")
            sql.Append(",revolt2_user_group_id")
            sql.Append(",revolt2_user_group_name")
            sql.Append(",master_code")
            sql.Append(",master_name")
            sql.Append(",santeikanousuu")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' The key is taken from the model, so the caller must have set it first, for example
            ' from GetNewID; values are listed in the same order as the column list above.
            sql.Append(Utility.ToSqlValue(biz.Revolt2_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Revolt2_user_group_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Revolt2_user_group_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Santeikanousuu))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

#End Region

#Region "Update"

        ''' <summary>
        ''' Every column except the key is overwritten from the model, including create_date and
        ''' create_user_id, so the model must carry the original creation values or they are
        ''' replaced.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Revolt2_user)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE revolt2_user SET ")
            ' AppendLine puts each SET clause on its own line; the leading commas keep the
            ' statement valid either way.
            sql.AppendLine(String.Format("revolt2_user_group_id = {0}", Utility.ToSqlValue(biz.Revolt2_user_group_id)))
            sql.AppendLine(String.Format(", revolt2_user_group_name = {0}", Utility.ToSqlValue(biz.Revolt2_user_group_name)))
            sql.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
            sql.AppendLine(String.Format(", master_name = {0}", Utility.ToSqlValue(biz.Master_name)))
            sql.AppendLine(String.Format(", santeikanousuu = {0}", Utility.ToSqlValue(biz.Santeikanousuu)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only in WHERE, so an update can never change revolt2_user_id; if no
            ' row has that id, nothing changes.
            sql.Append(String.Format(" WHERE revolt2_user_id = {0}", _
                                    Utility.ToSqlValue(biz.Revolt2_user_id)))

            DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region "Delete"

        ''' <summary>
        ''' This is a physical delete that ignores data_state, unlike Update_data_state, which only
        ''' marks rows as deleted.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal revolt2_user_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM revolt2_user WHERE ")
            sql.Append(String.Format("revolt2_user_id = {0}", _
                                     Utility.ToSqlValue(revolt2_user_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM revolt2_user")
            ' WHERE is always appended, so whereSQL must hold a condition; an empty string leaves
            ' a bare WHERE and the statement cannot run.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region "Misc"

        Public Shared Function CountAll() As Integer
            Dim whereSQL = String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' The result goes through DataHandler.GetScalar and is returned as Integer; unlike
            ' CountAll, an empty whereSQL counts deleted rows too.
            sql.Append("SELECT COUNT(*) FROM revolt2_user ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return DataHandler.GetScalar(sql.ToString)

        End Function

        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            ' Calling NEXTVAL advances the sequence, so each call yields a new number even if the
            ' caller never inserts it; this is the value Insert expects in Revolt2_user_id.
            sql.Append("SELECT NEXTVAL('revolt2_user_revolt2_user_id_seq')")
            Return DataHandler.GetScalar(sql.ToString)

        End Function

#End Region

        ''' <summary>
        ''' Soft-deletes every row in one group instead of a single user: data_state becomes
        ''' DataState.Deleted, so the Get and Count methods without Where stop returning them.
        ''' update_date comes from the database clock and not from the application.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update_data_state(ByVal p_group_id As String, ByVal p_update_user_id As String)

            Dim sql As New StringBuilder
            sql.Append("UPDATE revolt2_user SET ")
            sql.Append("update_date = current_timestamp")
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(p_update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE revolt2_user_group_id = {0}", _
                                     Utility.ToSqlValue(p_group_id)))
            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Unlike Insert, the key and both dates are produced inside the statement, so
        ''' biz.Revolt2_user_id, Create_date and Update_date are ignored.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert2(ByVal biz As Models.Revolt2_user)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO revolt2_user (")
            sql.Append("revolt2_user_id")
            sql.Append(",revolt2_user_group_id")
            sql.Append(",revolt2_user_group_name")
            sql.Append(",master_code")
            sql.Append(",master_name")
            sql.Append(",santeikanousuu")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The sequence is the same one GetNewID reads, so keys from both insert paths come
            ' from one series. The new id is not returned, so a caller that needs it must read the
            ' row back.
            sql.Append("nextval('revolt2_user_revolt2_user_id_seq')")
            sql.Append(", " & Utility.ToSqlValue(biz.Revolt2_user_group_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Revolt2_user_group_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Master_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Santeikanousuu))
            ' The first current_timestamp fills create_date and the second fills update_date,
            ' matching their places in the column list.
            sql.Append(",current_timestamp")
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(",current_timestamp")
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

        Public Shared Function MaxGroupID() As Integer

            Dim sql As New StringBuilder
            ' Returns one more than the largest group id in the table, counting soft-deleted rows
            ' as well. With no rows, max is NULL and coalesce turns it into 0, giving 1; if the
            ' largest is 7, the result is 8.
            sql.Append("SELECT coalesce(max(revolt2_user_group_id),0)+1 FROM revolt2_user")
            Return DataHandler.GetScalar(sql.ToString)

        End Function


    End Class


End Namespace
