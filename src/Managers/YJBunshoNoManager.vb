Imports System.Data.SqlClient
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers

	''' <summary>
	''' Static data-access helper for the YJBunshoNo table. Each method builds a SQL string and
	''' hands it to DataHandler. Reads map rows to Business.YJBunshoNo objects or to YJBunshoNoTable
	''' rows, and writes take a Models.YJBunshoNo.
	''' </summary>
	Public NotInheritable Class YJBunshoNoManager

#Region "Select"

#Region "GetAll"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetAll() As List(Of Business.YJBunshoNo)

			' Rows whose data_state equals DataState.Deleted are left out here. GetByWhere adds no
			' such filter itself, so a caller passing its own condition must include the
			' data_state test to get the same exclusion.
			Return YJBunshoNoManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function
#End Region

#Region "GetByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.YJBunshoNo)

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM YJBunshoNo")
			' whereSQL is inserted verbatim after WHERE. An empty string selects every row,
			' deleted ones included, and Nothing throws on .Length before any query runs.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable
			dt = DataHandler.GetDataTable(sql.ToString())

			Dim YJBunshoNoList As New List(Of Business.YJBunshoNo)
			' No ORDER BY is issued, so the list follows whatever order the database returns.
			For Each dr As DataRow In dt.Rows

				Dim YJBunshoNo As Business.YJBunshoNo
				YJBunshoNo = New Business.YJBunshoNo
				' Null columns become empty strings, zeros or the NullToDate result instead of
				' raising. The capitalised column names still resolve because DataRow lookup by
				' name falls back to a case-insensitive match.
				YJBunshoNo.yb_toroku_code = Utility.NullToString(dr("Yb_toroku_code"))

				YJBunshoNo.yb_bunsho_no = Utility.NullToString(dr("Yb_bunsho_no"))

				YJBunshoNo.base_id = Utility.NullToZero(dr("Base_id"))

				YJBunshoNo.create_date = Utility.NullToDate(dr("Create_date"))

				YJBunshoNo.create_user_id = Utility.NullToZero(dr("Create_user_id"))

				YJBunshoNo.update_date = Utility.NullToDate(dr("Update_date"))

				YJBunshoNo.update_user_id = Utility.NullToZero(dr("Update_user_id"))

				' CType to the enum does not check membership, so a stored number with no
				' DataState member passes through as an unnamed value.
				YJBunshoNo.data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				YJBunshoNoList.Add(YJBunshoNo)
			Next

			Return YJBunshoNoList

		End Function
#End Region

#Region "GetTable"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetTable() As YJBunshoNoTable

			Return YJBunshoNoManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function
#End Region

#Region "GetTableByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As YJBunshoNoTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM YJBunshoNo")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable
			dt = DataHandler.GetDataTable(sql.ToString())

			Dim YJBunshoNoTable As New YJBunshoNoTable

			For Each dr As DataRow In dt.Rows

				Dim YJBunshoNoRow As YJBunshoNoRow
				' The new row stays detached from the table until AddYJBunshoNoRow appends it,
				' which is why every field is set first.
				YJBunshoNoRow = YJBunshoNoTable.NewYJBunshoNoRow()

				YJBunshoNoRow.yb_toroku_code = Utility.NullToString(dr("Yb_toroku_code"))

				YJBunshoNoRow.yb_bunsho_no = Utility.NullToString(dr("Yb_bunsho_no"))

				YJBunshoNoRow.base_id = Utility.NullToZero(dr("Base_id"))

				YJBunshoNoRow.create_date = Utility.NullToDate(dr("Create_date"))

				YJBunshoNoRow.create_user_id = Utility.NullToZero(dr("Create_user_id"))

				YJBunshoNoRow.update_date = Utility.NullToDate(dr("Update_date"))

				YJBunshoNoRow.update_user_id = Utility.NullToZero(dr("Update_user_id"))

				YJBunshoNoRow.data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				YJBunshoNoTable.AddYJBunshoNoRow(YJBunshoNoRow)
			Next

			Return YJBunshoNoTable

		End Function
#End Region

#End Region

#Region "Insert"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.YJBunshoNo)

			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database. The exception text is the broken-rules list.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("INSERT INTO YJBunshoNo (")
			sql.Append("yb_toroku_code")
			sql.Append(",yb_bunsho_no")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			' Values are appended positionally and must follow the same order as the column list
			' above. Adding a column means adding it in both places.
			sql.Append(" VALUES (")
			sql.Append(Utility.ToSqlValue(biz.yb_toroku_code))

			sql.Append(", " & Utility.ToSqlValue(biz.yb_bunsho_no))

			sql.Append(", " & Utility.ToSqlValue(biz.base_id))

			sql.Append(", " & Utility.ToSqlValue(biz.create_date))

			sql.Append(", " & Utility.ToSqlValue(biz.create_user_id))

			sql.Append(", " & Utility.ToSqlValue(biz.update_date))

			sql.Append(", " & Utility.ToSqlValue(biz.update_user_id))

			sql.Append(", " & Utility.ToSqlValue(biz.data_state))

			sql.Append(")")
			DataHandler.Insert(sql.ToString())

		End Sub
#End Region

#Region "Update"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.YJBunshoNo)

			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE YJBunshoNo SET ")
			' Every column is overwritten, including create_date and create_user_id. The object
			' must therefore carry the original creation values, or they are replaced in the row.
			sql.AppendLine(String.Format("yb_toroku_code = {0}", Utility.ToSqlValue(biz.yb_toroku_code)))

			sql.AppendLine(String.Format(", yb_bunsho_no = {0}", Utility.ToSqlValue(biz.yb_bunsho_no)))

			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.base_id)))

			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.create_date)))

			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.create_user_id)))

			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.update_date)))

			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.update_user_id)))

			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.data_state)))
			' The row is matched by the object's current yb_toroku_code, the same value written in
			' the SET clause. For example, changing the code on the object from A to B updates row
			' B if one exists and leaves row A untouched.
			sql.AppendLine(String.Format(" WHERE yb_toroku_code = {0}", Utility.ToSqlValue(biz.yb_toroku_code)))

			DataHandler.Update(sql.ToString())

		End Sub
#End Region

#Region "Delete"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete()

			Dim sql As New StringBuilder
			' No condition is added, so every row is physically removed whatever its data_state,
			' not marked as Deleted.
			sql.Append("DELETE FROM YJBunshoNo")

			DataHandler.Delete(sql.ToString())

		End Sub
#End Region

#Region "DeleteByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
			sql.Append("DELETE FROM YJBunshoNo")
			' WHERE is appended unconditionally, unlike the select and count methods, so callers
			' must always pass a condition here and use Delete to clear the table.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())

		End Sub
#End Region

#Region "Count"
		Public Shared Function CountAll() As Integer

			' Counts the same rows GetAll would return, because it uses the identical data_state
			' filter.
			Return YJBunshoNoManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			' The trailing space here plus the leading one in " WHERE " only doubles whitespace.
			' CInt converts the scalar COUNT(*) result to Integer.
			sql.Append("SELECT COUNT(*) FROM YJBunshoNo ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sql.ToString()))

		End Function
#End Region

	End Class
End Namespace
