''' <summary>
''' Decides whether a master record may be deleted by counting the rows in other tables that still
''' refer to its id, using the FENDAZA manager classes' CountByWhere. Each Check method builds SQL
''' WHERE text and runs the counts one table at a time in a fixed order. It stops at the first table
''' whose count is above zero, puts that table's Japanese label into the ByRef item, and returns
''' False. When every count is zero it returns True, with item cleared at the start. The date
''' argument acts as a cut-off: DateTime.MinValue means no cut-off, and any other value limits the
''' counts to rows dated after it or, for expiry columns, to rows with no expiry or a later one.
''' Most counts also leave out rows whose data_state equals DataState.Deleted.
''' </summary>
Public Class DeletableChecker
    '' 施術
    Public Shared Function CheckTreatment(ByVal treatment_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks contacts, reservation lines, sales lines and courses for treatment_id, in that
        ' order; the order decides which label a caller sees when several tables refer to the
        ' treatment. For example, with no contacts but two live reservation lines, item becomes
        ' 予約明細 and the result is False, and sales lines and courses are never queried. Item is set
        ' empty first, so a True result never carries a label from an earlier call.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 施術
        '' 問い合わせ
        sql = New Text.StringBuilder
        ' DateTime.MinValue turns the cut-off off, so contacts of every date are counted; any
        ' other value keeps only contacts dated after it. ToSqlValue's result is formatted
        ' straight into the WHERE text.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND contact_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        ' Rows marked Deleted do not block deletion. This clause is appended whether or not a date
        ' was given, so the suffix always begins with " AND" and is never empty.
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' The suffix follows the id test, giving text of the form "treatment_id = <id>  AND
        ' contact_date > <date> AND data_state <> <deleted>". Because the suffix begins with AND,
        ' it only reads correctly after a leading condition like this one.
        If FENDAZA.Managers.ContactManager.CountByWhere(String.Format("treatment_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_id), sql.ToString())) > 0 Then
            ' The label names the blocking table for the caller's message; returning here skips
            ' every later table.
            item = "問い合わせ"
            Return False
        End If

        '' 予約明細
        sql = New Text.StringBuilder
        ' Reservation lines are cut off by reservation_date, a different column from the contact
        ' check, so the builder is rebuilt rather than reused.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Reservation_lineManager.CountByWhere(String.Format("treatment_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_id), sql.ToString())) > 0 Then
            item = "予約明細"
            Return False
        End If

        '' 売上明細
        sql = New Text.StringBuilder
        ' Sales lines use pay_date as their cut-off column.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Account_lineManager.CountByWhere(String.Format("treatment_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_id), sql.ToString())) > 0 Then
            item = "売上明細"
            Return False
        End If
        ' Each earlier hit has already returned, so item is still empty here and courses are
        ' always checked.
        If item.Length <= 0 Then
            'コース
            sql = New Text.StringBuilder
            If [date] <> DateTime.MinValue Then
                ' Courses are cut off by expiry instead of an event date. A course with no
                ' expire_date, or one expiring after the cut-off, still counts as a reference, so
                ' only courses already expired by that date stop blocking.
                sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

            If FENDAZA.Managers.CourseManager.CountByWhere(String.Format("treatment_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_id), sql.ToString())) > 0 Then
                item = "コース"
                Return False
            End If
        End If


        item = ""
        Return True
    End Function

    '' 物品
    Public Shared Function CheckGoods(ByVal goods_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks sales lines by pay_date and then stock history by inout_date for goods_id,
        ' stopping at the first table with a live reference. With MinValue both counts cover every
        ' date and exclude only Deleted rows.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 物品
        '' 売上明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Account_lineManager.CountByWhere(String.Format("goods_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(goods_id), sql.ToString())) > 0 Then
            item = "売上明細"
            Return False
        End If

        '' 在庫履歴
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND inout_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Stock_historyManager.CountByWhere(String.Format("goods_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(goods_id), sql.ToString())) > 0 Then
            item = "在庫履歴"
            Return False
        End If


        Return True
    End Function

    '' 医療期間情報
    Public Shared Function CheckInstitution(ByVal institution_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 医療期間情報
        '' 紹介状テンプレート
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        ' Introduction templates get no date cut-off; only the deleted-state clause applies, since
        ' the date is first used in the next check.
        If FENDAZA.Managers.Introduction_templateManager.CountByWhere(String.Format("institution_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(institution_id), sql.ToString())) > 0 Then
            item = "紹介状テンプレート"
            Return False
        End If

        '' 紹介状
        sql.Clear()
        ' The builder was cleared just before, so the template suffix does not carry over. With a
        ' cut-off given, created_date IS NULL keeps undated letters counting as references.
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (created_date IS NULL OR created_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.IntroductionManager.CountByWhere(String.Format("institution_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(institution_id), sql.ToString())) > 0 Then
            item = "紹介状"
            Return False
        End If

        '' 報告書
        If FENDAZA.Managers.ReportManager.CountByWhere(String.Format("institution_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(institution_id), sql.ToString())) > 0 Then
            ' Reached when the report count is above zero. That count reuses the letters' suffix
            ' unchanged, created_date cut-off included, because the builder is not rebuilt between
            ' the two queries.
            item = "報告書"
            Return False
        End If


        Return True
    End Function

    '' メーカー
    Public Shared Function CheckSaler(ByVal saler_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Only goods are checked. Goods whose saler_id matches block deletion when they have no
        ' expiry or expire after the cut-off.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' メーカー
        '' 物品
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.GoodsManager.CountByWhere(String.Format("saler_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(saler_id), sql.ToString())) > 0 Then
            item = "物品"
            Return False
        End If


        Return True
    End Function

    '' シフト表
    Public Shared Function CheckShift(ByVal shift_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Counts rows of the staff shift view that use this shift_id.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' シフト表
        '' スタッフシフト
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            ' The cut-off goes to ToSqlValue as a yyyyMMdd string rather than a DateTime, so the
            ' comparison with the view's date column follows that text form. No data_state clause
            ' is added, so view rows count whatever their state, and with MinValue the suffix is
            ' empty.
            sql.Append(String.Format(" AND date > {0}", FENDAZA.Common.Utility.ToSqlValue([date].ToString("yyyyMMdd"))))
        End If


        If FENDAZA.Managers.Staff_shift_viewManager.CountByWhere(String.Format("shift_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(shift_id), sql.ToString())) > 0 Then
            item = "スタッフシフト"
            Return False
        End If


        Return True
    End Function

    '' 動作
    Public Shared Function CheckActions(ByVal actions_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks reservation lines by reservation_date and then sales lines by pay_date for
        ' actions_id, each with its own freshly built suffix.
        item = ""
        Dim sql As New System.Text.StringBuilder()

        '' 予約明細 
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Reservation_lineManager.CountByWhere(String.Format("actions_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(actions_id), sql.ToString())) > 0 Then
            item = "予約明細"
            Return False
        End If

        '' 売上明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Account_lineManager.CountByWhere(String.Format("actions_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(actions_id), sql.ToString())) > 0 Then
            item = "売上明細"
            Return False
        End If


        Return True
    End Function

    '' スタッフ
    Public Shared Function CheckStaff(ByVal staff_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks, in order: patients' assigned staff, staff shifts, reservation lines, sales
        ' lines, medical records, and finally the creator and updater columns of many tables. The
        ' first non-zero count decides the label and the False result.
        item = ""
        Dim sql As New System.Text.StringBuilder()

        '' 患者
        Dim _to As DateTime
        ' Patient assignment is checked only when no cut-off is given; with a real date, patients
        ' assigned to this staff member do not block deletion.
        If [date] = DateTime.MinValue Then
            _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
            sql.Clear()
            sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
            ' A patient matches on either of the two assigned-staff columns; the same {0} places
            ' the id into both.
            If FENDAZA.Managers.PatientManager.CountByWhere(String.Format("(staff_id1 = {0} OR staff_id2 = {0}) {1}", FENDAZA.Common.Utility.ToSqlValue(staff_id), sql.ToString())) > 0 Then
                item = "患者の担当スタッフ"
                Return False
            End If
        End If

        ' Clearing the shared builder keeps the patient suffix out of the shift query. The shift
        ' view query below gets no data_state clause, so its suffix is empty when no date is
        ' given.
        sql.Clear()
        If [date] <> DateTime.MinValue Then
            ' The shift view is matched on data_id, and the cut-off is passed as a yyyyMMdd
            ' string.
            sql.Append(String.Format(" AND date > {0}", FENDAZA.Common.Utility.ToSqlValue([date].ToString("yyyyMMdd"))))
        End If
        '' スタッフシフト
        If FENDAZA.Managers.Staff_shift_viewManager.CountByWhere(String.Format("data_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(staff_id), sql.ToString())) > 0 Then
            item = "スタッフシフト"
            Return False
        End If

        sql.Clear()
        If [date] <> DateTime.MinValue Then
            ' Here and in the next two checks, the cut-off goes to ToSqlValue as a yyyyMMdd string
            ' rather than a DateTime, unlike the same columns in the other Check methods.
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date].ToString("yyyyMMdd"))))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        '' 予約施術者
        If FENDAZA.Managers.Reservation_lineManager.CountByWhere(String.Format("treatment_staff_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(staff_id), sql.ToString())) > 0 Then
            item = "予約施術者"
            Return False
        End If

        sql.Clear()
        If [date] <> DateTime.MinValue Then
            ' Sales lines match on staff_id, and a hit reports the combined treatment/seller
            ' label.
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date].ToString("yyyyMMdd"))))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        '' 売上
        If FENDAZA.Managers.Account_lineManager.CountByWhere(String.Format("staff_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(staff_id), sql.ToString())) > 0 Then
            item = "売上施術／販売者"
            Return False
        End If

        sql.Clear()
        If [date] <> DateTime.MinValue Then
            ' Medical records match on the doctor column, with examination_date as the cut-off.
            sql.Append(String.Format(" AND examination_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date].ToString("yyyyMMdd"))))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        '' 診療録医師
        If FENDAZA.Managers.Medicalrecord72Manager.CountByWhere(String.Format("doctor = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(staff_id), sql.ToString())) > 0 Then
            item = "診療録医師"
            Return False
        End If

        '' 登録者／更新者
        If [date] = DateTime.MinValue Then
            ' This block runs only without a cut-off and ignores dates entirely. The label is set
            ' once before the long run of checks, so each early return below reports 登録／更新者
            ' without setting it again.
            item = "登録／更新者"
            sql.Clear()
            ' This text is a complete WHERE clause starting with the creator/updater test, not an
            ' AND-suffix, and it is passed unchanged to every manager in the block. A row matches
            ' when the staff member either created or last updated it.
            sql.Append(String.Format("(create_user_id = {0} OR update_user_id = {0})", FENDAZA.Common.Utility.ToSqlValue(staff_id)))
            sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

            '' 施術
            If FENDAZA.Managers.TreatmentManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 物品
            If FENDAZA.Managers.GoodsManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 感染症
            If FENDAZA.Managers.InfectionManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' メーカー
            If FENDAZA.Managers.SalerManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' シフト
            If FENDAZA.Managers.ShiftManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 動作
            If FENDAZA.Managers.ActionsManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' スタッフ
            If FENDAZA.Managers.StaffManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' GPコード
            If FENDAZA.Managers.GpcodeManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 予約状態
            If FENDAZA.Managers.Reservation_statusManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' スタッフ職種
            If FENDAZA.Managers.Staff_jobManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 感染症
            If FENDAZA.Managers.InfectionManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 診療録種類
            If FENDAZA.Managers.Medical_record_categoryManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 特記事項種類
            If FENDAZA.Managers.Special_noteManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 予約表レイアウト
            If FENDAZA.Managers.Reservation_layoutManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' クリニック
            If FENDAZA.Managers.ClinicManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 消費税
            If FENDAZA.Managers.TaxManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' ポイント
            If FENDAZA.Managers.PointsManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 郵便番号
            If FENDAZA.Managers.PostalManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 基本設定
            If FENDAZA.Managers.App_controlManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 患者
            If FENDAZA.Managers.PatientManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 問い合わせ
            If FENDAZA.Managers.ContactManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            If FENDAZA.Managers.TodoManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' メモ
            If FENDAZA.Managers.MemoManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 予約
            If FENDAZA.Managers.ReservationManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 売上
            If FENDAZA.Managers.AccountManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' ポイント履歴
            If FENDAZA.Managers.Point_historyManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' コース
            If FENDAZA.Managers.CourseManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 在庫履歴
            If FENDAZA.Managers.Stock_historyManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' スタッフシフト
            If FENDAZA.Managers.Staff_shiftManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 診療録更新履歴
            If FENDAZA.Managers.Medicalrecord_historyManager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            '' 診療録
            If FENDAZA.Managers.Medicalrecord72Manager.CountByWhere(sql.ToString()) > 0 Then
                Return False
            End If
            ' Reached only when every count in the block was zero; clearing here keeps the preset
            ' label out of a True result.
            item = ""
        End If

        ' With a real cut-off, the method ends here after the four dated checks, since the patient
        ' and creator/updater checks were skipped.
        Return True
    End Function

    'GPコード
    Public Shared Function CheckGPCode(ByVal gpcode_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' The code id is matched against a different column in each table (maker_id, power_id,
        ' occupation_id, advertise_id, room_id and others), so one code can block deletion from
        ' many places.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        Dim _to As DateTime
        '' 物品
        If [date] <> DateTime.MinValue Then
            ' Goods block deletion when they have no expiry or expire after the cut-off.
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.GoodsManager.CountByWhere(String.Format("maker_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "物品"
            Return False
        End If

        '' スタッフ
        If FENDAZA.Managers.StaffManager.CountByWhere(String.Format("power_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            ' Reached when the staff count is above zero. Staff are counted with the goods suffix
            ' unchanged, expiry cut-off included, matched on power_id.
            item = "スタッフ"
            Return False
        End If

        '' 患者
        _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
        ' A fresh builder drops the expiry cut-off, so patients are counted with only the
        ' deleted-state filter whatever date is given.
        sql = New Text.StringBuilder
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.PatientManager.CountByWhere(String.Format("occupation_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "患者"
            Return False
        End If
        ' Each later check starts from a new builder so that its own date column replaces the
        ' previous one.
        sql = New Text.StringBuilder
        '' 問い合わせ
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND contact_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.ContactManager.CountByWhere(String.Format("advertise_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "問い合わせ"
            Return False
        End If
        '' 予約
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.ReservationManager.CountByWhere(String.Format("advertise_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "予約"
            Return False
        End If
        '' 予約明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' Reservation lines match this code through room_id rather than advertise_id.
        If FENDAZA.Managers.Reservation_lineManager.CountByWhere(String.Format("room_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "予約明細"
            Return False
        End If
        '' 売上
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.AccountManager.CountByWhere(String.Format("advertise_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "売上"
            Return False
        End If

        '' 売上クレジットカード明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Account_cardManager.CountByWhere(String.Format("(card_category_id = {0} OR payment_type_id = {0}) {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            ' Card lines match on either the card category or the payment type column, and a hit
            ' reports the same 売上 label as the sales check above.
            item = "売上"
            Return False
        End If

        ''  売上明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' Sales lines match on either of the two analysis item columns.
        If FENDAZA.Managers.Account_lineManager.CountByWhere(String.Format("(analysis_item_id1 = {0} OR analysis_item_id2 = {0}) {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "売上明細"
            Return False
        End If

        '' 患者検査
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND inspection_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        ' Patient inspections match on inspection_id, with inspection_date as the cut-off.
        If FENDAZA.Managers.Patient_inspectionManager.CountByWhere(String.Format("inspection_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "患者検査"
            Return False
        End If

        '' ファイル管理
        sql = New Text.StringBuilder

        ' Documents get no date cut-off; only the deleted-state clause applies.
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.DocumentManager.CountByWhere(String.Format("document_tag_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(gpcode_id), sql.ToString())) > 0 Then
            item = "ファイル管理"
            Return False
        End If


        Return True
    End Function

    '' 予約状態
    Public Shared Function CheckReservation_status(ByVal reservation_status_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Only reservation lines whose current_status_id equals the id are counted, cut off by
        ' reservation_date.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 予約状態

        '' 予約明細
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND reservation_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Reservation_lineManager.CountByWhere(String.Format("current_status_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(reservation_status_id), sql.ToString())) > 0 Then
            item = "予約明細"
            Return False
        End If


        Return True
    End Function

    '' スタッフ職種
    Public Shared Function CheckStaff_job(ByVal staff_job_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Staff match on position_id with the expiry cut-off; patients match on either staff_job
        ' column with no date cut-off.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' スタッフ職種
        Dim _to As DateTime

        '' スタッフ
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.StaffManager.CountByWhere(String.Format("position_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(staff_job_id), sql.ToString())) > 0 Then
            item = "スタッフ"
            Return False
        End If

        '' 患者
        _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
        ' The new builder drops the expiry clause used for staff, leaving only the deleted-state
        ' filter for patients.
        sql = New Text.StringBuilder
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.PatientManager.CountByWhere(String.Format("(staff_job_1 = {0} OR staff_job_2 = {0}) {1}", FENDAZA.Common.Utility.ToSqlValue(staff_job_id), sql.ToString())) > 0 Then
            item = "患者"
            Return False
        End If

        Return True
    End Function

    '' 感染症
    Public Shared Function CheckInfection(ByVal infection_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' One id is tested against all three infection columns and all three allergy columns of
        ' patients. The parenthesis opened before infection_id1 closes after allergy_id3, so the
        ' data_state test applies to the whole OR group. The date argument never changes the
        ' count.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 感染症
        '' 複合キー(data_id,category_id,infection_id,allergy_id)
        '' 患者の感染症1、感染症2、アレルギー1、アレルギー2、アレルギー3
        Dim _to As DateTime
        _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
        sql = New Text.StringBuilder
        sql.Append(String.Format("(infection_id1 = {0} OR infection_id2 = {0} OR infection_id3 = {0}", FENDAZA.Common.Utility.ToSqlValue(infection_id)))
        sql.Append(String.Format(" OR allergy_id1 = {0} OR allergy_id2 = {0} OR allergy_id3 = {0})", FENDAZA.Common.Utility.ToSqlValue(infection_id)))
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.PatientManager.CountByWhere(sql.ToString()) > 0 Then
            item = "患者"
            Return False
        End If


        Return True
    End Function

    '' 診療録の種類
    Public Shared Function CheckMedical_record_category(ByVal medical_record_category_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Both the older and the newer medical record tables are checked with the same suffix, and
        ' a hit in either gives the same 診療録 label. No date cut-off is applied.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 診療録の種類
        '' 診療録
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.MedicalrecordManager.CountByWhere(String.Format("medicalrecord_category_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(medical_record_category_id), sql.ToString())) > 0 Then
            item = "診療録"
            Return False
        End If

        '' 診療録(新)
        If FENDAZA.Managers.Medicalrecord72Manager.CountByWhere(String.Format("medicalrecord_category_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(medical_record_category_id), sql.ToString())) > 0 Then
            item = "診療録"
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Patients match on any of the three special-note columns; the date argument does not narrow
    ''' the count.
    ''' </summary>
    Public Shared Function CheckSpecial_note(ByVal special_note_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 特記事項種類
        '' 患者
        Dim _to As DateTime
        _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
        sql = New Text.StringBuilder
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.PatientManager.CountByWhere(String.Format("(special_id1 = {0} OR special_id2 = {0} OR special_id3 = {0}) {1}", FENDAZA.Common.Utility.ToSqlValue(special_note_id), sql.ToString())) > 0 Then
            item = "患者"
            Return False
        End If
        Return True

    End Function

    '' 予約表レイアウト
    Public Shared Function CheckReservation_layout(ByVal reservation_layout_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Staff whose reservation_layout_id matches block deletion when they have no expiry or
        ' expire after the cut-off.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' スタッフ
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.StaffManager.CountByWhere(String.Format("reservation_layout_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(reservation_layout_id), sql.ToString())) > 0 Then
            item = "【スタッフ】予約表レイアウト"
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Checks sales by pay_date and then courses by expiry for accounting_unit_id, returning at the
    ''' first hit.
    ''' </summary>
    Public Shared Function CheckAccounting_unit(ByVal accounting_unit_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 売上
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.AccountManager.CountByWhere(String.Format("accounting_unit_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(accounting_unit_id), sql.ToString())) > 0 Then
            item = "売上"
            Return False
        End If

        '' コース
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.CourseManager.CountByWhere(String.Format("accounting_unit_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(accounting_unit_id), sql.ToString())) > 0 Then
            item = "コース"
            Return False
        End If


        Return True
    End Function

    '' 診療行為／オーダー者
    Public Shared Function CheckTreatment_user(ByVal treatment_user_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks record categories by expiry, receipt totals and insurance sales by
        ' examination_date, and symptom notes by examination_month. The shared builder is cleared
        ' before each later check so that earlier date clauses do not stack.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 診療行為／オーダー者
        '' カルテ種類
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Medical_record_categoryManager.CountByWhere(String.Format("treatment_user_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_user_id), sql.ToString())) > 0 Then
            item = "カルテ種類"
            Return False
        End If

        '' 診療行為_レセプト集計
        sql.Clear()
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND examination_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Division_receipt_sumManager.CountByWhere(String.Format("treatment_user_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_user_id), sql.ToString())) > 0 Then
            item = "診療行為_レセプト集計"
            Return False
        End If

        '' 症状詳記
        sql.Clear()
        If [date] <> DateTime.MinValue Then
            ' The cut-off is compared with examination_month using the full DateTime value passed
            ' to ToSqlValue.
            sql.Append(String.Format(" AND examination_month > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.SymptomsManager.CountByWhere(String.Format("treatment_user_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_user_id), sql.ToString())) > 0 Then
            item = "症状詳記"
            Return False
        End If

        sql.Clear()
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND examination_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Account_insuranceManager.CountByWhere(String.Format("treatment_user_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_user_id), sql.ToString())) > 0 Then
            ' Insurance sales are the last check, so a True result means none of the four tables
            ' refers to this id.
            item = "保険売上"
            Return False
        End If


        Return True
    End Function

    '' 画像
    Public Shared Function CheckImage(ByVal image_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Patients match on image_id alone, and the date has no effect on the count.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 画像
        '' 複合キー(data_id,image_id)
        '' 患者
        Dim _to As DateTime
        _to = String.Format("{0} 23:59:59.999", [date].ToString("yyyy/MM/dd"))
        sql = New Text.StringBuilder
        sql.Append(String.Format("image_id = {0}", FENDAZA.Common.Utility.ToSqlValue(image_id)))
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.PatientManager.CountByWhere(sql.ToString()) > 0 Then
            item = "患者"
            Return False
        End If


        Return True
    End Function

    '' 用法-用量（CHARBase.dfw)
    Public Shared Function CheckDosageUser(ByVal medical_code As String, ByRef item As String) As Boolean
        ' Takes a code string instead of an integer id and has no date, so both counts use only
        ' the deleted-state clause. The code is matched against master_code in the work table and
        ' then in the receipt table.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 診療録
        sql.Clear()
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Division_workManager.CountByWhere(String.Format("master_code = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(medical_code), sql.ToString())) > 0 Then
            item = "診療録"
            Return False
        End If

        '' 診療行為
        sql.Clear()
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Division_receiptManager.CountByWhere(String.Format("master_code = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(medical_code), sql.ToString())) > 0 Then
            item = "診療行為"
            Return False
        End If


        Return True
    End Function


    Public Shared Function CheckAccept_status(ByVal accept_status_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Reception rows match on current_status_id, with accept_time as the cut-off column.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 予約表状態
        ''  受付
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND accept_time > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.AcceptManager.CountByWhere(String.Format("current_status_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(accept_status_id), sql.ToString())) > 0 Then
            item = "受付"
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True with no query, whatever the arguments, and leaves item as the caller passed it.
    ''' </summary>
    Public Shared Function CheckAccept_layout(ByVal acccept_layout_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        '' 予約表レイアウト
        Return True
    End Function

    Public Shared Function CheckDiscount(ByVal discount_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Checks sales by pay_date and then courses by expiry for discount_id, returning at the
        ' first hit.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 値引き
        '' 売上
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND pay_date > {0}", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.AccountManager.CountByWhere(String.Format("discount_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(discount_id), sql.ToString())) > 0 Then
            item = "売上"
            Return False
        End If

        '' コース
        sql = New Text.StringBuilder
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.CourseManager.CountByWhere(String.Format("discount_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(discount_id), sql.ToString())) > 0 Then
            item = "コース"
            Return False
        End If


        Return True
    End Function

    Public Shared Function CheckMedicalrecord_template(ByVal template_id As Integer, ByRef item As String) As Boolean
        ' Takes no date. Record categories whose default_template equals the id block deletion,
        ' unless they are marked Deleted.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 診療録
        '' カルテ種類
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.Medical_record_categoryManager.CountByWhere(String.Format("default_template = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(template_id), sql.ToString())) > 0 Then
            item = "カルテ種類"
            Return False
        End If


        Return True
    End Function

    '' 分類（施術）
    Public Shared Function CheckTreatment_category(ByVal treatment_category_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' Treatments in this category block deletion when they have no expiry or expire after the
        ' cut-off.
        item = ""
        Dim sql As New System.Text.StringBuilder()
        '' 施術
        If [date] <> DateTime.MinValue Then
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date > {0})", FENDAZA.Common.Utility.ToSqlValue([date])))
        End If
        sql.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        If FENDAZA.Managers.TreatmentManager.CountByWhere(String.Format("treatment_category_id = {0} {1}", FENDAZA.Common.Utility.ToSqlValue(treatment_category_id), sql.ToString())) > 0 Then
            item = "施術"
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' The WHERE text starts with the data_state test and adds the id after it, so it is a complete
    ''' clause rather than an AND-suffix. The date argument is not used.
    ''' </summary>
    Public Shared Function CheckIntroduce_kbn(ByVal introduce_kbn_id As Integer, ByVal [date] As DateTime, ByRef item As String) As Boolean
        ' 紹介
        item = ""
        Dim sql As New System.Text.StringBuilder
        sql.Append(String.Format(" data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
        sql.Append(String.Format(" AND introduce_kbn_id = {0}", FENDAZA.Common.Utility.ToSqlValue(introduce_kbn_id)))
        If FENDAZA.Managers.PatientManager.CountByWhere(sql.ToString()) > 0 Then
            item = "患者"
            Return False
        End If

        Return True
    End Function

    ''病名自動登録
    Public Shared Function CheckDiseaseSet(ByVal id As Integer, ByRef item As String) As Boolean
        item = String.Empty
        Dim sql As New Text.StringBuilder
        sql.Clear()
        ' The id is formatted through Common.Utility.NullToZero rather than ToSqlValue. A separate
        ' " AND " then joins the deleted-state clause, so the text reads as one complete WHERE
        ' clause.
        sql.Append(String.Format("disease_set_id = {0} ", Common.Utility.NullToZero(id)))
        sql.Append(" AND ")
        sql.Append(String.Format(" data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        '' 処置設定
        If FENDAZA.Managers.Division_disease_set_lineManager.CountByWhere(sql.ToString()) > 0 Then
            ' A live set line referring to this disease set blocks deletion.
            item = "病名自動登録設定"
            Return False
        End If

        Return True
    End Function
End Class
