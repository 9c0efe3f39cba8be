Imports System.Text
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business

Namespace Managers


''' <summary>
''' Maps rows of the modifier table to and from Modifier business objects and the typed
''' Schema.ModifierTable, building every statement as SQL text and handing it to DataHandler. Reads
''' come in three shapes (one object by key, a list, or a typed table), all using the same
''' column-to-property mapping; writes are Insert, Update, physical deletes and a hidden-flag
''' update. Rows are keyed by modifier_code together with start_date, so one code can have several
''' dated rows, and GetByValidCode picks the one in force on a given date. Soft-deleted rows are
''' those with data_state equal to DataState.Deleted; GetByPrimaryKey, GetByValidCode,
''' UpdateHiddenFlag and the All/Table/Count shortcuts exclude them, while the raw ByWhere methods,
''' Update and the deletes do not.
''' </summary>
Public NotInheritable Class ModifierManager

#Region "Public Methods"
#Region "Retrieve"

	''' <summary>
	''' Looks up one row by the two-part key, skipping soft-deleted rows, and returns Nothing when
	''' no such row exists. The DataObjectMethod attribute lets design-time data binding tools offer
	''' this as a select method; False means it is not the default one.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(ByVal modifier_code As String, ByVal start_date As DateTime) As Modifier
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM modifier WHERE ")
		sql.Append(String.Format("modifier_code = {0}", Utility.ToSqlValue(modifier_code)))
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		' Returning Nothing, rather than throwing, is how callers learn the key is absent or
		' soft-deleted, so each caller must check for it.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' If several rows share the key, only the first one DataHandler returns is used; with no
		' ORDER BY, which one that is depends on the database.
		Dim dr As DataRow = dt.Rows(0)

		' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere; a new
		' column must be added in all three places and in Insert and Update. Columns are read by
		' name, so a name missing from the result set makes the DataRow indexer throw
		' ArgumentException.
		Dim biz As New Modifier()
		biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
		biz.Master_kind = Utility.NullToString(dr("Master_kind"))
		biz.Modifier_code = Utility.NullToString(dr("Modifier_code"))
		biz.Yobi1 = Utility.NullToZero(dr("Yobi1"))
		biz.Yobi2 = Utility.NullToZero(dr("Yobi2"))
		biz.Modifier_name_keta = Utility.NullToZero(dr("Modifier_name_keta"))
		biz.Modifier_name = Utility.NullToString(dr("Modifier_name"))
		biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
		biz.Modifier_kananame_keta = Utility.NullToZero(dr("Modifier_kananame_keta"))
		biz.Modifier_kananame = Utility.NullToString(dr("Modifier_kananame"))
		biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
		biz.Modifier_name_henkou = Utility.NullToString(dr("Modifier_name_henkou"))
		biz.Modifier_kananame_henkou = Utility.NullToString(dr("Modifier_kananame_henkou"))
		biz.Syusai_date = Utility.NullToString(dr("Syusai_date"))
		biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
		biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
		biz.Modifier_kanribango = Utility.NullToString(dr("Modifier_kanribango"))
		biz.Modifier_koukancode = Utility.NullToString(dr("Modifier_koukancode"))
		biz.Modifier_kbn = Utility.NullToString(dr("Modifier_kbn"))
		biz.User_flg = Utility.NullToZero(dr("User_flg"))
		biz.Start_date = Utility.NullToDate(dr("Start_date"))
		biz.End_date = Utility.NullToDate(dr("End_date"))
		biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		biz.Data_state = Utility.NullToZero(dr("Data_state"))

		Return biz

	End Function

	''' <summary>
	''' Delegates to GetByWhere with only the soft-delete filter, so it returns every row whose
	''' data_state is not Deleted.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Modifier)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Runs SELECT * with the caller's condition pasted in verbatim after WHERE and returns one
	''' Modifier per row, in database order. No soft-delete filter is added here, so deleted rows
	''' come back unless whereSQL excludes them.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Modifier)
		Dim sql As New System.Text.StringBuilder()
		sql.Append("SELECT * FROM modifier")
		' An empty whereSQL yields an unfiltered SELECT of the whole table; a Nothing whereSQL
		' throws NullReferenceException on .Length, so callers must pass a string.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim biz As Modifier
		Dim list As New List(Of Modifier)

		' A fresh Modifier is created for each row, so the list never holds two references to one
		' object; zero rows give an empty list, not Nothing.
		For Each dr As DataRow In dt.Rows
			biz = New Modifier()
			biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
			biz.Master_kind = Utility.NullToString(dr("Master_kind"))
			biz.Modifier_code = Utility.NullToString(dr("Modifier_code"))
			biz.Yobi1 = Utility.NullToZero(dr("Yobi1"))
			biz.Yobi2 = Utility.NullToZero(dr("Yobi2"))
			biz.Modifier_name_keta = Utility.NullToZero(dr("Modifier_name_keta"))
			biz.Modifier_name = Utility.NullToString(dr("Modifier_name"))
			biz.Yobi3 = Utility.NullToString(dr("Yobi3"))
			biz.Modifier_kananame_keta = Utility.NullToZero(dr("Modifier_kananame_keta"))
			biz.Modifier_kananame = Utility.NullToString(dr("Modifier_kananame"))
			biz.Yobi4 = Utility.NullToString(dr("Yobi4"))
			biz.Modifier_name_henkou = Utility.NullToString(dr("Modifier_name_henkou"))
			biz.Modifier_kananame_henkou = Utility.NullToString(dr("Modifier_kananame_henkou"))
			biz.Syusai_date = Utility.NullToString(dr("Syusai_date"))
			biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
			biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
			biz.Modifier_kanribango = Utility.NullToString(dr("Modifier_kanribango"))
			biz.Modifier_koukancode = Utility.NullToString(dr("Modifier_koukancode"))
			biz.Modifier_kbn = Utility.NullToString(dr("Modifier_kbn"))
			biz.User_flg = Utility.NullToZero(dr("User_flg"))
			biz.Start_date = Utility.NullToDate(dr("Start_date"))
			biz.End_date = Utility.NullToDate(dr("End_date"))
			biz.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = Utility.NullToZero(dr("Data_state"))
			list.Add(biz)
		Next

		Return list


	End Function

