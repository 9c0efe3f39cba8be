' Reads and writes rows of the staff_shift table by building SQL text and handing it to
' DataHandler, then maps each row to a Staff_shift object, a list of them, or a typed
' Staff_shiftTable. A row is addressed by the pair of month and data_id and holds 31 numbered
' shift columns plus base, audit and data_state columns. The read methods that supply their own
' filter skip rows whose data_state equals the Deleted value, whereas Delete and DeleteByWhere
' remove rows outright. Insert and Update validate the object first and throw before any SQL is
' built when it breaks a rule. The same column list appears in every mapping and statement, so a
' new column must be added to each of them.
Imports System
Imports System.Data
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Every member is Shared and the class is NotInheritable, so callers use it without an
	''' instance. The DataObjectMethod attributes let designer-driven data sources such as
	''' ObjectDataSource find the select, update, insert and delete methods; the True flag marks
	''' Update, Delete, DeleteByWhere and Insert as the defaults for their kind.
	''' </summary>
	Public NotInheritable Class Staff_shiftManager
	
		' ========================================
		' CRUD
		' ========================================
		#Region "CRUD"
		''' <summary>
		''' Builds one SELECT filtered by both key columns and by data_state, so a row marked
		''' Deleted is reported as absent. The month string and data_id are turned into SQL literals
		''' by Utility.ToSqlValue before being placed into the text.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(month As String, data_id As Integer) As Staff_shift
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM staff_shift WHERE ")
			sql.Append(String.Format("month = {0}", Utility.ToSqlValue(month)))
			sql.Append(String.Format(" AND data_id = {0}", Utility.ToSqlValue(data_id)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' No row, or only a soft-deleted one, yields Nothing rather than an exception, so
			' callers must test the result; if several rows matched, only the first would be
			' mapped.
			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				Dim dr As DataRow = dt.Rows(0)
				Dim biz As New Staff_shift
				' Each column goes through a Utility converter chosen by its type, string, number
				' or date, before reaching the typed property. The same field list is repeated in
				' GetByWhere and GetTableByWhere and must be kept in step with it.
				biz.Month = Utility.NullToString(dr("Month"))
				biz.Data_id = Utility.NullToZero(dr("Data_id"))
				biz.Shift_id_1 = Utility.NullToZero(dr("Shift_id_1"))
				biz.Shift_id_2 = Utility.NullToZero(dr("Shift_id_2"))
				biz.Shift_id_3 = Utility.NullToZero(dr("Shift_id_3"))
				biz.Shift_id_4 = Utility.NullToZero(dr("Shift_id_4"))
				biz.Shift_id_5 = Utility.NullToZero(dr("Shift_id_5"))
				biz.Shift_id_6 = Utility.NullToZero(dr("Shift_id_6"))
				biz.Shift_id_7 = Utility.NullToZero(dr("Shift_id_7"))
				biz.Shift_id_8 = Utility.NullToZero(dr("Shift_id_8"))
				biz.Shift_id_9 = Utility.NullToZero(dr("Shift_id_9"))
				biz.Shift_id_10 = Utility.NullToZero(dr("Shift_id_10"))
				biz.Shift_id_11 = Utility.NullToZero(dr("Shift_id_11"))
				biz.Shift_id_12 = Utility.NullToZero(dr("Shift_id_12"))
				biz.Shift_id_13 = Utility.NullToZero(dr("Shift_id_13"))
				biz.Shift_id_14 = Utility.NullToZero(dr("Shift_id_14"))
				biz.Shift_id_15 = Utility.NullToZero(dr("Shift_id_15"))
				biz.Shift_id_16 = Utility.NullToZero(dr("Shift_id_16"))
				biz.Shift_id_17 = Utility.NullToZero(dr("Shift_id_17"))
				biz.Shift_id_18 = Utility.NullToZero(dr("Shift_id_18"))
				biz.Shift_id_19 = Utility.NullToZero(dr("Shift_id_19"))
				biz.Shift_id_20 = Utility.NullToZero(dr("Shift_id_20"))
				biz.Shift_id_21 = Utility.NullToZero(dr("Shift_id_21"))
				biz.Shift_id_22 = Utility.NullToZero(dr("Shift_id_22"))
				biz.Shift_id_23 = Utility.NullToZero(dr("Shift_id_23"))
				biz.Shift_id_24 = Utility.NullToZero(dr("Shift_id_24"))
				biz.Shift_id_25 = Utility.NullToZero(dr("Shift_id_25"))
				biz.Shift_id_26 = Utility.NullToZero(dr("Shift_id_26"))
				biz.Shift_id_27 = Utility.NullToZero(dr("Shift_id_27"))
				biz.Shift_id_28 = Utility.NullToZero(dr("Shift_id_28"))
				biz.Shift_id_29 = Utility.NullToZero(dr("Shift_id_29"))
				biz.Shift_id_30 = Utility.NullToZero(dr("Shift_id_30"))
				biz.Shift_id_31 = Utility.NullToZero(dr("Shift_id_31"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				Return biz
			End If
		End Function

		''' <summary>
		''' Passes the soft-delete test and ORDER BY seq together as one fragment; GetByWhere puts
		''' it after WHERE, so the final text reads SELECT * FROM staff_shift WHERE data_state
		''' &lt;&gt; '…' ORDER BY seq.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Staff_shift)
			Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' whereSQL is inserted verbatim after WHERE, so it may also carry ORDER BY or other
		''' trailing clauses. An empty string returns every row, including those marked Deleted, and
		''' Nothing fails on the Length check with a NullReferenceException.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Staff_shift)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM staff_shift")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim myList As New List(Of Staff_shift)

			' One Staff_shift is built per returned row, in the order the database gives them; no
			' matching rows gives an empty list, never Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz As New Staff_shift
				biz.Month = Utility.NullToString(dr("Month"))
				biz.Data_id = Utility.NullToZero(dr("Data_id"))
				biz.Shift_id_1 = Utility.NullToZero(dr("Shift_id_1"))
				biz.Shift_id_2 = Utility.NullToZero(dr("Shift_id_2"))
				biz.Shift_id_3 = Utility.NullToZero(dr("Shift_id_3"))
				biz.Shift_id_4 = Utility.NullToZero(dr("Shift_id_4"))
				biz.Shift_id_5 = Utility.NullToZero(dr("Shift_id_5"))
				biz.Shift_id_6 = Utility.NullToZero(dr("Shift_id_6"))
				biz.Shift_id_7 = Utility.NullToZero(dr("Shift_id_7"))
				biz.Shift_id_8 = Utility.NullToZero(dr("Shift_id_8"))
				biz.Shift_id_9 = Utility.NullToZero(dr("Shift_id_9"))
				biz.Shift_id_10 = Utility.NullToZero(dr("Shift_id_10"))
				biz.Shift_id_11 = Utility.NullToZero(dr("Shift_id_11"))
				biz.Shift_id_12 = Utility.NullToZero(dr("Shift_id_12"))
				biz.Shift_id_13 = Utility.NullToZero(dr("Shift_id_13"))
				biz.Shift_id_14 = Utility.NullToZero(dr("Shift_id_14"))
				biz.Shift_id_15 = Utility.NullToZero(dr("Shift_id_15"))
				biz.Shift_id_16 = Utility.NullToZero(dr("Shift_id_16"))
				biz.Shift_id_17 = Utility.NullToZero(dr("Shift_id_17"))
				biz.Shift_id_18 = Utility.NullToZero(dr("Shift_id_18"))
				biz.Shift_id_19 = Utility.NullToZero(dr("Shift_id_19"))
				biz.Shift_id_20 = Utility.NullToZero(dr("Shift_id_20"))
				biz.Shift_id_21 = Utility.NullToZero(dr("Shift_id_21"))
				biz.Shift_id_22 = Utility.NullToZero(dr("Shift_id_22"))
				biz.Shift_id_23 = Utility.NullToZero(dr("Shift_id_23"))
				biz.Shift_id_24 = Utility.NullToZero(dr("Shift_id_24"))
				biz.Shift_id_25 = Utility.NullToZero(dr("Shift_id_25"))
				biz.Shift_id_26 = Utility.NullToZero(dr("Shift_id_26"))
				biz.Shift_id_27 = Utility.NullToZero(dr("Shift_id_27"))
				biz.Shift_id_28 = Utility.NullToZero(dr("Shift_id_28"))
				biz.Shift_id_29 = Utility.NullToZero(dr("Shift_id_29"))
				biz.Shift_id_30 = Utility.NullToZero(dr("Shift_id_30"))
				biz.Shift_id_31 = Utility.NullToZero(dr("Shift_id_31"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				myList.Add(biz)
			Next

			Return myList
		End Function

		''' <summary>
		''' Same filter and ordering as GetAll, but the result is a typed table rather than a list,
		''' which suits binding to grids.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Staff_shiftTable
			Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Follows the same query rules as GetByWhere, including the empty-string case, but fills a
		''' typed Staff_shiftTable instead of a list.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Staff_shiftTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM staff_shift")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim table As New Staff_shiftTable

			For Each dr As DataRow In dt.Rows
				' NewStaff_shiftRow creates a row with the table's schema but does not attach it;
				' AddStaff_shiftRow at the end of the loop adds it once every field is set.
				Dim row As Staff_shiftRow = table.NewStaff_shiftRow
				row.Month = Utility.NullToString(dr("Month"))
				row.Data_id = Utility.NullToZero(dr("Data_id"))
				row.Shift_id_1 = Utility.NullToZero(dr("Shift_id_1"))
				row.Shift_id_2 = Utility.NullToZero(dr("Shift_id_2"))
				row.Shift_id_3 = Utility.NullToZero(dr("Shift_id_3"))
				row.Shift_id_4 = Utility.NullToZero(dr("Shift_id_4"))
				row.Shift_id_5 = Utility.NullToZero(dr("Shift_id_5"))
				row.Shift_id_6 = Utility.NullToZero(dr("Shift_id_6"))
				row.Shift_id_7 = Utility.NullToZero(dr("Shift_id_7"))
				row.Shift_id_8 = Utility.NullToZero(dr("Shift_id_8"))
				row.Shift_id_9 = Utility.NullToZero(dr("Shift_id_9"))
				row.Shift_id_10 = Utility.NullToZero(dr("Shift_id_10"))
				row.Shift_id_11 = Utility.NullToZero(dr("Shift_id_11"))
				row.Shift_id_12 = Utility.NullToZero(dr("Shift_id_12"))
				row.Shift_id_13 = Utility.NullToZero(dr("Shift_id_13"))
				row.Shift_id_14 = Utility.NullToZero(dr("Shift_id_14"))
				row.Shift_id_15 = Utility.NullToZero(dr("Shift_id_15"))
				row.Shift_id_16 = Utility.NullToZero(dr("Shift_id_16"))
				row.Shift_id_17 = Utility.NullToZero(dr("Shift_id_17"))
				row.Shift_id_18 = Utility.NullToZero(dr("Shift_id_18"))
				row.Shift_id_19 = Utility.NullToZero(dr("Shift_id_19"))
				row.Shift_id_20 = Utility.NullToZero(dr("Shift_id_20"))
				row.Shift_id_21 = Utility.NullToZero(dr("Shift_id_21"))
				row.Shift_id_22 = Utility.NullToZero(dr("Shift_id_22"))
				row.Shift_id_23 = Utility.NullToZero(dr("Shift_id_23"))
				row.Shift_id_24 = Utility.NullToZero(dr("Shift_id_24"))
				row.Shift_id_25 = Utility.NullToZero(dr("Shift_id_25"))
				row.Shift_id_26 = Utility.NullToZero(dr("Shift_id_26"))
				row.Shift_id_27 = Utility.NullToZero(dr("Shift_id_27"))
				row.Shift_id_28 = Utility.NullToZero(dr("Shift_id_28"))
				row.Shift_id_29 = Utility.NullToZero(dr("Shift_id_29"))
				row.Shift_id_30 = Utility.NullToZero(dr("Shift_id_30"))
				row.Shift_id_31 = Utility.NullToZero(dr("Shift_id_31"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))
				table.AddStaff_shiftRow(row)
			Next

			Return table
		End Function

		''' <summary>
		''' Overwrites all 37 non-key columns (31 shift slots, base_id, both create fields, both
		''' update fields and data_state) for the row matching month and data_id. The object must
		''' therefore still carry the create values it was loaded with, or they are replaced. The
		''' WHERE has no data_state test, so a row marked Deleted is updated too.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Staff_shift)
			' Validation comes first, so an invalid object raises InvalidBusinessObjectException
			' with its broken rules as text and no statement reaches the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE staff_shift SET ")
			' Only the first assignment lacks a leading comma; every later AppendLine starts with
			' ", ", so any reordering must keep exactly one entry without it. The line breaks
			' AppendLine adds are plain whitespace to SQL.
			sql.AppendLine(String.Format("shift_id_1 = {0}", Utility.ToSqlValue(biz.Shift_id_1)))
			sql.AppendLine(String.Format(", shift_id_2 = {0}", Utility.ToSqlValue(biz.Shift_id_2)))
			sql.AppendLine(String.Format(", shift_id_3 = {0}", Utility.ToSqlValue(biz.Shift_id_3)))
			sql.AppendLine(String.Format(", shift_id_4 = {0}", Utility.ToSqlValue(biz.Shift_id_4)))
			sql.AppendLine(String.Format(", shift_id_5 = {0}", Utility.ToSqlValue(biz.Shift_id_5)))
			sql.AppendLine(String.Format(", shift_id_6 = {0}", Utility.ToSqlValue(biz.Shift_id_6)))
			sql.AppendLine(String.Format(", shift_id_7 = {0}", Utility.ToSqlValue(biz.Shift_id_7)))
			sql.AppendLine(String.Format(", shift_id_8 = {0}", Utility.ToSqlValue(biz.Shift_id_8)))
			sql.AppendLine(String.Format(", shift_id_9 = {0}", Utility.ToSqlValue(biz.Shift_id_9)))
			sql.AppendLine(String.Format(", shift_id_10 = {0}", Utility.ToSqlValue(biz.Shift_id_10)))
			sql.AppendLine(String.Format(", shift_id_11 = {0}", Utility.ToSqlValue(biz.Shift_id_11)))
			sql.AppendLine(String.Format(", shift_id_12 = {0}", Utility.ToSqlValue(biz.Shift_id_12)))
			sql.AppendLine(String.Format(", shift_id_13 = {0}", Utility.ToSqlValue(biz.Shift_id_13)))
			sql.AppendLine(String.Format(", shift_id_14 = {0}", Utility.ToSqlValue(biz.Shift_id_14)))
			sql.AppendLine(String.Format(", shift_id_15 = {0}", Utility.ToSqlValue(biz.Shift_id_15)))
			sql.AppendLine(String.Format(", shift_id_16 = {0}", Utility.ToSqlValue(biz.Shift_id_16)))
			sql.AppendLine(String.Format(", shift_id_17 = {0}", Utility.ToSqlValue(biz.Shift_id_17)))
			sql.AppendLine(String.Format(", shift_id_18 = {0}", Utility.ToSqlValue(biz.Shift_id_18)))
			sql.AppendLine(String.Format(", shift_id_19 = {0}", Utility.ToSqlValue(biz.Shift_id_19)))
			sql.AppendLine(String.Format(", shift_id_20 = {0}", Utility.ToSqlValue(biz.Shift_id_20)))
			sql.AppendLine(String.Format(", shift_id_21 = {0}", Utility.ToSqlValue(biz.Shift_id_21)))
			sql.AppendLine(String.Format(", shift_id_22 = {0}", Utility.ToSqlValue(biz.Shift_id_22)))
			sql.AppendLine(String.Format(", shift_id_23 = {0}", Utility.ToSqlValue(biz.Shift_id_23)))
			sql.AppendLine(String.Format(", shift_id_24 = {0}", Utility.ToSqlValue(biz.Shift_id_24)))
			sql.AppendLine(String.Format(", shift_id_25 = {0}", Utility.ToSqlValue(biz.Shift_id_25)))
			sql.AppendLine(String.Format(", shift_id_26 = {0}", Utility.ToSqlValue(biz.Shift_id_26)))
			sql.AppendLine(String.Format(", shift_id_27 = {0}", Utility.ToSqlValue(biz.Shift_id_27)))
			sql.AppendLine(String.Format(", shift_id_28 = {0}", Utility.ToSqlValue(biz.Shift_id_28)))
			sql.AppendLine(String.Format(", shift_id_29 = {0}", Utility.ToSqlValue(biz.Shift_id_29)))
			sql.AppendLine(String.Format(", shift_id_30 = {0}", Utility.ToSqlValue(biz.Shift_id_30)))
			sql.AppendLine(String.Format(", shift_id_31 = {0}", Utility.ToSqlValue(biz.Shift_id_31)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' Key columns appear only in the WHERE, so Update can never change a row's month or
			' data_id; a key pair with no matching row makes the statement change nothing.
			sql.Append(String.Format(" WHERE month = {0}", Utility.ToSqlValue(biz.Month)))
			sql.Append(String.Format(" AND data_id = {0}", Utility.ToSqlValue(biz.Data_id)))
			DataHandler.Update(sql.ToString)
		End Sub

		''' <summary>
		''' Physical delete by key with no data_state test, unlike the reads, which only hide rows
		''' marked Deleted.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(month As String, data_id As Integer)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM staff_shift WHERE ")
			sql.Append(String.Format("month = {0}", Utility.ToSqlValue(month)))
			sql.Append(String.Format(" AND data_id = {0}", Utility.ToSqlValue(data_id)))
			DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' whereSQL follows WHERE unchanged and the caller supplies the whole condition; a
		''' condition matching many rows removes all of them.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM staff_shift")
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Counts with the same fragment as GetAll, ORDER BY included, through CountByWhere, so the
		''' two agree on which rows exist.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Counts by fetching every matching row and returning Rows.Count; for example, three rows
		''' matching the filter give 3. whereSQL follows the same rules as in GetByWhere, and the
		''' trailing space after the table name plus " WHERE " only leaves a double space, which SQL
		''' ignores.
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM staff_shift ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Return dt.Rows.Count
		End Function

		''' <summary>
		''' NEXTVAL is the PostgreSQL sequence function: each call advances the named sequence,
		''' whether or not the number is later used, so two calls never return the same value. CInt
		''' throws OverflowException if the value passes Integer.MaxValue.
		''' </summary>
		Public Shared Function GetNewSEQ() As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT NEXTVAL('shift_shift_id_seq')")
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function

		''' <summary>
		''' Builds the statement with CreateSqlForInsert, which also performs the validation, then
		''' hands it to DataHandler.Insert. The key values come from the object as given; no
		''' sequence value is drawn here.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Staff_shift)
			DataHandler.Insert(CreateSqlForInsert(biz))
		End Sub

		''' <summary>
		''' Returns the INSERT text without running it, so a caller can execute it through its own
		''' DataHandler call. An invalid object throws InvalidBusinessObjectException before any SQL
		''' is built.
		''' </summary>
		Public Shared Function CreateSqlForInsert(biz As Models.Staff_shift) As String
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			' These 39 names (month, data_id, 31 shift slots, base_id, four audit fields and
			' data_state) are matched to the VALUES list by position, so both lists must change
			' together and in the same order.
			sql.Append("INSERT INTO staff_shift (")
			sql.Append("month")
			sql.Append(",data_id")
			sql.Append(",shift_id_1")
			sql.Append(",shift_id_2")
			sql.Append(",shift_id_3")
			sql.Append(",shift_id_4")
			sql.Append(",shift_id_5")
			sql.Append(",shift_id_6")
			sql.Append(",shift_id_7")
			sql.Append(",shift_id_8")
			sql.Append(",shift_id_9")
			sql.Append(",shift_id_10")
			sql.Append(",shift_id_11")
			sql.Append(",shift_id_12")
			sql.Append(",shift_id_13")
			sql.Append(",shift_id_14")
			sql.Append(",shift_id_15")
			sql.Append(",shift_id_16")
			sql.Append(",shift_id_17")
			sql.Append(",shift_id_18")
			sql.Append(",shift_id_19")
			sql.Append(",shift_id_20")
			sql.Append(",shift_id_21")
			sql.Append(",shift_id_22")
			sql.Append(",shift_id_23")
			sql.Append(",shift_id_24")
			sql.Append(",shift_id_25")
			sql.Append(",shift_id_26")
			sql.Append(",shift_id_27")
			sql.Append(",shift_id_28")
			sql.Append(",shift_id_29")
			sql.Append(",shift_id_30")
			sql.Append(",shift_id_31")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")

			' The first value has no leading comma and each later one adds ", ", mirroring the
			' column list above; every value passes through Utility.ToSqlValue, as in Update.
			sql.Append(Utility.ToSqlValue(biz.Month))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_1))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_2))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_3))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_4))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_5))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_6))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_7))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_8))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_9))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_10))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_11))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_12))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_13))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_14))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_15))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_16))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_17))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_18))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_19))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_20))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_21))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_22))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_23))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_24))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_25))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_26))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_27))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_28))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_29))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_30))
			sql.Append(", " & Utility.ToSqlValue(biz.Shift_id_31))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			Return sql.ToString
		End Function
		#End Region

	End Class
End Namespace
