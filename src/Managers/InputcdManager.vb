Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers

	''' <summary>
	''' Reads and writes rows of the inputcd table by building SQL text and passing it to
	''' DataHandler, then copying each result row column by column into Inputcd objects or
	''' InputcdTable rows. A row is identified by the pair code_category and set_code. The
	''' parameterless readers and counters filter out rows whose data_state is DataState.Deleted.
	''' The *ByWhere methods instead take a raw condition fragment, which they append without
	''' changes. Insert and Update reject invalid objects before any SQL is built. Delete and
	''' DeleteByWhere remove rows outright rather than marking them deleted.
	''' </summary>
	Public NotInheritable Class InputcdManager

		''' <summary>
		''' Every member is Shared, so this constructor is never needed to use the manager.
		''' </summary>
		Public Sub New()
		End Sub

		'''< summary>
		'''Gets a single row from the inputcd table.
		'''</ summary>
		'''< param name="code_category"></param>
		'''< param name="set_code"></param>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal code_category As String, ByVal set_code As String) As Inputcd

			' The lookup uses both key columns and also skips logically deleted rows, so a deleted
			' key behaves as if it were absent.
			Dim sql As StringBuilder = New StringBuilder

			sql.Append("SELECT * FROM inputcd WHERE ")
			sql.Append(String.Format("code_category = {0}", Utility.ToSqlValue(code_category)))
			sql.Append(String.Format(" AND set_code = {0}", Utility.ToSqlValue(set_code)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString)

			' No matching row, or only a deleted one, gives Nothing rather than an exception, so
			' callers must check the result for Nothing.
			If (dt.Rows.Count = 0) Then
				Return Nothing
			End If

			' Only the first row is read; if more than one row shares the key pair, the others are
			' silently ignored.
			Dim dr As DataRow = dt.Rows(0)

			Dim item As New Inputcd
			' Each column goes through the Utility helper that matches the property's type
			' (string, number or date). This mapping is repeated in GetByWhere and
			' GetTableByWhere, and all three must be kept in step when a column changes.
			item.Code_category = Utility.NullToString(dr("Code_category"))
			item.Input_code = Utility.NullToString(dr("Input_code"))
			item.Medical_division = Utility.NullToString(dr("Medical_division"))
			item.Set_code = Utility.NullToString(dr("Set_code"))
			item.Disp_no = Utility.NullToZero(dr("Disp_no"))
			item.Disp_name = Utility.NullToString(dr("Disp_name"))
			item.Start_date = Utility.NullToDate(dr("Start_date"))
			item.End_date = Utility.NullToDate(dr("End_date"))
			item.Base_id = Utility.NullToZero(dr("Base_id"))
			item.Create_date = Utility.NullToDate(dr("Create_date"))
			item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			item.Update_date = Utility.NullToDate(dr("Update_date"))
			item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored number is cast to DataState with CType, which does not check that the
			' value is a defined enum member.
			item.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
			item.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))

			Return item

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Inputcd)

			' Passes the not-deleted condition as a fragment, so the query becomes SELECT * FROM
			' inputcd WHERE data_state <> followed by the literal for Deleted.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Inputcd)

			Dim sql As StringBuilder = New StringBuilder
			sql.Append("SELECT * FROM inputcd")
			' An empty string adds no WHERE at all and returns every row, including deleted ones.
			' Passing Nothing throws here, because Length is read on it.
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Dim bizList As New List(Of Inputcd)

			' Builds one Inputcd per row in the order the database returns them; no ORDER BY is
			' added, so that order is not guaranteed.
			For Each dr As DataRow In dt.Rows

				Dim item As New Inputcd
				item.Code_category = Utility.NullToString(dr("Code_category"))
				item.Input_code = Utility.NullToString(dr("Input_code"))
				item.Medical_division = Utility.NullToString(dr("Medical_division"))
				item.Set_code = Utility.NullToString(dr("Set_code"))
				item.Disp_no = Utility.NullToZero(dr("Disp_no"))
				item.Disp_name = Utility.NullToString(dr("Disp_name"))
				item.Start_date = Utility.NullToDate(dr("Start_date"))
				item.End_date = Utility.NullToDate(dr("End_date"))
				item.Base_id = Utility.NullToZero(dr("Base_id"))
				item.Create_date = Utility.NullToDate(dr("Create_date"))
				item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				item.Update_date = Utility.NullToDate(dr("Update_date"))
				item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				item.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				item.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))

				bizList.Add(item)

			Next

			Return bizList

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As InputcdTable

			' Same filter as GetAll, but the result is a typed InputcdTable, which suits data
			' binding.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As InputcdTable

			Dim sql As StringBuilder = New StringBuilder
			sql.Append("SELECT * FROM inputcd")
			' As in GetByWhere, an empty fragment returns the whole table, including deleted rows.
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Dim resultTable As New InputcdTable

			For Each dr As DataRow In dt.Rows

				' NewInputcdRow only creates a row with the table's schema; the row does not
				' belong to the table until AddInputcdRow below.
				Dim newRow As InputcdRow = resultTable.NewInputcdRow()

				newRow.Code_category = Utility.NullToString(dr("Code_category"))
				newRow.Input_code = Utility.NullToString(dr("Input_code"))
				newRow.Medical_division = Utility.NullToString(dr("Medical_division"))
				newRow.Set_code = Utility.NullToString(dr("Set_code"))
				newRow.Disp_no = Utility.NullToZero(dr("Disp_no"))
				newRow.Disp_name = Utility.NullToString(dr("Disp_name"))
				newRow.Start_date = Utility.NullToDate(dr("Start_date"))
				newRow.End_date = Utility.NullToDate(dr("End_date"))
				newRow.Base_id = Utility.NullToZero(dr("Base_id"))
				newRow.Create_date = Utility.NullToDate(dr("Create_date"))
				newRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				newRow.Update_date = Utility.NullToDate(dr("Update_date"))
				newRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				newRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				newRow.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))

				resultTable.AddInputcdRow(newRow)

			Next

			Return resultTable

		End Function
		' Insert
		'''< summary>
		'''Inserts a Inputcd into the database.
		'''</ summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Inputcd)

			' Make sure the bizness object is valid before inserting
			If (Not biz.IsValid) Then
				' The check runs before any SQL is built, so an invalid object never reaches the
				' database; the message carries the broken rules as text.
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = New StringBuilder

			' The column list and the VALUES list below are matched only by position, so a column
			' added to one must be added at the same place in the other.
			sql.Append("INSERT INTO inputcd (")
			sql.Append("code_category")
			sql.Append(",input_code")
			sql.Append(",medical_division")
			sql.Append(",set_code")
			sql.Append(",disp_no")
			sql.Append(",disp_name")
			sql.Append(",start_date")
			sql.Append(",end_date")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(",dosage_flag")
			sql.Append(")")
			sql.Append(" VALUES (")
			' ToSqlValue turns each value into SQL literal text; the statement sends no
			' parameters.
			sql.Append(Utility.ToSqlValue(biz.Code_category))
			sql.Append(", " & Utility.ToSqlValue(biz.Input_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Medical_division))
			sql.Append(", " & Utility.ToSqlValue(biz.Set_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Disp_no))
			sql.Append(", " & Utility.ToSqlValue(biz.Disp_name))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " & Utility.ToSqlValue(biz.End_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(", " & Utility.ToSqlValue(biz.Dosage_flag))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)

		End Sub

		' Update
		'''< summary>
		'''Updates the specified Inputcd in the database.
		'''</ summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Inputcd)

			' Make sure the bizness object is valid before updating
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = New StringBuilder

			' Every non-key column is overwritten, including create_date and create_user_id, so
			' the object must carry its original creation values. AppendLine only adds line
			' breaks, which do not change the SQL.
			sql.Append("UPDATE inputcd SET ")
			sql.AppendLine(String.Format("input_code = {0}", Utility.ToSqlValue(biz.Input_code)))
			sql.AppendLine(String.Format(", medical_division = {0}", Utility.ToSqlValue(biz.Medical_division)))
			sql.AppendLine(String.Format(", disp_no = {0}", Utility.ToSqlValue(biz.Disp_no)))
			sql.AppendLine(String.Format(", disp_name = {0}", Utility.ToSqlValue(biz.Disp_name)))
			sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
			sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sql.AppendLine(String.Format(", dosage_flag = {0}", Utility.ToSqlValue(biz.Dosage_flag)))
			' The key columns appear only in the WHERE clause, so Update cannot change a row's
			' key. A key that matches no row updates nothing.
			sql.Append(String.Format(" WHERE code_category = {0}", Utility.ToSqlValue(biz.Code_category)))
			sql.Append(String.Format(" AND set_code = {0}", Utility.ToSqlValue(biz.Set_code)))

			DataHandler.Update(sql.ToString)

		End Sub

		' Delete
		'''< summary>
		'''Removes a Inputcd from the database.
		'''</ summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal code_category As String, ByVal set_code As String)

			Dim sql As StringBuilder = New StringBuilder

			' This is a physical delete, unlike the data_state = Deleted marking that the read
			' methods filter on.
			sql.Append("DELETE FROM inputcd WHERE ")
			sql.Append(String.Format("code_category = {0}", Utility.ToSqlValue(code_category)))
			sql.Append(String.Format(" AND set_code = {0}", Utility.ToSqlValue(set_code)))

			DataHandler.Delete(sql.ToString)

		End Sub

		' Delete By Where
		'''< summary>
		'''Removes inputcd from the database based on a specified WHERE clause.
		'''</ summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As StringBuilder = New StringBuilder

			sql.Append("DELETE FROM inputcd")
			' The fragment is always placed after WHERE without changes, so the caller must supply
			' a full, valid condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)

		End Sub

		'''< summary>
		'''Counts the number of rows in the inputcd table.
		'''</ summary>
		Public Shared Function CountAll() As Integer

			' Counts only rows that are not logically deleted, matching what GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		'''< summary>
		'''Counts the number of rows in the inputcd table
		'''that match the specified WHERE clause.
		'''</ summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As StringBuilder = New StringBuilder

			' The trailing space plus the leading space of " WHERE " gives a double space, which
			' SQL ignores.
			sql.Append("SELECT * FROM inputcd ")

			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' The count is taken by loading every matching row and reading Rows.Count, so its cost
			' grows with the number of matching rows.
			Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString)

			Return dt.Rows.Count

		End Function

		''' <summary>
		''' Finds a row by set_code alone, ignoring code_category, where reference_date lies within
		''' the row's start_date..end_date range. Both ends are inclusive: a row from 2 to 5 matches
		''' a reference date of 2, 3, 4 or 5.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As Date) As Inputcd

			Dim sql As StringBuilder = New StringBuilder

			Dim convertdate As String = reference_date.ToString("yyyyMMdd")
			' The fragment has no WHERE keyword, because GetByWhere adds it.
			sql.Append(String.Format("set_code = {0}", Utility.ToSqlValue(code)))
			sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

			' When several rows match, for example the same set_code under different categories,
			' the first returned is used; with no ORDER BY, which one that is is not fixed.
			Dim bz_list As List(Of Inputcd) = GetByWhere(sql.ToString)
			If bz_list.Count > 0 Then
				Return bz_list(0)
			End If
			Return Nothing
		End Function

	End Class

End Namespace
