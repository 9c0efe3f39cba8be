Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Read-only access to check_view: rows are fetched with SELECT * and copied either into
	''' Business.Check_view objects or into a typed Check_viewTable, and can be counted with
	''' COUNT(*); the class has no insert, update or delete members.
	''' </summary>
	Public NotInheritable Class Check_viewManager

#Region "SELECT"

#Region "GetAll"

		''' <summary>
		''' Soft-delete filter: rows whose data_state equals the Deleted value are left out and
		''' every other state is returned; the condition is handed on as a plain WHERE fragment.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Check_view)

			' 削除されていないデータをすべて返す

			Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

			Return GetByWhere(where)

		End Function

#End Region

#Region "GetByWhere"

		''' <summary>
		''' whereSQL is inserted verbatim after WHERE, so it must be a complete condition in the
		''' database's own syntax, and it must not be Nothing since its Length is read; an empty
		''' string returns every row, deleted ones included.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Check_view)

			'SQL文の作成
			Dim sql As New StringBuilder

			' SELECT * ties the copy below to the view's column names rather than their positions,
			' so reordering columns in the view is harmless but renaming one breaks the mapping.
			sql.Append("SELECT * FROM check_view")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			'SQL文の実行
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

			'DataTableをビジネスオブジェクトコレクションにコピーする
			Dim list As List(Of Business.Check_view) = New List(Of Business.Check_view)

			' One Business.Check_view is built per row, in the order the database returns them, so
			' an empty result gives an empty list rather than Nothing; each named column must
			' exist in the view, or the DataRow indexer throws.
			For Each row As DataRow In table.Rows
				Dim biz As New Business.Check_view

				'App_log_id
				biz.App_log_id = Utility.NullToZero(row("App_log_id"))

				'App_kbn
				biz.App_kbn = Utility.NullToZero(row("App_kbn"))

				'App_function_kbn
				biz.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))

				'Patient_id
				biz.Patient_id = Utility.NullToZero(row("Patient_id"))

				'Check_1
				biz.Check_1 = Utility.NullToZero(row("Check_1"))

				'Check_2
				biz.Check_2 = Utility.NullToZero(row("Check_2"))

				'Check_3
				biz.Check_3 = Utility.NullToZero(row("Check_3"))

				'Check_4
				biz.Check_4 = Utility.NullToZero(row("Check_4"))

				'Check_5
				biz.Check_5 = Utility.NullToZero(row("Check_5"))

				'Check_6
				biz.Check_6 = Utility.NullToZero(row("Check_6"))

				'Check_7
				biz.Check_7 = Utility.NullToZero(row("Check_7"))

				'Check_8
				biz.Check_8 = Utility.NullToZero(row("Check_8"))

				'Check_9
				biz.Check_9 = Utility.NullToZero(row("Check_9"))

				'Updatepatient_date
				biz.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))

				'Updatepatient_user_id
				biz.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))

				'Medical_no
				biz.Medical_no = Utility.NullToZero(row("Medical_no"))

				'Base_id
				biz.Base_id = Utility.NullToZero(row("Base_id"))

				'Create_date
				biz.Create_date = Utility.NullToDate(row("Create_date"))

				'Create_user_id
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))

				'Update_date
				biz.Update_date = Utility.NullToDate(row("Update_date"))

				'Update_user_id
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))

				'Data_state
				biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

				list.Add(biz)
			Next

			Return list

		End Function

#End Region

#Region "GetTable"

		''' <summary>
		''' Check_view
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Check_viewTable

			' 削除されていないデータをすべて返す

			Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

			' Uses the same deleted filter as GetAll, so both return the same rows and differ only
			' in the container type.
			Return GetTableByWhere(where)

		End Function

#End Region

#Region "GetTableByWhere"

		''' <summary>
		''' Check_viewテーブルからレコードを読み取ります。
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Check_viewTable

			' SQL文の作成
			Dim sql As New StringBuilder

			sql.Append("SELECT * FROM check_view")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' SQL文の実行
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			' DataTableにコピー
			Dim table As New Schema.Check_viewTable

			' NewCheck_viewRow creates a row with the table's schema that is not yet part of the
			' table; it joins only at AddCheck_viewRow, so a row that throws while being copied
			' never reaches the returned table.
			For Each row As DataRow In dt.Rows
				Dim rec As Schema.Check_viewRow = table.NewCheck_viewRow()

				' App_log_id
				rec.App_log_id = Utility.NullToZero(row("App_log_id"))

				' App_kbn
				rec.App_kbn = Utility.NullToZero(row("App_kbn"))

				' App_function_kbn
				rec.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))

				' Patient_id
				rec.Patient_id = Utility.NullToZero(row("Patient_id"))

				' Check_1
				rec.Check_1 = Utility.NullToZero(row("Check_1"))

				' Check_2
				rec.Check_2 = Utility.NullToZero(row("Check_2"))

				' Check_3
				rec.Check_3 = Utility.NullToZero(row("Check_3"))

				' Check_4
				rec.Check_4 = Utility.NullToZero(row("Check_4"))

				' Check_5
				rec.Check_5 = Utility.NullToZero(row("Check_5"))

				' Check_6
				rec.Check_6 = Utility.NullToZero(row("Check_6"))

				' Check_7
				rec.Check_7 = Utility.NullToZero(row("Check_7"))

				' Check_8
				rec.Check_8 = Utility.NullToZero(row("Check_8"))

				' Check_9
				rec.Check_9 = Utility.NullToZero(row("Check_9"))

				' Updatepatient_date
				rec.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))

				' Updatepatient_user_id
				rec.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))

				' Medical_no
				rec.Medical_no = Utility.NullToZero(row("Medical_no"))

				' Base_id
				rec.Base_id = Utility.NullToZero(row("Base_id"))

				' Create_date
				rec.Create_date = Utility.NullToDate(row("Create_date"))

				' Create_user_id
				rec.Create_user_id = Utility.NullToZero(row("Create_user_id"))

				' Update_date
				rec.Update_date = Utility.NullToDate(row("Update_date"))

				' Update_user_id
				rec.Update_user_id = Utility.NullToZero(row("Update_user_id"))

				' Data_state
				rec.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

				table.AddCheck_viewRow(rec)
			Next

			Return table

		End Function

#End Region

#End Region

#Region "COUNT"

		''' <summary>
		''' Check_viewテーブルに登録されているデータの数を返します。
		''' </summary>
		Public Shared Function CountAll() As Integer

			' 削除されていないデータの数を返す

			Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

			' Uses the same condition as GetAll, so for unchanged data the count equals the length
			' of the GetAll list.
			Return CountByWhere(where)

		End Function

		Public Shared Function CountByWhere(whereSQL As String) As Integer

			'SQL文の作成
			Dim sql As New StringBuilder

			' The trailing space plus the leading space of " WHERE " gives a double space, which
			' SQL ignores; as in GetByWhere, an empty whereSQL counts deleted rows too.
			sql.Append("SELECT COUNT(*) FROM check_view ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' CInt narrows the COUNT(*) result to Integer, so a count above Integer.MaxValue
			' raises an OverflowException.
			Return CInt(DataHandler.GetScalar(sql.ToString()))

		End Function

#End Region

	End Class
End Namespace
