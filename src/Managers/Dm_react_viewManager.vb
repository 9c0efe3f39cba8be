Imports System.Data
Imports System.Data.OleDb
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema


Namespace Managers

	''' <summary>
	'''  DM履歴管理（閲覧用）のマネージャーの制御を提供します
	''' </summary>
	Public NotInheritable Class Dm_react_viewManager

		''' <summary>
		''' <paramref name="dm_react_id"/> に一致するレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey _
				(ByVal dm_react_id As Integer) As Dm_react_view
			' Reads one row from dm_react_view by dm_react_id and hides rows whose data_state is
			' DataState.Deleted. This manager only reads and offers no insert, update or delete.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_react_view WHERE ")
			sb.Append(String.Format("dm_react_id = {0}", ToSqlValue(dm_react_id)))
			sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			' Returns Nothing when the id is unknown or the row is soft-deleted, so callers must
			' check the result before use.
			If dt.Rows.Count = 0 Then Return Nothing

			'行の取得
			Dim dr As DataRow = dt.Rows(0)

			'取得行データの格納
			Dim biz As New Dm_react_view
			' The mapping covers twelve columns: the dm_control fields plus dm_react_id,
			' patient_id and dm_react_kbn. It is repeated in GetByWhere and GetTableByWhere, so a
			' change to the view's columns must be made in all three.
			biz.Dm_react_id = NullToZero(dr("Dm_react_id"))
			biz.Dm_control_id = NullToZero(dr("Dm_control_id"))
			biz.Print_date = NullToDate(dr("Print_date"))
			biz.Title = NullToString(dr("Title"))
			biz.Patient_id = NullToZero(dr("Patient_id"))
			' The stored integer is cast to DmReactKbn without checking that it is a defined
			' member.
			biz.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
			biz.Base_id = NullToZero(dr("Base_id"))
			biz.Create_date = NullToDate(dr("Create_date"))
			biz.Create_user_id = NullToZero(dr("Create_user_id"))
			biz.Update_date = NullToDate(dr("Update_date"))
			biz.Update_user_id = NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

			Return biz
		End Function
		
		''' <summary>
		''' 削除されていないすべてのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Dm_react_view)
			' Filters out soft-deleted rows but, unlike the dm_control GetAll, adds no ORDER BY,
			' so the order is whatever the database returns.
			Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' SQL の条件に一致する全てのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dm_react_view)
			' whereSQL goes in verbatim after WHERE and must not be Nothing. An empty string
			' returns all rows, deleted ones included, and any ORDER BY must come last in the
			' string.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_react_view")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			'レコードの格納
			Dim list As New List(Of Dm_react_view)
			For Each dr As DataRow In dt.Rows
				Dim biz As New Dm_react_view
				biz.Dm_react_id = NullToZero(dr("Dm_react_id"))
				biz.Dm_control_id = NullToZero(dr("Dm_control_id"))
				biz.Print_date = NullToDate(dr("Print_date"))
				biz.Title = NullToString(dr("Title"))
				biz.Patient_id = NullToZero(dr("Patient_id"))
				biz.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
				biz.Base_id = NullToZero(dr("Base_id"))
				biz.Create_date = NullToDate(dr("Create_date"))
				biz.Create_user_id = NullToZero(dr("Create_user_id"))
				biz.Update_date = NullToDate(dr("Update_date"))
				biz.Update_user_id = NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
				list.Add(biz)
			Next

			Return list
		End Function
		
		''' <summary>
		''' すべてのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Dm_react_viewTable
			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' SQL の条件に一致する全てのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dm_react_viewTable
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_react_view")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			'レコードの格納
			Dim table As New Dm_react_viewTable
			For Each dr As DataRow In dt.Rows
				' The row is created by the typed table and becomes part of it only after
				' AddDm_react_viewRow.
				Dim row As Dm_react_viewRow = table.NewDm_react_viewRow()
				row.Dm_react_id = NullToZero(dr("Dm_react_id"))
				row.Dm_control_id = NullToZero(dr("Dm_control_id"))
				row.Print_date = NullToDate(dr("Print_date"))
				row.Title = NullToString(dr("Title"))
				row.Patient_id = NullToZero(dr("Patient_id"))
				row.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
				row.Base_id = NullToZero(dr("Base_id"))
				row.Create_date = NullToDate(dr("Create_date"))
				row.Create_user_id = NullToZero(dr("Create_user_id"))
				row.Update_date = NullToDate(dr("Update_date"))
				row.Update_user_id = NullToZero(dr("Update_user_id"))
				row.Data_state = CType(NullToZero(dr("Data_state")), DataState)
				table.AddDm_react_viewRow(row)
			Next

			Return table
		End Function

		''' <summary>
		''' すべてのレコード件数を取得します
		''' </summary>
		''' <returns>レコード件数を返します</returns>
		Public Shared Function CountAll() As Integer
			' Uses the same not-deleted filter as GetAll and GetTable, so this count agrees with
			' the number of rows they return.
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' <paramref name="whereSQL"/> に一致するレコード件数を取得します
		''' </summary>
		''' <returns>レコード件数を返します</returns>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			' Counts by loading every matching row and reading Rows.Count. The trailing space
			' before " WHERE " only doubles the whitespace.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_react_view ")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			Return dt.Rows.Count
		End Function
		
		''' <summary>
		''' 指定された患者IDに一致するレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Dm_react_view)
			Dim sb As New StringBuilder
			' Builds only the condition and the sort, and GetByWhere adds the SELECT and WHERE,
			' giving for patient 7 "SELECT * FROM dm_react_view WHERE patient_id = ... AND
			' data_state <> ... ORDER BY print_date, dm_control_id".
			sb.Append(String.Format("patient_id = {0}", ToSqlValue(patient_id)))
			sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
			' Sorts by print date, and rows with the same print date fall back to dm_control_id
			' order. ORDER BY must stay last, since GetByWhere appends nothing after whereSQL.
			sb.Append(" ORDER BY print_date, dm_control_id")
			Return GetByWhere(sb.ToString)
		End Function
	End Class
	
End Namespace
