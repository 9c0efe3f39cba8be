Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports System.ComponentModel
Imports System.Text

Namespace Managers
	''' <summary>
	''' This class is responsible to perform database access for Kwdidx_l1_17 entity.
	''' </summary>
	Public NotInheritable Class Kwdidx_l1_17Manager

		#Region "Public Shared methods"

		''' <summary>
		''' Selects all records.
		''' </summary>
		''' <returns>A generic list of Kwdidx_l1_17 object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Kwdidx_l1_17)
			' where to get all is to exclude all deleted records.
			Return Kwdidx_l1_17Manager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Selects records based on specified where clause.
		''' </summary>
		''' <param name="whereSQL">A string containts the filter.</param>
		''' <returns>A generic list of Kwdidx_l1_17 object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Kwdidx_l1_17)
			' Command to retrieve records.
			Dim sql As StringBuilder = New StringBuilder()
			' The same base query serves both filtered and unfiltered reads; the condition is
			' added only when whereSQL has text.
			sql.Append("SELECT * FROM kwdidx_l1_17")

			' Append the where clause.
			If whereSQL.Length > 0 Then
				' With an empty whereSQL no WHERE is added and every row comes back, including
				' rows whose data_state marks them deleted; GetAll avoids this by passing the
				' data_state filter. A Nothing argument fails at the Length check.
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If


			' The finished SQL text goes to DataHandler in one call, and the rows are copied out
			' of the returned DataTable below.
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim bizList As List(Of Business.Kwdidx_l1_17) = New List(Of Business.Kwdidx_l1_17)()

			For Each dr As DataRow In dt.Rows
				Dim biz As Business.Kwdidx_l1_17 = New Business.Kwdidx_l1_17()
				' Columns are read by name, so the query must return columns with these names,
				' which SELECT * provides.
				biz.Kwd_wrd_code = Utility.NullToString(dr("Kwd_wrd_code"))
				biz.Kwd_prm_code = Utility.NullToString(dr("Kwd_prm_code"))
				biz.Kwd_bunsho_no = Utility.NullToString(dr("Kwd_bunsho_no"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' The stored integer is cast to the DataState enum; CType accepts any integer
				' here, even one that no enum member defines.
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				bizList.Add(biz)
			Next

			' When no row matches, the result is an empty list, not Nothing.
			Return bizList
		End Function

		''' <summary>
		''' Selects all records.
		''' </summary>
		''' <returns>A table of Kwdidx_l1_17 object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Kwdidx_l1_17Table
			' where to get all is to exclude all deleted records.
			Return Kwdidx_l1_17Manager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Selects records based on specified where clause.
		''' </summary>
		''' <param name="whereSQL">A string containts the filter.</param>
		''' <returns>A table of Kwdidx_l1_17 object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Kwdidx_l1_17Table
			' Command to retrieve records.
			Dim sql As StringBuilder = New StringBuilder()
			' This query mirrors GetByWhere, but its rows fill a typed Schema table instead of
			' business objects, so the two methods must be kept in step when a column changes.
			sql.Append("SELECT * FROM kwdidx_l1_17")

			' Append the where clause.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If


			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim dtTable As Schema.Kwdidx_l1_17Table = New Schema.Kwdidx_l1_17Table()

			For Each dr As DataRow In dt.Rows
				' NewKwdidx_l1_17Row only builds a row that has the table's columns; it joins
				' dtTable when AddKwdidx_l1_17Row is called at the end of the loop.
				Dim drRow As Schema.Kwdidx_l1_17Row = dtTable.NewKwdidx_l1_17Row()
				drRow.Kwd_wrd_code = Utility.NullToString(dr("Kwd_wrd_code"))
				drRow.Kwd_prm_code = Utility.NullToString(dr("Kwd_prm_code"))
				drRow.Kwd_bunsho_no = Utility.NullToString(dr("Kwd_bunsho_no"))
				drRow.Base_id = Utility.NullToZero(dr("Base_id"))
				drRow.Create_date = Utility.NullToDate(dr("Create_date"))
				drRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				drRow.Update_date = Utility.NullToDate(dr("Update_date"))
				drRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' The data_state value gets the same enum cast as in GetByWhere.
				drRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				dtTable.AddKwdidx_l1_17Row(drRow)
			Next

			' A query with no matching rows returns an empty table.
			Return dtTable
		End Function

		''' <summary>
		''' Inserts a record into the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Kwdidx_l1_17)
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database. The exception message carries the text of the broken rules.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As StringBuilder = New StringBuilder()
			' The column list and the VALUES list below are built as two separate sequences, so a
			' column added to one must go into the other at the same position.
			sql.Append("INSERT INTO kwdidx_l1_17 (")
				sql.Append("kwd_wrd_code")
				sql.Append(",kwd_prm_code")
				sql.Append(",kwd_bunsho_no")
				sql.Append(",base_id")
				sql.Append(",create_date")
				sql.Append(",create_user_id")
				sql.Append(",update_date")
				sql.Append(",update_user_id")
				sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' Each value is turned into a SQL literal by Utility.ToSqlValue and put straight into
			' the statement text; no command parameters are used.
			sql.Append(Utility.ToSqlValue(biz.Kwd_wrd_code))
				sql.Append(", " & Utility.ToSqlValue(biz.Kwd_prm_code))
				sql.Append(", " & Utility.ToSqlValue(biz.Kwd_bunsho_no))
				sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
				sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
				sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
				sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
				sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
				sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())
		End Sub

		''' <summary>
		''' Updates the specified record.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Kwdidx_l1_17)
			' Update checks validity the same way Insert does before it touches the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("UPDATE kwdidx_l1_17 SET ")
			' AppendLine ends each clause with a line break, which SQL reads as whitespace, so the
			' leading commas join the SET items into one list.
			sql.AppendLine(String.Format("kwd_wrd_code = {0}", Utility.ToSqlValue(biz.Kwd_wrd_code)))
			sql.AppendLine(String.Format(", kwd_prm_code = {0}", Utility.ToSqlValue(biz.Kwd_prm_code)))
			sql.AppendLine(String.Format(", kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The row is found by the three code columns together. The SET list writes these same
			' values back, so they stay unchanged; changing any of the codes on biz instead
			' targets a different row.
			sql.AppendLine(String.Format(" WHERE kwd_wrd_code = {0}", Utility.ToSqlValue(biz.Kwd_wrd_code)))
			sql.AppendLine(String.Format(" AND kwd_prm_code = {0}", Utility.ToSqlValue(biz.Kwd_prm_code)))
			sql.AppendLine(String.Format(" AND kwd_bunsho_no = {0}", Utility.ToSqlValue(biz.Kwd_bunsho_no)))


			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes the specified record.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete()
			Dim sql As StringBuilder = New StringBuilder()
			' With no WHERE clause, this statement removes every row of the table, including rows
			' with any data_state.
			sql.Append("DELETE FROM kwdidx_l1_17")

			DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Deletes the specified record.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("DELETE FROM kwdidx_l1_17")

			' Unlike the select and count methods, whereSQL is added without a length check, so
			' callers must pass a condition that is not empty.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Counts all rows.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Uses the same data_state filter as GetAll and GetTable, so the count matches the
			' number of rows those methods return.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Counts rows in the table.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As StringBuilder = New StringBuilder()
			' The trailing space here plus the leading space of " WHERE " gives a double space,
			' which SQL accepts.
			sql.Append("SELECT COUNT(*) FROM kwdidx_l1_17 ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' GetScalar's result is converted with CInt, so the COUNT(*) value must fit in an
			' Integer.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		#End Region


	End Class
End Namespace
