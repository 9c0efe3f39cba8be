' Reads and writes rows of the own_expense_item table by building SQL text and handing it to
' DataHandler. The list, table and count readers funnel into GetByWhere, GetTableByWhere and
' CountByWhere, so any caller-supplied condition is pasted after WHERE as it stands. Readers built
' in here skip rows whose data_state is Deleted, yet Delete and DeleteByWhere remove rows
' outright. Insert writes the key and seq it is given, so callers fill them first, for instance
' from GetNewID and GetNewSEQ.
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports System.Text

Namespace Managers
	
	''' <summary>
	''' Every member is Shared, so the class keeps no state between calls; each method builds one
	''' statement and runs it once.
	''' </summary>
	Public NotInheritable Class Own_expense_itemManager
	
		Public Sub New()
		End Sub

		''' <summary>
		''' データベースから取得した内容をOwn_expense_itemオブジェクトに格納する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal own_expense_item_id As Int32) As Business.Own_expense_item
	
			Dim sbSQL As New StringBuilder
			Dim dt As DataTable
			Dim dr As DataRow
	
			sbSQL.Append("SELECT * FROM own_expense_item WHERE ")
			sbSQL.Append(String.Format("own_expense_item_id = {0}", Utility.ToSqlValue(own_expense_item_id)))
			' Rows marked Deleted still exist but are filtered out here, so a soft-deleted key
			' gives the same result as a missing one.
			sbSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	
			dt = DataHandler.GetDataTable(sbSQL.ToString)
	
			' Nothing signals no match, so callers must test the result before using it.
			If dt.Rows.Count = 0 Then Return Nothing
	
			' Only the first row is read, since the key condition matches at most one row.
			dr = dt.Rows(0)
	
			Dim biz As New Business.Own_expense_item
	
			' Each column goes through a Utility.NullTo converter so a database NULL becomes that
			' converter's fallback value. The same twelve-column mapping is repeated in GetByWhere
			' and GetTableByWhere, so a new column must be added in all three.
			biz.Own_expense_item_id = Utility.NullToZero(dr("Own_expense_item_id"))
			biz.Own_expense_item_name = Utility.NullToString(dr("Own_expense_item_name"))
			biz.Price = Utility.NullToZero(dr("Price"))
			biz.No_tax_flag = Utility.NullToBool(dr("No_tax_flag"))
			biz.Seq = Utility.NullToZero(dr("Seq"))
			biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' Data_state is stored as a number and cast back to the enum; a NULL becomes zero
			' before the cast.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
	
			Return biz
	
		End Function

		''' <summary>
		''' 全件取得する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Own_expense_item)
	
			' ORDER BY travels inside the condition text because GetByWhere appends everything
			' after WHERE, so whereSQL may carry trailing clauses.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
	
		End Function

		''' <summary>
		''' where句付きでリスト検索
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Own_expense_item)
	
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM own_expense_item")
	
			' An empty string gives an unfiltered SELECT that includes Deleted rows as well.
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
	
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
	
			Dim list As New List(Of Business.Own_expense_item)
	
			' Rows keep the order the query returns, which is unspecified unless the condition
			' text ends with ORDER BY.
			For Each dr As DataRow In dt.Rows
	
				Dim biz As New Business.Own_expense_item
	
				biz.Own_expense_item_id = Utility.NullToZero(dr("Own_expense_item_id"))
				biz.Own_expense_item_name = Utility.NullToString(dr("Own_expense_item_name"))
				biz.Price = Utility.NullToZero(dr("Price"))
				biz.No_tax_flag = Utility.NullToBool(dr("No_tax_flag"))
				biz.Seq = Utility.NullToZero(dr("Seq"))
				biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
	
				list.Add(biz)
			Next
	
			Return list
	
		End Function

		''' <summary>
		''' 全件取得する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Own_expense_itemTable
	
			' Unlike GetAll, no ORDER BY is added, so row order is not by seq.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	
		End Function
		
		''' <summary>
		''' where句付きでリスト検索して、Tableで返す
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Own_expense_itemTable
	
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM own_expense_item")
	
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
	
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
	
			Dim table As New Own_expense_itemTable
	
			For Each dr As DataRow In dt.Rows

				' The new row takes the table's schema but only becomes part of the table once
				' AddOwn_expense_itemRow is called below.
				Dim row As Own_expense_itemRow = table.NewOwn_expense_itemRow
	
				row.Own_expense_item_id = Utility.NullToZero(dr("Own_expense_item_id"))
				row.Own_expense_item_name = Utility.NullToString(dr("Own_expense_item_name"))
				row.Price = Utility.NullToZero(dr("Price"))
				row.No_tax_flag = Utility.NullToBool(dr("No_tax_flag"))
				row.Seq = Utility.NullToZero(dr("Seq"))
				row.Expire_date = Utility.NullToDate(dr("Expire_date"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

				table.AddOwn_expense_itemRow(row)
	
			Next
	
			Return table
	
		End Function

		''' <summary>
		''' 入力されたBusinessObject の内容で新規レコードをInsertする
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Own_expense_item)
	
			' Validation runs before any SQL is built, so an invalid object writes nothing and the
			' broken-rule text goes into the exception.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
	
			Dim sbSQL As New StringBuilder
			sbSQL.Append("INSERT INTO own_expense_item (")
			' The column list and the VALUES list below must stay in the same order, twelve
			' entries each.
			sbSQL.Append("own_expense_item_id")
			sbSQL.Append(",own_expense_item_name")
			sbSQL.Append(",price")
			sbSQL.Append(",no_tax_flag")
			sbSQL.Append(",seq")
			sbSQL.Append(",expire_date")
			sbSQL.Append(",base_id")
			sbSQL.Append(",create_date")
			sbSQL.Append(",create_user_id")
			sbSQL.Append(",update_date")
			sbSQL.Append(",update_user_id")
			sbSQL.Append(",data_state")
	
			sbSQL.Append(")")
			sbSQL.Append(" VALUES (")
			' The key is written from biz as is and is not generated by this statement, so it must
			' already hold a value, such as one from GetNewID.
			sbSQL.Append(Utility.ToSqlValue(biz.Own_expense_item_id))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Own_expense_item_name))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Price))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.No_tax_flag))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Expire_date))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sbSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))

			sbSQL.Append(")")
	
			DataHandler.Insert(sbSQL.ToString)
	
		End Sub

		''' <summary>
		''' 入力されたBusinessObject の内容で既存レコードをUpdateする
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Own_expense_item)
	
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
	
			Dim sbSQL As New StringBuilder
	
			' Every column but the key is overwritten, including create_date and create_user_id,
			' so biz must carry the stored values, for instance from GetByPrimaryKey, or they are
			' replaced.
			sbSQL.Append("UPDATE own_expense_item SET ")

			' AppendLine puts a line break after each assignment; SQL treats it as whitespace, so
			' the statement is unaffected.
			sbSQL.AppendLine(String.Format("own_expense_item_name = {0}", Utility.ToSqlValue(biz.Own_expense_item_name)))
			sbSQL.AppendLine(String.Format(", price = {0}", Utility.ToSqlValue(biz.Price)))
			sbSQL.AppendLine(String.Format(", no_tax_flag = {0}", Utility.ToSqlValue(biz.No_tax_flag)))
			sbSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sbSQL.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
			sbSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sbSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sbSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sbSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sbSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sbSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

			sbSQL.Append(String.Format(" WHERE own_expense_item_id = {0}", Utility.ToSqlValue(biz.Own_expense_item_id)))
	
			DataHandler.Update(sbSQL.ToString)
	
		End Sub

		''' <summary>
		''' プライマリーキーに合致するレコードを削除する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal own_expense_item_id As Int32)
	
			Dim sbSQL As New StringBuilder
			' The row is removed outright, not marked Deleted through data_state.
			sbSQL.Append("DELETE FROM own_expense_item WHERE ")
			sbSQL.Append(String.Format("own_expense_item_id = {0}", Utility.ToSqlValue(own_expense_item_id)))
	
			DataHandler.Delete(sbSQL.ToString)
	
		End Sub
	
		''' <summary>
		''' whereSQL文に合致するレコードを削除する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
	
			Dim sbSQL As New StringBuilder
			sbSQL.Append("DELETE FROM own_expense_item")
			' Unlike the readers, WHERE is always added here, so the caller has to pass a
			' condition.
			sbSQL.Append(String.Format(" WHERE {0}", whereSQL))
	
			DataHandler.Delete(sbSQL.ToString)
	
		End Sub

		''' <summary>
		''' レコード数を返す
		''' </summary>
		Public Shared Function CountAll() As Integer
	
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	
		End Function

		''' <summary>
		''' where句付きで件数を返す
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
	
			Dim sbSQL As New StringBuilder
			' The count comes from fetching every matching row and taking Rows.Count, so the cost
			' grows with the number of rows rather than being a single COUNT.
			sbSQL.Append("SELECT * FROM own_expense_item ")
	
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
	
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
	
			Return dt.Rows.Count
	
		End Function

		''' <summary>
		''' 新しい主キーを返す
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sbSQL As New StringBuilder
			' NEXTVAL advances the PostgreSQL sequence on every call, so a number fetched but
			' never inserted is simply skipped.
			sbSQL.Append("SELECT NEXTVAL('own_expense_item_own_expense_item_id_seq')")
	
			Return CInt(DataHandler.GetScalar(sbSQL.ToString))
		End Function
		
		''' <summary>
		''' 次の順序を返す
		''' </summary>
		Public Shared Function GetNewSEQ() As Integer
			Dim sbSQL As New StringBuilder
			' COALESCE turns an empty result into 0, so the first item gets seq 1; with live seqs
			' 1, 2 and 5 the result is 6.
			sbSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM own_expense_item")
			' Deleted rows are ignored, so a seq held only by a deleted row can be handed out
			' again.
			sbSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function
		
		''' <summary>
		''' 有効なアイテムを全件取得する
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetValidAll(reference_date As DateTime) As List(Of Business.Own_expense_item)
			Dim sbCond As New StringBuilder
			' An item counts as valid when it has no expire_date or expires on or after
			' reference_date, so one expiring exactly at reference_date is still included.
			sbCond.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
			sbCond.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' ORDER BY goes last in the condition because GetByWhere appends the whole text after
			' WHERE.
			sbCond.Append(String.Format(" ORDER BY seq"))
	
			Return GetByWhere(sbCond.ToString())
		End Function

	End Class
End Namespace
