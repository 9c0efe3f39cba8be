' Maps rows of the account_insurance_card table to Account_insurance_card objects and
' Account_insurance_cardTable rows, and back again. Every statement is built as SQL text, with
' values formatted by Utility.ToSqlValue, and sent through DataHandler. GetAll, GetTable and
' CountAll add a filter that leaves out rows whose data_state equals DataState.Deleted, then hand
' it to their ByWhere counterparts, which add no filter of their own. Insert and Update check
' IsValid before any SQL is built. Removal is either physical (Delete, DeleteByWhere) or logical,
' by setting data_state to Deleted (LogicalDeleteByAccountId).
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business


Namespace Managers
''' <summary>
''' Holds no state of its own, so every call runs a fresh query and nothing is cached between calls.
''' </summary>
Public NotInheritable Class Account_insurance_cardManager
'! #region SELECT
  Public Sub New()
  End Sub

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey(account_insurance_card_id as Int32) As Account_insurance_card
    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM account_insurance_card WHERE ")
    sql.Append(String.Format("account_insurance_card_id = {0}", Utility.ToSqlValue(account_insurance_card_id)))
    ' Logically deleted rows are filtered out, so a key whose row has data_state Deleted returns
    ' Nothing, just like a key that does not exist.
    sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    ' Only the first row is read; if the key ever matched more than one row, the others would be
    ' ignored.
    If dt.Rows.Count = 0 Then Return Nothing
    
    Dim dr As DataRow = dt.Rows(0)
    Dim biz As New Account_insurance_card()
    ' NullToZero and NullToDate turn database nulls into plain values, so after loading, a null
    ' column cannot be told apart from a stored zero.
    biz.Account_insurance_card_id = Utility.NullToZero(dr("Account_insurance_card_id"))
    biz.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
    biz.Pay_date = Utility.NullToDate(dr("Pay_date"))
    biz.Card_category_id = Utility.NullToZero(dr("Card_category_id"))
    biz.Payment_type_id = Utility.NullToZero(dr("Payment_type_id"))
    biz.Amount_card = Utility.NullToZero(dr("Amount_card"))
    biz.Base_id = Utility.NullToZero(dr("Base_id"))
    biz.Create_date = Utility.NullToDate(dr("Create_date"))
    biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
    biz.Update_date = Utility.NullToDate(dr("Update_date"))
    biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
    biz.Data_state = Utility.NullToZero(dr("Data_state"))
    Return biz
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetAll() As List(Of Account_insurance_card)
    ' Builds the same data_state filter that GetByPrimaryKey appends, but here it is the whole
    ' WHERE text passed on.
    Return Account_insurance_cardManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByWhere(whereSQL as String) As List(Of Account_insurance_card)
    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM account_insurance_card")
    ' whereSQL is inserted verbatim after WHERE, without the keyword itself. An empty string
    ' returns every row, including deleted ones, and a Nothing argument fails at .Length.
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Dim bizList As New List(Of Account_insurance_card)()
    For Each dr As DataRow In dt.Rows
      Dim biz As New Account_insurance_card()
      ' Same column mapping as GetByPrimaryKey and GetTableByWhere; a new column must be added to
      ' all three.
      biz.Account_insurance_card_id = Utility.NullToZero(dr("Account_insurance_card_id"))
      biz.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
      biz.Pay_date = Utility.NullToDate(dr("Pay_date"))
      biz.Card_category_id = Utility.NullToZero(dr("Card_category_id"))
      biz.Payment_type_id = Utility.NullToZero(dr("Payment_type_id"))
      biz.Amount_card = Utility.NullToZero(dr("Amount_card"))
      biz.Base_id = Utility.NullToZero(dr("Base_id"))
      biz.Create_date = Utility.NullToDate(dr("Create_date"))
      biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      biz.Update_date = Utility.NullToDate(dr("Update_date"))
      biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      biz.Data_state = Utility.NullToZero(dr("Data_state"))
      bizList.Add(biz)
    Next
    Return bizList
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As Account_insurance_cardTable
    ' Same deleted-row filter as GetAll, but the result is the typed table rather than a list.
    Return Account_insurance_cardManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))  
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTableByWhere(whereSQL As String) As Account_insurance_cardTable
    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM account_insurance_card")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Dim table As New Account_insurance_cardTable()
    For Each dr As DataRow In dt.Rows
      ' The row takes its schema from the table, but it is not part of the table until
      ' AddAccount_insurance_cardRow runs below.
      Dim row As Account_insurance_cardRow = table.NewAccount_insurance_cardRow()
      row.Account_insurance_card_id = Utility.NullToZero(dr("Account_insurance_card_id"))
      row.Account_insurance_id = Utility.NullToZero(dr("Account_insurance_id"))
      row.Pay_date = Utility.NullToDate(dr("Pay_date"))
      row.Card_category_id = Utility.NullToZero(dr("Card_category_id"))
      row.Payment_type_id = Utility.NullToZero(dr("Payment_type_id"))
      row.Amount_card = Utility.NullToZero(dr("Amount_card"))
      row.Base_id = Utility.NullToZero(dr("Base_id"))
      row.Create_date = Utility.NullToDate(dr("Create_date"))
      row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      row.Update_date = Utility.NullToDate(dr("Update_date"))
      row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      row.Data_state = Utility.NullToZero(dr("Data_state"))
      table.AddAccount_insurance_cardRow(row)
    Next
    Return table
  End Function
'! #end region

'! #region INSERT
  <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(biz As FENDAZA.Models.Account_insurance_card)
    ' Validation comes first, so an invalid object sends nothing to the database; the exception
    ' text comes from BrokenRulesList.
    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    
    Dim sql As New StringBuilder
    sql.Append("INSERT INTO account_insurance_card (")
    ' The column names here and the values from the VALUES part onward must stay in the same
    ' order, one for one.
    sql.Append("account_insurance_card_id")
    sql.Append(",account_insurance_id") 
    sql.Append(",pay_date") 
    sql.Append(",card_category_id") 
    sql.Append(",payment_type_id") 
    sql.Append(",amount_card") 
    sql.Append(",base_id") 
    sql.Append(",create_date") 
    sql.Append(",create_user_id") 
    sql.Append(",update_date") 
    sql.Append(",update_user_id") 
    sql.Append(",data_state")
    sql.Append(")")
    sql.Append(" VALUES (")
    ' The key is written as given on the object and is not generated here; GetNewID is the method
    ' that reads the next value from the table's sequence.
    sql.Append(Utility.ToSqlValue(biz.Account_insurance_card_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Account_insurance_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Pay_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Card_category_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Payment_type_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Amount_card))
    sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
    sql.Append(")")
    DataHandler.Insert(sql.ToString())
  End Sub
'! #end region

'! #region UPDATE
  <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(biz As FENDAZA.Models.Account_insurance_card)
    ' Same validation gate as Insert.
    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    
    Dim sql As New StringBuilder
    sql.Append("UPDATE account_insurance_card SET ")
    ' Every non-key column is overwritten, including create_date and create_user_id, so the object
    ' must still carry its original creation values. AppendLine's line breaks are only whitespace
    ' to SQL.
    sql.AppendLine(String.Format("account_insurance_id = {0}", Utility.ToSqlValue(biz.Account_insurance_id)))
    sql.AppendLine(String.Format(", pay_date = {0}", Utility.ToSqlValue(biz.Pay_date)))
    sql.AppendLine(String.Format(", card_category_id = {0}", Utility.ToSqlValue(biz.Card_category_id)))
    sql.AppendLine(String.Format(", payment_type_id = {0}", Utility.ToSqlValue(biz.Payment_type_id)))
    sql.AppendLine(String.Format(", amount_card = {0}", Utility.ToSqlValue(biz.Amount_card)))
    sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
    sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
    sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
    sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
    ' The key selects the row; a key with no row makes a statement that matches nothing.
    sql.Append(String.Format(" WHERE account_insurance_card_id = {0}", Utility.ToSqlValue(biz.Account_insurance_card_id)))
    DataHandler.Update(sql.ToString())
  End Sub
'! #end region

'! #region DELETE
  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(account_insurance_card_id as Int32)
    Dim sql As New StringBuilder
    sql.Append("DELETE FROM account_insurance_card WHERE ")
    ' Removes the row physically, whatever its data_state, unlike the reads, which skip logically
    ' deleted rows.
    sql.Append(String.Format("account_insurance_card_id = {0}", Utility.ToSqlValue(account_insurance_card_id)))
    DataHandler.Delete(sql.ToString())
  End Sub
  
  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(whereSQL as String)
    Dim sql As New StringBuilder
    sql.Append("DELETE FROM account_insurance_card")
    ' WHERE is always appended here, unlike the read methods, so whereSQL must hold a condition.
    sql.Append(String.Format(" WHERE {0}", whereSQL))
    DataHandler.Delete(sql.ToString())
  End Sub
'! #end region
  
  Public Shared Function CountAll() As Int32
    ' Counts only rows that are not logically deleted, the same set GetAll returns.
    Return Account_insurance_cardManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  Public Shared Function CountByWhere(whereSQL as String) As Int32
    Dim sql As New StringBuilder
    ' The count is the number of rows loaded into the DataTable, so every matching row is fetched
    ' in full just to be counted.
    sql.Append("SELECT * FROM account_insurance_card ")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Return dt.Rows.Count
  End Function

  Public Shared Function GetNewID() As Int32
    Dim sql As New StringBuilder
    ' NEXTVAL advances the sequence on each call, so an id that is fetched but never inserted
    ' leaves a gap; GetScalar's result is converted with CInt.
    sql.Append("SELECT NEXTVAL('account_insurance_card_account_insurance_card_id_seq')")
    Return CInt(DataHandler.GetScalar(sql.ToString()))
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByAccountId(account_id As Integer) As List(Of Account_insurance_card)
    Dim sql As New StringBuilder    
    ' account_id is compared against the account_insurance_id column and is formatted directly
    ' rather than through ToSqlValue.
    sql.Append(String.Format("account_insurance_id = {0}", account_id))
    ' ORDER BY travels inside the condition text; GetByWhere appends it after WHERE, so it ends up
    ' as the statement's trailing clause.
    sql.Append(String.Format(" AND data_state <> '{0}' ORDER BY account_insurance_id", Utility.ToSqlValue(Enums.DataState.Deleted)))
    Return Account_insurance_cardManager.GetByWhere(sql.ToString())
  End Function

  <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
  Public Shared Sub LogicalDeleteByAccountId(account_id as Integer, update_date As DateTime, update_user_id As Integer)
    Dim sql As New StringBuilder
    sql.Append("UPDATE account_insurance_card SET ")
    sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    sql.Append(String.Format(" WHERE account_insurance_id = {0}", Utility.ToSqlValue(account_id)))
    ' Rows that are already Deleted are excluded, so calling this twice keeps the first call's
    ' update_date and update_user_id on them.
    sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    DataHandler.Update(sql.ToString())
  End Sub

End Class
End Namespace
