''' <summary>
''' Staff, their logins per server, jobs, shifts and the clinic's off days.
''' </summary>
Public Class StaffTests
    Inherits DbTest

    ''' <summary>A new staff; id 1 is the administrator, so it is never used here.</summary>
    Private Shared Function AddStaff(ByVal name As String, Optional ByVal position As Integer = 0, Optional ByVal expire As Date = Nothing, Optional ByVal seq As Integer = 0) As Business.Staff
        Dim s As New Business.Staff
        s.Staff_id = StaffManager.GetNewID()
        ' If the fresh id equals the administrator's id, a second GetNewID call supplies the id
        ' instead.
        If s.Staff_id = Cache.Administrator Then s.Staff_id = StaffManager.GetNewID()
        s.Staff_name = name
        ' User name and password are built from the id, so id 42 gets "t3user42" and "pw42"; the
        ' sign-in test reads them back from the returned object.
        s.User_name = "t3user" & s.Staff_id
        s.Password = "pw" & s.Staff_id
        s.Position_id = position
        ' Leaving expire as Nothing stores Date's default value; the list tests show such a staff
        ' still counts as valid today, while yesterday's date makes it expired.
        s.Expire_date = expire
        ' Seq is the sort key the shift list test relies on: seq 0 is listed before seq 1.
        s.Seq = seq
        StaffManager.Insert(s)
        Return s
    End Function

    Private Shared Function AddJob(ByVal seq As Integer, Optional ByVal showInReservation As Boolean = False) As Business.Staff_job
        Dim j As New Business.Staff_job
        j.Staff_job_id = Staff_jobManager.GetNewID()
        j.Staff_job_name = "T3 job"
        ' Display_flag2 is what the JobDisplay.Item2 filters follow: a job made with True is
        ' listed and its staff kept, one made with False is dropped.
        j.Display_flag2 = showInReservation
        j.Seq = seq
        Staff_jobManager.Insert(j)
        Return j
    End Function

    Private Shared Function AddLogin(ByVal staff As Business.Staff, ByVal server As Integer, ByVal use As Boolean) As Business.Staff_login
        Dim l As New Business.Staff_login
        l.Staff_login_id = Staff_loginManager.GetNewID()
        l.Staff_id = staff.Staff_id
        l.Server_info_id = server
        ' Use_flag decides login rights on that server: PowerToLogin is expected True for a staff
        ' whose row has True and False for one whose row has False.
        l.Use_flag = use
        Staff_loginManager.Insert(l)
        Return l
    End Function

    Private Shared Function StaffIds(ByVal list As IEnumerable(Of Business.Staff)) As List(Of Integer)
        ' Ids keep the manager's order, so comparing with an array also checks the order of the
        ' list.
        Return list.Select(Function(s) s.Staff_id).ToList()
    End Function

    <Fact>
    Public Sub StaffStoreAndSignInByCredentials()
        Dim staff = AddStaff("T3 Sato")
        ' Expired yesterday, so the credential lookup below must reject it even with the right
        ' password.
        Dim expired = AddStaff("T3 Gone", expire:=Date.Today.AddDays(-1))
        staff.Staff_name_kana = "サトウ"
        ' Update writes back the changed kana name, which is then read back by primary key.
        StaffManager.Update(staff)
        Assert.Equal("サトウ", StaffManager.GetByPrimaryKey(staff.Staff_id).Staff_name_kana)

        ' GetCredentials returns the staff when both user name and password match; a wrong
        ' password yields Nothing.
        Assert.Equal(staff.Staff_id, StaffManager.GetCredentials(staff.User_name, staff.Password).Staff_id)
        Assert.Null(StaffManager.GetCredentials(staff.User_name, "wrong"))
        Assert.Null(StaffManager.GetCredentials(expired.User_name, expired.Password))

        Assert.Equal({staff.Staff_id}, StaffIds(StaffManager.GetByUserName(staff.User_name)))
        ' The second argument excludes that staff id from the match: excluding the owner leaves
        ' nothing, excluding another id still finds the owner.
        Assert.Empty(StaffManager.GetByUserName(staff.User_name, staff.Staff_id))
        Assert.Single(StaffManager.GetByUserName(staff.User_name, expired.Staff_id))
    End Sub

    <Fact>
    Public Sub StaffListsFollowServerLoginsJobDisplayAndExpiry()
        Dim server As New Business.Server_info
        server.Server_info_id = Server_infoManager.GetNewID()
        server.Server_info_name = "T3 server"
        Server_infoManager.Insert(server)
        Dim shown = AddJob(1, True)
        Dim hidden = AddJob(2)
        Dim a = AddStaff("T3 A", shown.Staff_job_id, seq:=1)
        Dim b = AddStaff("T3 B", hidden.Staff_job_id, seq:=2)
        ' C shares the shown job and has a login in use but expired yesterday, so it separates the
        ' expiry filters from the login and job filters.
        Dim c = AddStaff("T3 C", shown.Staff_job_id, Date.Today.AddDays(-1), 3)
        AddLogin(a, server.Server_info_id, True)
        ' B's login exists but is not in use.
        AddLogin(b, server.Server_info_id, False)
        AddLogin(c, server.Server_info_id, True)
        Dim mine = {a.Staff_id, b.Staff_id, c.Staff_id}

        ' Intersect with mine drops staff from other tests and keeps the order of the manager's
        ' list, which follows seq here. GetAll for a server keeps a and c, so it follows the login
        ' use flag but not expiry.
        Assert.Equal({a.Staff_id, c.Staff_id}, StaffIds(StaffManager.GetAll(server.Server_info_id)).Intersect(mine))
        ' Without a server all three are listed, whatever their login or expiry.
        Assert.Equal(mine, StaffIds(StaffManager.GetAll()).Intersect(mine))
        ' GetValidAll drops c, expired yesterday, and b, whose login is off.
        Assert.Equal({a.Staff_id}, StaffIds(StaffManager.GetValidAll(Date.Today, server.Server_info_id)).Intersect(mine))
        ' With server 0 and JobDisplay.Item2, b, whose job has Display_flag2 off, and c, expired,
        ' both drop.
        Assert.Equal({a.Staff_id}, StaffIds(StaffManager.GetValidAll(Date.Today, 0, Enums.JobDisplay.Item2)).Intersect(mine))
        ' The admin variant keeps b despite its hidden job but still drops the expired c.
        Assert.Equal({a.Staff_id, b.Staff_id}, StaffIds(StaffManager.GetValidAllOfAdmin(Date.Today, 0)).Intersect(mine))
        ' No Intersect is needed: the job is new, so a and c are its only holders, and c is
        ' expired.
        Assert.Equal({a.Staff_id}, StaffIds(StaffManager.GetValidByPosition(shown.Staff_job_id, Date.Today, False, server.Server_info_id)))
        Assert.Contains(shown.Staff_job_id, Staff_jobManager.GetValidAll(Date.Today, Enums.JobDisplay.Item2).Select(Function(j) j.Staff_job_id))
        Assert.DoesNotContain(hidden.Staff_job_id, Staff_jobManager.GetValidAll(Date.Today, Enums.JobDisplay.Item2).Select(Function(j) j.Staff_job_id))
        ' The server passed in is left out of GetAllWithoutCurrent.
        Assert.DoesNotContain(server.Server_info_id, Server_infoManager.GetAllWithoutCurrent(server.Server_info_id).Select(Function(s) s.Server_info_id))

        Assert.True(Staff_loginManager.PowerToLogin(a.Staff_id, server.Server_info_id))
        Assert.False(Staff_loginManager.PowerToLogin(b.Staff_id, server.Server_info_id))
        ' After LogicalDeleteByFixed with the current time and 300001, a's login no longer grants
        ' access on the server.
        Staff_loginManager.LogicalDeleteByFixed(Date.Now, 300001)
        Assert.False(Staff_loginManager.PowerToLogin(a.Staff_id, server.Server_info_id))
    End Sub

    <Fact>
    Public Sub MonthlyShiftsAreStoredPerStaffAndReadPerDay()
        Dim shift As New Business.Shift
        shift.Shift_id = ShiftManager.GetNewID()
        shift.Shift_name = "T3 early"
        shift.Start_time = "09:00"
        ShiftManager.Insert(shift)
        Dim job = AddJob(1)
        Dim staff = AddStaff("T3 shift", job.Staff_job_id)
        Dim idle = AddStaff("T3 idle", job.Staff_job_id, seq:=1)
        ' Month keys are six-digit year-month text; 203001 is January 2030, matching the dates
        ' asked below.
        Dim month = "203001"

        Dim row As New Business.Staff_shift
        row.Month = month
        row.Data_id = staff.Staff_id
        ' Shift_id_5 holds the shift for day 5 of the month: IsStaffShift is True for 5 January
        ' 2030 and False for day 7, which has none.
        row.Shift_id_5 = shift.Shift_id
        Staff_shiftManager.Insert(row)
        ' Setting day 6 on the same row and updating it gives the staff two shift days, which is
        ' why the view count below expects 2 rows.
        row.Shift_id_6 = shift.Shift_id
        Staff_shiftManager.Update(row)
        Assert.Equal(shift.Shift_id, Staff_shiftManager.GetByPrimaryKey(month, staff.Staff_id).Shift_id_6)

        Dim staffList As New List(Of Business.Staff)
        ' GetStaffShift also fills the passed list with the staff, one per returned row, as the
        ' count check at the end expects.
        Dim shifts = StaffManager.GetStaffShift(month, 0, staffList)
        ' Staff of other tests are filtered out; the expected order staff then idle matches seq 0
        ' before seq 1.
        Dim mine = shifts.Where(Function(s) s.Staff_id = staff.Staff_id OrElse s.Staff_id = idle.Staff_id).ToList()
        Assert.Equal({staff.Staff_id, idle.Staff_id}, mine.Select(Function(s) s.Staff_id).ToArray())
        ' The idle staff has no stored row yet is still returned, with 0 for day 5 and data state
        ' 2, while the stored row reads back as Fixed.
        Assert.Equal({shift.Shift_id, 0}, mine.Select(Function(s) s.Shift_id_5).ToArray())
        Assert.Equal(Enums.DataState.Fixed, CType(mine(0).Data_state, Enums.DataState))
        Assert.Equal(2, CInt(mine(1).Data_state))
        Assert.Equal(shifts.Count, staffList.Count)

        Assert.Equal(2, Staff_shift_viewManager.CountByWhere(String.Format("data_id = {0}", staff.Staff_id)))
        Assert.True(Shift_viewManager.IsStaffShift(staff.Staff_id, New Date(2030, 1, 5), New Date(2030, 1, 5)))
        Assert.False(Shift_viewManager.IsStaffShift(staff.Staff_id, New Date(2030, 1, 7), New Date(2030, 1, 7)))
    End Sub

    <Fact>
    Public Sub ShiftsListValidOnesAndSeqGoesPastTheLastLiveOne()
        ' GetNewSEQ needs a live row (MAX over no rows is NULL), so the first shift's seq is given.
        Dim current As New Business.Shift
        current.Shift_id = ShiftManager.GetNewID()
        ' An expire date of today still counts as valid today; old below expired yesterday and is
        ' left out.
        current.Expire_date = Date.Today
        current.Seq = 1
        ShiftManager.Insert(current)
        Dim old As New Business.Shift
        old.Shift_id = ShiftManager.GetNewID()
        old.Expire_date = Date.Today.AddDays(-1)
        old.Seq = ShiftManager.GetNewSEQ()
        ShiftManager.Insert(old)
        ' The expired but undeleted old still counts: the next seq is one past it.
        Assert.Equal(old.Seq + 1, ShiftManager.GetNewSEQ())

        Dim valid = ShiftManager.GetValidAll(Date.Today).Select(Function(s) s.Shift_id)
        Assert.Contains(current.Shift_id, valid)
        Assert.DoesNotContain(old.Shift_id, valid)

        old.Data_state = Enums.DataState.Deleted
        ShiftManager.Update(old)
        ' Once old is marked Deleted, GetNewSEQ falls back to old's own seq, so deleted rows are
        ' left out of the maximum, and GetByPrimaryKey returns Nothing for old.
        Assert.Equal(old.Seq, ShiftManager.GetNewSEQ())
        Assert.Null(ShiftManager.GetByPrimaryKey(old.Shift_id))
    End Sub

    <Fact>
    Public Sub WebScheduleStoreUpdateAndDelete()
        Dim staff = AddStaff("T3 web")
        Dim day = New Date(2030, 2, 3)
        Dim entry As New Business.Schedule_web
        entry.Staff_id = staff.Staff_id
        ' Staff id and date form the key used by the read and the delete below.
        entry.Schedule_date = day
        entry.Status_text = "open"
        Schedule_webManager.Insert(entry)
        entry.Remarks = "afternoon only"
        Schedule_webManager.Update(entry)
        Dim read = Schedule_webManager.GetByPrimaryKey(staff.Staff_id, day)
        ' The status from Insert and the remark from Update both read back.
        Assert.Equal({"open", "afternoon only"}, {read.Status_text, read.Remarks})
        Schedule_webManager.Delete(staff.Staff_id, day)
        Assert.Null(Schedule_webManager.GetByPrimaryKey(staff.Staff_id, day))
    End Sub

    <Fact>
    Public Sub ClinicOffDaysAreDaysWithoutStartTimeWithinTheRange()
        Dim clinic = 300000 + Clinic_shiftManager.GetNewID()
        Dim unit = 300001
        Dim days As New List(Of Business.Clinic_shift)
        ' Each tuple is day of March 2030, start time and doctor's day-off flag; day 9 lies
        ' outside the 1 to 5 range queried below.
        For Each spec In {Tuple.Create(1, "09:00", False), Tuple.Create(2, "", False), Tuple.Create(3, "09:00", True), Tuple.Create(9, "", False)}
            Dim d As New Business.Clinic_shift
            d.Clinic_shift_id = Clinic_shiftManager.GetNewID()
            d.Clinic_id = clinic
            d.Shift_date = New Date(2030, 3, spec.Item1)
            d.Start_time = spec.Item2
            d.Dr_dayoff_flg = spec.Item3
            ' Only day 1 gets the accounting unit; the others get 0.
            d.Accounting_unit_id = If(spec.Item1 = 1, unit, 0)
            Clinic_shiftManager.Insert(d)
            days.Add(d)
        Next
        Dim from = New Date(2030, 3, 1), [to] = New Date(2030, 3, 5)
        ' Days are sorted so the assertions do not depend on the managers' row order.
        Dim day = Function(list As List(Of Business.Clinic_shift)) list.Select(Function(s) s.Shift_date.Day).OrderBy(Function(n) n).ToArray()

        ' Days 1, 2 and 3 fall inside 1 to 5 and come back; day 9 does not.
        Assert.Equal({1, 2, 3}, day(Clinic_shiftManager.GetByBetweenDate(clinic, from, [to])))
        Assert.Equal({1}, day(Clinic_shiftManager.GetByBetweenDateAndAccountingUnitId(clinic, from, [to], unit)))
        ' Off days are those with a blank start time: day 2 qualifies, while day 9 is blank too
        ' but out of range.
        Assert.Equal({2}, day(Clinic_shiftManager.GetOffDaysByBetweenDate(clinic, from, [to])))
        ' Day 1 is the only day with the unit and it has a start time, so no off day remains.
        Assert.Empty(Clinic_shiftManager.GetOffDaysByBetweenDateAndAccountingUnitId(clinic, from, [to], unit))
        ' Doctor off days follow the flag: day 3 is listed although it has a start time.
        Assert.Equal({3}, day(Clinic_shiftManager.GetDrOffDaysByBetweenDate(clinic, from, [to])))
    End Sub

    <Fact>
    Public Sub DeletedMonthIsNoShift()
        Dim shift As New Business.Shift With {.Shift_id = ShiftManager.GetNewID(), .Shift_name = "T3 late", .Start_time = "13:00"}
        ShiftManager.Insert(shift)
        Dim staff = AddStaff("T3 gone")
        ' Month 203002 with Shift_id_5 puts the shift on 5 February 2030.
        Dim row As New Business.Staff_shift With {.Month = "203002", .Data_id = staff.Staff_id, .Shift_id_5 = shift.Shift_id}
        Staff_shiftManager.Insert(row)
        Assert.True(Shift_viewManager.IsStaffShift(staff.Staff_id, New Date(2030, 2, 5), New Date(2030, 2, 5)))
        row.Data_state = Enums.DataState.Deleted
        ' Marking the month row Deleted through Update is enough for IsStaffShift to stop seeing
        ' the day.
        Staff_shiftManager.Update(row)
        Assert.False(Shift_viewManager.IsStaffShift(staff.Staff_id, New Date(2030, 2, 5), New Date(2030, 2, 5)))
    End Sub

End Class
