Option Explicit On 

Imports System.Text
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.Collections.Generic

Namespace Managers
''' <summary>
''' Reads and writes rows of the deposit_appropriation table by building SQL text and handing it to
''' DataHandler, with values formatted through Utility.ToSqlValue. Reads return one business object
''' by key, a list of business objects, or a typed schema table. The convenience readers and
''' counters add a data_state filter that hides logically deleted rows, then delegate to the
''' matching ...ByWhere method. Inserts and updates validate the model first and then write every
''' column. Removal is either a physical DELETE or a logical one that only changes data_state and
''' stamps the update columns. Insert writes the key column from the object, so the key must be set
''' beforehand, for example from GetNewID.
''' </summary>
Public NotInheritable Class Deposit_appropriationManager

#Region " Get Methods "

    '主キーによるデータの取得 
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByPrimaryKey(ByVal deposit_appropriation_id As Int32) As FENDAZA.Business.Deposit_appropriation
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM deposit_appropriation WHERE ")
        sql.Append(String.Format("deposit_appropriation_id = {0}", Utility.ToSqlValue(deposit_appropriation_id)))
        ' Logically deleted rows are filtered out here, so asking for the key of a row marked
        ' Deleted behaves exactly like asking for a key that does not exist.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' A missing or deleted row yields Nothing rather than an exception, so callers must check
        ' the result before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; filtering on the key column is expected to match at most one
        ' row.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As New FENDAZA.Business.Deposit_appropriation

        'データが取得できたらすぐに読み込む
        biz.Deposit_appropriation_id = Utility.NullToZero(row.Item("Deposit_appropriation_id"))
        biz.Deposit_id = Utility.NullToZero(row.Item("Deposit_id"))
        biz.Account_id = Utility.NullToZero(row.Item("Account_id"))
        biz.Appropriation_date = Utility.NullToDate(row.Item("Appropriation_date"))
        biz.Appropriation_time = Utility.NullToString(row.Item("Appropriation_time"))
        biz.Amount_deposit_appropriation = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation"))
        ' CType to an enum does not check that the stored number is a defined member, so an
        ' unknown appropriation_kbn value is carried through as is.
        biz.Appropriation_kbn = CType(Utility.NullToZero(row.Item("Appropriation_kbn")), FENDAZA.Common.Enums.AppropriationKbn)
        biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
        biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        biz.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), FENDAZA.Common.Enums.DataState)

        Return biz

    End Function

    '全てのデータを取得 
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Deposit_appropriation)
        ' Excludes logically deleted rows; calling GetByWhere with an empty string instead returns
        ' every row, deleted ones included.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function


    '条件によるデータの取得 
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Deposit_appropriation)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM deposit_appropriation")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizList As New List(Of FENDAZA.Business.Deposit_appropriation)
        ' Rows are converted in the order the query returns them, so any ORDER BY in whereSQL is
        ' preserved in the list.
        For Each row As DataRow In dt.Rows
            Dim biz As New FENDAZA.Business.Deposit_appropriation

            'データが取得できたらすぐに読み込む
            biz.Deposit_appropriation_id = Utility.NullToZero(row.Item("Deposit_appropriation_id"))
            biz.Deposit_id = Utility.NullToZero(row.Item("Deposit_id"))
            biz.Account_id = Utility.NullToZero(row.Item("Account_id"))
            biz.Appropriation_date = Utility.NullToDate(row.Item("Appropriation_date"))
            biz.Appropriation_time = Utility.NullToString(row.Item("Appropriation_time"))
            biz.Amount_deposit_appropriation = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation"))
            biz.Appropriation_kbn = CType(Utility.NullToZero(row.Item("Appropriation_kbn")), FENDAZA.Common.Enums.AppropriationKbn)
            biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
            biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), FENDAZA.Common.Enums.DataState)

            bizList.Add(biz)
        Next

        Return bizList

    End Function


    '全てのデータを取得 
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Deposit_appropriationTable
        ' Same data_state filter as GetAll, but the rows are returned as a typed schema table
        ' instead of business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function


    '条件によるデータの取得 
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Deposit_appropriationTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM deposit_appropriation")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim table As New FENDAZA.Schema.Deposit_appropriationTable
        For Each row As DataRow In dt.Rows
            ' NewDeposit_appropriationRow only creates a detached row shaped for this table; it
            ' becomes part of the table when AddDeposit_appropriationRow is called below.
            Dim rec As Schema.Deposit_appropriationRow = table.NewDeposit_appropriationRow()

            'データが取得できたらすぐに読み込む
            rec.Deposit_appropriation_id = Utility.NullToZero(row.Item("Deposit_appropriation_id"))
            rec.Deposit_id = Utility.NullToZero(row.Item("Deposit_id"))
            rec.Account_id = Utility.NullToZero(row.Item("Account_id"))
            rec.Appropriation_date = Utility.NullToDate(row.Item("Appropriation_date"))
            rec.Appropriation_time = Utility.NullToString(row.Item("Appropriation_time"))
            rec.Amount_deposit_appropriation = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation"))
            rec.Appropriation_kbn = CType(Utility.NullToZero(row.Item("Appropriation_kbn")), FENDAZA.Common.Enums.AppropriationKbn)
            rec.Base_id = Utility.NullToZero(row.Item("Base_id"))
            rec.Create_date = Utility.NullToDate(row.Item("Create_date"))
            rec.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            rec.Update_date = Utility.NullToDate(row.Item("Update_date"))
            rec.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            rec.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), FENDAZA.Common.Enums.DataState)
            table.AddDeposit_appropriationRow(rec)
        Next

        Return table

    End Function
