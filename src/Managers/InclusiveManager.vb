Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers

	''' <summary>
	''' Maps the inclusive table to FENDAZA.Business.Inclusive objects or a typed InclusiveTable by
	''' building SQL text with StringBuilder and handing it to DataHandler. A row is identified by
	''' the trio group_no, master_code and start_date, which the single-row read, the update and the
	''' key delete all use as their WHERE condition. The all-rows reads and counts filter out rows
	''' whose data_state is Deleted, while the ...ByWhere variants apply only the caller's condition
	''' and both delete methods remove rows physically. Writes take FENDAZA.Models.Inclusive and
	''' reject an object failing IsValid before any SQL is built. The DataObjectMethod attributes
	''' expose the Shared methods to data-source designers as select, insert, update and delete
	''' operations.
	''' </summary>
	Public NotInheritable Class InclusiveManager

		''' <summary>
		''' An instance carries no state; every method is Shared and callable without constructing
		''' one.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' 抱合せマスターを１件取得します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal group_no As String, ByVal master_code As String, ByVal start_date As Date) As FENDAZA.Business.Inclusive

			' Looks up the full composite key and also excludes soft-deleted rows, so a row marked
			' Deleted yields Nothing here even though it still exists.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM inclusive WHERE ")
			sql.Append(String.Format("group_no = {0}", Utility.ToSqlValue(group_no)))
			sql.Append(String.Format(" AND master_code = {0}", utility.ToSqlValue(master_code)))
			sql.Append(String.Format(" AND start_date = {0}", utility.ToSqlValue(start_date)))

			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
			' An unmatched key returns Nothing rather than throwing, so callers must test the
			' result before use.
			If data.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read; with the whole key in the WHERE clause at most one row
			' is expected.
			Dim dr As DataRow = data.Rows(0)
			Dim myObj As New FENDAZA.Business.Inclusive
			' Null columns become empty strings or zero through the Utility helpers, so a null and
			' an empty or zero value look identical on the returned object.
			myObj.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
			myObj.Group_no = Utility.NullToString(dr("Group_no"))
			myObj.Master_code = Utility.NullToString(dr("Master_code"))
			myObj.Master_name = Utility.NullToString(dr("Master_name"))
			myObj.Other1 = Utility.NullToString(dr("Other1"))
			' Henkou_date and Haishi_date are read with NullToString, not NullToDate, so they stay
			' text on the object.
			myObj.Henkou_date = Utility.NullToString(dr("Henkou_date"))
			myObj.Haishi_date = Utility.NullToString(dr("Haishi_date"))
			myObj.Start_date = Utility.NullToDate(dr("Start_date"))
			myObj.End_date = Utility.NullToDate(dr("End_date"))
			myObj.Create_date = Utility.NullToDate(dr("Create_date"))
			myObj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			myObj.Update_date = Utility.NullToDate(dr("Update_date"))
			myObj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored integer is cast straight to DataState, so a value outside the enum's
			' members passes through unchanged.
			myObj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

			Return myObj

		End Function

		''' <summary>
		''' 抱合せマスターを全件取得します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Inclusive)

			' Delegates to GetByWhere with the not-deleted filter, so it differs from calling
			' GetByWhere with an empty string, which would return deleted rows too.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		''' <summary>
		''' 抱合せマスターを指定条件で取得します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.Inclusive)

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM inclusive")
			' An empty condition omits the WHERE clause and returns every row, deleted ones
			' included; whereSQL must not be Nothing because its Length is read.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The condition text is appended verbatim, so it must already be valid SQL using
				' the table's column names.
				sql.Append(whereSQL)
			End If

			Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim myList As New List(Of FENDAZA.Business.Inclusive)
			' Zero matching rows give an empty list, never Nothing.
			For Each dr As DataRow In data.Rows
				Dim myObj As New FENDAZA.Business.Inclusive
				myObj.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				myObj.Group_no = Utility.NullToString(dr("Group_no"))
				myObj.Master_code = Utility.NullToString(dr("Master_code"))
				myObj.Master_name = Utility.NullToString(dr("Master_name"))
				myObj.Other1 = Utility.NullToString(dr("Other1"))
				myObj.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				myObj.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				myObj.Start_date = Utility.NullToDate(dr("Start_date"))
				myObj.End_date = Utility.NullToDate(dr("End_date"))
				myObj.Create_date = Utility.NullToDate(dr("Create_date"))
				myObj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				myObj.Update_date = Utility.NullToDate(dr("Update_date"))
				myObj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				myObj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				myList.Add(myObj)
			Next dr

			Return myList

		End Function

		''' <summary>
		''' DataTabeで全件取得します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As InclusiveTable

			' Same not-deleted filter as GetAll, but the result is the typed InclusiveTable
			' instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		''' <summary>
		''' DataTabeを指定条件で取得します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As InclusiveTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM inclusive")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim myTable As New InclusiveTable
			For Each dr As DataRow In data.Rows
				' NewInclusiveRow only creates a row with the table's schema; it joins the table
				' when AddInclusiveRow runs after its fields are filled.
				Dim myRow As InclusiveRow = myTable.NewInclusiveRow
				myRow.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				myRow.Group_no = Utility.NullToString(dr("Group_no"))
				myRow.Master_code = Utility.NullToString(dr("Master_code"))
				myRow.Master_name = Utility.NullToString(dr("Master_name"))
				myRow.Other1 = Utility.NullToString(dr("Other1"))
				myRow.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				myRow.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				myRow.Start_date = Utility.NullToDate(dr("Start_date"))
				myRow.End_date = Utility.NullToDate(dr("End_date"))
				myRow.Create_date = Utility.NullToDate(dr("Create_date"))
				myRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				myRow.Update_date = Utility.NullToDate(dr("Update_date"))
				myRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				myRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				myTable.AddInclusiveRow(myRow)
			Next dr

			Return myTable

		End Function

		''' <summary>
		''' 抱合せマスターを１件新規登録します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Inclusive)

			' Validation runs first, so an invalid object never reaches the database and the
			' exception message carries its broken rules.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("INSERT INTO inclusive (")
			sql.Append("henkou_kbn")
			sql.Append(",group_no")
			sql.Append(",master_code")
			sql.Append(",master_name")
			sql.Append(",other1")
			sql.Append(",henkou_date")
			sql.Append(",haishi_date")
			sql.Append(",start_date")
			sql.Append(",end_date")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' Values are listed in the same order as the column names above; adding a column means
			' adding it to both lists at the same position.
			sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
			sql.Append(", " & Utility.ToSqlValue(biz.Group_no))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_name))
			sql.Append(", " & Utility.ToSqlValue(biz.Other1))
			sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " & Utility.ToSqlValue(biz.End_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")
			DataHandler.Insert(sql.ToString)

		End Sub

		''' <summary>
		''' 抱合せマスターを１件更新します。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Inclusive)

			' Same validation as Insert, so an invalid object never reaches the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE inclusive SET ")
			' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so
			' the statement is unaffected.
			sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
			' group_no, master_code and start_date are absent from the SET list because they form
			' the WHERE key, so changing any of them needs Delete followed by Insert.
			sql.AppendLine(String.Format(", master_name = {0}", Utility.ToSqlValue(biz.Master_name)))
			sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
			sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
			sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
			sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' Unlike GetByPrimaryKey, this key match ignores data_state, so a soft-deleted row
			' with the same key is also updated.
			sql.Append(String.Format(" WHERE group_no = {0}", Utility.ToSqlValue(biz.Group_no)))
			sql.Append(String.Format(" AND master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

			DataHandler.Update(sql.ToString)

		End Sub

		''' <summary>
		''' 抱合せマスターをキー条件で削除します（物理削除）。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal group_no As String, ByVal master_code As String, ByVal start_date As Date)

			' Removes the row outright rather than setting data_state to Deleted, so it disappears
			' from every read including the ...ByWhere ones.
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM inclusive WHERE ")
			sql.Append(String.Format("group_no = {0}", Utility.ToSqlValue(group_no)))
			sql.Append(String.Format(" AND master_code = {0}", Utility.ToSqlValue(master_code)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

			DataHandler.Delete(sql.ToString)

		End Sub

		''' <summary>
		''' 抱合せマスターを指定条件で削除します（物理削除）。
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
			sql.Append("DELETE FROM inclusive")
			' WHERE is always added, unlike the read methods, so the caller supplies the full
			' condition that limits which rows are removed.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)

		End Sub

		''' <summary>
		''' 抱合せマスターの件数を取得します。
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts only rows not marked Deleted; CountByWhere with an empty string counts every
			' row instead.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' 抱合せマスターの件数を指定条件で取得します。
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM inclusive ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' The count is taken by loading every matching row and reading Rows.Count, so the cost
			' grows with the number of rows returned.
			Dim data As DataTable = DataHandler.GetDataTable(sql.ToString)

			Return data.Rows.Count
		End Function

		''' <summary>
		''' 指定された日付時点でのコードに該当する抱合せマスターを取得します。開始日<=日付かつ終了日>=日付を満たすレコードを１件返します。
		''' </summary>
		''' <param name="reference_date">指定日付</param>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByValidCode(ByVal group_no As String, ByVal code As String, ByVal reference_date As Date) As FENDAZA.Business.Inclusive
			' Builds only the condition text, which GetByWhere wraps in the SELECT, instead of a
			' complete statement.
			Dim sql As New StringBuilder
			sql.Append(String.Format("group_no = {0}", Utility.ToSqlValue(group_no)))
			sql.Append(String.Format(" AND master_code = {0}", Utility.ToSqlValue(code)))
			' Both bounds are inclusive: a reference date equal to start_date or to end_date still
			' matches, and a row whose start_date equals its end_date matches on that single day.
			sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

			' If several rows cover the reference date, the first one in result order is returned;
			' no ORDER BY is given, so the database decides which comes first.
			Dim lst As List(Of FENDAZA.Business.Inclusive) = GetByWhere(sql.ToString)
			If lst.Count > 0 Then
				Return lst(0)
			End If
			Return Nothing
		End Function
	End class

End Namespace
