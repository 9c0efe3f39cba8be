' Adds hand-built account queries to AccountManager: each method composes SQL text or a WHERE
' fragment with ToSqlValue and passes it to a shared data helper (GetByWhere, CountByWhere,
' GetScalar, GetDataTable or DataHandler.Update). Each query skips rows marked deleted, and most
' also restrict to self-pay accounts. The neighbour lookups and the balance and total sums share
' one cutoff pattern: with no date there is no bound, with a date alone only earlier days count,
' and with a date and time, earlier times on that same day count too. No state is kept between
' calls; only GetLatest depends on another method here, GetByPreviousData.
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports System.ComponentModel
Imports System.Text

Namespace Managers
Partial Public Class AccountManager

    ''' <summary>
    ''' Finds the patient's self-pay account that sits immediately before the given date and time,
    ''' excluding account_id itself. A subquery takes the MAX of pay_date formatted as YYYYMMDD
    ''' joined to pay_time, and the outer filter keeps rows whose joined value equals it. The fixed
    ''' eight-digit date prefix makes the string maximum match the latest date, with pay_time
    ''' breaking ties by text comparison. Passing accounting_unit_id 0 or a default date removes
    ''' that filter.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPreviousData(ByVal account_id As Integer, _
                                             ByVal patient_id As Integer, _
                                             ByVal accounting_unit_id As Integer, _
                                             ByVal [date] As Date, _
                                             ByVal time As String) As Account

        'SQL編集
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append(String.Format("account_id <> {0}", ToSqlValue(account_id)))
        sqlSelect.Append(String.Format(" AND patient_id = {0}", ToSqlValue(patient_id)))
        ' The subquery opened here is closed by the parenthesis that ends the subquery's
        ' deleted-state condition below.
        sqlSelect.Append(" AND to_char(pay_date,'YYYYMMDD') || pay_time = (SELECT MAX(to_char(pay_date,'YYYYMMDD') || pay_time)")
        sqlSelect.Append(" FROM account")
        sqlSelect.Append(String.Format(" WHERE account_id <> {0}", ToSqlValue(account_id)))
        sqlSelect.Append(String.Format(" AND patient_id = {0}", ToSqlValue(patient_id)))
        If (accounting_unit_id <> 0) Then
            sqlSelect.Append(String.Format(" AND accounting_unit_id = {0}", ToSqlValue(accounting_unit_id)))
        End If
        If [date] <> Nothing Then
            ' An empty time keeps only strictly earlier days, so accounts on the same day are
            ' skipped; with a time, accounts on that day whose pay_time is less than the given
            ' time also qualify.
            If time = "" Then
                sqlSelect.Append(String.Format(" AND pay_date < {0}", ToSqlValue([date])))
            Else
                sqlSelect.Append(String.Format(" AND (pay_date < {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" OR (pay_date = {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" AND pay_time < {0}))", ToSqlValue(time)))
            End If
        End If
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        ' This closing parenthesis ends the MAX subquery, so the next deleted-state test applies
        ' to the outer rows.
        sqlSelect.Append(String.Format(" AND data_state <> {0})", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(" ORDER BY pay_date, pay_time")

        'データ取得
        Dim list As List(Of Account) = GetByWhere(sqlSelect.ToString())

        '要素なし
        If list.Count = 0 Then
            Return New Account

        Else
            Return list(0)
        End If

    End Function
    ''' <summary>
    ''' Mirror of GetByPreviousData that uses MIN and strictly later dates or times, so it finds the
    ''' patient's next self-pay account. It takes no accounting_unit_id, so accounts from every
    ''' accounting unit are considered.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByNextData(ByVal account_id As Integer, _
                                         ByVal patient_id As Integer, _
                                         ByVal [date] As Date, _
                                         ByVal time As String) As Account

        'SQL編集
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append(String.Format("account_id <> {0}", ToSqlValue(account_id)))
        sqlSelect.Append(String.Format(" AND patient_id = {0}", ToSqlValue(patient_id)))
        sqlSelect.Append(" AND to_char(pay_date,'YYYYMMDD') || pay_time = (SELECT MIN(to_char(pay_date,'YYYYMMDD') || pay_time)")
        sqlSelect.Append(" FROM account")
        sqlSelect.Append(String.Format(" WHERE account_id <> {0}", ToSqlValue(account_id)))
        sqlSelect.Append(String.Format(" AND patient_id = {0}", ToSqlValue(patient_id)))
        If [date] <> Nothing Then
            If time = "" Then
                sqlSelect.Append(String.Format(" AND pay_date > {0}", ToSqlValue([date])))
            Else
                sqlSelect.Append(String.Format(" AND (pay_date > {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" OR (pay_date = {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" AND pay_time > {0}))", ToSqlValue(time)))
            End If
        End If
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        ' Closes the MIN subquery; the following condition filters the outer rows.
        sqlSelect.Append(String.Format(" AND data_state <> {0})", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(" ORDER BY pay_date, pay_time")

        'データ取得
        Dim list As List(Of Account) = GetByWhere(sqlSelect.ToString())

        '要素なし
        If list.Count = 0 Then
            Return New Account

        Else
            Return list(0)
        End If

    End Function

    ''' <summary>
    ''' Counts the patient's other self-pay, non-deleted accounts that fall on exactly the given
    ''' pay_date, leaving out account_id itself.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function CountByPayDate(ByVal account_id As Integer, _
                                          ByVal patient_id As Integer, _
                                          ByVal [date] As Date) As Integer

        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append(String.Format("account_id <> {0}", ToSqlValue(account_id)))
        sqlSelect.Append(String.Format(" AND patient_id = {0}", ToSqlValue(patient_id)))
        sqlSelect.Append(String.Format(" AND pay_date = {0}", ToSqlValue([date])))
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        sqlSelect.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

        Return CountByWhere(sqlSelect.ToString())

    End Function

    ''' <summary>
    ''' Returns uncollected amount minus receipted uncollected amount, summed over the patient's
    ''' earlier self-pay accounts. For example, uncollect sums of 5000 and receipt sums of 3000 give
    ''' 2000. COALESCE turns an empty match into 0, so the scalar is never null and CDec succeeds.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetUncollectBalance(ByVal patient_id As Integer, _
                                               ByVal accounting_unit_id As Integer, _
                                               Optional ByVal account_id As Integer = Nothing, _
                                               Optional ByVal [date] As Date = Nothing, _
                                               Optional ByVal time As String = "") As Decimal

        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append("SELECT (COALESCE(SUM(amount_uncollect),0) - COALESCE(SUM(amount_receipt_uncollect),0)) AS amount_uncollect_balance")
        sqlSelect.Append(" FROM account")
        sqlSelect.Append(String.Format(" WHERE patient_id = {0}", ToSqlValue(patient_id)))
        ' When account_id is omitted it is 0, so this excludes only a row whose id is 0.
        sqlSelect.Append(String.Format(" AND account_id <> {0}", ToSqlValue(account_id)))
        If (accounting_unit_id <> 0) Then
            sqlSelect.Append(String.Format(" AND accounting_unit_id = {0}", ToSqlValue(accounting_unit_id)))
        End If
        If [date] <> Nothing Then
            If time = "" Then
                sqlSelect.Append(String.Format(" AND pay_date < {0}", ToSqlValue([date])))
            Else
                sqlSelect.Append(String.Format(" AND (pay_date < {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" OR (pay_date = {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" AND pay_time < {0}))", ToSqlValue(time)))
            End If
        End If
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Return CDec(GetScalar(sqlSelect.ToString()))

    End Function

    ''' <summary>
    ''' Sums the patient's earlier self-pay account totals using the same filters as
    ''' GetUncollectBalance. TaxKbn.Including reads amount_total, and any other tax kind reads
    ''' amount_total_at.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAccountTotal(ByVal tax_kbn As TaxKbn, _
                                           ByVal patient_id As Integer, _
                                           ByVal accounting_unit_id As Integer, _
                                           Optional ByVal account_id As Integer = Nothing, _
                                           Optional ByVal [date] As Date = Nothing, _
                                           Optional ByVal time As String = "") As Decimal

        Dim sqlSelect As New StringBuilder()
        If tax_kbn = TaxKbn.Including Then
            sqlSelect.Append("SELECT COALESCE(SUM(amount_total),0) AS amount_total")
        Else
            sqlSelect.Append("SELECT COALESCE(SUM(amount_total_at),0) AS amount_total")
        End If
        sqlSelect.Append(" FROM account")
        sqlSelect.Append(String.Format(" WHERE patient_id = {0}", ToSqlValue(patient_id)))
        sqlSelect.Append(String.Format(" AND account_id <> {0}", ToSqlValue(account_id)))
        If (accounting_unit_id <> 0) Then
            sqlSelect.Append(String.Format(" AND accounting_unit_id = {0}", ToSqlValue(accounting_unit_id)))
        End If
        If [date] <> Nothing Then
            If time = "" Then
                sqlSelect.Append(String.Format(" AND pay_date < {0}", ToSqlValue([date])))
            Else
                sqlSelect.Append(String.Format(" AND (pay_date < {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" OR (pay_date = {0}", ToSqlValue([date])))
                sqlSelect.Append(String.Format(" AND pay_time < {0}))", ToSqlValue(time)))
            End If
        End If
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Return CDec(GetScalar(sqlSelect.ToString()))

    End Function

    ''' <summary>
    ''' Counts self-pay, non-deleted accounts for all patients whose pay_date falls in the range.
    ''' BETWEEN includes both from_date and to_date.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function CountByDate(ByVal from_date As Date, ByVal to_date As Date) As Integer

        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append(String.Format("pay_date BETWEEN {0} AND {1}", ToSqlValue(from_date), ToSqlValue(to_date)))
        sqlSelect.Append(String.Format(" AND insurance_kbn = {0}", ToSqlValue(InsuranceKbn.SelfPay)))
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Return CountByWhere(sqlSelect.ToString())

    End Function

    ''' <summary>
    ''' Lists each distinct patient with a non-deleted account paid within the month. Unlike the
    ''' methods above, it has no self-pay filter. month is expected in a form that becomes a valid
    ''' date once "/01" is appended.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetPatientByPayMonthly(ByVal month As String, ByVal accounting_unit_id As Integer) As List(Of Integer)

        ' A month string that does not parse as the first day of a month is rejected with
        ' ArgumentException before any SQL is built.
        If Not IsDate(month & "/01") Then
            Throw New ArgumentException(String.Format("対象年月のフォーマットが不正です。{0}", month))
        End If

        Dim month_from As Date = CDate(month & "/01")
        ' The last day is found by adding one month to day 1 and stepping back one day, so a
        ' 30-day month ends on day 30. BETWEEN then covers the whole month.
        Dim month_to As Date = month_from.AddMonths(+1).AddDays(-1)
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append("SELECT DISTINCT patient_id")
        sqlSelect.Append(" FROM account")
        sqlSelect.Append(String.Format(" WHERE pay_date BETWEEN {0} AND {1}", ToSqlValue(month_from), ToSqlValue(month_to)))
        If (accounting_unit_id <> 0) Then
            sqlSelect.Append(String.Format(" AND accounting_unit_id = {0}", ToSqlValue(accounting_unit_id)))
        End If
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Dim table As DataTable = GetDataTable(sqlSelect.ToString())

        Dim list As New List(Of Integer)
        For Each row As DataRow In table.Rows
            ' NullToZero turns a null patient_id from the DISTINCT result into 0 instead of
            ' throwing.
            list.Add(NullToZero(row("patient_id")))
        Next

        Return list

    End Function

    ''' <summary>
    ''' Returns every non-deleted account of the patient, of any insurance kind, ordered by pay date
    ''' and then pay time. The ORDER BY travels inside the WHERE fragment given to GetByWhere.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Account)

        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append(String.Format("patient_id = {0}", patient_id))
        sqlSelect.Append(String.Format(" AND data_state <> {0} ORDER BY pay_date, pay_time", ToSqlValue(DataState.Deleted)))

        Dim list As List(Of Account) = GetByWhere(sqlSelect.ToString())

        Return list

    End Function

    ''' <summary>
    ''' Passing Nothing for the id, unit and date makes GetByPreviousData apply no exclusion beyond
    ''' id 0, no unit filter and no cutoff. The result is the patient's most recent self-pay
    ''' account.
    ''' </summary>
    Public Shared Function GetLatest(ByVal patient_id As Integer) As Account

        Dim acc As Account = GetByPreviousData(Nothing, patient_id, Nothing, Nothing, "")
        ' The empty Account returned when no row matches is turned into Nothing here, so callers
        ' test for Nothing instead of checking the id.
        If acc.Account_id > 0 Then
            Return acc
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Marks the account's receipt as printed and stamps the update date and user. Deleted accounts
    ''' are left untouched because of the data_state condition.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub UpdatePrintReceiptFlag(ByVal account_id As Integer, _
                                         ByVal update_date As DateTime, _
                                         ByVal update_user_id As Integer)

        Dim sqlUpdate As New StringBuilder()
        sqlUpdate.Append("UPDATE account SET ")
        sqlUpdate.AppendLine(String.Format("print_receipt_flag = {0}", ToSqlValue(True)))
        sqlUpdate.AppendLine(String.Format(", update_date = {0}", ToSqlValue(update_date)))
        sqlUpdate.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
        sqlUpdate.Append(String.Format(" WHERE account_id = {0}", ToSqlValue(account_id)))
        sqlUpdate.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        DataHandler.Update(sqlUpdate.ToString())

    End Sub

    ''' <summary>
    ''' Resolves an account line to its patient through the account that owns the line, and returns
    ''' the result through the ByRef parameters. It returns False and leaves patient_id and
    ''' full_name unchanged when no live patient, account and line chain matches.
    ''' </summary>
    Public Shared Function GetByLineId(ByVal account_line_id As Integer, ByRef patient_id As Integer, ByRef full_name As String) As Boolean

        Dim sqlSelect As New StringBuilder()
        ' full_name is last name, a single space, then first name.
        sqlSelect.Append("SELECT p.patient_id, CONCAT(p.Last_name, ' ', p.First_name) as full_name")
        sqlSelect.Append(" FROM patient p, account a, account_line al")
        sqlSelect.Append(" WHERE a.patient_id = p.patient_id AND al.account_id = a.account_id")
        sqlSelect.Append(String.Format(" AND al.account_line_id = {0}", account_line_id))
        sqlSelect.Append(String.Format(" AND p.data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(String.Format(" AND a.data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(String.Format(" AND al.data_state <> {0}", ToSqlValue(DataState.Deleted)))
        sqlSelect.Append(" ORDER BY a.pay_date, pay_time")

        Dim table As DataTable = GetDataTable(sqlSelect.ToString())

        If table.Rows.Count = 0 Then
            Return False

        Else
            ' If several rows match, the ORDER BY makes this the one with the earliest pay date
            ' and time.
            Dim row As DataRow = table.Rows(0)
            patient_id = NullToZero(row("patient_id"))
            full_name = NullToString(row("full_name"))
            Return True
        End If

    End Function

End Class
End Namespace
