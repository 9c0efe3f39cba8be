Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Managers


''' <summary>
''' Reads and writes rows of the buimst_v6 table through DataHandler, building every statement as
''' SQL text in which Utility.ToSqlValue formats each value. Each row's nine columns are copied onto
''' either a Buimst_v6 object or a row of a Buimst_v6Table. The no-argument readers and the counter
''' add a filter that hides rows whose data_state is Deleted, then hand off to their Where variants,
''' which append the caller's clause exactly as given. Insert and Update check IsValid before any
''' SQL is built. Both delete methods remove rows outright instead of changing data_state. The class
''' keeps no state, so its shared methods can be called in any order.
''' </summary>
Public NotInheritable Class Buimst_v6Manager

#Region "Methods :"

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetByPrimaryKey(ByVal bui_code As Integer) As Buimst_v6
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("SELECT * FROM buimst_v6 ")
			sql.Append(String.Format("WHERE bui_code = {0}", Utility.ToSqlValue(bui_code)))
			' Excludes soft-deleted rows, so a key that exists only with data_state Deleted also
			' yields Nothing.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			' Returns Nothing, not an empty object, when no row matches, so callers must check for
			' Nothing. If more than one row matches, only the first returned is used.
			If dt.Rows.Count = 0 Then Return Nothing

			Dim dr As DataRow = dt.Rows(0)
			Dim biz As Buimst_v6 = New Buimst_v6

            ' Each column goes through a Null helper, so a database NULL becomes zero, an empty
            ' string or the helper's default date instead of DBNull.
            biz.Bui_code = Utility.NullToZero(dr("Bui_code"))
            biz.Bui_seq = Utility.NullToZero(dr("Bui_seq"))
            biz.Bui_name = Utility.NullToString(dr("Bui_name"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

			Return biz
		End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Buimst_v6)
			' GetAll is GetByWhere with the Deleted filter; calling GetByWhere with an empty
			' clause instead returns every row, deleted ones included.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Buimst_v6)
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("SELECT * FROM buimst_v6")

			' An empty clause means no WHERE at all. A Nothing argument throws here because Length
			' is read on it.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The clause is placed into the SQL unchanged, so the caller must supply valid SQL
				' with values already formatted, for example "bui_seq = 3".
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim results As List(Of Buimst_v6) = New List(Of Buimst_v6)

			' An empty result gives an empty list, never Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz As Buimst_v6 = New Buimst_v6

                biz.Bui_code = Utility.NullToZero(dr("Bui_code"))
                biz.Bui_seq = Utility.NullToZero(dr("Bui_seq"))
                biz.Bui_name = Utility.NullToString(dr("Bui_name"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))

				results.Add(biz)
			Next

            Return results
		End Function

		' Retrieves the Data Table
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTable() As Buimst_v6Table
			' Same Deleted filter as GetAll, but the result is a typed table suited to data
			' binding.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Buimst_v6Table
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("SELECT * FROM buimst_v6")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Dim schemaTable As Buimst_v6Table = New Buimst_v6Table

			For Each dr As DataRow In dt.Rows
				' Rows must be created through NewBuimst_v6Row so they belong to schemaTable
				' before AddBuimst_v6Row attaches them.
				Dim revn_v6Row As Buimst_v6Row = schemaTable.NewBuimst_v6Row

                revn_v6Row.Bui_code = Utility.NullToZero(dr("Bui_code"))
                revn_v6Row.Bui_seq = Utility.NullToZero(dr("Bui_seq"))
                revn_v6Row.Bui_name = Utility.NullToString(dr("Bui_name"))
                revn_v6Row.Base_id = Utility.NullToZero(dr("Base_id"))
                revn_v6Row.Create_date = Utility.NullToDate(dr("Create_date"))
                revn_v6Row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                revn_v6Row.Update_date = Utility.NullToDate(dr("Update_date"))
                revn_v6Row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                revn_v6Row.Data_state = Utility.NullToZero(dr("Data_state"))

				schemaTable.AddBuimst_v6Row(revn_v6Row)
			Next

			Return schemaTable
		End Function

		' Insert
		<DataObjectMethod(DataObjectMethodType.Insert, True)>
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Buimst_v6)
			' Validation runs before any SQL is built, and the exception carries the broken-rule
			' list as text.
			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			Dim sql As StringBuilder = New StringBuilder

			sql.Append("INSERT INTO buimst_v6 (")
			sql.Append("bui_code")
			sql.Append(",bui_seq")
			sql.Append(",bui_name")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")

			sql.Append(" VALUES (")
			' The values must stay in the same order as the column list above. For example,
			' swapping bui_seq and base_id here would store each in the other's column.
			sql.Append(Utility.ToSqlValue(biz.Bui_code))
            sql.Append(", " + Utility.ToSqlValue(biz.Bui_seq))
            sql.Append(", " + Utility.ToSqlValue(biz.Bui_name))
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)
		End Sub

		' Update
		<DataObjectMethod(DataObjectMethodType.Update, True)>
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Buimst_v6)
			' Same validation gate as Insert, so invalid objects never reach the database.
			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("UPDATE buimst_v6 SET ")
            ' bui_code is not in the SET list; it only selects the row below, so a row's key
            ' cannot be changed through this method. AppendLine puts a line break between clauses,
            ' which SQL treats as whitespace.
            sql.AppendLine(String.Format("bui_seq = {0}", Utility.ToSqlValue(biz.Bui_seq)))
            sql.AppendLine(String.Format(", bui_name = {0}", Utility.ToSqlValue(biz.Bui_name)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' If no row has this bui_code, the UPDATE touches nothing and no error is raised here.
            sql.Append(String.Format(" WHERE bui_code = {0}", Utility.ToSqlValue(biz.Bui_code)))

			DataHandler.Update(sql.ToString)
		End Sub

		' Delete
		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Shared Sub Delete(ByVal bui_code As Integer)
			Dim sql As StringBuilder = New StringBuilder

			' Removes the row physically, while the readers only hide rows marked Deleted.
			sql.Append("DELETE FROM buimst_v6")
			sql.Append(String.Format(" WHERE bui_code = {0}", Utility.ToSqlValue(bui_code)))

			DataHandler.Delete(sql.ToString)
		End Sub

		' Delete by Where
		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("DELETE FROM buimst_v6")
			' The clause is inserted unchanged after WHERE, so it decides exactly which rows are
			' removed.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)
		End Sub

		' Count All
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		' Count By Where
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("SELECT COUNT(*) FROM buimst_v6 ")

			' As in GetByWhere, an empty clause counts all rows, deleted ones included; CountAll
			' supplies the Deleted filter.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) always returns one number, which CInt turns into an Integer.
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

#End Region

End Class
End Namespace