#End Region

#Region " Insert Overloads "

    '新規データの挿入 
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Deposit_appropriation)
        'メモリ上のデータがビジネスオブジェクトのルールに反していないか調査
        If Not biz.IsValid Then
            ' Validation runs before any SQL is built, so an invalid object writes nothing. The
            ' exception message is the text of the broken-rules list.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        'データの挿入
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO deposit_appropriation (")
        sql.Append("deposit_appropriation_id")
        sql.Append(",deposit_id")
        sql.Append(",account_id")
        sql.Append(",appropriation_date")
        sql.Append(",appropriation_time")
        sql.Append(",amount_deposit_appropriation")
        sql.Append(",appropriation_kbn")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The column list above and this value list must stay in the same order. For example,
        ' inserting a field between account_id and appropriation_date means adding it in both
        ' places at the same position.
        sql.Append(Utility.ToSqlValue(biz.Deposit_appropriation_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Deposit_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Appropriation_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Appropriation_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Amount_deposit_appropriation))
        sql.Append(", " & Utility.ToSqlValue(biz.Appropriation_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region " Update Overloads "

    '主キーによるデータの更新 
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Deposit_appropriation)
        'メモリ上のデータがビジネスオブジェクトのルールに反していないか調査
        If Not biz.IsValid Then
            ' Same validation gate as Insert: nothing is sent to the database when the object
            ' breaks a rule.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        'データの更新
        Dim sql As New StringBuilder
        sql.Append("UPDATE deposit_appropriation SET ")
        ' Every column except the key is overwritten, including create_date and create_user_id, so
        ' the object must still carry the creation values it was loaded with. AppendLine only adds
        ' whitespace between assignments.
        sql.AppendLine(String.Format("deposit_id = {0}", Utility.ToSqlValue(biz.Deposit_id)))
        sql.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
        sql.AppendLine(String.Format(", appropriation_date = {0}", Utility.ToSqlValue(biz.Appropriation_date)))
        sql.AppendLine(String.Format(", appropriation_time = {0}", Utility.ToSqlValue(biz.Appropriation_time)))
        sql.AppendLine(String.Format(", amount_deposit_appropriation = {0}", Utility.ToSqlValue(biz.Amount_deposit_appropriation)))
        sql.AppendLine(String.Format(", appropriation_kbn = {0}", Utility.ToSqlValue(biz.Appropriation_kbn)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is located by key alone with no data_state condition, so a logically deleted row
        ' is also overwritten. The key itself is never changed by an update.
        sql.Append(String.Format(" WHERE deposit_appropriation_id = {0}", Utility.ToSqlValue(biz.Deposit_appropriation_id)))
        DataHandler.Update(sql.ToString)

    End Sub


#End Region

#Region " Delete Overloads "

    '主キーによるデータの削除 
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal deposit_appropriation_id As Int32)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM deposit_appropriation WHERE ")
        ' This physically removes the row, unlike LogicalDeleteByAccountId, which keeps it and
        ' marks data_state as Deleted.
        sql.Append(String.Format("deposit_appropriation_id = {0}", Utility.ToSqlValue(deposit_appropriation_id)))
        DataHandler.Delete(sql.ToString)

    End Sub


    '条件によるデータの削除 
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM deposit_appropriation")
        ' Unlike the select and count helpers, WHERE is always appended here, so the caller has to
        ' supply a non-empty condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region " Utility Methods "

    '全件数を返す
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, matching what GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function


    ''' <summary>
    ''' Follows the same whereSQL rules as GetByWhere: an empty string counts every row, and the
    ''' text is inserted as given. The scalar result is converted with CInt.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append(String.Format("SELECT COUNT(*) FROM deposit_appropriation "))
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' Each call advances the database sequence, even when the value is never inserted. A
        ' fetched but unused ID is therefore consumed, leaving a gap in the key values.
        sql.Append(String.Format("SELECT NEXTVAL('deposit_appropriation_deposit_appropriation_id_seq')"))
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

#End Region
    ''' <summary>
    ''' Returns the non-deleted rows for one account and one appropriation kind. The ORDER BY rides
    ''' inside the where fragment because GetByWhere appends that fragment last.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select)> _
    Public Shared Function GetByAccountId(ByVal account_id As Integer, ByVal appropriation_kbn As AppropriationKbn) As List(Of FENDAZA.Business.Deposit_appropriation)

        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("account_id = {0}", account_id))
        whereSQL.Append(String.Format(" AND appropriation_kbn = {0}", Utility.ToSqlValue(appropriation_kbn)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Sorts by deposit, then by key within a deposit. For example, rows (deposit 5, id 9),
        ' (deposit 3, id 12) and (deposit 5, id 7) come back as 3/12, 5/7, 5/9.
        whereSQL.Append(" ORDER BY deposit_id, deposit_appropriation_id")

        Return GetByWhere(whereSQL.ToString())
    End Function


    ''' <summary>
    ''' Counts the rows linked to one deposit, going through CountByWhere so the count uses the same
    ''' statement shape as the other counters.
    ''' </summary>
    Public Shared Function CountByDepositId(ByVal deposit_id As Integer) As Integer
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("deposit_id = {0}", deposit_id))
        whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        Return CountByWhere(whereSQL.ToString)

    End Function


    '口座IDによるデータの論理削除 
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
       Public Shared Sub LogicalDeleteByAccountId(ByVal account_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal appropriation_kbn As AppropriationKbn)
        Dim sql As New StringBuilder
        sql.Append(String.Format("UPDATE deposit_appropriation SET "))
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.AppendLine(String.Format(" WHERE account_id = {0}", Utility.ToSqlValue(account_id)))
        sql.AppendLine(String.Format(" AND appropriation_kbn = {0}", Utility.ToSqlValue(appropriation_kbn)))
        ' Rows already marked Deleted are skipped, so their earlier update_date and update_user_id
        ' are left unchanged by a repeated call.
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        DataHandler.Update(sql.ToString)

    End Sub


    '<summary>
    '入金IDをキーにしたリストを返す
    '</summary>
    <DataObjectMethod(DataObjectMethodType.Select)> _
   Public Shared Function GetByDepositId(ByVal deposit_id As Integer) As List(Of FENDAZA.Business.Deposit_appropriation)
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("deposit_id = {0}", deposit_id))
        whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
        ' Orders by date and then by the appropriation_time column, which breaks ties between rows
        ' on the same date.
        whereSQL.Append(" ORDER BY appropriation_date, appropriation_time")
        Return GetByWhere(whereSQL.ToString)
    End Function
End Class
End Namespace
