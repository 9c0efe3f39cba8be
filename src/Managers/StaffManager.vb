Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' A class that provides insert, update, delete, and search methods to manage Staff objects.
	''' </summary>
	Public NotInheritable Class StaffManager

		''' <summary>
		''' Returns a Staff from the database by its primary key.
		''' </summary>
		''' <returns>Returns a Staff object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(staff_id As Integer) As Staff
			' Looks up one staff member by key and also skips rows marked Deleted. A soft-deleted
			' staff member therefore reads as missing and Nothing is returned, even though its row
			' is still in the table.
			Dim sb As New StringBuilder

			sb.Append("SELECT * FROM staff WHERE ")
			sb.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
			sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			' When no row matches, or the match is soft-deleted, the result is Nothing rather than
			' an empty object, so callers must check for it before use.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read because staff_id is the lookup key. The mixed-case names
			' such as "Staff_id" still resolve because DataRow column lookup falls back to a
			' case-insensitive match. The same field mapping is repeated in GetByWhere and
			' GetTableByWhere, so a new column must be added in all three places as well as in
			' both SQL builders.
			Dim row As DataRow = dt.Rows(0)
			Dim biz As New Staff()
			biz.Staff_id = Utility.NullToZero(row("Staff_id"))
			biz.Staff_name = Utility.NullToString(row("Staff_name"))
			biz.Short_name = Utility.NullToString(row("Short_name"))
			biz.User_name = Utility.NullToString(row("User_name"))
			biz.Password = Utility.NullToString(row("Password"))
			biz.Position_id = Utility.NullToZero(row("Position_id"))
			biz.Power_id = Utility.NullToZero(row("Power_id"))
			biz.Reservation_layout_id = Utility.NullToZero(row("Reservation_layout_id"))
			biz.Madokuno = Utility.NullToString(row("Madokuno"))
			biz.Mask_flag = Utility.NullToBool(row("Mask_flag"))
			biz.Show_patient_form1 = Utility.NullToZero(row("Show_patient_form1"))
			biz.Show_patient_form2 = Utility.NullToZero(row("Show_patient_form2"))
			biz.Staff_name_kana = Utility.NullToString(row("Staff_name_kana"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Expire_date = Utility.NullToDate(row("Expire_date"))
			biz.Img_comp_cols = Utility.NullToZero(row("Img_comp_cols"))
			biz.Img_comp_rows = Utility.NullToZero(row("Img_comp_rows"))
			biz.Back_color = Utility.NullToZero(row("Back_color"))
			biz.Fore_color = Utility.NullToZero(row("Fore_color"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
			Return biz
		End Function

		''' <summary>
		''' Returns all Staffs from the database with a custom WHERE clause.
		''' </summary>
		''' <param name="whereSQL">A custom WHERE clause for the search.</param>
		''' <returns>Returns a collection of Staff objects.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Staff)
			' whereSQL is appended verbatim after WHERE, so any values inside it must already be
			' SQL-formatted, for example with Utility.ToSqlValue as the callers in this class do.
			' No data_state filter is added here. An empty string returns every row, deleted ones
			' included, and Nothing fails on the Length check.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM staff")

			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			Dim biz As Staff
			' The list is always created, so a query with no matches returns an empty list, never
			' Nothing. Rows are added in the order the query returns them, which is why callers
			' put ORDER BY at the end of whereSQL.
			Dim bizCollection As New List(Of Staff)

			For Each row As DataRow In dt.Rows
				biz = New Staff
				biz.Staff_id = Utility.NullToZero(row("Staff_id"))
				biz.Staff_name = Utility.NullToString(row("Staff_name"))
				biz.Short_name = Utility.NullToString(row("Short_name"))
				biz.User_name = Utility.NullToString(row("User_name"))
				biz.Password = Utility.NullToString(row("Password"))
				biz.Position_id = Utility.NullToZero(row("Position_id"))
				biz.Power_id = Utility.NullToZero(row("Power_id"))
				biz.Reservation_layout_id = Utility.NullToZero(row("Reservation_layout_id"))
				biz.Madokuno = Utility.NullToString(row("Madokuno"))
				biz.Mask_flag = Utility.NullToBool(row("Mask_flag"))
				biz.Show_patient_form1 = Utility.NullToZero(row("Show_patient_form1"))
				biz.Show_patient_form2 = Utility.NullToZero(row("Show_patient_form2"))
				biz.Staff_name_kana = Utility.NullToString(row("Staff_name_kana"))
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.Expire_date = Utility.NullToDate(row("Expire_date"))
				biz.Img_comp_cols = Utility.NullToZero(row("Img_comp_cols"))
				biz.Img_comp_rows = Utility.NullToZero(row("Img_comp_rows"))
				biz.Back_color = Utility.NullToZero(row("Back_color"))
				biz.Fore_color = Utility.NullToZero(row("Fore_color"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = Utility.NullToZero(row("Data_state"))
				bizCollection.Add(biz)
			Next

			Return bizCollection
		End Function

		''' <summary>
		''' Returns a StaffTable with all Staffs in the database.
		''' </summary>
		''' <returns>Returns a StaffTable object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As StaffTable

			' Delegates to GetTableByWhere with only the not-deleted condition, so the table holds
			' every live staff row in database order.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Returns a StaffTable with all Staffs from the database with a custom WHERE clause.
		''' </summary>
		''' <param name="whereSQL">A custom WHERE clause for the search.</param>
		''' <returns>Returns a StaffTable object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As StaffTable
			' Follows the same whereSQL rules as GetByWhere (verbatim, no implicit deleted filter,
			' empty means all rows), but fills a StaffTable instead of a list of Staff objects.
			Dim sb As New StringBuilder
			sb.Append("SELECT * FROM staff")

			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
			Dim tb As New StaffTable()
			Dim r As StaffRow

			For Each row As DataRow In dt.Rows
				' Each row is created from tb with its schema. It becomes part of the table only
				' at AddStaffRow, after all fields are set.
				r = tb.NewStaffRow
				r.Staff_id = Utility.NullToZero(row("Staff_id"))
				r.Staff_name = Utility.NullToString(row("Staff_name"))
				r.Short_name = Utility.NullToString(row("Short_name"))
				r.User_name = Utility.NullToString(row("User_name"))
				r.Password = Utility.NullToString(row("Password"))
				r.Position_id = Utility.NullToZero(row("Position_id"))
				r.Power_id = Utility.NullToZero(row("Power_id"))
				r.Reservation_layout_id = Utility.NullToZero(row("Reservation_layout_id"))
				r.Madokuno = Utility.NullToString(row("Madokuno"))
				r.Mask_flag = Utility.NullToBool(row("Mask_flag"))
				r.Show_patient_form1 = Utility.NullToZero(row("Show_patient_form1"))
				r.Show_patient_form2 = Utility.NullToZero(row("Show_patient_form2"))
				r.Staff_name_kana = Utility.NullToString(row("Staff_name_kana"))
				r.Seq = Utility.NullToZero(row("Seq"))
				r.Expire_date = Utility.NullToDate(row("Expire_date"))
				r.Img_comp_cols = Utility.NullToZero(row("Img_comp_cols"))
				r.Img_comp_rows = Utility.NullToZero(row("Img_comp_rows"))
				r.Back_color = Utility.NullToZero(row("Back_color"))
				r.Fore_color = Utility.NullToZero(row("Fore_color"))
				r.Base_id = Utility.NullToZero(row("Base_id"))
				r.Create_date = Utility.NullToDate(row("Create_date"))
				r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				r.Update_date = Utility.NullToDate(row("Update_date"))
				r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				r.Data_state = Utility.NullToZero(row("Data_state"))
				tb.AddStaffRow(r)
			Next

			Return tb
		End Function

		''' <summary>
		''' Deletes a Staff from the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(staff_id As Integer)
			' This is a physical DELETE. It removes the row whatever its data_state, unlike the
			' read methods, which only hide rows marked Deleted.
			Dim sb As New StringBuilder

			sb.Append("DELETE FROM staff WHERE ")
			sb.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))


			DataHandler.Delete(sb.ToString)
			' The cache is invalidated only after DataHandler.Delete returns. If the statement
			' throws, the cached staff data is left as it was.
			Cache.Invalidate(Domains.Staff)
		End Sub

		''' <summary>
		''' Deletes multiple Staffs from the database with a custom WHERE clause.
		''' </summary>
		''' <param name="whereSQL">A custom WHERE clause for the search.</param>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			' The condition is always placed after WHERE without any empty check, so the caller
			' must pass a non-empty, pre-formatted condition.
			Dim sb As New StringBuilder

			sb.Append("DELETE FROM staff")
			sb.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sb.ToString)
			Cache.Invalidate(Domains.Staff)
		End Sub

		''' <summary>
		''' Counts the Staffs in the database.
		''' </summary>
		''' <returns>Returns an integer.</returns>
		Public Shared Function CountAll() As Integer

			' Counts only rows not marked Deleted, which matches the set that GetTable returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Counts the Staffs in the database with a custom WHERE clause.
		''' </summary>
		''' <param name="whereSQL">A custom WHERE clause for the search.</param>
		''' <returns>Returns an integer.</returns>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sb As New StringBuilder
			' Uses the same verbatim whereSQL rule as the select methods. An empty string counts
			' every row, deleted ones included. The trailing space before " WHERE " only doubles
			' the spacing.
			sb.Append("SELECT COUNT(*) FROM staff ")

			If whereSQL.Length > 0 Then
				sb.Append(" WHERE ")
				sb.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sb.ToString()))
		End Function

		''' <summary>
		''' Gets the next ID from the sequence.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sb As New StringBuilder

			' Each call advances the sequence, whether or not the ID is ever inserted. A fetched
			' but unused ID is skipped for good, leaving a gap.
			sb.Append("SELECT NEXTVAL('staff_staff_id_seq')")

			Return CInt(DataHandler.GetScalar(sb.ToString))
		End Function

		''' <summary>
		''' Gets the next SEQ after the highest one in use.
		''' </summary>
		Public Shared Function GetNewSEQ() As Integer
			Dim sb As New StringBuilder

			' Deleted rows are ignored when taking the maximum. For example, live seq values 1, 4
			' and 7 give 8, and a table with no live rows gives COALESCE(NULL, 0) + 1 = 1.
			sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM staff")
			sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

			Return CInt(DataHandler.GetScalar(sb.ToString))
		End Function

		''' <summary>
		''' Returns all valid Staff from the database
		''' </summary>
		''' <returns>Returns valid Staff.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll(Optional server_info_id As Integer = 0) As List(Of Staff)

			Dim whereSQL As New StringBuilder
			' Always restricts to rows not marked Deleted. With the default server_info_id of 0,
			' no per-server filter is added and all live staff are returned.
			whereSQL.Append(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			If server_info_id <> 0 Then
				' The administrator's staff_id is OR-ed with the staff_login subquery inside
				' parentheses. The administrator is therefore always listed, while other staff
				' need an active (use_flag true) login on the given server.
				whereSQL.Append(String.Format(" AND (staff_id = {0}", Utility.ToSqlValue(Cache.Administrator)))

				whereSQL.Append(" OR staff_id IN (SELECT staff_id")
				whereSQL.Append(" FROM staff_login")
				whereSQL.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				whereSQL.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0}))", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			' ORDER BY is appended last so that it ends the statement once GetByWhere has placed
			' this text after WHERE.
			whereSQL.Append(String.Format(" ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns Staff by user_name and password
		''' </summary>
		''' <returns>Returns Staff.</returns>
		Public Shared Function GetCredentials(userName As String, password As String) As Staff
			Dim whereSQL As New StringBuilder
			' Both the user name and the password are formatted with Utility.ToSqlValue and
			' compared with the stored columns exactly as given.
			whereSQL.AppendFormat("user_name = {0} AND password = {1}", Utility.ToSqlValue(userName), Utility.ToSqlValue(password))
			' A staff member whose expire_date equals today still matches because the test is >=.
			' A NULL expire_date never expires. The comparison uses DateTime.Now.Date, the local
			' date with the time part removed.
			whereSQL.Append(String.Format("AND data_state <> {0} AND (expire_date >= {1} OR expire_date IS NULL)", Utility.ToSqlValue(Enums.DataState.Deleted), Utility.ToSqlValue(DateTime.Now.Date)))

			Dim staffColl As List(Of Staff) = GetByWhere(whereSQL.ToString())

			' A staff member is returned only when exactly one row matches. Zero matches, or
			' several rows with the same user name and password, both give Nothing.
			If staffColl.Count = 1 Then
				Return staffColl(0)
			End If

			Return Nothing
		End Function

		''' <summary>
		''' Returns Staff objects by a user name.
		''' </summary>
		''' <param name="userName">A user_name</param>
		''' <returns>Returns a collection of Staff objects.</returns>
		Public Shared Function GetByUserName(userName As String) As List(Of Staff)
			Dim whereSQL As New StringBuilder
			' Returns a list rather than a single Staff, so callers can tell whether a user name
			' is already in use by any live staff member.
			whereSQL.AppendFormat("user_name = {0}", Utility.ToSqlValue(userName))
			whereSQL.Append(String.Format("AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns Staff objects by a user name, except the given Staff.
		''' </summary>
		''' <param name="userName">A user_name</param>
		''' <returns>Returns a collection of Staff objects.</returns>
		Public Shared Function GetByUserName(userName As String, staff_id As Integer) As List(Of Staff)
			Dim whereSQL As New StringBuilder
			' Excludes one staff_id so that a record being edited does not count as a clash with
			' itself. For example, while editing staff 5, passing 5 returns only other live staff
			' with that user name.
			whereSQL.AppendFormat("user_name = {0} AND staff_id <> {1}", Utility.ToSqlValue(userName), Utility.ToSqlValue(staff_id))
			whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns all Staff except the administrator from the database
		''' </summary>
		''' <returns>Returns Staff.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAllOfAdmin(server_info_id As Integer) As List(Of Staff)

			Dim whereSQL As New StringBuilder
			' Unlike GetAll, the administrator is excluded outright. When a server is given, staff
			' must have an active login there, with no OR exception for the administrator.
			whereSQL.Append(String.Format("staff_id <> {0}", Utility.ToSqlValue(Cache.Administrator)))

			If server_info_id <> 0 Then
				whereSQL.Append(" AND staff_id IN (SELECT staff_id")
				whereSQL.Append(" FROM staff_login")
				whereSQL.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				whereSQL.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			' The not-deleted filter and the ordering are appended after the optional subquery, so
			' both apply whether or not server_info_id is 0.
			whereSQL.Append(String.Format(" AND data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns all valid Staff from the database
		''' </summary>
		''' <returns>Returns valid Staff.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetValidAll(reference_date As DateTime, server_info_id As Integer, Optional job_display As Enums.JobDisplay = 0) As List(Of Staff)

			Dim whereSQL As New StringBuilder
			' Staff count as valid on reference_date when expire_date is NULL or falls on or after
			' it. For example, expiry on the reference date itself still counts.
			whereSQL.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))

			If job_display <> 0 Then
				' A job_display of 0 skips this filter. Any other value keeps only staff whose
				' position_id points at a live staff_job row with the chosen display flag set to
				' true.
				whereSQL.Append(" AND position_id IN (SELECT staff_job_id")
				whereSQL.Append(" FROM staff_job")
				' The rendered value of job_display is appended to "display_flag" to form the
				' column name. The enum value therefore selects which display_flag column of
				' staff_job is tested.
				whereSQL.Append(String.Format(" WHERE display_flag{0} = {1}", Utility.ToSqlValue(job_display), Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			If server_info_id <> 0 Then
				' As in GetAll, the administrator is OR-ed in, so it stays listed when a server
				' filter is applied.
				whereSQL.Append(String.Format(" AND (staff_id = {0}", Utility.ToSqlValue(Cache.Administrator)))

				whereSQL.Append(" OR staff_id IN (SELECT staff_id")
				whereSQL.Append(" FROM staff_login")
				whereSQL.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				whereSQL.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0}))", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			' The not-deleted condition comes after both optional filters so that it always
			' applies to the outer staff rows.
			whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			whereSQL.Append(String.Format(" ORDER BY seq"))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns all valid Staff except the administrator from the database
		''' </summary>
		''' <returns>Returns valid Staff.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetValidAllOfAdmin(reference_date As DateTime, server_info_id As Integer, Optional isPositonSeq As Boolean = False, Optional job_display As Enums.JobDisplay = 0) As List(Of Staff)

			Dim whereSQL As New StringBuilder
			' Starts by excluding the administrator, then applies the same expiry rule as
			' GetValidAll: expire_date NULL or on/after reference_date.
			whereSQL.Append(String.Format("staff_id <> '{0}' ", Utility.ToSqlValue(Cache.Administrator)))

			whereSQL.Append(String.Format("AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))

			If job_display <> 0 Then
				whereSQL.Append(" AND position_id IN (SELECT staff_job_id")
				whereSQL.Append(" FROM staff_job")
				whereSQL.Append(String.Format(" WHERE display_flag{0} = {1}", Utility.ToSqlValue(job_display), Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			' Unlike GetValidAll, this server filter has no OR for the administrator, consistent
			' with the administrator being excluded above.
			If server_info_id <> 0 Then
				whereSQL.Append(" AND staff_id IN (SELECT staff_id")
				whereSQL.Append(" FROM staff_login")
				whereSQL.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				whereSQL.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			' When isPositonSeq is true, staff are grouped by position_id and ordered by seq
			' within each group. Otherwise the order is by seq alone.
			If isPositonSeq Then
				whereSQL.Append(String.Format(" ORDER BY position_id, seq"))
			Else
				whereSQL.Append(String.Format(" ORDER BY seq"))
			End If

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Returns the monthly shifts of valid Staff and adds the Staff to staffList.
		''' </summary>
		''' <returns>Returns Staff shifts.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetStaffShift(reference_date As String, server_info_id As Integer, staffList As List(Of Staff)) As List(Of Staff_shift)
			Dim sb As New StringBuilder

			' The month value is selected as a literal, so every returned row carries
			' reference_date even when the staff member has no staff_shift row for that month.
			' Note that position_id is aliased "positon_id", and the reader at the Position_id
			' assignment uses that exact spelling.
			sb.Append(String.Format("SELECT {0} AS month, s.position_id AS positon_id, ss.data_id, s.staff_id, s.staff_name AS data_name, s.seq AS seq, ", Utility.ToSqlValue(reference_date)))
			sb.Append("COALESCE(ss.shift_id_1, 0) AS shift_id_1, COALESCE(ss.shift_id_2, 0) AS shift_id_2, COALESCE(ss.shift_id_3, 0) AS shift_id_3, ")
			sb.Append("COALESCE(ss.shift_id_4, 0) AS shift_id_4, COALESCE(ss.shift_id_5, 0) AS shift_id_5, COALESCE(ss.shift_id_6, 0) AS shift_id_6, ")
			sb.Append("COALESCE(ss.shift_id_7, 0) AS shift_id_7, COALESCE(ss.shift_id_8, 0) AS shift_id_8, COALESCE(ss.shift_id_9, 0) AS shift_id_9, ")
			sb.Append("COALESCE(ss.shift_id_10, 0) AS shift_id_10, COALESCE(ss.shift_id_11, 0) AS shift_id_11, COALESCE(ss.shift_id_12, 0) AS shift_id_12, ")
			sb.Append("COALESCE(ss.shift_id_13, 0) AS shift_id_13, COALESCE(ss.shift_id_14, 0) AS shift_id_14, COALESCE(ss.shift_id_15, 0) AS shift_id_15, ")
			sb.Append("COALESCE(ss.shift_id_16, 0) AS shift_id_16, COALESCE(ss.shift_id_17, 0) AS shift_id_17, COALESCE(ss.shift_id_18, 0) AS shift_id_18, ")
			sb.Append("COALESCE(ss.shift_id_19, 0) AS shift_id_19, COALESCE(ss.shift_id_20, 0) AS shift_id_20, COALESCE(ss.shift_id_21, 0) AS shift_id_21, ")
			sb.Append("COALESCE(ss.shift_id_22, 0) AS shift_id_22, COALESCE(ss.shift_id_23, 0) AS shift_id_23, COALESCE(ss.shift_id_24, 0) AS shift_id_24, ")
			sb.Append("COALESCE(ss.shift_id_25, 0) AS shift_id_25, COALESCE(ss.shift_id_26, 0) AS shift_id_26, COALESCE(ss.shift_id_27, 0) AS shift_id_27, ")
			sb.Append("COALESCE(ss.shift_id_28, 0) AS shift_id_28, COALESCE(ss.shift_id_29, 0) AS shift_id_29, COALESCE(ss.shift_id_30, 0) AS shift_id_30, ")
			sb.Append("COALESCE(ss.shift_id_31, 0) AS shift_id_31, ss.create_date AS create_date, COALESCE(ss.create_user_id, 0) AS create_user_id, ")
			' A staff member without a shift row for the month gets 0 for every day and user id,
			' and data_state 2, through COALESCE. The dates and data_id stay NULL.
			sb.Append("ss.update_date AS update_date, COALESCE(ss.update_user_id, 0) AS update_user_id, COALESCE(ss.data_state, 2) AS data_state ")
			sb.Append("FROM staff s ")
			' The LEFT JOIN keeps every qualifying staff member even when there is no staff_shift
			' row for this month, which is what produces the defaulted rows described above.
			sb.Append(String.Format("LEFT JOIN staff_shift ss ON ss.month = {0} AND ss.data_id = s.staff_id ", Utility.ToSqlValue(reference_date)))
			' staff_job is joined by a comma and matched in the WHERE clause on position_id. Staff
			' whose position_id has no staff_job row are dropped entirely, and the job's seq
			' drives the outer ordering.
			sb.Append(", staff_job j ")
			' "01" is appended to the month string to form the comparison value. The test is
			' strictly greater, so a staff member whose expire_date equals that value is excluded,
			' unlike the >= used by the other valid-staff methods.
			sb.Append(String.Format("WHERE s.data_state <> {0} AND ( s.expire_date IS NULL OR s.expire_date > {1}) ", Utility.ToSqlValue(Enums.DataState.Deleted), Utility.ToSqlValue(reference_date & "01")))
			' The administrator is excluded, and here Cache.Administrator is inserted into the
			' text without Utility.ToSqlValue.
			sb.Append(String.Format(" AND s.staff_id <> {0} ", Cache.Administrator))

			If server_info_id <> 0 Then
				sb.Append(" AND s.staff_id IN (SELECT staff_id")
				sb.Append(" FROM staff_login")
				sb.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				sb.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				sb.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			sb.Append(" AND j.staff_job_id = s.position_id ")
			sb.Append("ORDER BY j.seq, s.seq")

			Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

			Dim bizCollection As New List(Of Staff_shift)

			' Each result row produces one Staff_shift for the returned list and one lightweight
			' Staff for staffList.
			For Each row As DataRow In dt.Rows
				Dim staff As New Staff
				Dim biz As New Staff_shift

				biz.Month = Utility.NullToString(row("month"))
				biz.Data_id = Utility.NullToZero(row("data_id"))
				biz.Staff_id = Utility.NullToZero(row("staff_id"))
				biz.Shift_id_1 = Utility.NullToZero(row("shift_id_1"))
				biz.Shift_id_2 = Utility.NullToZero(row("shift_id_2"))
				biz.Shift_id_3 = Utility.NullToZero(row("shift_id_3"))
				biz.Shift_id_4 = Utility.NullToZero(row("shift_id_4"))
				biz.Shift_id_5 = Utility.NullToZero(row("shift_id_5"))
				biz.Shift_id_6 = Utility.NullToZero(row("shift_id_6"))
				biz.Shift_id_7 = Utility.NullToZero(row("shift_id_7"))
				biz.Shift_id_8 = Utility.NullToZero(row("shift_id_8"))
				biz.Shift_id_9 = Utility.NullToZero(row("shift_id_9"))
				biz.Shift_id_10 = Utility.NullToZero(row("shift_id_10"))
				biz.Shift_id_11 = Utility.NullToZero(row("shift_id_11"))
				biz.Shift_id_12 = Utility.NullToZero(row("shift_id_12"))
				biz.Shift_id_13 = Utility.NullToZero(row("shift_id_13"))
				biz.Shift_id_14 = Utility.NullToZero(row("shift_id_14"))
				biz.Shift_id_15 = Utility.NullToZero(row("shift_id_15"))
				biz.Shift_id_16 = Utility.NullToZero(row("shift_id_16"))
				biz.Shift_id_17 = Utility.NullToZero(row("shift_id_17"))
				biz.Shift_id_18 = Utility.NullToZero(row("shift_id_18"))
				biz.Shift_id_19 = Utility.NullToZero(row("shift_id_19"))
				biz.Shift_id_20 = Utility.NullToZero(row("shift_id_20"))
				biz.Shift_id_21 = Utility.NullToZero(row("shift_id_21"))
				biz.Shift_id_22 = Utility.NullToZero(row("shift_id_22"))
				biz.Shift_id_23 = Utility.NullToZero(row("shift_id_23"))
				biz.Shift_id_24 = Utility.NullToZero(row("shift_id_24"))
				biz.Shift_id_25 = Utility.NullToZero(row("shift_id_25"))
				biz.Shift_id_26 = Utility.NullToZero(row("shift_id_26"))
				biz.Shift_id_27 = Utility.NullToZero(row("shift_id_27"))
				biz.Shift_id_28 = Utility.NullToZero(row("shift_id_28"))
				biz.Shift_id_29 = Utility.NullToZero(row("shift_id_29"))
				biz.Shift_id_30 = Utility.NullToZero(row("shift_id_30"))
				biz.Shift_id_31 = Utility.NullToZero(row("shift_id_31"))
				biz.Create_date = Utility.NullToDate(row("create_date"))
				biz.Create_user_id = Utility.NullToZero(row("create_user_id"))
				biz.Update_date = Utility.NullToDate(row("update_date"))
				biz.Update_user_id = Utility.NullToZero(row("update_user_id"))
				' "Data_state" resolves to the lower-case data_state alias through the
				' case-insensitive column lookup.
				biz.Data_state = Utility.NullToZero(row("Data_state"))
				bizCollection.Add(biz)

				' Only position, id, name and seq are filled on this Staff. Every other property
				' keeps its default, so these objects should not be passed to Update.
				staff.Position_id = Utility.NullToZero(row("positon_id"))
				staff.Staff_id = Utility.NullToZero(row("staff_id"))
				staff.Staff_name = Utility.NullToString(row("data_name"))
				staff.Seq = Utility.NullToZero(row("seq"))
				' staffList is appended to and never cleared, so it must not be Nothing. When it
				' starts empty, index i in staffList and in the returned list refer to the same
				' staff member.
				staffList.Add(staff)

			Next

			Return bizCollection
		End Function

		''' <summary>
		''' Returns all valid Staff from the database
		''' </summary>
		''' <returns>Returns valid Staff.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetValidByPosition(position_id As Integer, reference_date As DateTime, isAdmin As Boolean, server_info_id As Integer) As List(Of Staff)

			Dim whereSQL As New StringBuilder
			' Filters to a single position with the usual expiry rule: expire_date NULL or
			' on/after reference_date.
			whereSQL.Append(String.Format("(position_id = {0})", Utility.ToSqlValue(position_id)))
			whereSQL.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))

			' The administrator is included only when isAdmin is true. Otherwise its staff_id is
			' excluded.
			If Not isAdmin Then
				whereSQL.Append(String.Format(" AND staff_id <> {0} ", Utility.ToSqlValue(Cache.Administrator)))
			End If

			If server_info_id <> 0 Then
				whereSQL.Append(" AND staff_id IN (SELECT staff_id")
				whereSQL.Append(" FROM staff_login")
				whereSQL.Append(String.Format(" WHERE server_info_id = {0}", Utility.ToSqlValue(server_info_id)))
				whereSQL.Append(String.Format(" AND use_flag = {0}", Utility.ToSqlValue(True)))
				whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))
			End If

			whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			whereSQL.Append(String.Format(" ORDER BY seq"))

			Return GetByWhere(whereSQL.ToString())
		End Function

		''' <summary>
		''' Inserts a Staff into the database.
		''' </summary>
		''' <param name="biz">A Staff object.</param>
		<DataObjectMethod(DataObjectMethodType.Insert, True)>
		Public Shared Sub Insert(biz As Models.Staff)
			' The SQL is built, and the object validated, before any database call. An invalid
			' Staff therefore throws without touching the database, and the cache is invalidated
			' only after a successful insert.
			DataHandler.Insert(CreateSqlForInsert(biz))
			Cache.Invalidate(Domains.Staff)
		End Sub

		''' <summary>
		''' Creates an insert SQL statement for a Staff to be inserted into the database.
		''' </summary>
		''' <param name="biz">A Staff object.</param>
		Public Shared Function CreateSqlForInsert(biz As Models.Staff) As String
			' Validation runs first and throws with the broken rules as text, so no SQL is
			' produced for an invalid object.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sb As New StringBuilder

			sb.Append("INSERT INTO staff (")
			sb.Append("staff_id")
			sb.Append(",staff_name")
			sb.Append(",short_name")
			sb.Append(",user_name")
			sb.Append(",password")
			sb.Append(",position_id")
			sb.Append(",power_id")
			sb.Append(",reservation_layout_id")
			sb.Append(",madokuno")
			sb.Append(",mask_flag")
			sb.Append(",show_patient_form1")
			sb.Append(",show_patient_form2")
			sb.Append(",staff_name_kana")
			sb.Append(",seq")
			sb.Append(",expire_date")
			sb.Append(",img_comp_cols")
			sb.Append(",img_comp_rows")
			sb.Append(",back_color")
			sb.Append(",fore_color")
			sb.Append(",base_id")
			sb.Append(",create_date")
			sb.Append(",create_user_id")
			sb.Append(",update_date")
			sb.Append(",update_user_id")
			sb.Append(",data_state")
			sb.Append(")")

			sb.Append(" VALUES (")
			' staff_id is written from biz rather than generated by the database, so it must be
			' set beforehand, for example from GetNewID. The values are positional, so their order
			' must match the column list above exactly.
			sb.Append(Utility.ToSqlValue(biz.Staff_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Staff_name))
			sb.Append(", " & Utility.ToSqlValue(biz.Short_name))
			sb.Append(", " & Utility.ToSqlValue(biz.User_name))
			sb.Append(", " & Utility.ToSqlValue(biz.Password))
			sb.Append(", " & Utility.ToSqlValue(biz.Position_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Power_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Reservation_layout_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Madokuno))
			sb.Append(", " & Utility.ToSqlValue(biz.Mask_flag))
			sb.Append(", " & Utility.ToSqlValue(biz.Show_patient_form1))
			sb.Append(", " & Utility.ToSqlValue(biz.Show_patient_form2))
			sb.Append(", " & Utility.ToSqlValue(biz.Staff_name_kana))
			sb.Append(", " & Utility.ToSqlValue(biz.Seq))
			sb.Append(", " & Utility.ToSqlValue(biz.Expire_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Img_comp_cols))
			sb.Append(", " & Utility.ToSqlValue(biz.Img_comp_rows))
			sb.Append(", " & Utility.ToSqlValue(biz.Back_color))
			sb.Append(", " & Utility.ToSqlValue(biz.Fore_color))
			sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
			' The create and update dates and user ids are written exactly as held in biz. This
			' method does not stamp any of them.
			sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sb.Append(")")

			Return sb.ToString
		End Function

		''' <summary>
		''' Updates a Staff in the database.
		''' </summary>
		''' <param name="biz">A Staff object.</param>
		<DataObjectMethod(DataObjectMethodType.Update, True)>
		Public Shared Sub Update(biz As Models.Staff)
			' Calls CreateSqlForUpdate with isNoUpdate left at False, so every column, including
			' reservation_layout_id and seq, is overwritten.
			DataHandler.Update(CreateSqlForUpdate(biz))
			Cache.Invalidate(Domains.Staff)
		End Sub

		''' <summary>
		''' Create an update SQL statement for a Staff to be updated in the database.
		''' </summary>
		''' <param name="biz">A Staff object.</param>
		Public Shared Function CreateSqlForUpdate(biz As Models.Staff, Optional isNoUpdate As Boolean = False) As String
			' Validation happens before the SQL is built, the same as for insert, so an invalid
			' object never yields a statement.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sb As New StringBuilder

			' AppendLine puts each assignment on its own line, and SQL treats those line breaks as
			' whitespace. staff_id is not in the SET list; it only identifies the row in the WHERE
			' clause.
			sb.Append("UPDATE staff SET ")
			sb.AppendLine(String.Format("staff_name = {0}", Utility.ToSqlValue(biz.Staff_name)))
			sb.AppendLine(String.Format(", short_name = {0}", Utility.ToSqlValue(biz.Short_name)))
			sb.AppendLine(String.Format(", user_name = {0}", Utility.ToSqlValue(biz.User_name)))
			sb.AppendLine(String.Format(", password = {0}", Utility.ToSqlValue(biz.Password)))
			sb.AppendLine(String.Format(", position_id = {0}", Utility.ToSqlValue(biz.Position_id)))
			sb.AppendLine(String.Format(", power_id = {0}", Utility.ToSqlValue(biz.Power_id)))
			sb.AppendLine(String.Format(", madokuno = {0}", Utility.ToSqlValue(biz.Madokuno)))
			sb.AppendLine(String.Format(", mask_flag = {0}", Utility.ToSqlValue(biz.Mask_flag)))
			sb.AppendLine(String.Format(", show_patient_form1 = {0}", Utility.ToSqlValue(biz.Show_patient_form1)))
			sb.AppendLine(String.Format(", show_patient_form2 = {0}", Utility.ToSqlValue(biz.Show_patient_form2)))
			sb.AppendLine(String.Format(", staff_name_kana = {0}", Utility.ToSqlValue(biz.Staff_name_kana)))
			' When isNoUpdate is true, reservation_layout_id and seq are left out of the SET list,
			' so their stored values are kept while the other columns are overwritten.
			If Not isNoUpdate Then
				sb.AppendLine(String.Format(", reservation_layout_id = {0}", Utility.ToSqlValue(biz.Reservation_layout_id)))
				sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			End If
			sb.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
			sb.AppendLine(String.Format(", img_comp_cols = {0}", Utility.ToSqlValue(biz.Img_comp_cols)))
			sb.AppendLine(String.Format(", img_comp_rows = {0}", Utility.ToSqlValue(biz.Img_comp_rows)))
			sb.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
			sb.AppendLine(String.Format(", fore_color = {0}", Utility.ToSqlValue(biz.Fore_color)))
			sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			' create_date and create_user_id are also rewritten from biz. The object should
			' therefore come from a full read, such as GetByPrimaryKey, or these columns will be
			' replaced with whatever biz holds.
			sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The row is matched by staff_id alone, with no data_state condition, so a row marked
			' Deleted can still be updated, including its data_state.
			sb.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))

			Return sb.ToString
		End Function

	End Class

End Namespace
