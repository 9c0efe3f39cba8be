' Adds point-specific queries to Point_historyManager. Each builds a condition string and passes
' it to the shared GetByWhere or CountByWhere, or runs its own scalar query through DataHandler.
' Most conditions exclude soft-deleted rows with data_state <> Deleted. Several methods take an
' optional date and time: GetPointBalance and GetByPreviousData look strictly before that moment,
' and GetByPatientId and GetByNextData look strictly after it, so a row at exactly that moment
' falls in neither. The account_id argument either selects one account's rows or, in several
' methods, leaves them out.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business

Namespace Managers
    Partial Public NotInheritable Class Point_historyManager

        ''' <summary>
        ''' Returns the first non-deleted row of kind PointKbn.Account for this account, or Nothing
        ''' when there is none. With several matches the choice follows database order, because no
        ''' ORDER BY is added.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByAccountId( _
            ByVal account_id As Integer _
            ) As Point_history

            Dim sql As New StringBuilder
            sql.Append(String.Format("account_id = {0}", account_id))
            sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Account)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim reclst As List(Of Point_history) = GetByWhere(sql.ToString)

            ' GetByWhere always returns a list, so the empty-list test is the case that returns
            ' Nothing here.
            If reclst Is Nothing Or reclst.Count = 0 Then
                Return Nothing
            End If

            Return reclst(0)

        End Function

        ''' <summary>
        ''' Sums point_all for the patient; COALESCE gives 0 when no row matches. A non-zero
        ''' account_id leaves that account's rows out, and the Date default means there is no time
        ''' cut-off.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetPointBalance( _
            ByVal patient_id As Integer, _
            Optional ByVal [date] As Date = Nothing, _
            Optional ByVal time As String = "", _
            Optional ByVal account_id As Integer = Nothing _
            ) As Decimal

            Dim sql As New StringBuilder
            sql.Append("SELECT COALESCE(SUM(point_all),0)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))

            ' An Optional Integer set to Nothing is 0, so 0 means every account is included.
            If account_id <> 0 Then
                sql.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
            End If

            ' Without a time, only earlier dates count. With a time, rows on the same date count
            ' only when point_time is smaller. For date D and time '1030', a row on D at '0900' is
            ' summed and a row on D at '1030' is not.
            If [date] <> Nothing Then
                If time = "" Then
                    sql.Append(String.Format(" AND point_date < {0}", Utility.ToSqlValue([date])))
                Else
                    sql.Append(String.Format(" AND (point_date < {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" AND point_time < {0}))", Utility.ToSqlValue(time)))
                End If
            End If

            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' COALESCE keeps the scalar from being NULL, so the Decimal conversion always has a
            ' number.
            Return CType(DataHandler.GetScalar(sql.ToString), Decimal)

        End Function

        ''' <summary>
        ''' Soft-deletes every live row of the account by setting data_state to Deleted and stamping
        ''' the update date and user. An account_id of 0 is refused with a warning message box, and
        ''' nothing is sent to the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByAccountId( _
            ByVal account_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer)

            If account_id = 0 Then
                MessageBox.Show("売上IDが 0 のポイント情報は削除できません", "", _
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE point_history SET ")

            sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))

            sql.Append(String.Format(" WHERE account_id = {0}", Utility.ToSqlValue(account_id)))
            ' Rows that are already deleted are skipped, so their existing update stamp is kept.
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Returns True when some row outside the given account has point_introduce above 0 and is
        ''' tied to this patient. That row is either the patient's own Account-kind row or an
        ''' Introduce-kind row that names the patient in introduce_id.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function IsIntroducePoint( _
            ByVal patient_id As Integer, _
            ByVal account_id As Integer _
            ) As Boolean

            Dim sql As New StringBuilder

            ' The outer parentheses group the two OR branches, so the account_id and
            ' point_introduce conditions apply to both.
            sql.Append(String.Format("((patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_kbn = {0})", Utility.ToSqlValue(PointKbn.Account)))
            sql.Append(String.Format(" OR (introduce_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_kbn = {0}))", Utility.ToSqlValue(PointKbn.Introduce)))
            sql.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(" AND point_introduce > 0")
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

            Dim cnt As Integer = CountByWhere(sql.ToString)

            Return cnt > 0

        End Function

        ''' <summary>
        ''' True when the patient has a live Introduce-kind row with this introduce_id and a
        ''' positive point_introduce.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function IsPatientIntroducePoint( _
            ByVal patient_id As Integer, _
            ByVal introduce_id As Integer _
            ) As Boolean

            Dim sql As New StringBuilder

            sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Introduce)))
            sql.Append(String.Format(" AND introduce_id = {0}", Utility.ToSqlValue(introduce_id)))
            sql.Append(" AND point_introduce > 0")
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim cnt As Integer = CountByWhere(sql.ToString)

            Return cnt > 0

        End Function

        ''' <summary>
        ''' Returns the patient's non-deleted rows strictly after the given date, or date and time.
        ''' They are sorted by date, then time, then id, so rows at the same moment keep a stable
        ''' order. With the Date default, every live row of the patient is returned.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatientId( _
            ByVal patient_id As Integer, _
            Optional ByVal [date] As Date = Nothing, _
            Optional ByVal time As String = "" _
            ) As List(Of Point_history)

            Dim sql As New StringBuilder
            sql.Append(String.Format("patient_id = {0}", patient_id))

            If [date] <> Nothing Then
                If time = "" Then
                    sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue([date])))
                Else
                    sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(time)))
                End If
            End If

            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' ORDER BY is appended to the condition text. This works because GetByWhere places
            ' whereSQL verbatim at the end of the SELECT.
            sql.Append(" ORDER BY point_date, point_time, point_history_id")

            Return GetByWhere(sql.ToString)

        End Function

        ''' <summary>
        ''' Finds the patient's latest row before the given moment, ignoring the given account. A
        ''' subquery takes the MAX of a text key built from to_char(point_date,'YYYYMMDD') followed
        ''' by point_time, and the outer query returns the rows with that key. When nothing precedes
        ''' the moment, an empty new Point_history is returned, not Nothing.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPreviousData( _
            ByVal account_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal [date] As Date, _
            ByVal time As String _
            ) As Point_history

            Dim sql As New StringBuilder
            sql.Append(String.Format("account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' The key compares as text, so the eight date digits decide first and point_time
            ' breaks ties within a day. In PostgreSQL a NULL point_time makes the whole key NULL,
            ' so such rows are never picked.
            sql.Append(" AND to_char(point_date,'YYYYMMDD') || point_time = (SELECT MAX(to_char(point_date,'YYYYMMDD') || point_time)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
            If [date] <> Nothing Then
                If time = "" Then
                    sql.Append(String.Format(" AND point_date < {0}", Utility.ToSqlValue([date])))
                Else
                    sql.Append(String.Format(" AND (point_date < {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" AND point_time < {0}))", Utility.ToSqlValue(time)))
                End If
            End If
            ' The closing parenthesis ends the subquery here. The next line applies the same
            ' data_state filter to the outer rows, so a deleted row that shares the key is not
            ' returned.
            sql.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY point_date, point_time")

            ' Several rows can share the key, and the ORDER BY cannot separate them, so the first
            ' of them in database order is returned.
            Dim reclst As List(Of Point_history) = GetByWhere(sql.ToString)

            If reclst.Count = 0 Then
                Return New Point_history
            End If

            Return reclst(0)

        End Function

        ''' <summary>
        ''' Mirrors GetByPreviousData, using MIN of the same key and &gt; instead of &lt;. It
        ''' returns the patient's earliest row after the given moment, or an empty Point_history
        ''' when there is none.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByNextData( _
            ByVal account_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal [date] As Date, _
            ByVal time As String _
            ) As Point_history

            Dim sql As New StringBuilder
            sql.Append(String.Format("account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(" AND to_char(point_date,'YYYYMMDD') || point_time = (SELECT MIN(to_char(point_date,'YYYYMMDD') || point_time)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE account_id <> {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
            If [date] <> Nothing Then
                If time = "" Then
                    sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue([date])))
                Else
                    sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
                    sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(time)))
                End If
            End If
            sql.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(" ORDER BY point_date, point_time")

            Dim reclst As List(Of Point_history) = GetByWhere(sql.ToString)

            If reclst.Count = 0 Then
                Return New Point_history
            End If

            Return reclst(0)

        End Function

        ''' <summary>
        ''' Returns the latest point_date, up to and including the given date, among the patient's
        ''' rows where cash, bank, card, introduce, regulation or birthmonth points are positive.
        ''' point_appropriation and point_all play no part in this test. When nothing matches, the
        ''' NULL MAX is passed through Utility.NullToDate.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetMaxDateByPatientId( _
            ByVal patient_id As Integer, _
            ByVal [date] As Date _
            ) As Date

            Dim sql As New StringBuilder
            sql.Append("SELECT MAX(point_date)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(" AND (point_cash > 0 OR point_bank > 0 OR point_card > 0 OR point_introduce > 0 OR point_regulation > 0 OR point_birthmonth > 0)")
            If [date] <> Nothing Then
                sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return Utility.NullToDate(DataHandler.GetScalar(sql.ToString))

        End Function

        ''' <summary>
        ''' Works in two steps: first the latest Expire-kind date up to the given date, then the
        ''' earliest earning date after that expiry and up to the given date. With Expire rows on
        ''' days 10 and 20, earning rows on days 5, 15 and 25, and a cut-off of day 30, MaxDate is
        ''' day 20 and the result is day 25.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetMinDateByPatientId( _
            ByVal patient_id As Integer, _
            ByVal [date] As Date _
            ) As Date

            Dim sql As New StringBuilder
            ' This first query takes MAX over the Expire rows, giving the most recent expiry,
            ' which bounds the second query.
            sql.Append("SELECT MAX(point_date)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Expire)))
            If [date] <> Nothing Then
                sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim MaxDate As Date = Utility.NullToDate(DataHandler.GetScalar(sql.ToString))

            sql = New StringBuilder

            sql.Append("SELECT MIN(point_date)")
            sql.Append(" FROM point_history")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(" AND (point_cash > 0 OR point_bank > 0 OR point_card > 0 OR point_introduce > 0 OR point_regulation > 0 OR point_birthmonth > 0)")
            ' The lower bound is added only when MaxDate differs from the Date default. Otherwise
            ' the earliest qualifying earning date overall is taken.
            If MaxDate <> Nothing Then
                sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue(MaxDate)))
            End If
            If [date] <> Nothing Then
                sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return Utility.NullToDate(DataHandler.GetScalar(sql.ToString))

        End Function

        ''' <summary>
        ''' Counts the patient's rows dated within the month pointYM that have a positive
        ''' point_birthmonth. With isPconnect these are BirthMonth-kind rows; otherwise they are
        ''' Account-kind rows outside the given account.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetBirthmonthPointCount( _
            ByVal patient_id As Integer, _
            ByVal pointYM As String, _
            ByVal account_id As Integer, _
            Optional ByVal isPconnect As Boolean = False _
            ) As Integer

            Dim sql As New StringBuilder
            ' pointYM followed by '/01' is parsed by CDate under the current culture. It must be
            ' year-and-month text that this culture reads as the first day of that month;
            ' otherwise CDate throws.
            Dim fromDate As Date = CDate(String.Format("{0}/01", pointYM))
            Dim toDate As Date

            ' AddMonths(1) would overflow in the last month that Date can represent, so that month
            ' ends at Date.MaxValue. Any other month ends on its last day. For example, day 1 of a
            ' 28-day February plus one month is day 1 of March, and minus one day gives day 28.
            If fromDate.ToString("yyyyMM") = Date.MaxValue.ToString("yyyyMM") Then
                toDate = Date.MaxValue
            Else
                toDate = fromDate.AddMonths(1).AddDays(-1)
            End If

            sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            If isPconnect Then
                sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.BirthMonth)))
            Else
                sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Account)))
            End If
            ' BETWEEN includes both ends, so rows on the first and the last day of the month are
            ' counted.
            sql.Append(String.Format(" AND point_date BETWEEN {0} AND {1}", Utility.ToSqlValue(fromDate), Utility.ToSqlValue(toDate)))
            If Not isPconnect Then
                sql.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
            End If
            sql.Append(" AND point_birthmonth > 0")
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return CountByWhere(sql.ToString)

        End Function


        ''' <summary>
        ''' Counts the patient's other live rows at exactly this date and time. The row with
        ''' point_history_id is left out, so a record being edited does not collide with its own
        ''' stored copy.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function CountByPointDateTime( _
            ByVal point_history_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal [date] As Date, _
            ByVal time As String _
            ) As Integer

            Dim sql As New StringBuilder
            sql.Append(String.Format("point_history_id <> {0}", Utility.ToSqlValue(point_history_id)))
            sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_date = {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND point_time = {0}", Utility.ToSqlValue(time)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return CountByWhere(sql.ToString)

        End Function

        ''' <summary>
        ''' True when any positive Introduce-kind row of this account is followed by another live
        ''' row of the same patient, later by date or, on the same date, later by point_time. It
        ''' returns at the first such row. With no such row, or no Introduce rows at all, it returns
        ''' False.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function IsIntroducePointUse( _
            ByVal account_id As Integer _
            ) As Boolean

            Dim sql As New StringBuilder

            sql.Append(String.Format("account_id = {0}", Utility.ToSqlValue(account_id)))
            sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Introduce)))
            sql.Append(" AND point_introduce > 0")
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim reclst As List(Of Point_history) = GetByWhere(sql.ToString)

            If reclst.Count = 0 Then
                Return False
            End If

            For Each rec As Point_history In reclst

                ' The same builder is cleared and reused for each record's count query.
                sql.Clear()

                sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(rec.Patient_id)))
                sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue(rec.Point_date)))
                sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue(rec.Point_date)))
                sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(rec.Point_time)))
                sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
                If CountByWhere(sql.ToString) > 0 Then Return True

            Next

            Return False

        End Function

        ''' <summary>
        ''' Counts live rows, across all patients, whose point_date lies in the inclusive range and
        ''' whose kind is Entry, Visit or BirthMonth.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function CountPconnectByDate( _
            ByVal from_date As Date, _
            ByVal to_date As Date _
            ) As Integer

            Dim sql As New StringBuilder
            sql.Append(String.Format("point_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
            sql.Append(String.Format(" AND point_kbn IN ({0},{1},{2})", Utility.ToSqlValue(PointKbn.Entry), Utility.ToSqlValue(PointKbn.Visit), Utility.ToSqlValue(PointKbn.BirthMonth)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return CountByWhere(sql.ToString)

        End Function

        ''' <summary>
        ''' Counts the patient's rows of the given kind on exactly this date. No data_state
        ''' condition is added, so soft-deleted rows are counted too. point_kbn is a plain Integer,
        ''' so callers pass the enum value as a number.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function CountByKbnDate( _
            ByVal patient_id As Integer, _
            ByVal point_kbn As Integer, _
            ByVal [date] As Date _
            ) As Integer

            Dim sql As New StringBuilder
            sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(point_kbn)))
            sql.Append(String.Format(" AND point_date = {0}", Utility.ToSqlValue([date])))

            Return CountByWhere(sql.ToString)

        End Function

    End Class

End Namespace