#End Region

#Region "Table"
	''' <summary>
	''' Same as GetAll but returns the typed Schema.ModifierTable, which suits binding to grids that
	''' expect a DataTable.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Schema.ModifierTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Runs the same query as GetByWhere and copies each result row into a new ModifierTable. The
	''' same empty-string and Nothing rules for whereSQL apply.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.ModifierTable
		Dim sql As New System.Text.StringBuilder()
		sql.Append("SELECT * FROM modifier")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim tbl As New Schema.ModifierTable
		Dim row As Schema.ModifierRow

		For Each dr As DataRow In dt.Rows
			' The row is created from tbl so it has that table's columns, but it only becomes part
			' of the table once AddModifierRow runs after all fields are set.
			row = tbl.NewModifierRow()
			row.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
			row.Master_kind = Utility.NullToString(dr("Master_kind"))
			row.Modifier_code = Utility.NullToString(dr("Modifier_code"))
			row.Yobi1 = Utility.NullToZero(dr("Yobi1"))
			row.Yobi2 = Utility.NullToZero(dr("Yobi2"))
			row.Modifier_name_keta = Utility.NullToZero(dr("Modifier_name_keta"))
			row.Modifier_name = Utility.NullToString(dr("Modifier_name"))
			row.Yobi3 = Utility.NullToString(dr("Yobi3"))
			row.Modifier_kananame_keta = Utility.NullToZero(dr("Modifier_kananame_keta"))
			row.Modifier_kananame = Utility.NullToString(dr("Modifier_kananame"))
			row.Yobi4 = Utility.NullToString(dr("Yobi4"))
			row.Modifier_name_henkou = Utility.NullToString(dr("Modifier_name_henkou"))
			row.Modifier_kananame_henkou = Utility.NullToString(dr("Modifier_kananame_henkou"))
			row.Syusai_date = Utility.NullToString(dr("Syusai_date"))
			row.Henkou_date = Utility.NullToString(dr("Henkou_date"))
			row.Haishi_date = Utility.NullToString(dr("Haishi_date"))
			row.Modifier_kanribango = Utility.NullToString(dr("Modifier_kanribango"))
			row.Modifier_koukancode = Utility.NullToString(dr("Modifier_koukancode"))
			row.Modifier_kbn = Utility.NullToString(dr("Modifier_kbn"))
			row.User_flg = Utility.NullToZero(dr("User_flg"))
			row.Start_date = Utility.NullToDate(dr("Start_date"))
			row.End_date = Utility.NullToDate(dr("End_date"))
			row.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = Utility.NullToZero(dr("Data_state"))
			tbl.AddModifierRow(row)
		Next

		Return tbl


	End Function

