Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps rows of the division_receipt table to Division_receipt objects or typed Division_receiptRow
''' rows, and writes those objects back as SQL text. Every statement is assembled as a string with
''' Utility.ToSqlValue literals and run through DataHandler. The same 32 columns are listed in the
''' same order in GetByPrimaryKey, GetByWhere, GetTableByWhere, Insert and Update, so a new column
''' has to be added in all five. Rows whose data_state equals DataState.Deleted are left out by the
''' parameterless readers and counters, but the *ByWhere methods apply only the condition the caller
''' passes in.
''' </summary>
Public NotInheritable Class Division_receiptManager

#Region " CRUD Methods "

	''' <summary>
	''' DataObjectMethod marks the method for ObjectDataSource and other designer tooling, and the
	''' False argument means it is not the default Select method.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal division_receipt_id As Integer) As Division_receipt
		Dim query As New StringBuilder
		query.Append("SELECT * FROM division_receipt WHERE ")
		query.Append(String.Format("division_receipt_id = {0}", Utility.ToSqlValue(division_receipt_id)))
		' A row marked as deleted is treated as missing, so this method returns Nothing for it
		' just as it does for an id that does not exist.
		query.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

		' The id is compared for equality only, so there is either one row or none, and the code
		' never looks past Rows(0).
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		Dim drow As DataRow = dt.Rows(0)

		Dim biz As New Division_receipt

		' Each NullTo* helper turns a database NULL into that helper's default value, so the
		' object never holds DBNull. As a result, a NULL column and a stored zero or empty value
		' look the same once they have been read.
		biz.Division_receipt_id = Utility.NullToZero(drow.Item("Division_receipt_id"))
		biz.Division_receipt_sum_id = Utility.NullToZero(drow.Item("Division_receipt_sum_id"))
		biz.Zainum = Utility.NullToZero(drow.Item("Zainum"))
		biz.Rennum = Utility.NullToZero(drow.Item("Rennum"))
		biz.Division_category = Utility.NullToZero(drow.Item("Division_category"))
		biz.Syoho_kbn = Utility.NullToZero(drow.Item("Syoho_kbn"))
		biz.Division_code = Utility.NullToString(drow.Item("Division_code"))
		biz.Master_code = Utility.NullToString(drow.Item("Master_code"))
		biz.Master_kind = Utility.NullToString(drow.Item("Master_kind"))
		biz.Suryo = Utility.NullToZeroD(drow.Item("Suryo"))
		biz.AUTO_KBN = Utility.NullToString(drow.Item("AUTO_KBN"))
		biz.Tensu_discrimination = Utility.NullToString(drow.Item("Tensu_discrimination"))
		biz.Tensu = Utility.NullToZeroD(drow.Item("Tensu"))
		biz.Amount = Utility.NullToZeroD(drow.Item("Amount"))
		biz.Input_comment = Utility.NullToString(drow.Item("Input_comment"))
		biz.Input_1 = Utility.NullToString(drow.Item("Input_1"))
		biz.Input_2 = Utility.NullToString(drow.Item("Input_2"))
		biz.Input_3 = Utility.NullToString(drow.Item("Input_3"))
		biz.Input_4 = Utility.NullToString(drow.Item("Input_4"))
		biz.Generic_flg = Utility.NullToBool(drow.Item("Generic_flg"))
		biz.Mix_flg = Utility.NullToBool(drow.Item("Mix_flg"))
		biz.Disp_suryo = Utility.NullToZeroD(drow.Item("Disp_suryo"))
		biz.Disp_unit_code = Utility.NullToZero(drow.Item("Disp_unit_code"))
		biz.Base_id = Utility.NullToZero(drow.Item("Base_id"))
		biz.Create_date = Utility.NullToDate(drow.Item("Create_date"))
		biz.Create_user_id = Utility.NullToZero(drow.Item("Create_user_id"))
		biz.Update_date = Utility.NullToDate(drow.Item("Update_date"))
		biz.Update_user_id = Utility.NullToZero(drow.Item("Update_user_id"))
		biz.Data_state = Utility.NullToZero(drow.Item("Data_state"))
		biz.Bunkatsu1 = Utility.NullToZeroD(drow.Item("Bunkatsu1"))
		biz.Bunkatsu2 = Utility.NullToZeroD(drow.Item("Bunkatsu2"))
		biz.Bunkatsu3 = Utility.NullToZeroD(drow.Item("Bunkatsu3"))

		Return biz
	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Division_receipt)
		' The deleted filter is built here, not in GetByWhere, so code that calls GetByWhere
		' directly gets deleted rows as well unless its condition excludes them.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' whereSQL is inserted word for word after WHERE. An empty string returns every row, deleted
	''' ones included, and anything written after the condition, such as ORDER BY, is kept. Because
	''' Length is read, the argument cannot be Nothing.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Division_receipt)
		Dim query As New StringBuilder
		query.Append("SELECT * FROM division_receipt")

		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

		Dim bizList As New List(Of Division_receipt)
		' The list keeps the order of the result set, so callers that need an order must put ORDER
		' BY in whereSQL, as GetByDivisionReceiptSumId does.
		For Each drow As DataRow In dt.Rows
			Dim biz As New Division_receipt

			biz.Division_receipt_id = Utility.NullToZero(drow.Item("Division_receipt_id"))
			biz.Division_receipt_sum_id = Utility.NullToZero(drow.Item("Division_receipt_sum_id"))
			biz.Zainum = Utility.NullToZero(drow.Item("Zainum"))
			biz.Rennum = Utility.NullToZero(drow.Item("Rennum"))
			biz.Division_category = Utility.NullToZero(drow.Item("Division_category"))
			biz.Syoho_kbn = Utility.NullToZero(drow.Item("Syoho_kbn"))
			biz.Division_code = Utility.NullToString(drow.Item("Division_code"))
			biz.Master_code = Utility.NullToString(drow.Item("Master_code"))
			biz.Master_kind = Utility.NullToString(drow.Item("Master_kind"))
			biz.Suryo = Utility.NullToZeroD(drow.Item("Suryo"))
			biz.AUTO_KBN = Utility.NullToString(drow.Item("AUTO_KBN"))
			biz.Tensu_discrimination = Utility.NullToString(drow.Item("Tensu_discrimination"))
			biz.Tensu = Utility.NullToZeroD(drow.Item("Tensu"))
			biz.Amount = Utility.NullToZeroD(drow.Item("Amount"))
			biz.Input_comment = Utility.NullToString(drow.Item("Input_comment"))
			biz.Input_1 = Utility.NullToString(drow.Item("Input_1"))
			biz.Input_2 = Utility.NullToString(drow.Item("Input_2"))
			biz.Input_3 = Utility.NullToString(drow.Item("Input_3"))
			biz.Input_4 = Utility.NullToString(drow.Item("Input_4"))
			biz.Generic_flg = Utility.NullToBool(drow.Item("Generic_flg"))
			biz.Mix_flg = Utility.NullToBool(drow.Item("Mix_flg"))
			biz.Disp_suryo = Utility.NullToZeroD(drow.Item("Disp_suryo"))
			biz.Disp_unit_code = Utility.NullToZero(drow.Item("Disp_unit_code"))
			biz.Base_id = Utility.NullToZero(drow.Item("Base_id"))
			biz.Create_date = Utility.NullToDate(drow.Item("Create_date"))
			biz.Create_user_id = Utility.NullToZero(drow.Item("Create_user_id"))
			biz.Update_date = Utility.NullToDate(drow.Item("Update_date"))
			biz.Update_user_id = Utility.NullToZero(drow.Item("Update_user_id"))
			biz.Data_state = Utility.NullToZero(drow.Item("Data_state"))
			biz.Bunkatsu1 = Utility.NullToZeroD(drow.Item("Bunkatsu1"))
			biz.Bunkatsu2 = Utility.NullToZeroD(drow.Item("Bunkatsu2"))
			biz.Bunkatsu3 = Utility.NullToZeroD(drow.Item("Bunkatsu3"))

			bizList.Add(biz)
		Next

		Return bizList
	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Division_receiptTable
		' This is the typed-table version of GetAll: deleted rows are excluded in the same way,
		' and the result comes back as a Division_receiptTable.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Division_receiptTable
		Dim query As New StringBuilder
		query.Append("SELECT * FROM division_receipt")

		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

		Dim bizTable As New Division_receiptTable
		For Each drow As DataRow In dt.Rows
			' NewDivision_receiptRow creates a row that matches the table's schema but is not yet
			' in it. It only becomes part of the returned table when AddDivision_receiptRow is
			' called below.
			Dim bizRow As Division_receiptRow = bizTable.NewDivision_receiptRow

			bizRow.Division_receipt_id = Utility.NullToZero(drow.Item("Division_receipt_id"))
			bizRow.Division_receipt_sum_id = Utility.NullToZero(drow.Item("Division_receipt_sum_id"))
			bizRow.Zainum = Utility.NullToZero(drow.Item("Zainum"))
			bizRow.Rennum = Utility.NullToZero(drow.Item("Rennum"))
			bizRow.Division_category = Utility.NullToZero(drow.Item("Division_category"))
			bizRow.Syoho_kbn = Utility.NullToZero(drow.Item("Syoho_kbn"))
			bizRow.Division_code = Utility.NullToString(drow.Item("Division_code"))
			bizRow.Master_code = Utility.NullToString(drow.Item("Master_code"))
			bizRow.Master_kind = Utility.NullToString(drow.Item("Master_kind"))
			bizRow.Suryo = Utility.NullToZeroD(drow.Item("Suryo"))
			bizRow.AUTO_KBN = Utility.NullToString(drow.Item("AUTO_KBN"))
			bizRow.Tensu_discrimination = Utility.NullToString(drow.Item("Tensu_discrimination"))
			bizRow.Tensu = Utility.NullToZeroD(drow.Item("Tensu"))
			bizRow.Amount = Utility.NullToZeroD(drow.Item("Amount"))
			bizRow.Input_comment = Utility.NullToString(drow.Item("Input_comment"))
			bizRow.Input_1 = Utility.NullToString(drow.Item("Input_1"))
			bizRow.Input_2 = Utility.NullToString(drow.Item("Input_2"))
			bizRow.Input_3 = Utility.NullToString(drow.Item("Input_3"))
			bizRow.Input_4 = Utility.NullToString(drow.Item("Input_4"))
			bizRow.Generic_flg = Utility.NullToBool(drow.Item("Generic_flg"))
			bizRow.Mix_flg = Utility.NullToBool(drow.Item("Mix_flg"))
			bizRow.Disp_suryo = Utility.NullToZeroD(drow.Item("Disp_suryo"))
			bizRow.Disp_unit_code = Utility.NullToZero(drow.Item("Disp_unit_code"))
			bizRow.Base_id = Utility.NullToZero(drow.Item("Base_id"))
			bizRow.Create_date = Utility.NullToDate(drow.Item("Create_date"))
			bizRow.Create_user_id = Utility.NullToZero(drow.Item("Create_user_id"))
			bizRow.Update_date = Utility.NullToDate(drow.Item("Update_date"))
			bizRow.Update_user_id = Utility.NullToZero(drow.Item("Update_user_id"))
			bizRow.Data_state = Utility.NullToZero(drow.Item("Data_state"))
			bizRow.Bunkatsu1 = Utility.NullToZeroD(drow.Item("Bunkatsu1"))
			bizRow.Bunkatsu2 = Utility.NullToZeroD(drow.Item("Bunkatsu2"))
			bizRow.Bunkatsu3 = Utility.NullToZeroD(drow.Item("Bunkatsu3"))

			bizTable.AddDivision_receiptRow(bizRow)
		Next

		Return bizTable
	End Function

	''' <summary>
	''' True makes this the default Insert method for data-source binding.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Division_receipt)
		' Validation runs before any SQL is built, so an invalid object throws
		' InvalidBusinessObjectException carrying the text of its broken rules, and nothing is
		' written.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim query As New StringBuilder
		query.Append("INSERT INTO division_receipt (")
		' The column names here and the values below are matched by position, 32 each. Reordering
		' one list without the other would store values in the wrong columns.
		query.Append("division_receipt_id")
		query.Append(",division_receipt_sum_id")
		query.Append(",zainum")
		query.Append(",rennum")
		query.Append(",division_category")
		query.Append(",syoho_kbn")
		query.Append(",division_code")
		query.Append(",master_code")
		query.Append(",master_kind")
		query.Append(",suryo")
		query.Append(",AUTO_KBN")
		query.Append(",tensu_discrimination")
		query.Append(",tensu")
		query.Append(",amount")
		query.Append(",input_comment")
		query.Append(",input_1")
		query.Append(",input_2")
		query.Append(",input_3")
		query.Append(",input_4")
		query.Append(",generic_flg")
		query.Append(",mix_flg")
		query.Append(",disp_suryo")
		query.Append(",disp_unit_code")
		query.Append(",base_id")
		query.Append(",create_date")
		query.Append(",create_user_id")
		query.Append(",update_date")
		query.Append(",update_user_id")
		query.Append(",data_state")
		query.Append(",bunkatsu1")
		query.Append(",bunkatsu2")
		query.Append(",bunkatsu3")
		query.Append(")")
		query.Append(" VALUES (")

		' division_receipt_id is written as supplied, so the caller sets it beforehand, for
		' example with the value from GetNewID.
		query.Append(Utility.ToSqlValue(biz.Division_receipt_id))
		query.Append(", " & Utility.ToSqlValue(biz.Division_receipt_sum_id))
		query.Append(", " & Utility.ToSqlValue(biz.Zainum))
		query.Append(", " & Utility.ToSqlValue(biz.Rennum))
		query.Append(", " & Utility.ToSqlValue(biz.Division_category))
		query.Append(", " & Utility.ToSqlValue(biz.Syoho_kbn))
		query.Append(", " & Utility.ToSqlValue(biz.Division_code))
		query.Append(", " & Utility.ToSqlValue(biz.Master_code))
		query.Append(", " & Utility.ToSqlValue(biz.Master_kind))
		query.Append(", " & Utility.ToSqlValue(biz.Suryo))
		query.Append(", " & Utility.ToSqlValue(biz.AUTO_KBN))
		query.Append(", " & Utility.ToSqlValue(biz.Tensu_discrimination))
		query.Append(", " & Utility.ToSqlValue(biz.Tensu))
		query.Append(", " & Utility.ToSqlValue(biz.Amount))
		query.Append(", " & Utility.ToSqlValue(biz.Input_comment))
		query.Append(", " & Utility.ToSqlValue(biz.Input_1))
		query.Append(", " & Utility.ToSqlValue(biz.Input_2))
		query.Append(", " & Utility.ToSqlValue(biz.Input_3))
		query.Append(", " & Utility.ToSqlValue(biz.Input_4))
		query.Append(", " & Utility.ToSqlValue(biz.Generic_flg))
		query.Append(", " & Utility.ToSqlValue(biz.Mix_flg))
		query.Append(", " & Utility.ToSqlValue(biz.Disp_suryo))
		query.Append(", " & Utility.ToSqlValue(biz.Disp_unit_code))
		query.Append(", " & Utility.ToSqlValue(biz.Base_id))
		query.Append(", " & Utility.ToSqlValue(biz.Create_date))
		query.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		query.Append(", " & Utility.ToSqlValue(biz.Update_date))
		query.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		query.Append(", " & Utility.ToSqlValue(biz.Data_state))
		query.Append(", " & Utility.ToSqlValue(biz.Bunkatsu1))
		query.Append(", " & Utility.ToSqlValue(biz.Bunkatsu2))
		query.Append(", " & Utility.ToSqlValue(biz.Bunkatsu3))
		query.Append(")")

		DataHandler.Insert(query.ToString)
	End Sub

	''' <summary>
	''' True makes this the default Update method for data-source binding.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Division_receipt)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim query As New StringBuilder
		' Every column except the key is overwritten from the object, including the create_*
		' fields and data_state, so the object should first be loaded from the database to avoid
		' wiping values it does not hold.
		query.Append("UPDATE division_receipt SET ")

		' AppendLine puts each assignment on its own line. The leading comma on every line after
		' the first is what separates the SET items.
		query.AppendLine(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(biz.Division_receipt_sum_id)))
		query.AppendLine(String.Format(", zainum = {0}", Utility.ToSqlValue(biz.Zainum)))
		query.AppendLine(String.Format(", rennum = {0}", Utility.ToSqlValue(biz.Rennum)))
		query.AppendLine(String.Format(", division_category = {0}", Utility.ToSqlValue(biz.Division_category)))
		query.AppendLine(String.Format(", syoho_kbn = {0}", Utility.ToSqlValue(biz.Syoho_kbn)))
		query.AppendLine(String.Format(", division_code = {0}", Utility.ToSqlValue(biz.Division_code)))
		query.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
		query.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
		query.AppendLine(String.Format(", suryo = {0}", Utility.ToSqlValue(biz.Suryo)))
		query.AppendLine(String.Format(", AUTO_KBN = {0}", Utility.ToSqlValue(biz.AUTO_KBN)))
		query.AppendLine(String.Format(", tensu_discrimination = {0}", Utility.ToSqlValue(biz.Tensu_discrimination)))
		query.AppendLine(String.Format(", tensu = {0}", Utility.ToSqlValue(biz.Tensu)))
		query.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
		query.AppendLine(String.Format(", input_comment = {0}", Utility.ToSqlValue(biz.Input_comment)))
		query.AppendLine(String.Format(", input_1 = {0}", Utility.ToSqlValue(biz.Input_1)))
		query.AppendLine(String.Format(", input_2 = {0}", Utility.ToSqlValue(biz.Input_2)))
		query.AppendLine(String.Format(", input_3 = {0}", Utility.ToSqlValue(biz.Input_3)))
		query.AppendLine(String.Format(", input_4 = {0}", Utility.ToSqlValue(biz.Input_4)))
		query.AppendLine(String.Format(", generic_flg = {0}", Utility.ToSqlValue(biz.Generic_flg)))
		query.AppendLine(String.Format(", mix_flg = {0}", Utility.ToSqlValue(biz.Mix_flg)))
		query.AppendLine(String.Format(", disp_suryo = {0}", Utility.ToSqlValue(biz.Disp_suryo)))
		query.AppendLine(String.Format(", disp_unit_code = {0}", Utility.ToSqlValue(biz.Disp_unit_code)))
		query.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		query.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		query.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		query.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		query.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		query.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		query.AppendLine(String.Format(", bunkatsu1 = {0}", Utility.ToSqlValue(biz.Bunkatsu1)))
		query.AppendLine(String.Format(", bunkatsu2 = {0}", Utility.ToSqlValue(biz.Bunkatsu2)))
		query.AppendLine(String.Format(", bunkatsu3 = {0}", Utility.ToSqlValue(biz.Bunkatsu3)))

		' The row is located by division_receipt_id alone, without a data_state check, so a row
		' marked as deleted can still be updated.
		query.Append(String.Format(" WHERE division_receipt_id = {0}", Utility.ToSqlValue(biz.Division_receipt_id)))

		DataHandler.Update(query.ToString())
	End Sub

	''' <summary>
	''' This removes the row from the table. It does not set data_state to Deleted, which is the
	''' state the read methods filter on.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal division_receipt_id As Integer)
		Dim query As New StringBuilder
		query.Append("DELETE FROM division_receipt WHERE ")
		query.Append(String.Format("division_receipt_id = {0}", Utility.ToSqlValue(division_receipt_id)))
		DataHandler.Delete(query.ToString)
	End Sub

	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim query As New StringBuilder
		query.Append("DELETE FROM division_receipt")
		' WHERE is always added, so an empty whereSQL does not mean all rows, as it does in the
		' Get and Count methods; the caller has to supply a condition.
		query.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(query.ToString)
	End Sub

	Public Shared Function CountAll() As Integer
		' Counts only rows that are not marked as deleted, matching GetAll.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' Uses the same whereSQL rules as GetByWhere. An empty string counts every row, deleted ones
	''' included.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim query As New StringBuilder
		query.Append("SELECT COUNT(*) FROM division_receipt ")

		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		Return CInt(DataHandler.GetScalar(query.ToString))
	End Function

	Public Shared Function GetNewID() As Integer
		Dim query As New StringBuilder
		' NEXTVAL is PostgreSQL's sequence call. Each call advances the sequence, so an id that is
		' fetched but never inserted leaves a gap.
		query.Append("SELECT NEXTVAL('division_receipt_division_receipt_id_seq')")

		Return CInt(DataHandler.GetScalar(query.ToString))

	End Function

	''' <summary>
	''' Returns one more than the largest value of Column, read as an integer, in the rows matching
	''' whereSQL. For example, stored values "3" and "7" give "8". When MAX is NULL, the method
	''' returns "1".
	''' </summary>
	Public Shared Function GetByMaxWhere(ByVal whereSQL As String, ByVal Column As String) As String
		Dim query As New StringBuilder
		' This reads AC_DIVISION_RECEIPT, not division_receipt. Column is inserted as raw SQL
		' text, so any text in it that cannot be cast to int makes the query fail.
		query.Append("SELECT MAX( cast(" & Column & " as int ) + 1) FROM AC_DIVISION_RECEIPT ")

		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		' The query runs once for this NULL check and again to read the value, so the two results
		' come from separate executions.
		If IsDBNull(DataHandler.GetScalar(query.ToString)) Then
			Return "1"
		Else
			Return CStr(DataHandler.GetScalar(query.ToString))
		End If

	End Function

	''' <summary>
	''' Returns the scalar that DataHandler gives for a SELECT of Column on AC_DIVISION_RECEIPT. A
	''' DBNull result is returned as "1", the same default that GetByMaxWhere uses.
	''' </summary>
	Public Shared Function GetByColumnWhere(ByVal whereSQL As String, ByVal Column As String) As String
		Dim query As New StringBuilder
		query.Append("SELECT " & Column & " FROM AC_DIVISION_RECEIPT ")

		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		' As in GetByMaxWhere, the query is run twice: once to test for DBNull and once to convert
		' the result with CStr.
		If IsDBNull(DataHandler.GetScalar(query.ToString)) Then
			Return "1"
		Else
			Return CStr(DataHandler.GetScalar(query.ToString))
		End If

	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByDivisionReceiptSumId(ByVal division_receipt_sum_id As Integer) As List(Of Division_receipt)
		Dim query As New StringBuilder
		query.Append(String.Format(" division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
		query.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		' ORDER BY is passed as part of the "where" text, which only works because GetByWhere
		' appends whereSQL at the very end of its SELECT.
		query.Append(" ORDER BY zainum, rennum")

		Return GetByWhere(query.ToString)
	End Function

	''' <summary>
	''' Counts the non-deleted division_receipt lines for one patient in the month of
	''' examination_date whose master_code is one of the two fixed codes below. Both the sum row and
	''' the line row must be non-deleted to be counted.
	''' </summary>
	Public Shared Function CountHifukaTokuteiShikkan1(ByVal patient_id As Integer, ByVal examination_date As String) As Integer
		Dim query As New StringBuilder
		query.Append("select count(*) ")
		' The inner join drops lines that have no matching division_receipt_sum row, and it is
		' that row's patient_id and examination_date that are compared.
		query.Append("from  division_receipt_sum a inner join division_receipt b ")
		query.Append("on a.division_receipt_sum_id = b.division_receipt_sum_id ")
		query.Append("where ")
		query.Append(String.Format("a.data_state <> {0} and ", Utility.ToSqlValue(DataState.Deleted)))
		query.Append(String.Format("b.data_state <> {0} and ", Utility.ToSqlValue(DataState.Deleted)))
		query.Append("b.master_code IN ('113000910','113002310') and ")
		query.Append(String.Format("a.patient_id = {0} and ", Utility.ToSqlValue(patient_id)))
		' Only the first six characters of examination_date are used, compared against the stored
		' date formatted as yyyymm, so a yyyymmdd string is reduced to its year and month. A
		' string shorter than six characters makes Substring throw ArgumentOutOfRangeException.
		query.Append(String.Format("to_char(a.examination_date,'yyyymm') = {0} ", Utility.ToSqlValue(examination_date.Substring(0, 6))))

		Return CInt(DataHandler.GetScalar(query.ToString))
	End Function

#End Region

End Class
End Namespace
