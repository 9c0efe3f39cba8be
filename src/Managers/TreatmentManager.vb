' Reads and writes rows of the treatment table by building SQL text and passing it to DataHandler,
' then copying each column of the returned DataTable into Business.Treatment models or
' Schema.TreatmentTable rows. Values are embedded in the SQL through ToSqlValue, while whereSQL
' arguments are appended verbatim. Treatments form a tree through parent_treatment_id, with
' siblings ordered by seq; the tree readers walk it with a recursive query, and the insert and
' move statements renumber or shift sibling seq values. Each method that runs a write clears the
' Treatment domain from Cache afterwards, while the CreateSqlFor methods only return SQL text for
' a caller to run.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
	''' <summary>
	''' All members are Shared and no fields are kept, so each call builds and runs its own SQL
	''' independently of any other call.
	''' </summary>
	Public NotInheritable Class TreatmentManager

#Region "Constructor"
#End Region

#Region "Select records"

		'-------------------------------------------------------------------
		'
		' Select records by primary key
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal treatment_id As Integer) As Business.Treatment

			' The data_state test makes a soft-deleted row look absent, so callers get Nothing for
			' it exactly as for an id that was never used.
			Dim sql As New StringBuilder
			' SELECT * relies on the column names read below; renaming a table column breaks the
			' dr(...) lookups at run time rather than at compile time.
			sql.Append("SELECT * FROM treatment WHERE ")
			sql.Append(String.Format("treatment_id = {0}", treatment_id.ToSqlValue()))
			sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue()))
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			' Only the first row is mapped; any further rows the query returned would be ignored.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			Dim dr As DataRow = dt.Rows(0)
			Dim result As New Business.Treatment
			' Every column passes through a Utility.NullTo helper instead of being cast from the
			' DataRow directly, since a direct cast of DBNull to Integer, Boolean or Date would
			' throw.
			result.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
			result.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
			result.Treatment_name = Utility.NullToString(dr("Treatment_name"))
			result.Short_name = Utility.NullToString(dr("Short_name"))
			result.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
			result.Document_id = Utility.NullToZero(dr("Document_id"))
			result.Price = Utility.NullToZeroD(dr("Price"))
			result.Time = Utility.NullToString(dr("Time"))
			result.Course_flag = Utility.NullToBool(dr("Course_flag"))
			result.Course_count = Utility.NullToZeroD(dr("Course_count"))
			' Integer codes are cast straight to the enum; CType on an Enum does not check the
			' value, so an unknown code becomes an undefined enum value rather than an error.
			result.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
			result.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
			result.Remarks = Utility.NullToString(dr("Remarks"))
			result.Remarks_text = Utility.NullToString(dr("Remarks_text"))
			result.Seq = Utility.NullToZero(dr("Seq"))
			result.Expire_date = Utility.NullToDate(dr("Expire_date"))
			result.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
			result.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
			result.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
			result.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
			result.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
			result.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
			result.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
			result.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
			result.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
			result.Treatment_type = CType(Utility.NullToZero(dr("Treatment_type")), TreatmentType)
			result.Base_id = Utility.NullToZero(dr("Base_id"))
			result.Create_date = Utility.NullToDate(dr("Create_date"))
			result.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			result.Update_date = Utility.NullToDate(dr("Update_date"))
			result.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			result.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			Return result
		End Function

		'-------------------------------------------------------------------
		'
		' Select records by where condition
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Treatment)
			' Unlike GetByPrimaryKey, no data_state condition is added, so deleted rows come back
			' unless whereSQL excludes them. The text is appended as raw SQL after WHERE, so it
			' may carry ORDER BY or other trailing clauses, and it must already contain any
			' quoting its values need.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM treatment")
			' An empty string selects every row; Nothing throws on .Length, so callers pass an
			' empty string when they want no filter.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			' The list keeps the row order the database returned, which is unspecified unless
			' whereSQL ends with an ORDER BY.
			Dim result As New List(Of Business.Treatment)
			For Each dr As DataRow In dt.Rows
				Dim model As New Business.Treatment
				model.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				model.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
				model.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				model.Short_name = Utility.NullToString(dr("Short_name"))
				model.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
				model.Document_id = Utility.NullToZero(dr("Document_id"))
				model.Price = Utility.NullToZeroD(dr("Price"))
				model.Time = Utility.NullToString(dr("Time"))
				model.Course_flag = Utility.NullToBool(dr("Course_flag"))
				model.Course_count = Utility.NullToZeroD(dr("Course_count"))
				model.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
				model.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
				model.Remarks = Utility.NullToString(dr("Remarks"))
				model.Remarks_text = Utility.NullToString(dr("Remarks_text"))
				model.Seq = Utility.NullToZero(dr("Seq"))
				model.Expire_date = Utility.NullToDate(dr("Expire_date"))
				model.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
				model.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
				model.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
				model.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
				model.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
				model.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
				model.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
				model.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
				model.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
				model.Treatment_type = CType(Utility.NullToZero(dr("Treatment_type")), TreatmentType)
				model.Base_id = Utility.NullToZero(dr("Base_id"))
				model.Create_date = Utility.NullToDate(dr("Create_date"))
				model.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				model.Update_date = Utility.NullToDate(dr("Update_date"))
				model.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				model.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				result.Add(model)
			Next

			Return result
		End Function

		'-------------------------------------------------------------------
		'
		' Select records to return in a DataTable.
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.TreatmentTable
			' Passes only the data_state condition, so every non-deleted row is returned, with no
			' ORDER BY.
			Return GetTableByWhere(String.Format("data_state <> {0}", Enums.DataState.Deleted.ToSqlValue()))
		End Function

		'-------------------------------------------------------------------
		'
		' Select records by where condition to return in a DataTable.
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.TreatmentTable
			' Builds the same query as GetByWhere but fills the typed Schema.TreatmentTable, so
			' the same whereSQL rules apply: empty means all rows, and deleted rows are included
			' unless excluded.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM treatment")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New Schema.TreatmentTable
			For Each dr As DataRow In dt.Rows
				' NewTreatmentRow only creates a detached row with the table's schema;
				' AddTreatmentRow below is what places it in the table, so without that call the
				' returned table would stay empty.
				Dim r As Schema.TreatmentRow = result.NewTreatmentRow()
				r.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				r.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
				r.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				r.Short_name = Utility.NullToString(dr("Short_name"))
				r.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
				r.Document_id = Utility.NullToZero(dr("Document_id"))
				r.Price = Utility.NullToZeroD(dr("Price"))
				r.Time = Utility.NullToString(dr("Time"))
				r.Course_flag = Utility.NullToBool(dr("Course_flag"))
				r.Course_count = Utility.NullToZeroD(dr("Course_count"))
				r.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
				r.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
				r.Remarks = Utility.NullToString(dr("Remarks"))
				r.Remarks_text = Utility.NullToString(dr("Remarks_text"))
				r.Seq = Utility.NullToZero(dr("Seq"))
				r.Expire_date = Utility.NullToDate(dr("Expire_date"))
				r.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
				r.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
				r.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
				r.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
				r.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
				r.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
				r.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
				r.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
				r.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
				r.Treatment_type = CType(Utility.NullToZero(dr("Treatment_type")), TreatmentType)
				r.Base_id = Utility.NullToZero(dr("Base_id"))
				r.Create_date = Utility.NullToDate(dr("Create_date"))
				r.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				r.Update_date = Utility.NullToDate(dr("Update_date"))
				r.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				r.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				result.AddTreatmentRow(r)
			Next

			Return result

		End Function