#End Region

#Region "Domain"

	''' <summary>
	''' Validates the object and then writes it as one new row. Nothing reaches the database when
	''' validation fails.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Modifier)
		' The exception carries BrokenRulesList as text so the caller can show why the object was
		' rejected; the check runs before any SQL is built.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder

		' The 28 column names here must stay in the same order as the 28 values appended below,
		' because INSERT pairs them by position.
		sql.Append("INSERT INTO modifier (")
		sql.Append("henkou_kbn")
		sql.Append(",master_kind")
		sql.Append(",modifier_code")
		sql.Append(",yobi1")
		sql.Append(",yobi2")
		sql.Append(",modifier_name_keta")
		sql.Append(",modifier_name")
		sql.Append(",yobi3")
		sql.Append(",modifier_kananame_keta")
		sql.Append(",modifier_kananame")
		sql.Append(",yobi4")
		sql.Append(",modifier_name_henkou")
		sql.Append(",modifier_kananame_henkou")
		sql.Append(",syusai_date")
		sql.Append(",henkou_date")
		sql.Append(",haishi_date")
		sql.Append(",modifier_kanribango")
		sql.Append(",modifier_koukancode")
		sql.Append(",modifier_kbn")
		sql.Append(",user_flg")
		sql.Append(",start_date")
		sql.Append(",end_date")
		sql.Append(",hidden_flag")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")
		sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_kind))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Yobi1))
		sql.Append(", " & Utility.ToSqlValue(biz.Yobi2))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_name_keta))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_name))
		sql.Append(", " & Utility.ToSqlValue(biz.Yobi3))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_kananame_keta))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_kananame))
		sql.Append(", " & Utility.ToSqlValue(biz.Yobi4))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_name_henkou))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_kananame_henkou))
		sql.Append(", " & Utility.ToSqlValue(biz.Syusai_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_kanribango))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_koukancode))
		sql.Append(", " & Utility.ToSqlValue(biz.Modifier_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.User_flg))
		sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
		sql.Append(", " & Utility.ToSqlValue(biz.End_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Hidden_flag))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		' Key clashes or other database errors surface from DataHandler.Insert; this method does
		' not catch them.
		DataHandler.Insert(sql.ToString())

	End Sub

#End Region

#Region "Domain"

	''' <summary>
	''' Overwrites every non-key column of the row matching the object's modifier_code and
	''' start_date with the object's values. It does not check data_state, so it also updates rows
	''' already marked Deleted.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Modifier)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder

		' modifier_code and start_date are left out of SET and used only in the WHERE clause, so
		' Update cannot change a row's key; to move a row to a new start date, delete it and
		' insert a new one.
		sql.Append("UPDATE modifier SET ")
		sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
		sql.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
		sql.AppendLine(String.Format(", yobi1 = {0}", Utility.ToSqlValue(biz.Yobi1)))
		sql.AppendLine(String.Format(", yobi2 = {0}", Utility.ToSqlValue(biz.Yobi2)))
		sql.AppendLine(String.Format(", modifier_name_keta = {0}", Utility.ToSqlValue(biz.Modifier_name_keta)))
		sql.AppendLine(String.Format(", modifier_name = {0}", Utility.ToSqlValue(biz.Modifier_name)))
		sql.AppendLine(String.Format(", yobi3 = {0}", Utility.ToSqlValue(biz.Yobi3)))
		sql.AppendLine(String.Format(", modifier_kananame_keta = {0}", Utility.ToSqlValue(biz.Modifier_kananame_keta)))
		sql.AppendLine(String.Format(", modifier_kananame = {0}", Utility.ToSqlValue(biz.Modifier_kananame)))
		sql.AppendLine(String.Format(", yobi4 = {0}", Utility.ToSqlValue(biz.Yobi4)))
		sql.AppendLine(String.Format(", modifier_name_henkou = {0}", Utility.ToSqlValue(biz.Modifier_name_henkou)))
		sql.AppendLine(String.Format(", modifier_kananame_henkou = {0}", Utility.ToSqlValue(biz.Modifier_kananame_henkou)))
		sql.AppendLine(String.Format(", syusai_date = {0}", Utility.ToSqlValue(biz.Syusai_date)))
		sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
		sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
		sql.AppendLine(String.Format(", modifier_kanribango = {0}", Utility.ToSqlValue(biz.Modifier_kanribango)))
		sql.AppendLine(String.Format(", modifier_koukancode = {0}", Utility.ToSqlValue(biz.Modifier_koukancode)))
		sql.AppendLine(String.Format(", modifier_kbn = {0}", Utility.ToSqlValue(biz.Modifier_kbn)))
		sql.AppendLine(String.Format(", user_flg = {0}", Utility.ToSqlValue(biz.User_flg)))
		sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
		sql.AppendLine(String.Format(", hidden_flag = {0}", Utility.ToSqlValue(biz.Hidden_flag)))
		' create_date and create_user_id are written back from the object too, so the caller must
		' carry the original values or they will be replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' If no row matches the key, the UPDATE simply affects zero rows and no error is raised
		' here.
		sql.Append(String.Format(" WHERE modifier_code = {0}", Utility.ToSqlValue(biz.Modifier_code)))
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

		DataHandler.Update(sql.ToString())

	End Sub

#End Region

#Region "Delete"
	''' <summary>
	''' Physically removes the row with this key; unlike the reads, it does not check data_state, so
	''' soft-deleted rows are removed as well.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal modifier_code As String, ByVal start_date As DateTime)

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM modifier WHERE ")
		sql.Append(String.Format("modifier_code = {0}", Utility.ToSqlValue(modifier_code)))
		sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

		DataHandler.Delete(sql.ToString())

	End Sub

	''' <summary>
	''' Removes every row matching the caller's condition, including soft-deleted ones.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	 Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sql As New System.Text.StringBuilder()
		sql.Append("DELETE FROM modifier")
		' WHERE is always added, so whereSQL must be a non-empty condition.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString)

	End Sub

