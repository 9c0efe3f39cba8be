' Reads and writes rows of the account_card table by building SQL text and passing it to
' DataHandler. Readers turn each result row into a Business.Account_card object or an
' Account_cardTable row, and Insert and Update validate a Models.Account_card before writing all
' of its columns. Rows are usually hidden through the data_state column instead of being removed:
' the default readers and counters filter out DataState.Deleted, and LogicalDeleteByAccountId sets
' it. Delete and DeleteByWhere remove rows physically. The ByWhere methods splice raw SQL from the
' caller into their statements.
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports System.Text

Namespace Managers

  Public NotInheritable Class Account_cardManager

#Region "Get Data Methods..."

    ''' <summary>
    ''' Returns Nothing when no row has this id or the row is logically deleted. Otherwise only the
    ''' first row is mapped, since account_card_id is the key.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(
      ByVal account_card_id As Integer) As Business.Account_card

      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM account_card WHERE ")
      sql.Append(String.Format("account_card_id = {0}", ToSqlValue(account_card_id)))
      ' logial delete
      sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      If dt.Rows.Count = 0 Then
        Return Nothing
      End If
      Dim row As DataRow = dt.Rows(0)

      ' Every column is passed through NullToZero or NullToDate, so database nulls never reach the
      ' object directly. GetByWhere and GetTableByWhere repeat the same mapping, so a new column
      ' must be added in all three places.
      Dim result As New Business.Account_card
      result.Account_card_id = NullToZero(row("Account_card_id"))
      result.Account_id = NullToZero(row("Account_id"))
      result.Pay_date = NullToDate(row("Pay_date"))
      result.Card_category_id = NullToZero(row("Card_category_id"))
      result.Payment_type_id = NullToZero(row("Payment_type_id"))
      result.Amount_card = NullToZero(row("Amount_card"))
      result.Base_id = NullToZero(row("Base_id"))
      result.Create_date = NullToDate(row("Create_date"))
      result.Create_user_id = NullToZero(row("Create_user_id"))
      result.Update_date = NullToDate(row("Update_date"))
      result.Update_user_id = NullToZero(row("Update_user_id"))
      result.Data_state = NullToZero(row("Data_state"))

      Return result
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Account_card)
      ' The ORDER BY travels inside the where fragment because GetByWhere appends the fragment
      ' right after WHERE. The seq column is sorted on but not mapped into the result.
      Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL goes into the statement unchanged and may carry ORDER BY. An empty string reads
    ''' every row, including deleted ones. Nothing must not be passed, because .Length is read on
    ''' it.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Account_card)
    
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM account_card")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Dim result As New List(Of Business.Account_card)
      ' Gives an empty list, not Nothing, when no rows match.
      For Each row As DataRow In dt.Rows
        Dim accountCard As New Business.Account_card
        accountCard.Account_card_id = NullToZero(row("Account_card_id"))
        accountCard.Account_id = NullToZero(row("Account_id"))
        accountCard.Pay_date = NullToDate(row("Pay_date"))
        accountCard.Card_category_id = NullToZero(row("Card_category_id"))
        accountCard.Payment_type_id = NullToZero(row("Payment_type_id"))
        accountCard.Amount_card = NullToZero(row("Amount_card"))
        accountCard.Base_id = NullToZero(row("Base_id"))
        accountCard.Create_date = NullToDate(row("Create_date"))
        accountCard.Create_user_id = NullToZero(row("Create_user_id"))
        accountCard.Update_date = NullToDate(row("Update_date"))
        accountCard.Update_user_id = NullToZero(row("Update_user_id"))
        accountCard.Data_state = NullToZero(row("Data_state"))
        result.Add(accountCard)
      Next

      Return result
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Account_cardTable
      ' Same filter and ordering as GetAll, but returns the typed table instead of a list of
      ' objects.
      Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_cardTable

      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM account_card")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Dim result As New Account_cardTable
      For Each row As DataRow In dt.Rows
        ' Rows must be created by the target table's NewAccount_cardRow and then added to it with
        ' AddAccount_cardRow. A row built for another table cannot be added here.
        Dim account_card As Account_cardRow = result.NewAccount_cardRow
        account_card.Account_card_id = NullToZero(row("Account_card_id"))
        account_card.Account_id = NullToZero(row("Account_id"))
        account_card.Pay_date = NullToDate(row("Pay_date"))
        account_card.Card_category_id = NullToZero(row("Card_category_id"))
        account_card.Payment_type_id = NullToZero(row("Payment_type_id"))
        account_card.Amount_card = NullToZero(row("Amount_card"))
        account_card.Base_id = NullToZero(row("Base_id"))
        account_card.Create_date = NullToDate(row("Create_date"))
        account_card.Create_user_id = NullToZero(row("Create_user_id"))
        account_card.Update_date = NullToDate(row("Update_date"))
        account_card.Update_user_id = NullToZero(row("Update_user_id"))
        account_card.Data_state = NullToZero(row("Data_state"))
        result.AddAccount_cardRow(account_card)
      Next

      Return result
    End Function
#End Region

#Region "Insert Method..."

    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Account_card)

      ' Validation runs before any SQL is built, so an invalid object never reaches the database.
      ' The exception message is the text of the broken rules.
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim sql As New StringBuilder
      sql.Append("INSERT INTO account_card (")
      sql.Append("account_card_id")
      sql.Append(",account_id")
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
      ' The key is written from the object rather than generated by the insert. Callers must fill
      ' Account_card_id first, for example from GetNewID.
      sql.Append(ToSqlValue(biz.Account_card_id))
      sql.Append(", " & ToSqlValue(biz.Account_id))
      sql.Append(", " & ToSqlValue(biz.Pay_date))
      sql.Append(", " & ToSqlValue(biz.Card_category_id))
      sql.Append(", " & ToSqlValue(biz.Payment_type_id))
      sql.Append(", " & ToSqlValue(biz.Amount_card))
      sql.Append(", " & ToSqlValue(biz.Base_id))
      sql.Append(", " & ToSqlValue(biz.Create_date))
      sql.Append(", " & ToSqlValue(biz.Create_user_id))
      sql.Append(", " & ToSqlValue(biz.Update_date))
      sql.Append(", " & ToSqlValue(biz.Update_user_id))
      sql.Append(", " & ToSqlValue(biz.Data_state))
      sql.Append(")")

      DataHandler.Insert(sql.ToString)

    End Sub
#End Region

#Region "Update Method..."
    ''' <summary>
    ''' Every column except the key is overwritten, including create_date and create_user_id. Pass
    ''' an object that still holds the original creation values, such as one loaded and then
    ''' modified, or those values are lost.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Account_card)

      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim sql As New StringBuilder
      sql.Append("UPDATE account_card SET ")
      ' AppendLine puts each assignment on its own line. The leading commas keep the statement
      ' valid whatever line breaks fall between them.
      sql.AppendLine(String.Format("account_id = {0}", ToSqlValue(biz.Account_id)))
      sql.AppendLine(String.Format(", pay_date = {0}", ToSqlValue(biz.Pay_date)))
      sql.AppendLine(String.Format(", card_category_id = {0}", ToSqlValue(biz.Card_category_id)))
      sql.AppendLine(String.Format(", payment_type_id = {0}", ToSqlValue(biz.Payment_type_id)))
      sql.AppendLine(String.Format(", amount_card = {0}", ToSqlValue(biz.Amount_card)))
      sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
      sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
      sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
      sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
      sql.Append(String.Format(" WHERE account_card_id = {0}", ToSqlValue(biz.Account_card_id)))

      DataHandler.Update(sql.ToString)

    End Sub
#End Region

#Region "Delete Method..."
    ''' <summary>
    ''' Removes the row outright. Unlike LogicalDeleteByAccountId, no data_state marker is left
    ''' behind.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(
      ByVal account_card_id As Integer)

      Dim sql As New StringBuilder
      sql.Append("DELETE FROM account_card WHERE ")
      sql.Append(String.Format("account_card_id = {0}", ToSqlValue(account_card_id)))

      DataHandler.Delete(sql.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

      Dim sql As New StringBuilder
      sql.Append("DELETE FROM account_card")
      ' WHERE is always appended, unlike in the readers. whereSQL must hold a condition, and there
      ' is no data_state filter, so logically deleted rows match as well.
      sql.Append(String.Format(" WHERE {0}", whereSQL))

      DataHandler.Delete(sql.ToString)

    End Sub
#End Region

#Region "Utility Method..."
    ''' <summary>
    ''' Counts only rows that are not logically deleted.
    ''' </summary>
    Public Shared Function CountAll() As Integer
      Return CountByWhere(String.Format("data_state <> '{0}'", ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Loads all matching rows and returns how many there are. The cost grows with the number of
    ''' matches, not just with the size of the count.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM account_card ")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Return dt.Rows.Count
    End Function

    Public Shared Function GetNewID() As Integer
      Dim sql As New StringBuilder
      ' Each call advances the database sequence. An id taken and then not inserted is skipped for
      ' good, so gaps in account_card_id are expected.
      sql.Append("SELECT NEXTVAL('account_card_account_card_id_seq')")
      Return DataHandler.GetScalar(sql.ToString)
    End Function

#End Region

    ''' <summary>
    ''' Builds a where fragment for GetByWhere that keeps one account's non-deleted cards, ordered
    ''' by account_card_id. For example, account_id 7 gives "account_id = 7 AND data_state &lt;&gt;
    ''' '…' ORDER BY account_card_id".
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
      Public Shared Function GetByAccountId(ByVal account_id As Integer) As List(Of Business.Account_card)

      Dim whereSql As New StringBuilder
      whereSql.Append(String.Format("account_id = {0}", account_id))
      whereSql.Append(String.Format(" AND data_state <> '{0}' ORDER BY account_card_id", ToSqlValue(DataState.Deleted)))

      Return GetByWhere(whereSql.ToString)
    End Function

    ''' <summary>
    ''' Marks all of an account's cards as deleted and stamps them with the given update date and
    ''' user. The data_state condition leaves rows that were already deleted untouched, so their
    ''' earlier update stamp is kept.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByAccountId(ByVal account_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer)

      Dim sql As New StringBuilder
      sql.Append("UPDATE account_card SET ")
      sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))
      sql.Append(String.Format(" WHERE account_id = {0}", ToSqlValue(account_id)))
      sql.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

      DataHandler.Update(sql.ToString)

    End Sub


    ''' <summary>
    ''' Holds one group of GetPatientCountByWhere: a card category and the number of rows in it.
    ''' </summary>
    Public Class PatientCount
      Public card_category_id As Integer
      Public patient_cnt As Decimal
    End Class


    ''' <summary>
    ''' Despite its name, whereSQL must be a complete SELECT statement. It becomes the derived table
    ''' A, so it must output a card_category_id column. Each distinct category in its result yields
    ''' one PatientCount.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
      Public Shared Function GetPatientCountByWhere(ByVal whereSQL As String) As List(Of PatientCount)

      Dim sql As New StringBuilder
      sql.Append("SELECT card_category_id, count(*)")
      sql.Append(" FROM ( ")
      sql.Append(whereSQL)
      sql.Append(" ) AS A")
      sql.Append(" GROUP BY card_category_id")

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Dim result As New List(Of PatientCount)
      For Each row As DataRow In dt.Rows
        Dim count As New PatientCount
        count.card_category_id = NullToZero(row("card_category_id"))
        ' The count(*) column has no alias, so this relies on the database naming it "count".
        ' Adding an alias to the SELECT would require changing this lookup to match.
        count.patient_cnt = NullToZero(row("count"))
        result.Add(count)
      Next

      Return result
    End Function

  End Class
End Namespace
