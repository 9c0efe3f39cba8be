Imports System.ComponentModel
Imports System.Text


Imports FENDAZA.Business

Imports FENDAZA.Common
Imports FENDAZA.Schema


Namespace Managers
	''' <summary>
	''' Reads and writes rows of the revolt1 table by building SQL text and passing it to
	''' DataHandler, then turning each result row into a Revolt1 object or a typed Revolt1Row. Rows
	''' are identified by the three columns master_code1, master_code2 and start_date, and
	''' GetByPrimaryKey, Update and Delete filter on exactly those. GetByPrimaryKey, GetByValidCode
	''' and the no-argument readers and counters exclude rows whose data_state is Deleted. The
	''' ...ByWhere methods apply only the caller's condition, and Delete removes rows physically.
	''' Every value placed into SQL goes through Utility.ToSqlValue, except whereSQL fragments,
	''' which are appended exactly as written.
	''' </summary>
	Public NotInheritable Class Revolt1Manager

		''' <summary>
		''' The constructor does nothing; every data method is Shared, so callers never need an
		''' instance.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' DataObjectMethod marks the method for design-time data-source binding; False means it is
		''' not the default Select method.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(master_code1 As String, master_code2 As String, start_date As DateTime) As Revolt1
			Dim sql As StringBuilder = New StringBuilder
			sql.Append("SELECT * FROM revolt1 WHERE ")
			sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
			' Rows flagged Deleted are treated as absent, so a row that is logically deleted under
			' this key returns Nothing, just as a missing row does.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' If more than one row matches, only the first one the database returns is used.
			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				Dim dr As DataRow = dt.Rows(0)
				Dim item As Revolt1 = New Revolt1
				' Each column passes through the Utility conversion helper that matches the
				' property's type, so column names here must match the table's columns.
				item.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				item.Master_code1 = Utility.NullToString(dr("Master_code1"))
				item.Master_name1 = Utility.NullToString(dr("Master_name1"))
				item.Master_code2 = Utility.NullToString(dr("Master_code2"))
				item.Master_name2 = Utility.NullToString(dr("Master_name2"))
				item.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
				item.Special_case = Utility.NullToString(dr("Special_case"))
				item.Other1 = Utility.NullToString(dr("Other1"))
				item.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				item.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				item.Start_date = Utility.NullToDate(dr("Start_date"))
				item.End_date = Utility.NullToDate(dr("End_date"))
				item.Create_date = Utility.NullToDate(dr("Create_date"))
				item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				item.Update_date = Utility.NullToDate(dr("Update_date"))
				item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				item.Data_state = Utility.NullToZero(dr("Data_state"))

				Return item
			End If
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Revolt1)
			' The data_state filter is the only thing that separates this from GetByWhere, which
			' adds no filter of its own.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Revolt1)
			Dim sql As StringBuilder = New StringBuilder
			sql.Append("SELECT * FROM revolt1")

			' whereSQL must be a string, not Nothing, because reading Length on Nothing throws. An
			' empty string returns every row, including deleted ones.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The fragment is inserted verbatim after WHERE, so it must be valid SQL with any
				' literals already formatted by the caller.
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim al As List(Of Revolt1) = New List(Of Revolt1)

			' A new Revolt1 is built for each row, so the list keeps the row order of the query
			' and is empty when nothing matches.
			For Each dr As DataRow In dt.Rows
				Dim item As Revolt1 = New Revolt1
				item.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				item.Master_code1 = Utility.NullToString(dr("Master_code1"))
				item.Master_name1 = Utility.NullToString(dr("Master_name1"))
				item.Master_code2 = Utility.NullToString(dr("Master_code2"))
				item.Master_name2 = Utility.NullToString(dr("Master_name2"))
				item.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
				item.Special_case = Utility.NullToString(dr("Special_case"))
				item.Other1 = Utility.NullToString(dr("Other1"))
				item.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				item.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				item.Start_date = Utility.NullToDate(dr("Start_date"))
				item.End_date = Utility.NullToDate(dr("End_date"))
				item.Create_date = Utility.NullToDate(dr("Create_date"))
				item.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				item.Update_date = Utility.NullToDate(dr("Update_date"))
				item.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				item.Data_state = Utility.NullToZero(dr("Data_state"))

				al.Add(item)
			Next

			Return al
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Revolt1Table
			' Same deleted-row filter as GetAll, but the result is a typed table rather than a
			' list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Revolt1Table
			Dim sql As StringBuilder = New StringBuilder
			sql.Append("SELECT * FROM revolt1")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim table As Revolt1Table = New Revolt1Table

			For Each dr As DataRow In dt.Rows
				' NewRevolt1Row creates a row with the table's schema, but the row only becomes
				' part of the table once AddRevolt1Row is called below.
				Dim row As Revolt1Row = table.NewRevolt1Row
				row.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
				row.Master_code1 = Utility.NullToString(dr("Master_code1"))
				row.Master_name1 = Utility.NullToString(dr("Master_name1"))
				row.Master_code2 = Utility.NullToString(dr("Master_code2"))
				row.Master_name2 = Utility.NullToString(dr("Master_name2"))
				row.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
				row.Special_case = Utility.NullToString(dr("Special_case"))
				row.Other1 = Utility.NullToString(dr("Other1"))
				row.Henkou_date = Utility.NullToString(dr("Henkou_date"))
				row.Haishi_date = Utility.NullToString(dr("Haishi_date"))
				row.Start_date = Utility.NullToDate(dr("Start_date"))
				row.End_date = Utility.NullToDate(dr("End_date"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))

				table.AddRevolt1Row(row)
			Next

			Return table
		End Function

		''' <summary>
		''' True marks this as the default Insert method for data-source binding, and the same holds
		''' for Update and Delete.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As FENDAZA.Models.Revolt1)
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database; the exception message carries the text of the broken rules.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = New StringBuilder
			' The column list and the VALUES list are matched by position, so a column added or
			' moved here must be added or moved at the same place in both.
			sql.Append("INSERT INTO revolt1 (")
			sql.Append("henkou_kbn")
			sql.Append(",master_code1")
			sql.Append(",master_name1")
			sql.Append(",master_code2")
			sql.Append(",master_name2")
			sql.Append(",revolt_kbn")
			sql.Append(",special_case")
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
			sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_code1))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_name1))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_code2))
			sql.Append(", " & Utility.ToSqlValue(biz.Master_name2))
			sql.Append(", " & Utility.ToSqlValue(biz.Revolt_kbn))
			sql.Append(", " & Utility.ToSqlValue(biz.Special_case))
			sql.Append(", " & Utility.ToSqlValue(biz.Other1))
			sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " & Utility.ToSqlValue(biz.End_date))
			' Audit columns such as create_date and create_user_id are written as the object
			' supplies them; nothing here fills them in.
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As FENDAZA.Models.Revolt1)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As StringBuilder = New StringBuilder
			' AppendLine puts a newline after each assignment, which SQL treats as ordinary
			' whitespace between the comma-led clauses.
			sql.Append("UPDATE revolt1 SET ")
			' The three key columns are left out of SET and appear only in WHERE, so Update cannot
			' change a row's key; changing a key takes a Delete followed by an Insert.
			sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
			sql.AppendLine(String.Format(", master_name1 = {0}", Utility.ToSqlValue(biz.Master_name1)))
			sql.AppendLine(String.Format(", master_name2 = {0}", Utility.ToSqlValue(biz.Master_name2)))
			sql.AppendLine(String.Format(", revolt_kbn = {0}", Utility.ToSqlValue(biz.Revolt_kbn)))
			sql.AppendLine(String.Format(", special_case = {0}", Utility.ToSqlValue(biz.Special_case)))
			sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
			sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
			sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
			sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The match is on the stored key values, so the object must still hold the key it was
			' read with.
			sql.Append(String.Format(" WHERE master_code1 = {0}", Utility.ToSqlValue(biz.Master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(biz.Master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

			DataHandler.Update(sql.ToString)
		End Sub

		''' <summary>
		''' Unlike the readers, this removes the row itself whatever its data_state, rather than
		''' marking it Deleted.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(master_code1 As String, master_code2 As String, start_date As DateTime)
			Dim sql As StringBuilder = New StringBuilder
			sql.Append("DELETE FROM revolt1 WHERE ")
			sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
			DataHandler.Delete(sql.ToString)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As StringBuilder = New StringBuilder
			sql.Append("DELETE FROM revolt1")
			' whereSQL is placed after WHERE as written, and its condition alone decides which
			' rows are removed.
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString)
		End Sub

		Public Shared Function CountAll() As Integer
			' Counts only rows that are not marked Deleted.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As StringBuilder = New StringBuilder
			' The count comes from fetching every matching row and reading Rows.Count, so the cost
			' grows with the number of matching rows.
			sql.Append("SELECT * FROM revolt1 ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Return dt.Rows.Count
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByValidCode(code1 As String, code2 As String, reference_date As DateTime) As Revolt1
			' Only a WHERE fragment is built here, without SELECT, because GetByWhere adds the
			' SELECT and the WHERE keyword itself.
			Dim sql As StringBuilder = New StringBuilder

			sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(code2)))
			' Both bounds are inclusive. A row whose period starts on the first day of a month and
			' ends on its last day matches reference dates on both of those days, as well as every
			' day in between.
			sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
			sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim al As List(Of Revolt1) = GetByWhere(sql.ToString)

			' With overlapping periods, several rows can match; the query has no ORDER BY, so the
			' database decides which row comes first.
			If al.Count > 0 Then
				Return al(0)
			End If

			' Nothing means no row for these codes covers the reference date.
			Return Nothing
		End Function

	End Class

End Namespace
