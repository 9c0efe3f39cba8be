''' <summary>
''' DeletableChecker: a master still used by a live row is not deletable and names the blocking
''' table; once that row is gone (data_state 9), it is.
''' </summary>
Public Class DeletableCheckerTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts a staff row with the given position, power and expiry, left at 0 or Nothing when
    ''' omitted, and returns the stored object so a test can later mark it deleted through
    ''' MarkDeleted.
    ''' </summary>
    Private Shared Function AddStaff(Optional ByVal position As Integer = 0, Optional ByVal power As Integer = 0, Optional ByVal expire As Date = Nothing) As Business.Staff
        Dim s As New Business.Staff
        s.Staff_id = StaffManager.GetNewID()
        ' A freshly drawn id equal to Cache.Administrator is replaced by the next one, so the test
        ' staff never takes that id; only one retry is made.
        If s.Staff_id = Cache.Administrator Then s.Staff_id = StaffManager.GetNewID()
        s.Staff_name = "T3 checked"
        s.Position_id = position
        s.Power_id = power
        s.Expire_date = expire
        StaffManager.Insert(s)
        Return s
    End Function

    ''' <summary>
    ''' Inserts a treatment whose category, creator and parent default to 0, and returns the object
    ''' so the test can update it afterwards.
    ''' </summary>
    Private Shared Function AddTreatment(Optional ByVal category As Integer = 0, Optional ByVal creator As Integer = 0, Optional ByVal parent As Integer = 0) As Business.Treatment
        Dim t As New Business.Treatment
        t.Treatment_id = TreatmentManager.GetNewID()
        t.Parent_treatment_id = parent
        t.Treatment_name = "T3 checked"
        t.Treatment_category_id = category
        t.Create_user_id = creator
        TreatmentManager.Insert(t)
        Return t
    End Function

    ''' <summary>
    ''' Deletion here is logical: the row stays, but its Data_state becomes Deleted, and the checks
    ''' then no longer count it as holding a master.
    ''' </summary>
    Private Shared Sub MarkDeleted(ByVal staff As Business.Staff)
        staff.Data_state = Enums.DataState.Deleted
        StaffManager.Update(staff)
    End Sub

    <Fact>
    Public Sub EveryCheckRunsAndPassesForAnUnusedId()
        ' Every public shared method of DeletableChecker is called by reflection, so a check added
        ' later is covered without editing this test.
        Dim failures As New List(Of String)
        For Each check As MethodInfo In GetType(DeletableChecker).GetMethods(BindingFlags.Public Or BindingFlags.Static)
            Dim params = check.GetParameters()
            ' Each check runs twice, once with Date.MinValue and once with a 2030 date, so both
            ' the undated and the dated paths are exercised.
            For Each day As Date In {Date.MinValue, New Date(2030, 1, 1)}
                Dim args As Object() = params.Select(Function(p) As Object
                                                         ' Integer parameters get Integer.MaxValue as an id
                                                         ' no row uses, Date parameters get the day, and
                                                         ' anything else gets "", which includes the ByRef
                                                         ' item string because its parameter type is String&
                                                         ' rather than String.
                                                         If p.ParameterType Is GetType(Integer) Then Return Integer.MaxValue
                                                         If p.ParameterType Is GetType(Date) Then Return day
                                                         Return ""
                                                     End Function).ToArray()
                ' Checks keyed by a string take "T3-unused" as a key that no row holds; this step
                ' reads params(0), so every check is assumed to take at least one parameter.
                If params(0).ParameterType Is GetType(String) Then args(0) = "T3-unused"
                ' Invoke writes ByRef values back into args, so the last element is the item the
                ' check reported; a check counts as failing if it returns False or leaves a
                ' non-empty item, and its name plus the day, e.g. "CheckStaff 20300101", is
                ' collected so one run lists every failure.
                If Not CBool(check.Invoke(Nothing, args)) OrElse CStr(args(params.Length - 1)) <> "" Then failures.Add(check.Name & " " & day.ToString("yyyyMMdd"))
            Next
        Next
        Assert.Empty(failures)
    End Sub

    <Fact>
    Public Sub MastersHeldByAStaffAreDeletableOnceTheStaffIsDeleted()
        ' item starts as Nothing; after a passing check the test expects "", so the checker must
        ' clear it itself.
        Dim item As String = Nothing
        Dim job As New Business.Staff_job
        job.Staff_job_id = Staff_jobManager.GetNewID()
        Staff_jobManager.Insert(job)
        Dim power As New Business.Gpcode
        power.Gpcode_id = GpcodeManager.GetNewID()
        power.Category_id = Enums.GPCodeCategory.Power
        GpcodeManager.Insert(power)
        ' The staff expires on 2030-01-01 and holds both the new job and the new power code.
        Dim staff = AddStaff(job.Staff_job_id, power.Gpcode_id, New Date(2030, 1, 1))

        Assert.False(DeletableChecker.CheckStaff_job(job.Staff_job_id, Date.MinValue, item))
        Assert.Equal("スタッフ", item)
        ' As these assertions show, a holding row dated on or before the given day stops blocking:
        ' 2029-12-31 still blocks, 2030-01-01 does not, and Date.MinValue blocks whenever a live
        ' row exists.
        Assert.False(DeletableChecker.CheckStaff_job(job.Staff_job_id, New Date(2029, 12, 31), item))
        Assert.True(DeletableChecker.CheckStaff_job(job.Staff_job_id, New Date(2030, 1, 1), item))
        Assert.False(DeletableChecker.CheckGPCode(power.Gpcode_id, Date.MinValue, item))
        Assert.Equal("スタッフ", item)

        ' Once the only holder is logically deleted, both masters pass even with Date.MinValue,
        ' and the item comes back empty.
        MarkDeleted(staff)
        Assert.True(DeletableChecker.CheckStaff_job(job.Staff_job_id, Date.MinValue, item))
        Assert.Equal("", item)
        Assert.True(DeletableChecker.CheckGPCode(power.Gpcode_id, Date.MinValue, item))
    End Sub

    <Fact>
    Public Sub ATreatmentOrActionBookedInAReservationIsNotDeletableUntilTheLineIsDeleted()
        Dim item As String = ""
        Dim treatment = AddTreatment()
        Dim action As New Business.Actions
        action.Actions_id = ActionsManager.GetNewID()
        ActionsManager.Insert(action)
        Dim staff = AddStaff()
        Dim line As New Business.Reservation_line
        line.Reservation_line_id = Reservation_lineManager.GetNewID()
        line.Reservation_date = New Date(2030, 5, 10)
        line.Treatment_id = treatment.Treatment_id
        line.Actions_id = action.Actions_id
        line.Treatment_staff_id = staff.Staff_id
        Reservation_lineManager.Insert(line)

        ' The line is dated 2030-05-10: the treatment check passes from that day on and fails for
        ' 2030-05-09 or Date.MinValue.
        Assert.False(DeletableChecker.CheckTreatment(treatment.Treatment_id, Date.MinValue, item))
        Assert.Equal("予約明細", item)
        Assert.True(DeletableChecker.CheckTreatment(treatment.Treatment_id, New Date(2030, 5, 10), item))
        Assert.False(DeletableChecker.CheckActions(action.Actions_id, New Date(2030, 5, 9), item))
        Assert.Equal("予約明細", item)
        ' The same line names this staff as its treatment staff, so the staff check reports a name
        ' distinct from the one the treatment and action checks report.
        Assert.False(DeletableChecker.CheckStaff(staff.Staff_id, New Date(2030, 5, 9), item))
        Assert.Equal("予約施術者", item)

        ' Marking the line deleted frees the treatment, the action and the staff at once, since
        ' nothing else references them yet.
        line.Data_state = Enums.DataState.Deleted
        Reservation_lineManager.Update(line)
        Assert.True(DeletableChecker.CheckTreatment(treatment.Treatment_id, Date.MinValue, item))
        Assert.True(DeletableChecker.CheckActions(action.Actions_id, Date.MinValue, item))
        Assert.True(DeletableChecker.CheckStaff(staff.Staff_id, Date.MinValue, item))

        ' A course still blocks, whatever item held from an earlier check.
        CourseManager.Insert(New Business.Course With {.Course_id = CourseManager.GetNewID(), .Treatment_id = treatment.Treatment_id})
        item = "予約明細"
        Assert.False(DeletableChecker.CheckTreatment(treatment.Treatment_id, Date.MinValue, item))
        Assert.Equal("コース", item)
        item = Nothing
        Assert.False(DeletableChecker.CheckTreatment(treatment.Treatment_id, Date.MinValue, item))
    End Sub

    <Fact>
    Public Sub AStaffWhoCreatedALiveTreatmentOrHasAShiftIsNotDeletable()
        Dim item As String = Nothing
        Dim creator = AddStaff()
        Dim category As New Business.Treatment_category
        category.Treatment_category_id = Treatment_categoryManager.GetNewID()
        Treatment_categoryManager.Insert(category)
        ' Insert marks every sibling as updated by the creator, so the treatment gets a parent of its own.
        Dim treatment = AddTreatment(category.Treatment_category_id, creator.Staff_id, AddTreatment().Treatment_id)

        ' The staff is blocked as the creator of a live treatment; logically deleting that
        ' treatment frees both the staff and the category.
        Assert.False(DeletableChecker.CheckStaff(creator.Staff_id, Date.MinValue, item))
        Assert.Equal("登録／更新者", item)
        Assert.False(DeletableChecker.CheckTreatment_category(category.Treatment_category_id, Date.MinValue, item))
        Assert.Equal("施術", item)
        treatment.Data_state = Enums.DataState.Deleted
        TreatmentManager.Update(treatment)
        Assert.True(DeletableChecker.CheckStaff(creator.Staff_id, Date.MinValue, item))
        Assert.True(DeletableChecker.CheckTreatment_category(category.Treatment_category_id, Date.MinValue, item))

        Dim shift As New Business.Shift
        shift.Shift_id = ShiftManager.GetNewID()
        ShiftManager.Insert(shift)
        Dim row As New Business.Staff_shift
        ' The shift sits in column 5 of April 2030: the check fails for 2030-04-04 and passes for
        ' 2030-04-05, matching the other dated rows.
        row.Month = "203004"
        row.Data_id = creator.Staff_id
        row.Shift_id_5 = shift.Shift_id
        Staff_shiftManager.Insert(row)
        Assert.False(DeletableChecker.CheckShift(shift.Shift_id, New Date(2030, 4, 4), item))
        Assert.Equal("スタッフシフト", item)
        Assert.True(DeletableChecker.CheckShift(shift.Shift_id, New Date(2030, 4, 5), item))
        ' The shift row also names the staff through Data_id, so the staff check is blocked by it
        ' as well.
        Assert.False(DeletableChecker.CheckStaff(creator.Staff_id, Date.MinValue, item))
        Assert.Equal("スタッフシフト", item)
        ' Staff shift rows are removed by month and staff id instead of being marked deleted,
        ' after which both checks pass.
        Staff_shiftManager.Delete(row.Month, row.Data_id)
        Assert.True(DeletableChecker.CheckShift(shift.Shift_id, Date.MinValue, item))
        Assert.True(DeletableChecker.CheckStaff(creator.Staff_id, Date.MinValue, item))
    End Sub

    <Fact>
    Public Sub MastersChosenOnAPatientOrSaleAreNotDeletableUntilThatRowIsDeleted()
        Dim item As String = Nothing
        Dim kbn As New Business.Introduce_kbn
        kbn.Introduce_kbn_id = Introduce_kbnManager.GetNewID()
        Introduce_kbnManager.Insert(kbn)
        Dim patient As New Business.Patient
        patient.Patient_id = PatientManager.GetNewID()
        patient.Introduce_kbn_id = kbn.Introduce_kbn_id
        PatientManager.Insert(patient)
        ' The live patient holds the introduction kind; logically deleting the patient lifts the
        ' block.
        Assert.False(DeletableChecker.CheckIntroduce_kbn(kbn.Introduce_kbn_id, Date.MinValue, item))
        Assert.Equal("患者", item)
        patient.Data_state = Enums.DataState.Deleted
        PatientManager.Update(patient)
        Assert.True(DeletableChecker.CheckIntroduce_kbn(kbn.Introduce_kbn_id, Date.MinValue, item))

        Dim discount As New Business.Discount
        discount.Discount_id = DiscountManager.GetNewID()
        DiscountManager.Insert(discount)
        Dim sale As New Business.Account
        sale.Account_id = AccountManager.GetNewID()
        sale.Pay_date = New Date(2030, 6, 1)
        sale.Discount_id = discount.Discount_id
        AccountManager.Insert(sale)
        ' The sale is paid on 2030-06-01, so 2030-05-31 still blocks and 2030-06-01 passes.
        Assert.False(DeletableChecker.CheckDiscount(discount.Discount_id, New Date(2030, 5, 31), item))
        Assert.Equal("売上", item)
        Assert.True(DeletableChecker.CheckDiscount(discount.Discount_id, New Date(2030, 6, 1), item))
        sale.Data_state = Enums.DataState.Deleted
        AccountManager.Update(sale)
        Assert.True(DeletableChecker.CheckDiscount(discount.Discount_id, Date.MinValue, item))

        ' The treatment user id is drawn from its sequence, and the row is written with plain SQL
        ' through DataHandler.
        Dim user = CInt(DataHandler.GetScalar("SELECT NEXTVAL('treatment_user_treatment_user_id_seq')"))
        DataHandler.Insert(String.Format("INSERT INTO treatment_user (treatment_user_id, treatment_user_name, data_state) VALUES ({0}, 'T3 user', 0)", user))
        Dim recordKind As New Business.Medical_record_category
        recordKind.Medical_record_category_id = Medical_record_categoryManager.GetNewID()
        recordKind.Treatment_user_id = user
        Medical_record_categoryManager.Insert(recordKind)
        Assert.False(DeletableChecker.CheckTreatment_user(user, Date.MinValue, item))
        Assert.Equal("カルテ種類", item)
        ' The record category carries no date, and the test expects it to block even for a 2030
        ' day.
        Assert.False(DeletableChecker.CheckTreatment_user(user, New Date(2030, 1, 1), item))
        recordKind.Data_state = Enums.DataState.Deleted
        Medical_record_categoryManager.Update(recordKind)
        Assert.True(DeletableChecker.CheckTreatment_user(user, Date.MinValue, item))
        ' An insurance sale dated 2030-06-01 blocks the same user again at Date.MinValue, with a
        ' name of its own.
        Account_insuranceManager.Insert(New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Treatment_user_id = user, .Examination_date = New Date(2030, 6, 1)})
        Assert.False(DeletableChecker.CheckTreatment_user(user, Date.MinValue, item))
        Assert.Equal("保険売上", item)
    End Sub

End Class
