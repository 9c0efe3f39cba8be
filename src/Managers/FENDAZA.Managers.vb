' Reads course rows into Course_state objects and works out, for each one, its treatment count,
' reservation count and a Course_status. GetByPrimaryKey, GetByPatient and the two patient
' selection methods only build WHERE text, sometimes with a trailing ORDER BY, and pass it to one
' of two loaders. GetByWhere fetches the rows and then runs further queries for each course
' through Account_lineManager, Account_viewManager and CountByCourseReservation.
' GetCourseStateForSelDetails computes the counts and the balance as subquery columns in a single
' query, then drops finished, earmarked or refunded courses. Both loaders share the same column
' mapping and the same ordered status rules, so a change to one usually needs the matching change
' in the other.
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Holds only Shared functions and keeps no state between calls, so callers can use any member in
''' any order.
''' </summary>
Public NotInheritable Class Course_stateManager


    ''' <summary>
    ''' [課情報]情報のリストを作る
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <param name="reservation_id">予約基本ID、０の場合は設定しない</param>
    ''' <param name="account_id">会計基本ID、０の場合は設定しない</param>
    ''' <param name="date">設定日付</param>
    ''' <param name="time">設定時刻</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String, _
                                ByVal reservation_id As Integer, _
                                ByVal account_id As Integer, _
                                ByVal [date] As DateTime, _
                                ByVal [time] As String) _
                                As List(Of Course_state)
        ' Builds an unfiltered course query and appends whereSQL after WHERE exactly as given.
        ' That is why callers can end it with ORDER BY. whereSQL must not be Nothing, because its
        ' Length is read; an empty string returns every course row.
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT * FROM course")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The table is loaded in one call, but every row below triggers up to four more queries
        ' (account id lookup, treatment count, reservation count, earmark and refund checks), so
        ' the cost grows with the number of matched courses.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim list As New List(Of Course_state)
        ' Null columns are converted through the Utility helpers. Later checks treat a Start_date
        ' equal to DateTime.MinValue as not set, so the date helper's null result matters to the
        ' status logic.
        For Each row As DataRow In dt.Rows
            Dim item As New Course_state
            item.Course_id = Utility.NullToZero(row("Course_id"))
            item.Patient_id = Utility.NullToZero(row("Patient_id"))
            item.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
            item.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            item.Amount = Utility.NullToZero(row("Amount"))
            item.Contract_count = Utility.NullToZero(row("Contract_count"))
            item.All_count = Utility.NullToZero(row("All_count"))
            item.Contract_date = Utility.NullToDate(row("Contract_date"))
            item.Start_date = Utility.NullToDate(row("Start_date"))
            item.Expire_date = Utility.NullToDate(row("Expire_date"))
            item.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
            item.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            item.Remarks = Utility.NullToString(row("Remarks"))
            item.Amount_before = Utility.NullToZeroD(row("Amount_before"))
            item.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
            item.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
            item.Discount_id = Utility.NullToZero(row("Discount_id"))
            item.Base_id = Utility.NullToZero(row("Base_id"))

            item.Create_date = Utility.NullToDate(row("Create_date"))
            item.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            item.Update_date = Utility.NullToDate(row("Update_date"))
            item.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' Data_state is read as a number and cast to Enums.DataState. A number with no
            ' matching enum member still casts without raising an error.
            item.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)


            ' 会計より仮登録なら仮登録顔を有効にするのを追加
            If account_id > 0 AndAlso Not item.Tempreg_flag Then
                ' Only runs when an account_id is supplied and the row is not already flagged. If
                ' the account id found for this course's account lines equals the supplied one,
                ' the course is treated as provisionally registered for this call. This changes
                ' only the returned object, and it steers the status logic below into the Tempreg
                ' or Cancel branch.
                If account_id = Account_lineManager.GetAccountIdByCourseAccount(item.Course_id) Then
                    item.Tempreg_flag = True
                End If
            End If

            '診療回数取得
            item.Treatment_count = Account_viewManager.CountByCourseTreatmentCount(item.Course_id, account_id, [date], [time])
            '予約数
            item.Reservation_count = CountByCourseReservation(item.Course_id, reservation_id, [date])


            '受付状態判断
            '手動仮登録されたかどうか
            If item.Tempreg_flag Then
                '課金はキャンセルされていないか
                If Not item.Cancel_flag Then
                    '仮登録
                    item.Course_status = Enums.CourseStatus.Tempreg
                Else
                    'キャンセル
                    item.Course_status = Enums.CourseStatus.Cancel
                End If
            Else
                '確定課は診療か
                item.Course_status = Enums.CourseStatus.Account
                ' For confirmed courses, the status is assigned in sequence and later assignments
                ' win. It starts as Account, becomes Treatment once Start_date is set, and becomes
                ' Finish when All_count is positive and not above Treatment_count. Otherwise it
                ' becomes Earmarked or Refund if the account view reports such data. Example:
                ' All_count 10 and Treatment_count 10 gives Finish. All_count 10, Treatment_count
                ' 3, a start date and no earmark or refund data gives Treatment. All_count 0 can
                ' never reach Finish. The earmark check ignores the date, but the refund check
                ' passes [date].
                If item.Start_date <> DateTime.MinValue Then
                    '開始日設定あり
                    item.Course_status = Enums.CourseStatus.Treatment
                End If
                '終了かどうか
                If item.All_count > 0 AndAlso item.All_count <= item.Treatment_count Then
                    '本数が診療回数を上回った
                    item.Course_status = Enums.CourseStatus.Finish
                Else
                    '本数が診療回数を上回る場合、会計より取得
                    '取置中か
                    If Account_viewManager.IsCourseData(item.Course_id, account_id, Enums.CourseAccountKbn.Earmarked, DateTime.MinValue, "") Then
                        '取置中
                        item.Course_status = Enums.CourseStatus.Earmarked
                    Else
                        '取消済か
                        If Account_viewManager.IsCourseData(item.Course_id, account_id, Enums.CourseAccountKbn.Refund, [date], "") Then
                            '取消済
                            item.Course_status = Enums.CourseStatus.Refund
                        End If
                    End If
                End If
            End If
            ' Every mapped row is added whatever its status, unlike GetCourseStateForSelDetails,
            ' which skips finished, earmarked and refunded courses.
            list.Add(item)
        Next
        Return list
    End Function

    ''' <summary>
    ''' [課情報]情報を作る
    ''' </summary>
    ''' <param name="course_id"></param>
    ''' <returns></returns>
    ''' <param name="reservation_id">予約基本ID、０の場合は設定しない</param>
    ''' <param name="account_id">会計基本ID、０の場合は設定しない</param>
    ''' <param name="date">設定日付</param>
    ''' <param name="time">設定時刻</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal course_id As Integer, _
                                ByVal reservation_id As Integer, _
                                ByVal account_id As Integer, _
                                ByVal [date] As DateTime, _
                                ByVal [time] As String) _
                                As Course_state
        '検索条件
        Dim wheresql As New System.Text.StringBuilder
        ' Filters on the single course id and excludes rows marked Deleted. Other data states,
        ' such as ExDeleted, can still be returned here.
        wheresql.Append(String.Format("course_id = {0}", Utility.ToSqlValue(course_id)))
        '有効データのみ
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        'WhereSQL関数を使用してデータを取り扱う
        Dim list As List(Of Course_state) = GetByWhere(String.Format(wheresql.ToString), _
                                                            reservation_id, account_id, [date], [time])
        ' An unknown or deleted id yields Nothing rather than an exception, so callers must check
        ' for it.
        If list.Count = 0 Then
            Return Nothing
        Else
            ' course_id is expected to be unique, so only the first element is used. Any further
            ' matches would be ignored silently.
            Return list(0)
        End If
    End Function

    ''' <summary>
    ''' [課情報]情報を作る（患者ID指定）
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <param name="accounting_unit_id">会計単位ID、０の場合は設定しない</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer,
                                        ByVal accounting_unit_id As Integer,
                                        ByVal [date] As DateTime) _
                                As List(Of Course_state)
        '検索条件
        Dim wheresql As New System.Text.StringBuilder
        ' Builds conditions for one patient's courses. Both Deleted and ExDeleted rows are
        ' excluded below.
        wheresql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        ' Any non-zero unit id adds the filter, including negative values. GetByPatientSelAccount
        ' adds the same filter only for values greater than zero.
        If accounting_unit_id <> 0 Then
            wheresql.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
        End If
        'data_state による絞込みを行う
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        '仮削除を対象に入れる
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.ExDeleted)))
        ' ORDER BY is appended to the WHERE text. This works only because GetByWhere places
        ' whereSQL at the very end of its statement. Reservation and account ids of 0 and an empty
        ' time are then passed on, so the per-account Tempreg promotion never applies to this
        ' list.
        wheresql.Append(" ORDER BY treatment_id, course_id")

        'WhereSQL関数を使用してデータを取り扱う
        Return GetByWhere(String.Format(wheresql.ToString), 0, 0, [date], "")
    End Function

    ''' <summary>
    ''' [課情報]情報を作る（患者ID指定予約選択部）
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <param name="reservation_id">予約基本ID、０の場合は設定しない</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPatientSelReservation(ByVal patient_id As Integer,
                                        ByVal reservation_id As Integer,
                                        ByVal [date] As DateTime) _
                                As List(Of Course_state)
        '検索条件
        Dim wheresql As New System.Text.StringBuilder
        ' Selection list for the reservation screen: the patient's non-cancelled, non-deleted
        ' courses that have not expired before the given date.
        wheresql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))

        ' Cancelled courses are filtered out in SQL. As a result, the Cancel status that
        ' GetCourseStateForSelDetails can assign never appears for rows selected through this
        ' method.
        wheresql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        '予約済課及び指定日より前に終了とならない課
        If [date] <> DateTime.MinValue Then
            ' Courses with no expiry date are always kept. A course whose expire_date equals the
            ' given date is still kept, because the comparison is >=. With DateTime.MinValue, no
            ' expiry filter is added at all.
            wheresql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue([date])))
        End If

        'data_state による絞込みを行う
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        '仮削除を対象に入れる
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.ExDeleted)))

        ' The ordering must come last, after all AND conditions, since the loader appends this
        ' text directly after WHERE.
        wheresql.Append(" ORDER BY treatment_id, course_id")

        'GetCourseStateForSelDetails関数を使用してデータを取り扱う
        Return GetCourseStateForSelDetails(String.Format(wheresql.ToString), reservation_id, 0, [date])
    End Function

    ''' <summary>
    ''' [課情報]情報を作る（患者ID指定会計選択部）
    ''' </summary>
    ''' <param name="patient_id"></param>
    ''' <returns></returns>
    ''' <param name="account_id">会計基本ID、０の場合は設定しない</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPatientSelAccount(ByVal patient_id As Integer,
                                        ByVal account_id As Integer,
                                        ByVal [date] As DateTime,
                                        ByVal [time] As String,
                                        Optional ByVal accounting_unit_id As Integer = 0) _
                                As List(Of Course_state)
        '検索条件
        Dim wheresql As New System.Text.StringBuilder
        ' Same selection as GetByPatientSelReservation, but for the accounting screen. It passes
        ' account_id instead of reservation_id, so the subquery counts skip this account's lines
        ' and the Tempreg promotion can apply.
        wheresql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))

        ' Only non-cancelled courses are offered for selection.
        wheresql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        '予約済課及び指定日より前に終了とならない課
        If [date] <> DateTime.MinValue Then
            ' Keeps courses without an expiry date, or expiring on or after [date]; the filter is
            ' skipped when [date] is DateTime.MinValue.
            wheresql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue([date])))
        End If

        'data_state による絞込みを行う
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        '仮削除を対象に入れる
        wheresql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.ExDeleted)))


        '会計単位の絞込み
        If accounting_unit_id > 0 Then
            ' The optional accounting unit filter applies only for positive ids, so the default of
            ' 0 returns all of the patient's units.
            wheresql.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
        End If

        ' The ORDER BY goes after all conditions, because this text ends the statement built by
        ' GetCourseStateForSelDetails.
        wheresql.Append(" ORDER BY treatment_id, course_id")

        'GetCourseStateForSelDetails関数を使用してデータを取り扱う
        Return GetCourseStateForSelDetails(String.Format(wheresql.ToString), 0, account_id, [date])
    End Function

    ''' <summary>
    ''' 指定課の予約数を取得する
    ''' </summary>
    ''' <param name="course_id"></param>
    ''' <param name="reservation_id">自予約を除く</param>
    ''' <param name="date">日付を基準値、省略の場合は日付で絞り込まない</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountByCourseReservation(ByVal course_id As Integer,
                                                     ByVal reservation_id As Integer,
                                                     Optional ByVal [date] As DateTime = Nothing) As Integer
        ' Counts the course's treatment reservation lines that are still outstanding, leaving out
        ' lines of the given reservation. The Nothing default of [date] equals DateTime.MinValue,
        ' which switches off both date branches.
        Dim sql As New System.Text.StringBuilder

        ' Each branch yields one COUNT row and the outer SUM adds them. This lets an optional
        ' branch be prepended with UNION ALL without changing how the result is read.
        sql.Append("SELECT SUM(cnt) FROM (")

        '日付が指定された場合、指定以降の課
        If [date] <> DateTime.MinValue Then

            ' With a date, every non-cancelled treatment reservation line after that date counts,
            ' whether or not it has been accounted yet.
            sql.Append(" SELECT COUNT(*) AS cnt")
            sql.Append(" FROM reservation_line r")
            sql.Append(String.Format(" WHERE r.course_id = {0}", Utility.ToSqlValue(course_id)))
            sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))
            ' Strictly later than [date]. Lines on the date itself fall to the second branch, so
            ' no line is counted twice.
            sql.Append(String.Format(" AND r.reservation_date > {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND r.course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))
            sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
            sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' UNION ALL keeps both single-row counts, even when they are equal, so the outer SUM
            ' sees both.
            sql.Append(" UNION ALL")
        End If

        '日付が指定された場合、指定以前の未会計課
        sql.Append(" SELECT COUNT(*) AS cnt")
        sql.Append(" FROM reservation_line r")
        ' The LEFT JOIN combined with the IS NULL test below keeps only reservation lines that
        ' have no account line, i.e. lines not yet accounted.
        sql.Append(" LEFT JOIN account_line a")
        sql.Append(" ON a.reservation_line_id = r.reservation_line_id")
        ' Putting the Deleted test in the ON clause means a reservation line whose only account
        ' lines are deleted still counts as unaccounted. Moving it to WHERE would change that
        ' result.
        sql.Append(String.Format(" AND a.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE r.course_id = {0}", Utility.ToSqlValue(course_id)))
        sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))

        ' Example with a date: two future lines, one earlier line without accounting and one
        ' earlier line with accounting give 2 + 1 = 3. Without a date, only this branch runs, with
        ' no date limit.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND r.reservation_date <= {0}", Utility.ToSqlValue([date])))
        End If


        sql.Append(String.Format(" AND r.course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))
        sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' Reservation lines with at least one non-deleted account line are excluded here. Each
        ' remaining line appears once in the join, so the count is not inflated.
        sql.Append(" AND a.account_line_id IS NULL")

        sql.Append(" ) AS reservation_cnt")

        ' The SUM result is converted with CInt. With a date, both branches add their counts.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function


    ''' <summary>
    ''' 指定課の予約数(キャンセル課を含め)を取得する
    ''' </summary>
    ''' <param name="course_id"></param>
    ''' <param name="reservation_id">自予約を除く</param>
    ''' <param name="date">日付を基準値、省略の場合は日付で絞り込まない</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CountByCourseReservationAll(ByVal course_id As Integer,
                                                     ByVal reservation_id As Integer,
                                                     Optional ByVal [date] As DateTime = Nothing) As Integer
        ' Same two-branch count as CountByCourseReservation, except neither branch filters on
        ' course_account_kbn, so reservation lines of any kind are counted. The cancel_flag and
        ' Deleted conditions still apply.
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT SUM(cnt) FROM (")

        '日付が指定された場合、指定以降の課
        If [date] <> DateTime.MinValue Then

            ' With a date, non-cancelled lines after the date count, whatever their accounting
            ' state.
            sql.Append(" SELECT COUNT(*) AS cnt")
            sql.Append(" FROM reservation_line r")
            sql.Append(String.Format(" WHERE r.course_id = {0}", Utility.ToSqlValue(course_id)))
            sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))
            sql.Append(String.Format(" AND r.reservation_date > {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
            sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" UNION ALL")
        End If

        '日付が指定された場合、指定以前の未会計課
        sql.Append(" SELECT COUNT(*) AS cnt")
        ' Earlier or undated lines count only when no non-deleted account line refers to them,
        ' through the same LEFT JOIN and IS NULL pattern.
        sql.Append(" FROM reservation_line r")
        sql.Append(" LEFT JOIN account_line a")
        sql.Append(" ON a.reservation_line_id = r.reservation_line_id")
        sql.Append(String.Format(" AND a.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(String.Format(" WHERE r.course_id = {0}", Utility.ToSqlValue(course_id)))
        sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))

        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND r.reservation_date <= {0}", Utility.ToSqlValue([date])))
        End If

        ' Unlike the other count, there is no course_account_kbn condition here.
        sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(" AND a.account_line_id IS NULL")

        sql.Append(" ) AS reservation_cnt")

        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function


    ''' <summary>
    ''' 予約完了と確定課情報を作る
    ''' </summary>
    ''' <param name="whereSQL"></param>
    ''' <param name="reservation_id">予約基本ID、０の場合は設定しない</param>
    ''' <param name="account_id">会計基本ID、０の場合は設定しない</param>
    ''' <param name="date">設定日付、省略の場合は日付で絞り込まない</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetCourseStateForSelDetails(ByVal whereSQL As String, _
                                ByVal reservation_id As Integer, _
                                ByVal account_id As Integer, _
                                Optional ByVal [date] As DateTime = Nothing _
                                ) _
                                As List(Of Course_state)
        ' Loads courses together with three per-course figures computed by correlated subqueries
        ' on cs.course_id. This avoids the per-row counting queries that GetByWhere makes.
        Dim sql As New System.Text.StringBuilder

        ' cs.* is followed by the computed columns shouka, yoyaku and zan, which are read by name
        ' further down.
        sql.Append("SELECT cs.*")

        '消化数
        sql.Append(",(SELECT COUNT(*) FROM account_line  WHERE")
        ' shouka counts treatment account lines of this course, leaving out lines of the given
        ' account_id. With account_id 0, only lines whose account_id is 0 are left out.
        sql.Append(" course_id = cs.course_id")
        sql.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
        sql.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))
        ' With a date, only account lines paid on or before that date are counted. Without one,
        ' all are counted.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date <= {0}", Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> '{0}') shouka", Utility.ToSqlValue(Enums.DataState.Deleted)))
        '予約済数
        sql.Append(",(SELECT SUM(cnt) FROM (")
        '日付が指定された場合、指定以降の課
        If [date] <> DateTime.MinValue Then

            ' yoyaku repeats the logic of CountByCourseReservation inside the select list, joined
            ' by cs.course_id. Any change to one should be mirrored in the other, or the two
            ' reservation counts will disagree.
            sql.Append(" SELECT COUNT(*) AS cnt")
            sql.Append(" FROM reservation_line r")
            sql.Append(" WHERE r.course_id = cs.course_id")
            sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))
            sql.Append(String.Format(" AND r.reservation_date > {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND r.course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))
            sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
            sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(" UNION ALL")
        End If

        '日付が指定された場合、指定以前の未会計課
        sql.Append(" SELECT COUNT(*) AS cnt")
        sql.Append(" FROM reservation_line r")

        ' Same anti-join as in CountByCourseReservation: a reservation line counts only while it
        ' has no non-deleted account line.
        sql.Append(" LEFT JOIN account_line a")
        sql.Append(" ON a.reservation_line_id = r.reservation_line_id")
        sql.Append(String.Format(" AND a.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' Correlates to the outer course row. The optional date condition follows, and the UNION
        ' ALL branch above covers lines after the date.
        sql.Append(" WHERE r.course_id = cs.course_id ")
        sql.Append(String.Format(" AND r.reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))

        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND r.reservation_date <= {0}", Utility.ToSqlValue([date])))
        End If

        sql.Append(String.Format(" AND r.course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))
        sql.Append(String.Format(" AND r.cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND r.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        sql.Append(" AND a.account_line_id IS NULL")
        sql.Append(" ) AS reservation_cnt) yoyaku")

        '残数
        sql.Append(",(SELECT SUM(course_balance) FROM account_line  WHERE")
        ' zan sums course_balance over this course's account lines, leaving out the given
        ' account_id, with the same optional pay_date limit. It is NULL when no lines match and
        ' becomes 0 through NullToZero.
        sql.Append(String.Format(" account_id <> {0}", Utility.ToSqlValue(account_id)))
        sql.Append(" AND course_id = cs.course_id")
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date <= {0}", Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> '{0}') zan", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' WHERE is appended unconditionally, so whereSQL must contain at least one condition. All
        ' three callers supply patient_id first.
        sql.Append(" FROM course cs")
        sql.Append(" WHERE ")
        sql.Append(whereSQL)

        ' One query returns the rows and the three computed columns, so no counting queries are
        ' needed per row. Only the Tempreg lookup and the earmark/refund check still run per row.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim list As New List(Of Course_state)

        ' The column mapping matches GetByWhere, except that Course_balance is filled only here,
        ' from zan.
        For Each row As DataRow In dt.Rows
            Dim item As New Course_state
            item.Course_id = Utility.NullToZero(row("Course_id"))
            item.Patient_id = Utility.NullToZero(row("Patient_id"))
            item.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
            item.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            item.Amount = Utility.NullToZero(row("Amount"))
            item.Contract_count = Utility.NullToZero(row("Contract_count"))
            item.All_count = Utility.NullToZero(row("All_count"))
            item.Contract_date = Utility.NullToDate(row("Contract_date"))
            item.Start_date = Utility.NullToDate(row("Start_date"))
            item.Expire_date = Utility.NullToDate(row("Expire_date"))
            item.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
            item.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            item.Remarks = Utility.NullToString(row("Remarks"))
            item.Amount_before = Utility.NullToZeroD(row("Amount_before"))
            item.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
            item.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
            item.Discount_id = Utility.NullToZero(row("Discount_id"))
            item.Base_id = Utility.NullToZero(row("Base_id"))

            item.Create_date = Utility.NullToDate(row("Create_date"))
            item.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            item.Update_date = Utility.NullToDate(row("Update_date"))
            item.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            item.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)


            ' 会計より仮登録なら仮登録顔を有効にするのを追加
            If account_id > 0 AndAlso Not item.Tempreg_flag Then
                ' Same promotion as in GetByWhere: when the account id found for the course equals
                ' the supplied account_id, the course is marked Tempreg and takes the Tempreg or
                ' Cancel path below.
                If account_id = Account_lineManager.GetAccountIdByCourseAccount(item.Course_id) Then
                    item.Tempreg_flag = True
                End If
            End If

            '診療回数取得
            item.Treatment_count = Utility.NullToZero(row("shouka"))

            '予約数
            item.Reservation_count = Utility.NullToZero(row("yoyaku"))

            '残数
            item.Course_balance = Utility.NullToZero(row("zan"))

            '受付状態判断
            '手動仮登録されたかどうか
            If item.Tempreg_flag Then
                '課金はキャンセルされていないか
                If Not item.Cancel_flag Then
                    '仮登録
                    item.Course_status = Enums.CourseStatus.Tempreg
                Else
                    'キャンセル
                    item.Course_status = Enums.CourseStatus.Cancel
                End If
            Else
                '確定課は診療か
                item.Course_status = Enums.CourseStatus.Account
                ' Treatment_count, Reservation_count and Course_balance come from the subquery
                ' columns read above. The status starts as Account and becomes Treatment when a
                ' start date is set. Instead of being labelled Finish, a course with All_count > 0
                ' and All_count <= Treatment_count is left out of the list. Example: All_count 5
                ' and shouka 5 are skipped, while shouka 4 continues to the check below.
                If item.Start_date <> DateTime.MinValue Then
                    '開始日設定あり
                    item.Course_status = Enums.CourseStatus.Treatment
                End If
                '終了かどうか
                If item.All_count > 0 AndAlso item.All_count <= item.Treatment_count Then
                    '本数が診療回数を上回った
                    Continue For
                Else
                    '本数が診療回数を上回る場合、会計より取得
                    '取置中
                    Dim sqlCnt As String = "SELECT COUNT(*) FROM account_line" _
                        & " WHERE course_id = {0}" _
                        & " AND account_id != {1}" _
                        & " AND course_account_kbn IN ({2},{3})" _
                        & " AND data_state <> '{4}'"

                    ' A single count covers both Earmarked and Refund lines of other accounts,
                    ' with no date limit. Any match means the course is left out entirely instead
                    ' of receiving those statuses. Lines belonging to the supplied account_id do
                    ' not exclude the course.
                    If CInt(DataHandler.GetScalar(String.Format(sqlCnt, _
                                                      Utility.ToSqlValue(item.Course_id), _
                                                      Utility.ToSqlValue(account_id), _
                                                      Utility.ToSqlValue(Enums.CourseAccountKbn.Earmarked), _
                                                      Utility.ToSqlValue(Enums.CourseAccountKbn.Refund), _
                                                      Utility.ToSqlValue(Enums.DataState.Deleted) _
                                                      ))) > 0 Then
                        '取置中、それとも取消済の課なら除外
                        Continue For
                    End If
                End If
            End If

            ' Only Tempreg or Cancel courses, and confirmed courses that are neither finished,
            ' earmarked nor refunded, reach this point, in the order given by the caller's ORDER
            ' BY.
            list.Add(item)
        Next
        Return list
    End Function

End Class
End Namespace
