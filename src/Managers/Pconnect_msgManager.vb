' Reads and writes rows of the pconnect_msg table by building SQL text and passing it to
' Common.DataHandler, then copying each result row field by field into Business.Pconnect_msg
' objects or a typed Schema.Pconnect_msgTable. The read and count methods that take no caller
' clause (GetByPrimaryKey, GetAll, GetTable, CountAll and GetAllOrderByDate) skip rows whose
' data_state equals Enums.DataState.Deleted. The ...ByWhere variants use the supplied clause
' verbatim and add no filter of their own. Delete and DeleteByWhere remove rows outright rather
' than changing data_state. Insert writes whatever id the object carries, so the caller must set
' it first, for instance from GetNewID.
Imports System.Text
Imports FENDAZA.Common

Namespace Managers

	''' <summary>
	''' Handles Pconnect_msg
	''' </summary>
	Public NotInheritable Class Pconnect_msgManager

		''' <summary>
		''' Retrieves a Pconnect_msg
		''' </summary>
		''' <returns>Pconnect_msg</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal pconnect_msg_id As Integer) As Business.Pconnect_msg
			' Soft-deleted rows are excluded here, so a record that is still in the table but has
			' data_state set to Deleted yields Nothing, the same as an id that does not exist.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM pconnect_msg WHERE ")
			sql.Append(String.Format("pconnect_msg_id = {0}", Common.Utility.ToSqlValue(pconnect_msg_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

			' Returns Nothing rather than throwing, so callers must test the result before using
			' it.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read; since the filter is on the id alone, any further rows
			' would simply be ignored.
			Dim dr As DataRow = dt.Rows(0)
			Dim target As Business.Pconnect_msg = New Business.Pconnect_msg
			' These column names differ in case from the lowercase names in the SQL; DataRow
			' lookup by name falls back to a case-insensitive match, so both spellings reach the
			' same column. Each value goes through the Common.Utility helper that matches the
			' property type. GetByWhere and GetTableByWhere repeat this mapping column for column,
			' so a new column must be added in all three places.
			target.Pconnect_msg_id = Common.Utility.NullToZero(dr("Pconnect_msg_id"))
			target.Start_date = Common.Utility.NullToDate(dr("Start_date"))
			target.End_date = Common.Utility.NullToDate(dr("End_date"))
			target.Title = Common.Utility.NullToString(dr("Title"))
			target.Title2 = Common.Utility.NullToString(dr("Title2"))
			target.Title3 = Common.Utility.NullToString(dr("Title3"))
			target.Message = Common.Utility.NullToString(dr("Message"))
			target.Link_text = Common.Utility.NullToString(dr("Link_text"))
			target.Link_address = Common.Utility.NullToString(dr("Link_address"))
			target.Individual_flag = Common.Utility.NullToZero(dr("Individual_flag"))
			target.Disp_flag = Common.Utility.NullToZero(dr("Disp_flag"))
			target.Base_id = Common.Utility.NullToZero(dr("Base_id"))
			target.Create_date = Common.Utility.NullToDate(dr("Create_date"))
			target.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
			target.Update_date = Common.Utility.NullToDate(dr("Update_date"))
			target.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
			target.Data_state = Common.Utility.NullToZero(dr("Data_state"))

			Return target
		End Function

		''' <summary>
		''' Retrieves everything from table Pconnect_msg
		''' </summary>
		''' <returns>List of Pconnect_msg</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Pconnect_msg)
			' Delegates to GetByWhere with the soft-delete filter as the whole clause, so no
			' ordering is applied; GetAllOrderByDate is the ordered form.
			Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Retrieves Pconnect_msg with a custom where clause
		''' </summary>
		''' <param name="whereSQL">
		''' whereSQL is just everything after the "WHERE" keyword.
		''' example:
		'''    ProductManager.GetByWhere("(unit_price >= 25" + _
		'''          " AND unit_price < 50) AND " + _
		'''          "Products.category_ID <> 7 AND " + _
		'''          "NOT discontinued " + _
		'''          "ORDER BY unit_price Desc, product_id")
		''' </param>
		''' <returns>List of Pconnect_msg</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Pconnect_msg)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM pconnect_msg")
			' An empty whereSQL adds no WHERE at all, so every row comes back, soft-deleted ones
			' included; passing Nothing fails at the Length check. The text is appended verbatim
			' after WHERE, so it may also end with ORDER BY, as GetAllOrderByDate relies on.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

			Dim collection As List(Of Business.Pconnect_msg) = New List(Of Business.Pconnect_msg)
			' One new object per row, kept in the order the database returns them; an empty result
			' gives an empty list, never Nothing.
			For Each dr As DataRow In table.Rows
				Dim target As Business.Pconnect_msg = New Business.Pconnect_msg
				target.Pconnect_msg_id = Common.Utility.NullToZero(dr("Pconnect_msg_id"))
				target.Start_date = Common.Utility.NullToDate(dr("Start_date"))
				target.End_date = Common.Utility.NullToDate(dr("End_date"))
				target.Title = Common.Utility.NullToString(dr("Title"))
				target.Title2 = Common.Utility.NullToString(dr("Title2"))
				target.Title3 = Common.Utility.NullToString(dr("Title3"))
				target.Message = Common.Utility.NullToString(dr("Message"))
				target.Link_text = Common.Utility.NullToString(dr("Link_text"))
				target.Link_address = Common.Utility.NullToString(dr("Link_address"))
				target.Individual_flag = Common.Utility.NullToZero(dr("Individual_flag"))
				target.Disp_flag = Common.Utility.NullToZero(dr("Disp_flag"))
				target.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				target.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				target.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				target.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				target.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				target.Data_state = Common.Utility.NullToZero(dr("Data_state"))
				collection.Add(target)
			Next
			Return collection
		End Function

		''' <summary>
		''' Retrieves everything from table Pconnect_msg
		''' </summary>
		''' <returns>Pconnect_msgTable</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Pconnect_msgTable
			' Same filter as GetAll, but the rows come back in the typed table instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Retrieves Pconnect_msg with a custom where clause
		''' </summary>
		''' <param name="whereSQL">
		'''  whereSQL is just everything after the "WHERE" keyword.
		'''  example:
		'''    ProductManager.GetByWhere("(unit_price >= 25" + _
		'''          " AND unit_price < 50) AND " + _
		'''          "Products.category_ID <> 7 AND " + _
		'''          "NOT discontinued " + _
		'''          "ORDER BY unit_price Desc, product_id")
		''' </param>
		''' <returns>Pconnect_msgTable</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Pconnect_msgTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM pconnect_msg")
			' Same empty-clause rule as GetByWhere: no WHERE is added, so soft-deleted rows are
			' included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim table As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

			Dim collection As Schema.Pconnect_msgTable = New Schema.Pconnect_msgTable
			For Each dr As DataRow In table.Rows
				' A row made by NewPconnect_msgRow has the table's columns but is not part of the
				' table until AddPconnect_msgRow runs at the end of this loop body.
				Dim newRow As Schema.Pconnect_msgRow = collection.NewPconnect_msgRow
				newRow.Pconnect_msg_id = Common.Utility.NullToZero(dr("Pconnect_msg_id"))
				newRow.Start_date = Common.Utility.NullToDate(dr("Start_date"))
				newRow.End_date = Common.Utility.NullToDate(dr("End_date"))
				newRow.Title = Common.Utility.NullToString(dr("Title"))
				newRow.Title2 = Common.Utility.NullToString(dr("Title2"))
				newRow.Title3 = Common.Utility.NullToString(dr("Title3"))
				newRow.Message = Common.Utility.NullToString(dr("Message"))
				newRow.Link_text = Common.Utility.NullToString(dr("Link_text"))
				newRow.Link_address = Common.Utility.NullToString(dr("Link_address"))
				newRow.Individual_flag = Common.Utility.NullToZero(dr("Individual_flag"))
				newRow.Disp_flag = Common.Utility.NullToZero(dr("Disp_flag"))
				newRow.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				newRow.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				newRow.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				newRow.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				newRow.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				newRow.Data_state = Common.Utility.NullToZero(dr("Data_state"))
				collection.AddPconnect_msgRow(newRow)
			Next
			Return collection
		End Function

		''' <summary>
		''' Inserts a record into the Pconnect_msg table.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Pconnect_msg)
			' Validation runs before any SQL is built; when IsValid is false nothing is written
			' and the broken-rules text becomes the exception message.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim insertSql As New StringBuilder
			insertSql.Append("INSERT INTO pconnect_msg (")
			' The id column is written from biz, so this statement does not draw a value from the
			' sequence itself; Pconnect_msg_id must already hold the new id.
			insertSql.Append("pconnect_msg_id")
			insertSql.Append(",start_date")
			insertSql.Append(",end_date")
			insertSql.Append(",title")
			insertSql.Append(",title2")
			insertSql.Append(",title3")
			insertSql.Append(",message")
			insertSql.Append(",link_text")
			insertSql.Append(",link_address")
			insertSql.Append(",individual_flag")
			insertSql.Append(",disp_flag")
			insertSql.Append(",base_id")
			insertSql.Append(",create_date")
			insertSql.Append(",create_user_id")
			insertSql.Append(",update_date")
			insertSql.Append(",update_user_id")
			insertSql.Append(",data_state")
			insertSql.Append(")")
			insertSql.Append(" VALUES (")
			' These values must stay in the same order as the column list above, one per column,
			' each formatted by ToSqlValue and joined with ", ".
			insertSql.Append(Common.Utility.ToSqlValue(biz.Pconnect_msg_id))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Start_date))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.End_date))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Title))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Title2))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Title3))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Message))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Link_text))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Link_address))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Individual_flag))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Disp_flag))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Base_id))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Create_date))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Create_user_id))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Update_date))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Update_user_id))
			insertSql.Append(", " + Common.Utility.ToSqlValue(biz.Data_state))
			insertSql.Append(")")

			Common.DataHandler.Insert(insertSql.ToString)
		End Sub

		''' <summary>
		''' Updates a record in the Pconnect_msg table.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Pconnect_msg)
			' Same validation gate as Insert: an invalid object throws and the table is left
			' unchanged.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim updateSql As StringBuilder = New StringBuilder
			updateSql.Append("UPDATE pconnect_msg SET ")
			' Every column except the id is overwritten, create_date and create_user_id included,
			' so biz must still carry the original creation values or they are replaced.
			' AppendLine puts each assignment on its own line, and the leading commas keep the
			' list well formed.
			updateSql.AppendLine(String.Format("start_date = {0}", Common.Utility.ToSqlValue(biz.Start_date)))
			updateSql.AppendLine(String.Format(", end_date = {0}", Common.Utility.ToSqlValue(biz.End_date)))
			updateSql.AppendLine(String.Format(", title = {0}", Common.Utility.ToSqlValue(biz.Title)))
			updateSql.AppendLine(String.Format(", title2 = {0}", Common.Utility.ToSqlValue(biz.Title2)))
			updateSql.AppendLine(String.Format(", title3 = {0}", Common.Utility.ToSqlValue(biz.Title3)))
			updateSql.AppendLine(String.Format(", message = {0}", Common.Utility.ToSqlValue(biz.Message)))
			updateSql.AppendLine(String.Format(", link_text = {0}", Common.Utility.ToSqlValue(biz.Link_text)))
			updateSql.AppendLine(String.Format(", link_address = {0}", Common.Utility.ToSqlValue(biz.Link_address)))
			updateSql.AppendLine(String.Format(", individual_flag = {0}", Common.Utility.ToSqlValue(biz.Individual_flag)))
			updateSql.AppendLine(String.Format(", disp_flag = {0}", Common.Utility.ToSqlValue(biz.Disp_flag)))
			updateSql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
			updateSql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
			updateSql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
			updateSql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
			updateSql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
			updateSql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
			' The row is chosen by id alone and data_state is not checked, so a soft-deleted row
			' is updated as well.
			updateSql.Append(String.Format(" WHERE pconnect_msg_id = {0}", Common.Utility.ToSqlValue(biz.Pconnect_msg_id)))

			Common.DataHandler.Update(updateSql.ToString)
		End Sub

		''' <summary>
		''' Deletes a Pconnect_msg
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal pconnect_msg_id As Integer)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM pconnect_msg WHERE ")
			' Removes the row physically instead of setting data_state to Deleted, so afterwards
			' none of the methods here can return it, not even the ByWhere ones.
			sql.Append(String.Format("pconnect_msg_id = {0}", Common.Utility.ToSqlValue(pconnect_msg_id)))

			Common.DataHandler.Delete(sql.ToString)

		End Sub

		''' <summary>
		''' Deletes data with custom where. use carefully
		''' </summary>
		''' <param name="whereSQL">whereSQL is just everything after the "WHERE" keyword.</param>
		''' <remarks>Be very careful when using this method
		''' examples:
		'''    pconnect_msgManager.DeleteByWhere("product_id > 3")
		'''    pconnect_msgManager.DeleteByWhere("product_id IN (2,4,21)")
		''' </remarks>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM pconnect_msg")
			' WHERE is always added, unlike in the select and count methods, so whereSQL must hold
			' a condition; it is inserted verbatim.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			Common.DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Returns the count of everything in table Pconnect_msg
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts the same rows GetAll would return, by handing the soft-delete filter to
			' CountByWhere.
			Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Returns the count of the rows where whereSQL is true
		''' </summary>
		''' <remarks>whereSQL is just everything after the "WHERE" keyword</remarks>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT COUNT(*) FROM pconnect_msg ")
			' An empty whereSQL counts every row, soft-deleted ones included. The space after the
			' table name plus " WHERE " leaves two spaces, which SQL ignores.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The COUNT(*) result is converted with CType, which throws if the value does not fit
			' in an Integer.
			Return CType(Common.DataHandler.GetScalar(sql.ToString), Integer)
		End Function

		''' <summary>
		''' returns the next value in the table sequence
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder
			' NEXTVAL advances the PostgreSQL sequence on every call and is not undone by a
			' rollback, so a value fetched but never inserted is simply skipped.
			sql.Append("SELECT NEXTVAL('pconnect_msg_pconnect_msg_id_seq')")

			Return CType(Common.DataHandler.GetScalar(sql.ToString), Integer)
		End Function

		''' <summary>
		''' Retrieves everything from table Pconnect_msg ordered by
		''' date fields
		''' </summary>
		''' <returns>List of Pconnect_msg</returns>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAllOrderByDate() As List(Of Business.Pconnect_msg)
			Dim sql As New StringBuilder
			' The filter and the ordering are joined into one string because GetByWhere appends
			' its argument verbatim; the result reads SELECT * FROM pconnect_msg WHERE data_state
			' <> (Deleted value), then a line break, then the ORDER BY.
			sql.AppendLine(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Enums.DataState.Deleted)))
			' Rows sharing a start_date are ordered by end_date and then by id, so two messages
			' with identical dates still come back in a fixed order.
			sql.AppendLine("ORDER BY start_date, end_date, pconnect_msg_id")
			Return GetByWhere(sql.ToString)
		End Function


	End Class

End Namespace
