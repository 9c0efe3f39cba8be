Imports Microsoft.VisualBasic
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema


Namespace Managers
	''' <summary>
	''' Data access for the oxygen_price table: each method builds a SQL string, passes it to
	''' DataHandler, and copies result columns one by one into Business.Oxygen_price objects or rows
	''' of the typed Oxygen_priceTable. Soft deletion is expressed through data_state:
	''' GetByPrimaryKey, GetAll, GetTable, CountAll and GetByEquipmentCode skip rows whose state
	''' equals DataState.Deleted, while Delete and DeleteByWhere remove rows physically. The
	''' *ByWhere methods insert the caller's text verbatim after WHERE, so callers control the
	''' filter, including whether deleted rows appear. Insert writes whatever id the object carries,
	''' and GetNewID reads the next value of the table's sequence.
	''' </summary>
	Public NotInheritable Class Oxygen_priceManager
		
		''' <summary> 
		''' Searches the database for a row that matches the primary key
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal oxygen_price_id As Integer) As Business.Oxygen_price
			Dim sql As New StringBuilder

			' The key and the deleted state are rendered as SQL literals by Utility.ToSqlValue
			' rather than passed as parameters.
			sql.Append("SELECT * FROM oxygen_price WHERE ")
			sql.Append(String.Format("oxygen_price_id = {0}", Utility.ToSqlValue(oxygen_price_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' A soft-deleted row is reported exactly like a missing one: the method returns
			' Nothing in both cases.
			If (dt.Rows.Count = 0) Then Return Nothing

			Dim dr As DataRow = dt.Rows(0)
			Dim obj As New Business.Oxygen_price

			' Column names are looked up with different casing from the SQL; DataRow's name lookup
			' falls back to a case-insensitive match, so these still resolve. The same field list
			' is repeated in every reader below, so a new column must be added to each copy.
			obj.Oxygen_price_id = Utility.NullToZero(dr("Oxygen_price_id"))
			obj.Equipment_code = Utility.NullToString(dr("Equipment_code"))
			obj.Amount = Utility.NullToZeroD(dr("Amount"))
			obj.Start_date = Utility.NullToDate(dr("Start_date"))
			obj.End_date = Utility.NullToDate(dr("End_date"))
			obj.Base_id = Utility.NullToZero(dr("Base_id"))
			obj.Create_date = Utility.NullToDate(dr("Create_date"))
			obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			obj.Update_date = Utility.NullToDate(dr("Update_date"))
			obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			obj.Data_state = Utility.NullToZero(dr("Data_state"))

			Return obj
		End Function

		''' <summary> 
		''' Returns every row that is not deleted
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Oxygen_price)
			' Filters out soft-deleted rows by reusing GetByWhere, so the mapping stays in one
			' place.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary> 
		''' Searches the database using a user-provided WHERE clause and returns the results 
		''' in a List(Of Oxygen_price)
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Oxygen_price)
			Dim sql As New StringBuilder

			sql.Append("SELECT * FROM oxygen_price")

			' An empty string omits the WHERE clause, returning every row, soft-deleted ones
			' included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim list As New List(Of Business.Oxygen_price)

			' The list keeps database order; an empty result gives an empty list, not Nothing.
			For Each dr As DataRow In dt.Rows
				Dim obj As New Business.Oxygen_price

				obj.Oxygen_price_id = Utility.NullToZero(dr("Oxygen_price_id"))
				obj.Equipment_code = Utility.NullToString(dr("Equipment_code"))
				obj.Amount = Utility.NullToZeroD(dr("Amount"))
				obj.Start_date = Utility.NullToDate(dr("Start_date"))
				obj.End_date = Utility.NullToDate(dr("End_date"))
				obj.Base_id = Utility.NullToZero(dr("Base_id"))
				obj.Create_date = Utility.NullToDate(dr("Create_date"))
				obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				obj.Update_date = Utility.NullToDate(dr("Update_date"))
				obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				obj.Data_state = Utility.NullToZero(dr("Data_state"))

				list.Add(obj)
			Next

			Return list
		End Function

		''' <summary> 
		''' Returns every row that is not deleted
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Oxygen_priceTable
			' Same default filter as GetAll, but the result is the typed table instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary> 
		''' Searches the database using a user-provided WHERE clause and returns the results 
		''' in a Oxygen_priceTable datatable
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Oxygen_priceTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM oxygen_price")

			' As in GetByWhere, empty text means no filter at all.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim tbl As New Oxygen_priceTable

			For Each dr As DataRow In dt.Rows
				' NewOxygen_priceRow only creates a detached row with the table's schema; it joins
				' the table when AddOxygen_priceRow runs at the end of the loop.
				Dim row As Oxygen_priceRow = tbl.NewOxygen_priceRow

				row.Oxygen_price_id = Utility.NullToZero(dr("Oxygen_price_id"))
				row.Equipment_code = Utility.NullToString(dr("Equipment_code"))
				row.Amount = Utility.NullToZeroD(dr("Amount"))
				row.Start_date = Utility.NullToDate(dr("Start_date"))
				row.End_date = Utility.NullToDate(dr("End_date"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))

				tbl.AddOxygen_priceRow(row)
			Next

			Return tbl
		End Function

		''' <summary> 
		''' Inserts a record into the database based on the Oxygen_price object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Oxygen_price)
			' Validation runs before any SQL is built, so an invalid object writes nothing and the
			' exception carries the broken-rule text.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder

			sql.Append("INSERT INTO oxygen_price (")
			' The id column is written from the object, not generated by this statement, so a new
			' row's id has to be set beforehand, for example from GetNewID.
			sql.Append("oxygen_price_id")
			sql.Append(",equipment_code")
			sql.Append(",amount")
			sql.Append(",start_date")
			sql.Append(",end_date")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' The values follow the column list above in the same order; adding a column means
			' changing both lists together.
			sql.Append(Utility.ToSqlValue(biz.Oxygen_price_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Equipment_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Amount))
			sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
			sql.Append(", " & Utility.ToSqlValue(biz.End_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)
		End Sub

		''' <summary> 
		''' Updates a record in the database based on the Oxygen_price object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Oxygen_price)
			' Same validation gate as Insert: an invalid object is rejected before the database is
			' touched.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder

			sql.Append("UPDATE oxygen_price SET ")
			' AppendLine puts each assignment on its own line; SQL treats the newlines as
			' whitespace. Every column except the key is overwritten, including the create fields,
			' so the object must carry their current values.
			sql.AppendLine(String.Format("equipment_code = {0}", Utility.ToSqlValue(biz.Equipment_code)))
			sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
			sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
			sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key selects the row and is never changed; if no row has this id, the statement
			' simply affects nothing.
			sql.Append(String.Format(" WHERE oxygen_price_id = {0}", Utility.ToSqlValue(biz.Oxygen_price_id)))

			DataHandler.Update(sql.ToString)
		End Sub

		''' <summary> 
		''' Deletes a record from the database by its primary key
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal oxygen_price_id As Integer)
			Dim sql As New StringBuilder

			' This is a physical delete, unlike the data_state filtering used by the readers.
			sql.Append("DELETE FROM oxygen_price WHERE ")
			sql.Append(String.Format("oxygen_price_id = {0}", Utility.ToSqlValue(oxygen_price_id)))

			DataHandler.Delete(sql.ToString)

		End Sub

		''' <summary> 
		''' Deletes a record from the database using a user provided WHERE clause
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder

			sql.Append("DELETE FROM oxygen_price")
			' Unlike the select and count methods, WHERE is always appended, so whereSQL must
			' contain a condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Returns the count of all rows in the database that are not deleted
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts the same rows that GetAll would return.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		''' <summary>
		''' Returns the count of rows in the database based on a user-provided WHERE clause
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder

			sql.Append("SELECT COUNT(*) FROM oxygen_price ")
			' Empty text counts every row, deleted ones included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) returns a single value, which CInt converts to Integer.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' Returns the next value from the sequence associated with the table
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder

			' NEXTVAL is PostgreSQL's sequence function; each call advances the sequence, so a
			' fetched value is used up even if no row is inserted with it.
			sql.Append("SELECT NEXTVAL('oxygen_price_oxygen_price_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		''' <summary> 
		''' Searches the database for a Oxygen_price by Equipment_code
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByEquipmentCode(ByVal equipment_code As String, ByVal exam_date As Date) As Business.Oxygen_price
			Dim sql As New StringBuilder

			' Looks up the price for one equipment code on one date. Subquery a holds oxygen
			' prices valid on that date and b holds the equipment row valid on that date, both
			' inclusive of start and end and both skipping deleted rows. The right join keeps b's
			' row even when a has no match, and coalesce takes b's amount whenever a's is null.
			' Example: equipment amount 50 with no oxygen_price row for the date gives amount 50,
			' and every a column comes back null.
			sql.Append("select a.oxygen_price_id, b.equipment_code, coalesce(a.amount, b.amount) amount, a.start_date, a.end_date, ")
			sql.Append("       a.base_id, a.create_date, a.create_user_id, a.update_date, a.update_user_id,a.data_state ")
			sql.Append("from   (select oxygen_price_id, equipment_code, amount, start_date, end_date, ")
			sql.Append("               base_id, create_date, create_user_id, update_date, update_user_id, data_state ")
			sql.Append("        from   oxygen_price ")
			sql.Append(String.Format("where  equipment_code = {0} and ", Utility.ToSqlValue(equipment_code)))
			sql.Append(String.Format("       start_date  <= {0} and ", Utility.ToSqlValue(exam_date)))
			sql.Append(String.Format("       end_date  >= {0} and ", Utility.ToSqlValue(exam_date)))
			sql.Append(String.Format("       data_state <> {0} ) a ", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append("       right join ")
			' Only b's code is trimmed, and the join compares a's untrimmed code with it, so a
			' stored oxygen_price code with trailing spaces would not join.
			sql.Append("       (select trim(equipment_code) equipment_code, amount from equipment ")
			sql.Append(String.Format("where  equipment_code = {0} and ", Utility.ToSqlValue(equipment_code)))
			sql.Append(String.Format("       start_date  <= {0} and ", Utility.ToSqlValue(exam_date)))
			sql.Append(String.Format("       end_date  >= {0} and ", Utility.ToSqlValue(exam_date)))
			sql.Append(String.Format("       data_state <> {0} ) b ", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append("       on a.equipment_code = b.equipment_code")

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' No rows means no valid equipment row for the code and date; an oxygen price alone,
			' without equipment, still returns Nothing because b drives the join.
			If (dt.Rows.Count = 0) Then Return Nothing

			' If several price or equipment rows are valid on the same date, only the first
			' returned row is used.
			Dim dr As DataRow = dt.Rows(0)
			Dim obj As New Business.Oxygen_price

			' When a had no match, the id, dates, base and audit columns are null here and are
			' passed through the Utility converters; the equipment code always comes from b.
			obj.Oxygen_price_id = Utility.NullToZero(dr("Oxygen_price_id"))
			obj.Equipment_code = Utility.NullToString(dr("Equipment_code"))
			obj.Amount = Utility.NullToZeroD(dr("Amount"))
			obj.Start_date = Utility.NullToDate(dr("Start_date"))
			obj.End_date = Utility.NullToDate(dr("End_date"))
			obj.Base_id = Utility.NullToZero(dr("Base_id"))
			obj.Create_date = Utility.NullToDate(dr("Create_date"))
			obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			obj.Update_date = Utility.NullToDate(dr("Update_date"))
			obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			obj.Data_state = Utility.NullToZero(dr("Data_state"))

			Return obj
		End Function

	End Class
End Namespace
