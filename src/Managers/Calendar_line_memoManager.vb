' Reads and writes rows of the calendar_line_memo table by building SQL text and passing it to
' DataHandler, mapping each result row onto a Calendar_line_memo object or a typed
' Calendar_line_memoTable row. Every member is Shared and holds no state, so calls can come in any
' order, except that Insert writes the memo_id it is given, so the id has to be set first
' (GetNewID supplies one from a sequence). Reads that do not take caller SQL skip rows whose
' data_state is Deleted. Delete and DeleteByWhere remove rows outright. The time and room queries
' look for memos that overlap a given slot.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	Public NotInheritable Class Calendar_line_memoManager

#Region "Constructors"

		''' <summary>
		''' The constructor does nothing, because every member is Shared; an instance carries no
		''' data.
		''' </summary>
		Public Sub New()

		End Sub

#End Region

#Region "1 to 1 Get"

		''' <summary>
		''' The DataObjectMethod attributes let design-time data-source tools find these methods;
		''' Insert, Update and Delete are marked as the defaults for their kind.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(memo_id As Integer) As Calendar_line_memo

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM calendar_line_memo WHERE ")
			sql.Append(String.Format("memo_id = {0}", Utility.ToSqlValue(memo_id)))
			' A row marked Deleted counts as absent, so a soft-deleted memo gives Nothing here
			' even though the row still exists.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			' Callers must check for Nothing; only the first row is read if more than one matches.
			If dt.Rows.Count = 0 Then Return Nothing

			Dim dr As DataRow = dt.Rows(0)
			Dim biz As New Calendar_line_memo()

			' Null columns go through the Utility NullTo helpers, so the object gets a zero, date
			' or string default instead of DBNull.
			biz.Memo_id = Utility.NullToZero(dr("Memo_id"))
			biz.Memo_date = Utility.NullToDate(dr("Memo_date"))
			biz.Start_room_id = Utility.NullToZero(dr("Start_room_id"))
			biz.End_room_id = Utility.NullToZero(dr("End_room_id"))
			biz.Start_time = Utility.NullToDate(dr("Start_time"))
			biz.End_time = Utility.NullToDate(dr("End_time"))
			biz.Memo_text = Utility.NullToString(dr("Memo_text"))
			biz.Back_color = Utility.NullToZero(dr("Back_color"))
			biz.Parent_memo_id = Utility.NullToZero(dr("Parent_memo_id"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored integer is cast straight to the DataState enum.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

			Return biz
		End Function

		<DataObjectMethod(DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Calendar_line_memo)
			' GetByWhere applies no deleted filter of its own, so this predicate is what hides
			' soft-deleted memos.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Calendar_line_memo)

			' whereSQL is appended as given, without the WHERE keyword. An empty string returns
			' every row, including deleted ones, and Nothing fails on .Length with a
			' NullReferenceException.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM calendar_line_memo")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim bizList As New List(Of Calendar_line_memo)()
			For Each dr As DataRow In dt.Rows
				Dim biz As New Calendar_line_memo()

				biz.Memo_id = Utility.NullToZero(dr("Memo_id"))
				biz.Memo_date = Utility.NullToDate(dr("Memo_date"))
				biz.Start_room_id = Utility.NullToZero(dr("Start_room_id"))
				biz.End_room_id = Utility.NullToZero(dr("End_room_id"))
				biz.Start_time = Utility.NullToDate(dr("Start_time"))
				biz.End_time = Utility.NullToDate(dr("End_time"))
				biz.Memo_text = Utility.NullToString(dr("Memo_text"))
				biz.Back_color = Utility.NullToZero(dr("Back_color"))
				biz.Parent_memo_id = Utility.NullToZero(dr("Parent_memo_id"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				bizList.Add(biz)
			Next

			Return bizList
		End Function

		<DataObjectMethod(DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Calendar_line_memoTable

			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Reads the same rows as GetByWhere but fills a typed Calendar_line_memoTable, which suits
		''' data binding; new rows come from NewCalendar_line_memoRow and count only once
		''' AddCalendar_line_memoRow adds them.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Calendar_line_memoTable

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM calendar_line_memo")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim tb As New Calendar_line_memoTable()
			For Each dr As DataRow In dt.Rows
				Dim item As Calendar_line_memoRow = tb.NewCalendar_line_memoRow()

				item.Memo_id = Utility.NullToZero(dr("Memo_id"))
				item.Memo_date = Utility.NullToDate(dr("Memo_date"))
				item.Start_room_id = Utility.NullToZero(dr("Start_room_id"))
				item.End_room_id = Utility.NullToZero(dr("End_room_id"))
				item.Start_time = Utility.NullToDate(dr("Start_time"))
				item.End_time = Utility.NullToDate(dr("End_time"))
				item.Memo_text = Utility.NullToString(dr("Memo_text"))
				item.Parent_memo_id = Utility.NullToZero(dr("Parent_memo_id"))
				item.Base_id = Utility.NullToZero(dr("Base_id"))
				item.Create_date = Utility.NullToDate(dr("Create_date"))
				item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				item.Update_date = Utility.NullToDate(dr("Update_date"))
				item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				item.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				tb.AddCalendar_line_memoRow(item)
			Next

			Return tb
		End Function


		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Calendar_line_memo)

			' Validation runs before any SQL is built, so an invalid object throws with its
			' broken-rule text and the table is untouched.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO calendar_line_memo (")
			sql.Append("memo_id")
			sql.Append(",memo_date")
			sql.Append(",start_room_id")
			sql.Append(",end_room_id")
			sql.Append(",start_time")
			sql.Append(",end_time")
			sql.Append(",memo_text")
			sql.Append(",back_color")
			sql.Append(",parent_memo_id")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' memo_id is written from the object rather than generated by the insert, so it must
			' already be set, for instance from GetNewID.
			sql.Append(Utility.ToSqlValue(biz.Memo_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Memo_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_room_id))
			sql.Append(", " & Utility.ToSqlValue(biz.End_room_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_time))
			sql.Append(", " & Utility.ToSqlValue(biz.End_time))
			sql.Append(", " & Utility.ToSqlValue(biz.Memo_text))
			sql.Append(", " & Utility.ToSqlValue(biz.Back_color))
			sql.Append(", " & Utility.ToSqlValue(biz.Parent_memo_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())
		End Sub

		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Calendar_line_memo)

			' The same validation gate as Insert; nothing is written if the object breaks a rule.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()
			' Every column is overwritten, including create_date and create_user_id, so the object
			' must carry the original creation values or they are replaced. The AppendLine breaks
			' only add whitespace to the SQL.
			sql.Append("UPDATE calendar_line_memo SET ")
			sql.AppendLine(String.Format("memo_date = {0}", Utility.ToSqlValue(biz.Memo_date)))
			sql.AppendLine(String.Format(", start_room_id = {0}", Utility.ToSqlValue(biz.Start_room_id)))
			sql.AppendLine(String.Format(", end_room_id = {0}", Utility.ToSqlValue(biz.End_room_id)))
			sql.AppendLine(String.Format(", start_time = {0}", Utility.ToSqlValue(biz.Start_time)))
			sql.AppendLine(String.Format(", end_time = {0}", Utility.ToSqlValue(biz.End_time)))
			sql.AppendLine(String.Format(", memo_text = {0}", Utility.ToSqlValue(biz.Memo_text)))
			sql.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
			sql.AppendLine(String.Format(", parent_memo_id = {0}", Utility.ToSqlValue(biz.Parent_memo_id)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sql.Append(String.Format(" WHERE memo_id = {0}", Utility.ToSqlValue(biz.Memo_id)))

			DataHandler.Update(sql.ToString())
		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(memo_id As Integer)
			Dim sql As New StringBuilder()
			' This is a physical delete, not a change of data_state to Deleted, so the row cannot
			' be found again by any query here.
			sql.Append("DELETE FROM calendar_line_memo WHERE ")
			sql.Append(String.Format("memo_id = {0}", Utility.ToSqlValue(memo_id)))

			DataHandler.Delete(sql.ToString())
		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM calendar_line_memo")
			' WHERE is always added, so whereSQL must be a non-empty predicate; unlike the read
			' methods there is no empty-string branch.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
		End Sub

		Public Shared Function CountAll() As Integer
			' Counts only rows that are not soft-deleted; CountByWhere with an empty string counts
			' every row.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM calendar_line_memo ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) comes back as a scalar and is converted with CInt.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder()
			' NEXTVAL advances the sequence on every call, so an id taken but never inserted is
			' skipped for good.
			sql.Append("SELECT NEXTVAL('calendar_line_memo_memo_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function


		Public Shared Function GetByDateRange(startDate As Date, endDate As Date) As List(Of Calendar_line_memo)
			Dim sql As New StringBuilder()
			' .Date drops the time of day from both bounds, so a startDate at 15:30 becomes
			' midnight of that day and both ends compare as whole days, inclusive.
			sql.Append(String.Format("memo_date >= {0} AND memo_date <= {1}", Utility.ToSqlValue(startDate.Date), Utility.ToSqlValue(endDate.Date)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
			Return GetByWhere(sql.ToString)
		End Function


		''' <summary>
		''' Counts other live memos whose start room equals room_id and whose time span overlaps the
		''' given one. The memo_id filter leaves out the memo being edited, so it does not clash
		''' with its own saved row.
		''' </summary>
		Public Shared Function CountByTime(memo_id As Integer, room_id As Integer, start_time As Date, end_time As Date) As Integer
			Dim sql As New StringBuilder

			sql.Append(String.Format("memo_id <> {0}", Utility.ToSqlValue(memo_id)))

			sql.Append(String.Format(" AND start_room_id = {0}", Utility.ToSqlValue(room_id)))
			' Both comparisons are strict, so touching spans do not overlap. A memo from 10:00 to
			' 11:00 checked against 11:00 to 12:00 gives start_time 10:00 < 12:00 true but
			' end_time 11:00 > 11:00 false, so it is not counted.
			sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
			sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Return CountByWhere(sql.ToString())
		End Function

		''' <summary>
		''' Like CountByTime, but a memo matches when room_id falls anywhere in its start_room_id to
		''' end_room_id range.
		''' </summary>
		Public Shared Function CountByTimeAndRooms(memo_id As Integer, room_id As Integer, start_time As Date, end_time As Date) As Integer
			Dim sql As New StringBuilder

			sql.Append(String.Format("memo_id <> {0}", Utility.ToSqlValue(memo_id)))

			' BETWEEN includes both ends, so room 5 matches a memo spanning rooms 3 to 7 and also
			' one spanning 5 to 5. A memo whose start_room_id is larger than its end_room_id
			' matches no room.
			sql.Append(String.Format(" AND {0} between start_room_id and end_room_id", Utility.ToSqlValue(room_id)))
			sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
			sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Return CountByWhere(sql.ToString())
		End Function

		''' <summary>
		''' Takes the same filter as CountByTime but returns the overlapping memos, so callers can
		''' see which memos clash.
		''' </summary>
		Public Shared Function SelectByTime(memo_id As Integer, room_id As Integer, start_time As Date, end_time As Date) As List(Of Calendar_line_memo)
			Dim sql As New StringBuilder

			sql.Append(String.Format("memo_id <> {0}", Utility.ToSqlValue(memo_id)))

			sql.Append(String.Format(" AND start_room_id = {0}", Utility.ToSqlValue(room_id)))
			sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
			sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Return GetByWhere(sql.ToString())
		End Function

		''' <summary>
		''' Takes the same filter as CountByTimeAndRooms but returns the matching memos.
		''' </summary>
		Public Shared Function SelectByTimeAndRooms(memo_id As Integer, room_id As Integer, start_time As Date, end_time As Date) As List(Of Calendar_line_memo)
			Dim sql As New StringBuilder

			sql.Append(String.Format("memo_id <> {0}", Utility.ToSqlValue(memo_id)))
			sql.Append(String.Format(" AND {0} between start_room_id and end_room_id", Utility.ToSqlValue(room_id)))
			sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
			sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Return GetByWhere(sql.ToString())
		End Function

		''' <summary>
		''' Finds the other live memos that share the given memo's parent_memo_id and whose room
		''' range covers room_id.
		''' </summary>
		Public Shared Function SelectRepeatMemo(memo_id As Integer, room_id As Integer) As List(Of Calendar_line_memo)
			Dim sql As New StringBuilder

			sql.Append(String.Format("memo_id <> {0}", Utility.ToSqlValue(memo_id)))

			' The subquery looks up the parent of memo_id itself. A parent of 0 is excluded, so
			' memos without a parent never match each other. If memo_id has no row, the subquery
			' yields NULL and the equality matches nothing.
			sql.Append(String.Format(" AND parent_memo_id <> '0' AND parent_memo_id = (select parent_memo_id from calendar_line_memo where memo_id = {0})", Utility.ToSqlValue(memo_id)))
			sql.Append(String.Format(" AND {0} between start_room_id and end_room_id", Utility.ToSqlValue(room_id)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			Return GetByWhere(sql.ToString())
		End Function

		''' <summary>
		''' Reports whether a live row with this memo_id exists.
		''' </summary>
		Public Shared Function isNotDeleted(memo_id As Integer) As Boolean

			Dim sql As New StringBuilder()
			sql.Append("SELECT count(*) FROM calendar_line_memo")
			sql.Append(" WHERE ")
			sql.Append(String.Format("  memo_id = {0} ", Utility.ToSqlValue(memo_id)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			' CBool turns a count of zero into False and any other count into True.
			Return CBool(DataHandler.GetScalar(sql.ToString()))
		End Function

#End Region

	End Class

End Namespace
