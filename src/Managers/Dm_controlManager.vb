Imports System.Data
Imports System.Data.OleDb
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Models


Namespace Managers

	''' <summary>
	'''  基準DM管理のマネージャーの制御を提供します
	''' </summary>
	Public NotInheritable Class Dm_controlManager

		''' <summary>
		''' <paramref name="dm_control_id"/> に一致するレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey _
				(ByVal dm_control_id As Integer) As FENDAZA.Business.Dm_control
			' Builds a key lookup that also excludes soft-deleted rows, so a record whose
			' data_state equals DataState.Deleted is reported as absent even though the row still
			' exists in dm_control.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_control WHERE ")
			sb.Append(String.Format("dm_control_id = {0}", ToSqlValue(dm_control_id)))
			sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			' Callers receive Nothing both when the id is unknown and when the row is marked
			' deleted, so every caller must check for Nothing before using the result.
			If dt.Rows.Count = 0 Then Return Nothing

			'行の取得
			Dim dr As DataRow = dt.Rows(0)

			'取得行データの格納
			Dim biz As New FENDAZA.Business.Dm_control
			' Each column is read by name and passed through the NullTo helpers before assignment.
			' The same nine-column mapping is repeated in GetByWhere and GetTableByWhere, so a
			' column added to dm_control must be added to all three and to Insert and Update.
			biz.Dm_control_id = NullToZero(dr("Dm_control_id"))
			biz.Print_date = NullToDate(dr("Print_date"))
			biz.Title = NullToString(dr("Title"))
			biz.Base_id = NullToZero(dr("Base_id"))
			biz.Create_date = NullToDate(dr("Create_date"))
			biz.Create_user_id = NullToZero(dr("Create_user_id"))
			biz.Update_date = NullToDate(dr("Update_date"))
			biz.Update_user_id = NullToZero(dr("Update_user_id"))
			' The stored integer is cast straight to DataState, and a VB enum cast does not check
			' that the number is a defined member, so an unexpected value passes through
			' unchanged.
			biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)

			Return biz
		End Function
		
		''' <summary>
		''' SQL の条件に一致する全てのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Dm_control)
			' whereSQL is appended verbatim after WHERE and must not be Nothing, since its Length
			' is read. An empty string returns every row, soft-deleted ones included, because this
			' method adds no data_state filter of its own.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_control")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			'レコードの格納
			Dim list As New List(Of FENDAZA.Business.Dm_control)
			' Rows are added in the order the query returns them, and no ordering is applied here,
			' so callers that need a stable order end whereSQL with ORDER BY, as GetAll does.
			For Each dr As DataRow In dt.Rows
				Dim biz As New FENDAZA.Business.Dm_control
				biz.Dm_control_id = NullToZero(dr("Dm_control_id"))
				biz.Print_date = NullToDate(dr("Print_date"))
				biz.Title = NullToString(dr("Title"))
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
		Public Shared Function GetTable() As Dm_controlTable
			' Supplies the not-deleted filter, which GetTableByWhere does not add by itself.
			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' SQL の条件に一致する全てのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dm_controlTable
			' Follows the same query rules as GetByWhere, but fills the typed Dm_controlTable
			' instead of a list of business objects.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_control")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			'レコードの格納
			Dim table As New Dm_controlTable
			For Each dr As DataRow In dt.Rows
				' NewDm_controlRow only creates a row shaped for this table; the row joins the
				' table only when AddDm_controlRow is called below.
				Dim row As Dm_controlRow = table.NewDm_controlRow()
				row.Dm_control_id = NullToZero(dr("Dm_control_id"))
				row.Print_date = NullToDate(dr("Print_date"))
				row.Title = NullToString(dr("Title"))
				row.Base_id = NullToZero(dr("Base_id"))
				row.Create_date = NullToDate(dr("Create_date"))
				row.Create_user_id = NullToZero(dr("Create_user_id"))
				row.Update_date = NullToDate(dr("Update_date"))
				row.Update_user_id = NullToZero(dr("Update_user_id"))
				row.Data_state = CType(NullToZero(dr("Data_state")), DataState)
				table.AddDm_controlRow(row)
			Next

			Return table
		End Function

		''' <summary>
		''' データベースに新規レコードを挿入します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert( _
				ByVal biz As FENDAZA.Models.Dm_control)

			' Validation runs before any SQL is built, so an object with broken rules throws
			' InvalidBusinessObjectException carrying the broken-rule list and nothing is written.
			' Insert and Update take FENDAZA.Models.Dm_control, while the read methods return
			' FENDAZA.Business.Dm_control.
			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

			Dim sb As New StringBuilder
			sb.Append("INSERT INTO dm_control (")
			sb.Append("dm_control_id")
			sb.Append(",print_date")
			sb.Append(",title")
			sb.Append(",base_id")
			sb.Append(",create_date")
			sb.Append(",create_user_id")
			sb.Append(",update_date")
			sb.Append(",update_user_id")
			sb.Append(",data_state")
			sb.Append(")")
			sb.Append(" VALUES (")
			' dm_control_id is written from the object rather than generated by this statement, so
			' the caller must set it first, for example from GetNewID.
			sb.Append(ToSqlValue(biz.Dm_control_id))
			sb.Append(", " & ToSqlValue(biz.Print_date))
			sb.Append(", " & ToSqlValue(biz.Title))
			sb.Append(", " & ToSqlValue(biz.Base_id))
			sb.Append(", " & ToSqlValue(biz.Create_date))
			sb.Append(", " & ToSqlValue(biz.Create_user_id))
			sb.Append(", " & ToSqlValue(biz.Update_date))
			sb.Append(", " & ToSqlValue(biz.Update_user_id))
			sb.Append(", " & ToSqlValue(biz.Data_state))
			sb.Append(")")

			DataHandler.Insert(sb.ToString())
		End Sub

		''' <summary>
		''' データベース上の既存レコードを更新します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Dm_control)
			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

			Dim sb As New StringBuilder
			sb.Append("UPDATE dm_control SET ")
			' Every column except the key is overwritten from the object, including create_date
			' and create_user_id, so load the object from the existing row (for example with
			' GetByPrimaryKey) before changing it, or those values are lost. The line breaks from
			' AppendLine are only whitespace to SQL.
			sb.AppendLine(String.Format("print_date = {0}", ToSqlValue(biz.Print_date)))
			sb.AppendLine(String.Format(", title = {0}", ToSqlValue(biz.Title)))
			sb.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
			sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
			sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
			sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
			sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
			' Soft deletion goes through this method by setting Data_state to DataState.Deleted,
			' after which the filtered read methods above hide the row.
			sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
			' The key selects the row to change, and if no row has this id the statement matches
			' nothing.
			sb.Append(String.Format(" WHERE dm_control_id = {0}", ToSqlValue(biz.Dm_control_id)))

			DataHandler.Update(sb.ToString())
		End Sub

		''' <summary>
		''' <paramref name="dm_control_id"/> に一致するレコードを削除します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal dm_control_id As Integer)
			Dim sb As New StringBuilder
			' Unlike soft deletion through Update, this removes the row physically, so no query,
			' filtered or not, returns it afterwards.
			sb.Append("DELETE FROM dm_control WHERE ")
			sb.Append(String.Format("dm_control_id = {0}", ToSqlValue(dm_control_id)))
			
			DataHandler.Delete(sb.ToString())
		End Sub
		
		''' <summary>
		''' <paramref name="whereSQL"/> に一致するレコードを削除します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sb As New StringBuilder
			sb.Append("DELETE FROM dm_control")
			' whereSQL is placed after WHERE as given, so the caller supplies the whole condition.
			sb.Append(String.Format(" WHERE {0}", whereSQL))
			
			DataHandler.Delete(sb.ToString())
		End Sub

		''' <summary>
		''' すべてのレコード件数を取得します
		''' </summary>
		''' <returns>レコード件数を返します</returns>
		Public Shared Function CountAll() As Integer
			' Uses the same not-deleted filter as GetTable, so CountAll equals the number of rows
			' GetTable returns.
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' <paramref name="whereSQL"/> に一致するレコード件数を取得します
		''' </summary>
		''' <returns>レコード件数を返します</returns>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			' The count comes from fetching every matching row and reading Rows.Count rather than
			' from a COUNT query, so all matching rows are transferred to get one number.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM dm_control ")
			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			'データの取得
			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			Return dt.Rows.Count
		End Function
		
		''' <summary>
		''' 新規のIDを取得します
		''' </summary>
		Public Shared Function GetNewID() As Integer

			Dim sb As New StringBuilder
			' NEXTVAL advances the named database sequence and returns its new value, so each call
			' uses up a number whether or not a row is later inserted with it.
			sb.Append("SELECT NEXTVAL('dm_control_dm_control_id_seq')")
			
			Return CType(DataHandler.GetScalar(sb.ToString()), Integer)
		End Function
		
		''' <summary>
		''' 削除されていないすべてのレコードを返します
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Dm_control)
			' ORDER BY travels inside the where argument, and GetByWhere places it after WHERE,
			' giving "... WHERE data_state <> x ORDER BY dm_control_id". This works only because
			' the condition comes last in that query.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY dm_control_id", ToSqlValue(DataState.Deleted)))
		End Function
	End Class
	
End Namespace