#End Region

#Region "Delete records"

		'-------------------------------------------------------------------
		'
		' Delete record(s)
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal treatment_id As Integer)
			' Removes the row physically rather than changing data_state, and matches the id
			' whatever its data_state. Rows whose parent_treatment_id equals this id are not
			' touched, and the seq values of the remaining siblings keep a gap where this row was.
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM treatment WHERE ")
			sql.Append(String.Format("treatment_id = {0}", treatment_id.ToSqlValue()))
			DataHandler.Delete(sql.ToString())
			' The cache is cleared only after DataHandler.Delete returns; if that call throws, the
			' cached entry is left as it was.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		'-------------------------------------------------------------------
		'
		' Delete record(s)
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			' WHERE is always written, so an empty whereSQL yields a statement ending in a bare
			' WHERE that the database rejects, instead of a delete of the whole table.
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM treatment")
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString())
			Cache.Invalidate(Domains.Treatment)
		End Sub

#End Region

#Region "Utilities"

		Public Shared Function CountAll() As Integer
			' Counts non-deleted rows through CountByWhere, so the number matches the row count
			' GetTable returns.
			Return CountByWhere(String.Format("data_state <> {0}", Enums.DataState.Deleted.ToSqlValue()))
		End Function

		'-------------------------------------------------------------------
		'
		' Return count records by where condition
		'
		'-------------------------------------------------------------------
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			' COUNT(*) always returns one row, so GetScalar has a value even for an empty table,
			' giving 0; CInt narrows the database count to Integer.
			Dim sql As New StringBuilder
			sql.Append("SELECT COUNT(*) FROM treatment ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

		'-------------------------------------------------------------------
		'
		' New ID
		'
		'-------------------------------------------------------------------
		Public Shared Function GetNewID() As Integer

			' NEXTVAL advances the PostgreSQL sequence on every call and never hands the same
			' number to two sessions, but a number is used up even if no row is inserted with it,
			' so ids can have gaps. CreateSqlForInsert writes Treatment_id explicitly, so an id
			' from here has to be on the model before Insert.
			Dim sql As New StringBuilder
			sql.Append("SELECT NEXTVAL('treatment_treatment_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

		Public Shared Function GetNewSEQ() As Integer
			' Takes the highest seq over all non-deleted rows, not per parent, and adds one; with
			' no such rows COALESCE turns the null MAX into 0, giving 1. Example: non-deleted seq
			' values 1, 4 and 7 give 8. Two callers running at the same time can receive the same
			' number unless the table is locked first, for instance with the text from LockTable.
			Dim sql As New StringBuilder
			sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM treatment")
			sql.AppendFormat(" WHERE data_state <> {0}", Enums.DataState.Deleted.ToSqlValue())
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

		Public Shared Function LockTable() As String
			' Only returns the statement text; nothing is executed here. In PostgreSQL, SHARE ROW
			' EXCLUSIVE conflicts with itself and with the ROW EXCLUSIVE lock that INSERT, UPDATE
			' and DELETE take, so while it is held other sessions can read the table but not
			' change it. The lock lasts until the end of the transaction that ran it, so it only
			' guards statements sent in that same transaction; the surrounding spaces and
			' semicolon let the text be placed in front of them.
			Dim sql As New StringBuilder
			sql.Append(" LOCK TABLE treatment IN SHARE ROW EXCLUSIVE MODE; ")

			Return sql.ToString
		End Function

		Public Shared Function MaxInitDate() As String
			' Returns the latest update_date in the pattern year/month/day
			' hour:minute:second:milliseconds, with a colon before the milliseconds. An empty
			' table, or one where every update_date is null, makes MAX return null, and the
			' current local time is formatted instead. The scalar query is sent once for the null
			' test and again for the value, and IIf evaluates both branches before choosing.
			' Deleted rows count as well.
			Dim sql As New StringBuilder
			sql.Append("SELECT Max(update_date) FROM treatment")
			Return Format(IIf(IsDBNull(DataHandler.GetScalar(sql.ToString)), Date.Now, DataHandler.GetScalar(sql.ToString)), "yyyy/MM/dd HH:mm:ss:fff")
		End Function
		Public Shared Function GetMaxUpDate() As String
			' Returns the same MAX(update_date) query as MaxInitDate, but unexecuted and
			' unformatted, for a caller to run itself.
			Dim sql As New StringBuilder
			sql.Append("SELECT Max(update_date) FROM treatment")
			Return sql.ToString
		End Function

#End Region

#Region "Original"

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetAll() As List(Of Business.Treatment)
			' ORDER BY is placed inside the where text because GetByWhere appends it verbatim
			' after WHERE. The result is flat and ordered by seq across all parents, so siblings
			' of different parents are interleaved rather than grouped under their parent.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Enums.DataState.Deleted.ToSqlValue))
		End Function

		'-------------------------------------------------------------------
		'
		' Select Tree All
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetTreeAll(Optional ByVal reference_date As DateTime? = Nothing, Optional ByVal treatment_category_id As Integer = 0, Optional ByVal accounting_unit_id As Integer = 0) As List(Of Business.Treatment)

			'==============================================
			' Treatmentの数が少ないので、参照テーブルから
			' BASE PRICEまで取得して判定を行わない方針。
			'==============================================
			Dim sql As New StringBuilder
			' The anchor part selects root treatments, those with parent_treatment_id 0, and gives
			' them Level 1. The recursive part joins each row already found to its children in
			' treatment and adds one to Level, so children get 2, grandchildren 3, and so on. Rows
			' whose chain of parents never reaches 0 are not found at all.
			sql.Append("WITH RECURSIVE t1 AS (")
			sql.Append(String.Format(" SELECT 1 AS Level"))
			' w_seq is a sort path: each level appends its seq formatted by to_char with the same
			' fixed-width mask, so every segment has the same width and a child's path always
			' begins with its parent's whole path. Example: a root with seq 2 whose child has seq
			' 10 gives the child a w_seq made of the segment for 2 followed by the segment for 10.
			' Ordering by w_seq therefore places each parent ahead of rows whose path extends its
			' own.
			sql.Append(", to_char(seq, '9999999999') AS w_seq")
			' The * after the computed columns carries every treatment column, which lets the
			' recursive part union t2.* against it; both halves must list Level, w_seq and the
			' table columns in the same order for UNION ALL to accept them.
			sql.Append(", *")
			sql.Append(" FROM treatment")
			sql.Append(" WHERE parent_treatment_id = 0")
			' The category and accounting unit filters apply only in the anchor, so they choose
			' which roots start the tree; descendants are included whatever their own category or
			' accounting unit. Category filters whenever it is non-zero, negatives included, while
			' accounting_unit_id only filters when it is positive.
			If treatment_category_id <> 0 Then
				sql.Append(String.Format(" AND treatment_category_id = {0}", treatment_category_id.ToSqlValue()))
			End If
			If reference_date.HasValue = True Then
				' A treatment with no expire_date never expires; otherwise it stays while
				' expire_date is on or after reference_date. Because the same test is repeated in
				' the recursive part, an expired child is dropped together with its whole subtree,
				' even when its own children are still valid.
				sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			If accounting_unit_id > 0 Then
				sql.Append(String.Format(" AND accounting_unit_id = {0}", accounting_unit_id.ToSqlValue()))
			End If
			sql.Append(" UNION ALL")
			sql.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
			sql.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
			sql.Append(", t2.*")
			' The comma join with the WHERE below acts as an inner join on the parent id, so rows
			' whose parent was excluded never enter t1. No depth limit is applied, so depth is
			' bounded only by the data.
			sql.Append(" FROM treatment t2, t1")
			sql.Append(" WHERE t2.parent_treatment_id = t1.treatment_id")
			If reference_date.HasValue = True Then
				sql.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			sql.Append(String.Format(" AND t2.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" )")
			sql.Append(" SELECT t1.*")
			sql.Append(" FROM t1")
			' These outer tests repeat conditions already applied in both halves of the recursion,
			' so they remove no further rows; only the ORDER BY changes the output.
			sql.Append(String.Format(" WHERE t1.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			If reference_date.HasValue = True Then
				sql.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			sql.Append(" ORDER BY w_seq")

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New List(Of Business.Treatment)
			For Each dr As DataRow In dt.Rows
				Dim model As New Business.Treatment
				' Level exists only in the recursive query's output, so GetByPrimaryKey and
				' GetByWhere never assign it; here it is 1 for roots and 2 for their children.
				model.Level = Utility.NullToZero(dr("Level"))
				model.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				model.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
				model.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				model.Short_name = Utility.NullToString(dr("Short_name"))
				model.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
				model.Document_id = Utility.NullToZero(dr("Document_id"))
				model.Price = Utility.NullToZeroD(dr("Price"))
				model.Time = Utility.NullToString(dr("Time"))
				model.Course_flag = Utility.NullToBool(dr("Course_flag"))
				model.Course_count = Utility.NullToZeroD(dr("Course_count"))
				model.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
				model.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
				model.Remarks = Utility.NullToString(dr("Remarks"))
				model.Remarks_text = Utility.NullToString(dr("Remarks_text"))
				model.Seq = Utility.NullToZero(dr("Seq"))
				model.Expire_date = Utility.NullToDate(dr("Expire_date"))
				model.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
				model.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
				model.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
				model.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
				model.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
				model.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
				model.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
				model.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
				model.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
				model.Base_id = Utility.NullToZero(dr("Base_id"))
				model.Create_date = Utility.NullToDate(dr("Create_date"))
				model.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				model.Update_date = Utility.NullToDate(dr("Update_date"))
				model.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				model.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				model.Treatment_type = CType(Utility.NullToZero(dr("treatment_type")), TreatmentType)
				result.Add(model)
			Next

			Return result

		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetTreeAll_M(Optional ByVal reference_date As DateTime? = Nothing, Optional ByVal treatment_category_id As Integer = 0) As List(Of Business.Treatment)
			Dim sql As New StringBuilder
			' Same recursive query as GetTreeAll, without the accounting unit filter, and with an
			' outer condition that keeps only Level 1 and 2, that is roots and their direct
			' children.
			sql.Append("WITH RECURSIVE t1 AS (")
			sql.Append(String.Format(" SELECT 1 AS Level"))
			sql.Append(", to_char(seq, '9999999999') AS w_seq")
			sql.Append(", *")
			sql.Append(" FROM treatment")
			sql.Append(" WHERE parent_treatment_id = 0")
			If treatment_category_id <> 0 Then
				sql.Append(String.Format(" AND treatment_category_id = {0}", treatment_category_id.ToSqlValue()))
			End If
			If reference_date.HasValue = True Then
				sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" UNION ALL")

			sql.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
			sql.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
			sql.Append(", t2.*")
			sql.Append(" FROM treatment t2, t1")
			sql.Append(" WHERE t2.parent_treatment_id = t1.treatment_id")
			If reference_date.HasValue = True Then
				sql.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			sql.Append(String.Format(" AND t2.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" )")
			sql.Append(" SELECT t1.*")
			sql.Append(" FROM t1")
			sql.Append(String.Format(" WHERE t1.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			If reference_date.HasValue = True Then
				sql.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})", reference_date.ToSqlValue()))
			End If
			' Unquoted level matches the Level alias because PostgreSQL folds both unquoted names
			' to lower case.
			sql.Append(" AND level <= 2") '階層で取得
			sql.Append(" ORDER BY w_seq")

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New List(Of Business.Treatment)
			For Each dr As DataRow In dt.Rows
				Dim model As New Business.Treatment
				' Because of the outer level filter, Level here is only ever 1 or 2.
				model.Level = Utility.NullToZero(dr("Level"))
				model.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				model.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
				model.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				model.Short_name = Utility.NullToString(dr("Short_name"))
				model.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
				model.Document_id = Utility.NullToZero(dr("Document_id"))
				model.Price = Utility.NullToZeroD(dr("Price"))
				model.Time = Utility.NullToString(dr("Time"))
				model.Course_flag = Utility.NullToBool(dr("Course_flag"))
				model.Course_count = Utility.NullToZeroD(dr("Course_count"))
				model.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
				model.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
				model.Remarks = Utility.NullToString(dr("Remarks"))
				model.Remarks_text = Utility.NullToString(dr("Remarks_text"))
				model.Seq = Utility.NullToZero(dr("Seq"))
				model.Expire_date = Utility.NullToDate(dr("Expire_date"))
				model.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
				model.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
				model.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
				model.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
				model.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
				model.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
				model.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
				model.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
				model.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
				model.Base_id = Utility.NullToZero(dr("Base_id"))
				model.Create_date = Utility.NullToDate(dr("Create_date"))
				model.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				model.Update_date = Utility.NullToDate(dr("Update_date"))
				model.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				model.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				result.Add(model)
			Next

			Return result
		End Function

		'-------------------------------------------------------------------
		'
		' Select Tree All By Treatment
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetTreeAllByTreatment(ByVal treatment_id As Integer) As List(Of Business.Treatment)

			' The anchor takes the direct children of treatment_id, not the treatment itself, so
			' the result holds its descendants only: children at Level 1, grandchildren at Level
			' 2. Passing 0 starts from the root rows and so returns the whole non-deleted tree,
			' the same rows as GetTreeAll with no arguments. No expire_date test is applied at any
			' level.
			Dim sql As New StringBuilder
			sql.Append("WITH RECURSIVE t1 AS (")
			sql.Append(String.Format(" SELECT 1 AS Level"))
			sql.Append(", to_char(seq, '9999999999') AS w_seq")
			sql.Append(", *")
			sql.Append(" FROM treatment")
			sql.Append(String.Format(" WHERE parent_treatment_id = {0}", treatment_id))
			sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" UNION ALL")
			sql.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
			sql.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
			sql.Append(", t2.*")
			sql.Append(" FROM treatment t2, t1")
			sql.Append(" WHERE t2.parent_treatment_id = t1.treatment_id")
			sql.Append(String.Format(" AND t2.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" )")
			sql.Append(" SELECT t1.*")
			sql.Append(" FROM t1")
			sql.Append(String.Format(" WHERE t1.data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			sql.Append(" ORDER BY w_seq")

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New List(Of Business.Treatment)
			For Each dr As DataRow In dt.Rows
				Dim model As New Business.Treatment
				model.Level = Utility.NullToZero(dr("Level"))
				model.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				model.Parent_treatment_id = Utility.NullToZero(dr("Parent_treatment_id"))
				model.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				model.Short_name = Utility.NullToString(dr("Short_name"))
				model.Insurance_flag = Utility.NullToBool(dr("Insurance_flag"))
				model.Document_id = Utility.NullToZero(dr("Document_id"))
				model.Price = Utility.NullToZeroD(dr("Price"))
				model.Time = Utility.NullToString(dr("Time"))
				model.Course_flag = Utility.NullToBool(dr("Course_flag"))
				model.Course_count = Utility.NullToZeroD(dr("Course_count"))
				model.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), Enums.CourseExpireKbn)
				model.Course_expire_months = Utility.NullToZero(dr("Course_expire_months"))
				model.Remarks = Utility.NullToString(dr("Remarks"))
				model.Remarks_text = Utility.NullToString(dr("Remarks_text"))
				model.Seq = Utility.NullToZero(dr("Seq"))
				model.Expire_date = Utility.NullToDate(dr("Expire_date"))
				model.Treatment_category_id = Utility.NullToZero(dr("Treatment_category_id"))
				model.Online_reservation_flag = Utility.NullToBool(dr("Online_reservation_flag"))
				model.Online_reservation_name = Utility.NullToString(dr("Online_reservation_name"))
				model.Reservation_mail_text = Utility.NullToString(dr("Reservation_mail_text"))
				model.Cancel_mail_text = Utility.NullToString(dr("Cancel_mail_text"))
				model.Announce_mail_text = Utility.NullToString(dr("Announce_mail_text"))
				model.Reserve_remark = Utility.NullToString(dr("Reserve_remark"))
				model.Ex_base_id = Utility.NullToZero(dr("Ex_base_id"))
				model.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
				model.Base_id = Utility.NullToZero(dr("Base_id"))
				model.Create_date = Utility.NullToDate(dr("Create_date"))
				model.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				model.Update_date = Utility.NullToDate(dr("Update_date"))
				model.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				model.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				result.Add(model)
			Next

			Return result

		End Function

#End Region

#Region "Save records"

		'-------------------------------------------------------------------
		'
		' Inserts a new record
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Treatment)
			' Validation and the follow-up renumbering both happen inside CreateSqlForInsert;
			' DataHandler.Insert receives an INSERT and an UPDATE separated by a semicolon in one
			' string.
			DataHandler.Insert(CreateSqlForInsert(biz))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		Public Shared Function CreateSqlForInsert(ByVal biz As Models.Treatment) As String
			' An invalid model throws before any SQL is built, carrying the text of
			' BrokenRulesList, so nothing reaches the database.
			If Not biz.IsValid() Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			sql.Append("INSERT INTO treatment (")
			' treatment_id is written from the model rather than generated by the database here,
			' so it has to be set beforehand, for example from GetNewID.
			sql.Append("treatment_id")
			sql.Append(",parent_treatment_id")
			sql.Append(",treatment_name")
			sql.Append(",short_name")
			sql.Append(",insurance_flag")
			sql.Append(",document_id")
			sql.Append(",price")
			sql.Append(",time")
			sql.Append(",course_flag")
			sql.Append(",course_count")
			sql.Append(",course_expire_kbn")
			sql.Append(",course_expire_months")
			sql.Append(",remarks")
			sql.Append(",remarks_text")
			sql.Append(",seq")
			sql.Append(",expire_date")
			sql.Append(",treatment_category_id")
			sql.Append(",online_reservation_flag")
			sql.Append(",online_reservation_name")
			sql.Append(",reservation_mail_text")
			sql.Append(",cancel_mail_text")
			sql.Append(",announce_mail_text")
			sql.Append(",reserve_remark")
			sql.Append(",ex_base_id")
			sql.Append(",accounting_unit_id")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			' This column list has to match the VALUES list below one for one and in order;
			' treatment_type is last in both.
			sql.Append(",treatment_type")
			sql.Append(")")
			sql.Append(" VALUES (")
			sql.Append(biz.Treatment_id.ToSqlValue())
			sql.Append(", " & biz.Parent_treatment_id.ToSqlValue())
			sql.Append(", " & biz.Treatment_name.ToSqlValue())
			sql.Append(", " & biz.Short_name.ToSqlValue())
			sql.Append(", " & biz.Insurance_flag.ToSqlValue())
			sql.Append(", " & biz.Document_id.ToSqlValue())
			sql.Append(", " & biz.Price.ToSqlValue())
			sql.Append(", " & biz.Time.ToSqlValue())
			sql.Append(", " & biz.Course_flag.ToSqlValue())
			sql.Append(", " & biz.Course_count.ToSqlValue())
			sql.Append(", " & biz.Course_expire_kbn.ToSqlValue())
			sql.Append(", " & biz.Course_expire_months.ToSqlValue())
			sql.Append(", " & biz.Remarks.ToSqlValue())
			sql.Append(", " & biz.Remarks_text.ToSqlValue())
			sql.Append(", " & biz.Seq.ToSqlValue())
			sql.Append(", " & biz.Expire_date.ToSqlValue())
			sql.Append(", " & biz.Treatment_category_id.ToSqlValue())
			sql.Append(", " & biz.Online_reservation_flag.ToSqlValue())
			sql.Append(", " & biz.Online_reservation_name.ToSqlValue())
			sql.Append(", " & biz.Reservation_mail_text.ToSqlValue())
			sql.Append(", " & biz.Cancel_mail_text.ToSqlValue())
			sql.Append(", " & biz.Announce_mail_text.ToSqlValue())
			sql.Append(", " & biz.Reserve_remark.ToSqlValue())
			sql.Append(", " & biz.Ex_base_id.ToSqlValue())
			sql.Append(", " & biz.Accounting_unit_id.ToSqlValue())
			sql.Append(", " & biz.Base_id.ToSqlValue())
			sql.Append(", " & biz.Create_date.ToSqlValue())
			sql.Append(", " & biz.Create_user_id.ToSqlValue())
			sql.Append(", " & biz.Update_date.ToSqlValue())
			sql.Append(", " & biz.Update_user_id.ToSqlValue())
			sql.Append(", " & biz.Data_state.ToSqlValue())
			sql.Append(", " & biz.Treatment_type.ToSqlValue())
			sql.Append(")")

			' After the insert, every non-deleted sibling under the same parent, the new row
			' included, is renumbered 1, 2, 3 and so on by ROW_NUMBER over seq ascending. Example:
			' existing siblings with seq 10 and 20 plus a new row given seq 15 end up as 1, 3 and
			' 2. Rows tied on seq get consecutive numbers in an order the query leaves open, so a
			' new row given an existing seq may land on either side of it.
			sql.Append(";")
			sql.Append(" UPDATE treatment tr ")
			sql.Append(" SET" & vbTab & "seq = h.row_n ")
			' Every renumbered sibling is stamped with update_user_id from biz.Create_user_id and
			' update_date from biz.Update_date, even those whose seq did not change.
			sql.Append(String.Format(", update_user_id = {0}", biz.Create_user_id.ToSqlValue))
			sql.Append(String.Format(", update_date = {0}", biz.Update_date.ToSqlValue))
			sql.Append(" FROM   (SELECT Row_number()  ")
			sql.Append(" OVER( ")
			sql.Append(" ORDER BY seq ASC) AS row_n,  ")
			sql.Append(" treatment_id ")
			sql.Append(" FROM   treatment ")
			sql.Append(String.Format("  WHERE parent_treatment_id = {0}", biz.Parent_treatment_id.ToSqlValue))
			' Rows with data_state 9 are left out of the numbering and keep their old seq.
			sql.Append(" AND data_state <> 9) h ")
			sql.Append(" WHERE  tr.treatment_id = h.treatment_id ")

			Return sql.ToString
		End Function

		'-------------------------------------------------------------------
		'
		' Updates a single record in the database table
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Treatment)
			' Passes isNoUpdate as False, so expire_date is always written from the model.
			DataHandler.Update(CreateSqlForUpdate(biz, False))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		''' <summary>
		''' UpdateUse_old, UpdateUse_new and UpdateUse_self each run one step of moving a treatment,
		''' all reading the same dictionary, and each clears the cache after its own statement. The
		''' row update has to run last: if it ran before the UpdateUse_new shift, the moved row
		''' would already sit under newParent at newSeq and be pushed one place further.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub UpdateUse_old(ByVal dicMoveInfo As Dictionary(Of String, Object))
			DataHandler.Update(CreateSqlForUpdate_UseoldPID(dicMoveInfo))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub UpdateUse_self(ByVal dicMoveInfo As Dictionary(Of String, Object))
			DataHandler.Update(CreateSqlForUpdate_itSelf(dicMoveInfo))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub UpdateUse_new(ByVal dicMoveInfo As Dictionary(Of String, Object))
			DataHandler.Update(CreateSqlForUpdate_UsenewPID(dicMoveInfo))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		'-------------------------------------------------------------------
		'
		' Creates a SQL string to update a single record.
		'
		'-------------------------------------------------------------------
		Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Treatment, Optional ByVal isNoUpdate As Boolean = False) As String
			' Every column except treatment_id is overwritten from the model, create_date and
			' create_user_id included, so the model must carry the stored creation values or they
			' are replaced. The WHERE has no data_state test, so a deleted row is updated as well.
			If Not biz.IsValid() Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE treatment SET ")
			sql.AppendLine(String.Format("parent_treatment_id = {0}", biz.Parent_treatment_id.ToSqlValue()))
			sql.AppendLine(String.Format(", treatment_name = {0}", biz.Treatment_name.ToSqlValue()))
			sql.AppendLine(String.Format(", short_name = {0}", biz.Short_name.ToSqlValue()))
			sql.AppendLine(String.Format(", insurance_flag = {0}", biz.Insurance_flag.ToSqlValue()))
			sql.AppendLine(String.Format(", document_id = {0}", biz.Document_id.ToSqlValue()))
			sql.AppendLine(String.Format(", price = {0}", biz.Price.ToSqlValue()))
			sql.AppendLine(String.Format(", time = {0}", biz.Time.ToSqlValue()))
			sql.AppendLine(String.Format(", course_flag = {0}", biz.Course_flag.ToSqlValue()))
			sql.AppendLine(String.Format(", course_count = {0}", biz.Course_count.ToSqlValue()))
			sql.AppendLine(String.Format(", course_expire_kbn = {0}", biz.Course_expire_kbn.ToSqlValue()))
			sql.AppendLine(String.Format(", course_expire_months = {0}", biz.Course_expire_months.ToSqlValue()))
			sql.AppendLine(String.Format(", remarks = {0}", biz.Remarks.ToSqlValue()))
			sql.AppendLine(String.Format(", remarks_text = {0}", biz.Remarks_text.ToSqlValue()))
			sql.AppendLine(String.Format(", seq = {0}", biz.Seq.ToSqlValue()))
			' With isNoUpdate True the expire_date assignment is left out and the stored value
			' stays; every other column is still written.
			If Not isNoUpdate Then
				sql.AppendLine(String.Format(", expire_date = {0}", biz.Expire_date.ToSqlValue()))
			End If
			sql.AppendLine(String.Format(", treatment_category_id = {0}", biz.Treatment_category_id.ToSqlValue()))
			sql.AppendLine(String.Format(", online_reservation_flag = {0}", biz.Online_reservation_flag.ToSqlValue()))
			sql.AppendLine(String.Format(", online_reservation_name = {0}", biz.Online_reservation_name.ToSqlValue()))
			sql.AppendLine(String.Format(", reservation_mail_text = {0}", biz.Reservation_mail_text.ToSqlValue()))
			sql.AppendLine(String.Format(", cancel_mail_text = {0}", biz.Cancel_mail_text.ToSqlValue()))
			sql.AppendLine(String.Format(", announce_mail_text = {0}", biz.Announce_mail_text.ToSqlValue()))
			sql.AppendLine(String.Format(", reserve_remark = {0}", biz.Reserve_remark.ToSqlValue()))
			sql.AppendLine(String.Format(", ex_base_id = {0}", biz.Ex_base_id.ToSqlValue()))
			sql.AppendLine(String.Format(", accounting_unit_id = {0}", biz.Accounting_unit_id.ToSqlValue()))
			sql.AppendLine(String.Format(", base_id = {0}", biz.Base_id.ToSqlValue()))
			sql.AppendLine(String.Format(", create_date = {0}", biz.Create_date.ToSqlValue()))
			sql.AppendLine(String.Format(", create_user_id = {0}", biz.Create_user_id.ToSqlValue()))
			sql.AppendLine(String.Format(", update_date = {0}", biz.Update_date.ToSqlValue()))
			sql.AppendLine(String.Format(", update_user_id = {0}", biz.Update_user_id.ToSqlValue()))
			sql.AppendLine(String.Format(", data_state = {0}", biz.Data_state.ToSqlValue()))
			sql.AppendLine(String.Format(", treatment_type = {0}", biz.Treatment_type.ToSqlValue()))
			sql.Append(String.Format(" WHERE treatment_id = {0}", biz.Treatment_id.ToSqlValue()))

			Return sql.ToString
		End Function

		''' <summary>
		''' Closes the gap in the old parent: every non-deleted sibling after oldSeq moves up one.
		''' Example: with siblings 1 to 5 and the moved row at seq 2, rows 3, 4 and 5 become 2, 3
		''' and 4, while the moved row itself is not greater than oldSeq and is untouched. Keys read
		''' are Update_date, Update_user_id, oldParent and oldSeq; a missing key throws
		''' KeyNotFoundException.
		''' </summary>
		Public Shared Function CreateSqlForUpdate_UseoldPID(ByVal dicMoveInfo As Dictionary(Of String, Object)) As String

			Dim sql As New StringBuilder
			sql.Append("UPDATE treatment SET ")
			sql.AppendLine(String.Format(" seq = seq - 1"))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(dicMoveInfo("Update_date"))))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(dicMoveInfo("Update_user_id"))))
			sql.Append(String.Format(" WHERE parent_treatment_id = {0}", Utility.ToSqlValue(dicMoveInfo("oldParent"))))
			sql.Append(String.Format(" and  seq > {0}", Utility.ToSqlValue(dicMoveInfo("oldSeq"))))
			sql.Append(String.Format(" and  data_state <> 9 "))
			' The finished statement is also written to standard output before being returned.
			Console.WriteLine("sql language ---" + sql.ToString)
			Return sql.ToString
		End Function

		''' <summary>
		''' Sets the moved row's seq and parent to newSeq and newParent, finding the row by the
		''' dictionary key treament_id. Unlike the two shift statements, it has no data_state test.
		''' </summary>
		Public Shared Function CreateSqlForUpdate_itSelf(ByVal dicMoveInfo As Dictionary(Of String, Object)) As String

			Dim sql As New StringBuilder
			sql.Append("UPDATE treatment SET ")
			sql.AppendLine(String.Format(" seq = {0}", Utility.ToSqlValue(dicMoveInfo("newSeq"))))
			sql.AppendLine(String.Format(", parent_treatment_id = {0}", Utility.ToSqlValue(dicMoveInfo("newParent"))))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(dicMoveInfo("Update_date"))))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(dicMoveInfo("Update_user_id"))))
			sql.Append(String.Format(" WHERE treatment_id = {0}", Utility.ToSqlValue(dicMoveInfo("treament_id"))))
			Console.WriteLine("sql language ---" + sql.ToString)
			Return sql.ToString
		End Function

		''' <summary>
		''' Opens a slot in the new parent: every non-deleted sibling at or after newSeq moves down
		''' one. Example: siblings 1, 2, 3 with newSeq 2 become 1, 3, 4, leaving 2 free. Within one
		''' parent, running old, new, then self still ends contiguous: moving seq 4 to 2 among 1 to
		''' 5 gives 1,2,3,4,4 after the first step, 1,3,4,5,5 after the second, and 1,2,3,4,5 once
		''' the moved row is set to 2.
		''' </summary>
		Public Shared Function CreateSqlForUpdate_UsenewPID(ByVal dicMoveInfo As Dictionary(Of String, Object)) As String

			Dim sql As New StringBuilder
			sql.Append("UPDATE treatment SET ")
			sql.AppendLine(String.Format(" seq = seq + 1"))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(dicMoveInfo("Update_date"))))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(dicMoveInfo("Update_user_id"))))
			sql.Append(String.Format(" WHERE parent_treatment_id = {0}", Utility.ToSqlValue(dicMoveInfo("newParent"))))
			sql.Append(String.Format(" and  seq >= {0}", Utility.ToSqlValue(dicMoveInfo("newSeq"))))
			sql.Append(String.Format(" and  data_state <> 9 "))
			Console.WriteLine("sql language ---" + sql.ToString)
			Return sql.ToString
		End Function

		'-------------------------------------------------------------------
		'
		' Updates a single record in the database table
		'
		'-------------------------------------------------------------------
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub UpdateAccounting(ByVal tid As Integer, ByVal accounting_unit_id As Integer)
			DataHandler.Update(CreateSqlForUpdateAccounting(tid, accounting_unit_id))
			'Removes data stored to the cache.
			Cache.Invalidate(Domains.Treatment)
		End Sub

		'-------------------------------------------------------------------
		'
		' Creates a SQL string to update a single record.
		'
		'-------------------------------------------------------------------
		Public Shared Function CreateSqlForUpdateAccounting(ByVal tid As Integer, ByVal accounting_unit_id As Integer) As String

			' Changes only accounting_unit_id; the update stamps are not touched. A deleted row or
			' an unknown tid matches nothing, so the statement changes zero rows and no error is
			' raised here.
			Dim sql As New StringBuilder
			sql.Append("UPDATE treatment SET ")
			sql.AppendLine(String.Format("accounting_unit_id = {0}", accounting_unit_id.ToSqlValue()))
			sql.Append(String.Format(" WHERE treatment_id = {0}", tid.ToSqlValue()))
			sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
			Return sql.ToString
		End Function

#End Region

	End Class
End Namespace
