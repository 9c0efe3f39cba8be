Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Supports objects of type Server_info.
	''' </summary>
	Public NotInheritable Class Server_infoManager

		''' <summary>
		''' Every member of this class is Shared, so an instance holds no state; the public
		''' parameterless constructor only makes the type creatable.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Select a single Server_info.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal server_info_id As Integer) As Server_info

            ' Builds a lookup by key that also skips rows whose data_state marks them Deleted, so
            ' a logically deleted record gives the same result as a missing one.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM server_info WHERE ")
            sql.Append(String.Format("server_info_id = {0}", ToSqlValue(server_info_id)))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' No matching row, or a row that is logically deleted, returns Nothing rather than
            ' throwing, so callers must check for Nothing before use.
            If (dt.Rows.Count = 0) Then
                Return Nothing
            End If

            ' Only the first row is read; server_info_id is treated as unique, so any further rows
            ' would be ignored.
            Dim row As DataRow = dt.Rows(0)
            Dim biz As New Server_info()

            ' Each column is read by name and passed through a Utility conversion before
            ' assignment, so a NULL in the database is converted before it reaches the typed
            ' property.
            biz.Server_info_id = Utility.NullToZero(row("Server_info_id"))
            biz.Server_info_name = Utility.NullToString(row("Server_info_name"))
            biz.Db_dsn = Utility.NullToString(row("Db_dsn"))
            biz.Db_server = Utility.NullToString(row("Db_server"))
            biz.Db_name = Utility.NullToString(row("Db_name"))
            biz.Db_port = Utility.NullToZero(row("Db_port"))
            biz.Db_uid = Utility.NullToString(row("Db_uid"))
            biz.Db_pwd = Utility.NullToString(row("Db_pwd"))
            biz.Cachedir = Utility.NullToString(row("Cachedir"))
            biz.Endpoint_address = Utility.NullToString(row("Endpoint_address"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.Extra_path = Utility.NullToString(row("Extra_path"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' data_state is converted to an integer first and then cast to Enums.DataState; the
            ' resulting enum value is what the Deleted filters elsewhere in this class compare
            ' against.
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            Return biz
		End Function

		''' <summary>
		''' Select multiple Server_infos.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Server_info)

            ' whereSQL is appended verbatim after WHERE with no soft-delete filter added, so
            ' callers must include "data_state <> ..." themselves if they want deleted rows
            ' excluded. An empty string selects every row in the table, deleted ones included, and
            ' a Nothing argument fails at .Length before any query runs.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM server_info")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizCol As New List(Of Server_info)
            ' Produces one Server_info per result row in database order; if no rows match, an
            ' empty list is returned, not Nothing.
            For Each row As DataRow In dt.Rows
                Dim biz As New Server_info()

                biz.Server_info_id = Utility.NullToZero(row("Server_info_id"))
                biz.Server_info_name = Utility.NullToString(row("Server_info_name"))
                biz.Db_dsn = Utility.NullToString(row("Db_dsn"))
                biz.Db_server = Utility.NullToString(row("Db_server"))
                biz.Db_name = Utility.NullToString(row("Db_name"))
                biz.Db_port = Utility.NullToZero(row("Db_port"))
                biz.Db_uid = Utility.NullToString(row("Db_uid"))
                biz.Db_pwd = Utility.NullToString(row("Db_pwd"))
                biz.Cachedir = Utility.NullToString(row("Cachedir"))
                biz.Endpoint_address = Utility.NullToString(row("Endpoint_address"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.Extra_path = Utility.NullToString(row("Extra_path"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                bizCol.Add(biz)
            Next

            Return bizCol
		End Function

		''' <summary>
		''' Select multiple Server_infos.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Server_infoTable
            ' Passes the soft-delete filter as the whole where clause, so the typed table holds
            ' every non-deleted row with no ORDER BY.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function

		''' <summary>
		''' Select multiple Server_infos.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Server_infoTable

            ' Same query building as GetByWhere, including the verbatim, unfiltered whereSQL, but
            ' the rows are loaded into a Server_infoTable instead of a list of objects.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM server_info")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim typedTable As New Server_infoTable()
            For Each row As DataRow In dt.Rows
                ' Each typed row is created by the table and only becomes part of it through
                ' AddServer_infoRow after all of its fields are set.
                Dim typedRow As Server_infoRow = typedTable.NewServer_infoRow()

                typedRow.Server_info_id = Utility.NullToZero(row("Server_info_id"))
                typedRow.Server_info_name = Utility.NullToString(row("Server_info_name"))
                typedRow.Db_dsn = Utility.NullToString(row("Db_dsn"))
                typedRow.Db_server = Utility.NullToString(row("Db_server"))
                typedRow.Db_name = Utility.NullToString(row("Db_name"))
                typedRow.Db_port = Utility.NullToZero(row("Db_port"))
                typedRow.Db_uid = Utility.NullToString(row("Db_uid"))
                typedRow.Db_pwd = Utility.NullToString(row("Db_pwd"))
                typedRow.Cachedir = Utility.NullToString(row("Cachedir"))
                typedRow.Endpoint_address = Utility.NullToString(row("Endpoint_address"))
                typedRow.Seq = Utility.NullToZero(row("Seq"))
                typedRow.Extra_path = Utility.NullToString(row("Extra_path"))
                typedRow.Base_id = Utility.NullToZero(row("Base_id"))
                typedRow.Create_date = Utility.NullToDate(row("Create_date"))
                typedRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                typedRow.Update_date = Utility.NullToDate(row("Update_date"))
                typedRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                typedRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                typedTable.AddServer_infoRow(typedRow)
            Next

            Return typedTable
		End Function

		''' <summary>
		''' Insert a Server_info into the database.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Server_info)
            ' Validation runs before any SQL is built, so an invalid object throws
            ' InvalidBusinessObjectException carrying its broken-rule text and nothing is written
            ' or invalidated.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' The column list and the VALUES list must stay in the same order; adding a column
            ' means appending to both in matching positions.
            Dim sql As New StringBuilder()
            sql.Append("INSERT INTO server_info (")
            sql.Append("server_info_id")
            sql.Append(",server_info_name")
            sql.Append(",db_dsn")
            sql.Append(",db_server")
            sql.Append(",db_name")
            sql.Append(",db_port")
            sql.Append(",db_uid")
            sql.Append(",db_pwd")
            sql.Append(",cachedir")
            sql.Append(",endpoint_address")
            sql.Append(",seq")
            sql.Append(",extra_path")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            sql.Append(" VALUES (")
            ' server_info_id is inserted explicitly rather than generated by the INSERT, so the
            ' caller must assign it first, for example from GetNewID.
            sql.Append(ToSqlValue(biz.Server_info_id))
            sql.Append(", " & ToSqlValue(biz.Server_info_name))
            sql.Append(", " & ToSqlValue(biz.Db_dsn))
            sql.Append(", " & ToSqlValue(biz.Db_server))
            sql.Append(", " & ToSqlValue(biz.Db_name))
            sql.Append(", " & ToSqlValue(biz.Db_port))
            sql.Append(", " & ToSqlValue(biz.Db_uid))
            sql.Append(", " & ToSqlValue(biz.Db_pwd))
            sql.Append(", " & ToSqlValue(biz.Cachedir))
            sql.Append(", " & ToSqlValue(biz.Endpoint_address))
            sql.Append(", " & ToSqlValue(biz.Seq))
            sql.Append(", " & ToSqlValue(biz.Extra_path))
            sql.Append(", " & ToSqlValue(biz.Base_id))
            sql.Append(", " & ToSqlValue(biz.Create_date))
            sql.Append(", " & ToSqlValue(biz.Create_user_id))
            sql.Append(", " & ToSqlValue(biz.Update_date))
            sql.Append(", " & ToSqlValue(biz.Update_user_id))
            sql.Append(", " & ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' The Server_info cache domain is invalidated only after the insert call returns, so
            ' cached reads are dropped once the new row has been written.
            DataHandler.Insert(sql.ToString())
            Cache.Invalidate(Domains.Server_info)
		End Sub

		''' <summary>
		''' Update a Server_info in the database.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Server_info)
            ' Same validation gate as Insert: an invalid object throws before any SQL is built.
            If (Not biz.IsValid) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so biz must carry the original creation values or they are replaced.
            ' AppendLine places each SET clause on its own line, which SQL treats as whitespace.
            Dim sql As New StringBuilder()
            sql.Append("UPDATE server_info SET ")
            sql.AppendLine(String.Format("server_info_name = {0}", ToSqlValue(biz.Server_info_name)))
            sql.AppendLine(String.Format(", db_dsn = {0}", ToSqlValue(biz.Db_dsn)))
            sql.AppendLine(String.Format(", db_server = {0}", ToSqlValue(biz.Db_server)))
            sql.AppendLine(String.Format(", db_name = {0}", ToSqlValue(biz.Db_name)))
            sql.AppendLine(String.Format(", db_port = {0}", ToSqlValue(biz.Db_port)))
            sql.AppendLine(String.Format(", db_uid = {0}", ToSqlValue(biz.Db_uid)))
            sql.AppendLine(String.Format(", db_pwd = {0}", ToSqlValue(biz.Db_pwd)))
            sql.AppendLine(String.Format(", cachedir = {0}", ToSqlValue(biz.Cachedir)))
            sql.AppendLine(String.Format(", endpoint_address = {0}", ToSqlValue(biz.Endpoint_address)))
            sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", extra_path = {0}", ToSqlValue(biz.Extra_path)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The key is the only filter here, with no data_state condition, so this also rewrites
            ' rows that are marked Deleted.
            sql.Append(String.Format(" WHERE server_info_id = {0}", ToSqlValue(biz.Server_info_id)))

            DataHandler.Update(sql.ToString())
            ' Invalidated after the write, as in Insert.
            Cache.Invalidate(Domains.Server_info)
		End Sub

		''' <summary>
		''' Delete a Server_info.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal server_info_id As Integer)
			' Unlike the reads, which only hide rows whose data_state is Deleted, this removes the
			' row physically.
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM server_info WHERE ")
            sql.Append(String.Format("server_info_id = {0}", ToSqlValue(server_info_id)))

			DataHandler.Delete(sql.ToString())
            Cache.Invalidate(Domains.Server_info)
		End Sub

		''' <summary>
		''' Delete Server_infos from the database.
		''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			' whereSQL follows WHERE unconditionally here, whereas the Select and Count methods
			' add WHERE only when whereSQL is non-empty.
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM server_info")
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
            ' One invalidation covers however many rows the condition removed.
            Cache.Invalidate(Domains.Server_info)
		End Sub


		''' <summary>
		''' Counts only rows not marked Deleted, matching what GetTable returns.
		''' </summary>
		Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' whereSQL is handled as in GetByWhere: empty counts all rows, and no soft-delete filter
		''' is added.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM server_info ")
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The scalar COUNT(*) result is converted with CInt for the Integer return value.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function
        

        ''' <summary>
        ''' Draws the next value from the database sequence with NEXTVAL; each call advances the
        ''' sequence even if the ID is never used in an insert.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT NEXTVAL('server_info_server_info_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
        ''' <summary>
        ''' Returns one more than the highest seq among non-deleted rows. For non-deleted seq values
        ''' 1, 3 and 7, COALESCE(MAX(seq), 0) + 1 gives 8, and a deleted row with seq 9 does not
        ''' count. With no non-deleted rows, MAX is NULL, COALESCE turns it into 0, and the result
        ''' is 1.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM server_info")
            sql.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Server_info)
            ' ORDER BY is carried inside the where string; this works because GetByWhere appends
            ' whereSQL at the very end of the statement.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", ToSqlValue(Enums.DataState.Deleted)))
        End Function
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAllWithoutCurrent(ByVal server_info_id As Integer) As List(Of Server_info)
            ' The parentheses keep both conditions together ahead of ORDER BY. With server_info_id
            ' 5, the list holds every non-deleted row except row 5, sorted by seq.
            Return GetByWhere(String.Format("(server_info_id <> {0} and data_state <> {1}) ORDER BY seq", ToSqlValue(server_info_id), ToSqlValue(Enums.DataState.Deleted)))
        End Function
    End Class
End Namespace