#End Region

	''' <summary>
	''' Counts rows whose data_state is not Deleted, using CountByWhere.
	''' </summary>
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Gets the count by fetching the matching rows in full and returning how many came back, so
	''' its cost grows with the size of the result.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New System.Text.StringBuilder()
		sql.Append("SELECT * FROM modifier ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Return dt.Rows.Count

	End Function


#Region "Manager Specific"

	''' <summary>
	''' Returns the row for code whose date range contains reference_date, or Nothing if none does.
	''' Both range ends are inclusive, so a row whose end_date equals reference_date still matches,
	''' as does one starting on that date.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As Date) As Modifier
		Dim sql As New StringBuilder
		sql.Append(String.Format("modifier_code = {0}", Utility.ToSqlValue(code)))
		sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))


		' Reuses GetByWhere with the built condition, so the same column mapping applies.
		Dim bb As List(Of Modifier) = GetByWhere(sql.ToString)
		' If overlapping ranges make several rows match, the first one returned wins; there is no
		' ORDER BY to decide which one that is.
		If bb.Count > 0 Then
			Return bb(0)
		End If

		Return Nothing

	End Function

	''' <summary>
	''' Sets hidden_flag and stamps update_date and update_user_id for a modifier code, leaving all
	''' other columns as they are.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, ByVal modifier_code As String, ByVal update_date As Date, ByVal update_user_id As Integer)

		Dim sql As New StringBuilder

		sql.Append("UPDATE modifier SET ")
		sql.AppendLine(String.Format("hidden_flag = {0}", Utility.ToSqlValue(hidden_flag)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
		' Only modifier_code is matched, not start_date, so every non-deleted dated row of that
		' code gets the same flag in one statement.
		sql.Append(String.Format(" WHERE modifier_code = {0}", Utility.ToSqlValue(modifier_code)))
		sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		DataHandler.Update(sql.ToString())

	End Sub

#End Region

#End Region


End Class

End Namespace
