''' <summary>
''' Reception and reservations: accepts, reservations and their lines, the reservation views,
''' calendar memos and the reception masters, through their Managers on PostgreSQL.
''' Ids and codes come from GetNewID or the range 200000-229999; dates lie in 2231.
''' </summary>
Public Class ReceptionTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts a reservation for the patient on the day, with a fresh id from GetNewID and Remarks
    ''' made from the patient id (200003 gives "r200003"). It returns the inserted object so callers
    ''' can use its id and date for lines and for the queries they check.
    ''' </summary>
    Private Shared Function NewReservation(ByVal patient_id As Integer, ByVal day As Date) As Business.Reservation
        Dim r As New Business.Reservation
        r.Reservation_id = ReservationManager.GetNewID()
        r.Patient_id = patient_id
        r.Reservation_date = day
        r.Remarks = "r" & patient_id
        ReservationManager.Insert(r)
        Return r
    End Function

    ''' <summary>
    ''' Inserts a line of the given reservation in a room, with start and end as "HH:mm" text, kind
    ''' Treatment and status Reservation. cancel sets Cancel_flag, which most queries below leave
    ''' out unless told to include it. Tests that need a course, action, accept number or treatment
    ''' change the returned line and Update it.
    ''' </summary>
    Private Shared Function NewLine(ByVal reservation As Business.Reservation, ByVal room_id As Integer, ByVal start_time As String, ByVal end_time As String, Optional ByVal cancel As Boolean = False) As Business.Reservation_line
        Dim l As New Business.Reservation_line
        l.Reservation_line_id = Reservation_lineManager.GetNewID()
        l.Reservation_id = reservation.Reservation_id
        ' The line keeps its own copy of the reservation's date, so the room, accept-number and
        ' start-view queries below find it by day.
        l.Reservation_date = reservation.Reservation_date
        l.Medical_item_kbn = Enums.MedicalItem.Treatment
        l.Room_id = room_id
        l.Start_time = start_time
        l.End_time = end_time
        l.Cancel_flag = cancel
        ' Every line starts in Reservation status, so CountByInTreatmentSts stays 0 until a line
        ' is moved to InTreatment.
        l.Current_status_id = Enums.ReservationStatus.Reservation
        Reservation_lineManager.Insert(l)
        Return l
    End Function

    <Fact>
    Public Sub AcceptIsStoredReadListedUpdatedAndDeleted()
        ' Clears earlier runs' accepts of this patient, so GetByPatient below finds exactly one
        ' and Single does not throw.
        AcceptManager.DeleteByWhere("patient_id = 200001")
        Dim a As New Business.Accept
        a.Accept_id = AcceptManager.GetNewID()
        ' Seconds are set so that the Accept_time compared after reading also covers them.
        a.Accept_time = New Date(2231, 3, 5, 9, 5, 7)
        a.Accept_seq = 1
        a.Patient_id = 200001
        ' The apostrophes check that a quoted text is stored and read back unchanged.
        a.Remarks = "first 'visit'"
        AcceptManager.Insert(a)

        Dim read As Business.Accept = AcceptManager.GetByPrimaryKey(a.Accept_id)
        Assert.Equal(a.Accept_time, read.Accept_time)
        Assert.Equal("first 'visit'", read.Remarks)
        read.Remarks = "second"
        AcceptManager.Update(read)
        Assert.Equal("second", AcceptManager.GetByPatient(200001).Single().Remarks)

        ' After Delete the key reads back as Nothing rather than as an empty object.
        AcceptManager.Delete(a.Accept_id)
        Assert.Null(AcceptManager.GetByPrimaryKey(a.Accept_id))
    End Sub

    <Fact>
    Public Sub NextAcceptNumberCountsLiveAcceptsOfThatDayOnly()
        Dim day As New Date(2231, 3, 6)
        AcceptManager.DeleteByWhere("patient_id = 200002")
        ' The expected number is relative to base, the number handed out before these inserts, so
        ' accepts other runs or tests left on that day do not change the outcome.
        Dim base As Integer = AcceptManager.GetNewAcceptSeq(day)
        ' Three accepts: one live late on the same day at 23:30, one deleted, one on the next day;
        ' only the first may raise the next number.
        For Each item In {New With {.Time = day.AddHours(23.5), .Seq = base + 4, .State = Enums.DataState.Fixed},
                          New With {.Time = day.AddHours(10), .Seq = base + 9, .State = Enums.DataState.Deleted},
                          New With {.Time = day.AddDays(1), .Seq = base + 20, .State = Enums.DataState.Fixed}}
            Dim a As New Business.Accept
            a.Accept_id = AcceptManager.GetNewID()
            a.Accept_time = item.Time
            a.Accept_seq = item.Seq
            a.Patient_id = 200002
            a.Data_state = item.State
            AcceptManager.Insert(a)
        Next
        ' Trace: the live 23:30 accept holds base + 4, while the deleted one (base + 9) and the
        ' next day's one (base + 20) are ignored, so the next number is base + 5. Asking at 15:00
        ' gives the day's number, so the time of day given plays no part.
        Assert.Equal(base + 5, AcceptManager.GetNewAcceptSeq(day.AddHours(15)))
    End Sub

    <Fact>
    Public Sub ValidMastersLeaveOutThoseExpiredBeforeTheDay()
        Dim day As New Date(2231, 1, 10)
        Dim expired As New Business.Accept_status With {.Accept_status_id = Accept_statusManager.GetNewID(), .Accept_status_name = "old", .Seq = 200010, .Expire_date = day.AddDays(-1)}
        ' Expiring on the day itself still counts as valid on that day; only an Expire_date before
        ' the day leaves a master out.
        Dim valid As New Business.Accept_status With {.Accept_status_id = Accept_statusManager.GetNewID(), .Accept_status_name = "new", .Seq = 200011, .Expire_date = day}
        Accept_statusManager.Insert(expired)
        Accept_statusManager.Insert(valid)
        Dim ids = Accept_statusManager.GetValidAll(day).Select(Function(x) x.Accept_status_id).ToList()
        Assert.Contains(valid.Accept_status_id, ids)
        Assert.DoesNotContain(expired.Accept_status_id, ids)
        ' The next seq lies above the highest stored one, here 200011.
        Assert.True(Accept_statusManager.GetNewSEQ() > 200011)

        Dim oldLayout As New Business.Accept_layout With {.Accept_layout_id = Accept_layoutManager.GetNewID(), .Accept_layout_name = "old", .Seq = 200010, .Expire_date = day.AddDays(-1)}
        ' No Expire_date is set and the layout is still listed, so a master without expiry is
        ' valid; Item_show_flag3 checks that the flags come back with it.
        Dim openLayout As New Business.Accept_layout With {.Accept_layout_id = Accept_layoutManager.GetNewID(), .Accept_layout_name = "open", .Seq = 200011, .Item_show_flag3 = True}
        Accept_layoutManager.Insert(oldLayout)
        Accept_layoutManager.Insert(openLayout)
        Dim layouts = Accept_layoutManager.GetValidAll(day)
        Assert.True(layouts.Single(Function(x) x.Accept_layout_id = openLayout.Accept_layout_id).Item_show_flag3)
        Assert.DoesNotContain(layouts, Function(x) x.Accept_layout_id = oldLayout.Accept_layout_id)

        Dim oldStatus As New Business.Reservation_status With {.Reservation_status_id = Reservation_statusManager.GetNewID(), .Reservation_status_name = "old", .Seq = 200010, .Expire_date = day.AddDays(-1)}
        ' Like the open layout, a status with no Expire_date is valid; Status_change is checked on
        ' the row read back.
        Dim newStatus As New Business.Reservation_status With {.Reservation_status_id = Reservation_statusManager.GetNewID(), .Reservation_status_name = "new", .Seq = 200011, .Status_change = True}
        Reservation_statusManager.Insert(oldStatus)
        Reservation_statusManager.Insert(newStatus)
        Dim statuses = Reservation_statusManager.GetValidAll(day)
        Assert.True(statuses.Single(Function(x) x.Reservation_status_id = newStatus.Reservation_status_id).Status_change)
        Assert.DoesNotContain(statuses, Function(x) x.Reservation_status_id = oldStatus.Reservation_status_id)

        Dim oldRl As New Business.Reservation_layout With {.Reservation_layout_id = Reservation_layoutManager.GetNewID(), .Reservation_layout_name = "old", .Seq = 200010, .Expire_date = day.AddDays(-1)}
        ' A layout expiring the day after is valid as well.
        Dim newRl As New Business.Reservation_layout With {.Reservation_layout_id = Reservation_layoutManager.GetNewID(), .Reservation_layout_name = "new", .Seq = 200011, .Expire_date = day.AddDays(1)}
        Reservation_layoutManager.Insert(oldRl)
        Reservation_layoutManager.Insert(newRl)
        Dim rls = Reservation_layoutManager.GetValidAll(day).Select(Function(x) x.Reservation_layout_id).ToList()
        Assert.Contains(newRl.Reservation_layout_id, rls)
        Assert.DoesNotContain(oldRl.Reservation_layout_id, rls)
        ' Of the master domains written here, only Reservation_status is invalidated in the Cache.
        Cache.Invalidate(Domains.Reservation_status)
    End Sub

    <Fact>
    Public Sub ReservationWithLinesIsStoredReadUpdatedAndLogicallyDeleted()
        ' Clears earlier runs' reservations of patient 200003 so GetByPatient(...).Single() below
        ' finds only this one.
        ReservationManager.DeleteByWhere("patient_id = 200003")
        Dim r As Business.Reservation = NewReservation(200003, New Date(2231, 4, 1))
        Dim read As Business.Reservation = ReservationManager.GetByPrimaryKey(r.Reservation_id)
        Assert.Equal(New Date(2231, 4, 1), read.Reservation_date)
        read.Cancel_reason = "moved"
        ReservationManager.Update(read)
        Assert.Equal("moved", ReservationManager.GetByPatient(200003).Single().Cancel_reason)

        ' The late line is inserted first and the early one gets its id afterwards, yet the early
        ' one must come first from GetByReservationId. The list therefore does not follow
        ' insertion order; the earlier start time leads.
        Dim late As Business.Reservation_line = NewLine(r, 200101, "11:00", "11:30")
        Dim early As Business.Reservation_line = NewLine(r, 200101, "09:00", "09:30")
        Dim lines = Reservation_lineManager.GetByReservationId(r.Reservation_id)
        Assert.Equal({early.Reservation_line_id, late.Reservation_line_id}, lines.Select(Function(x) x.Reservation_line_id).ToArray())
        ' The cancelled third line is counted by GetByReservationId (3) but not by
        ' GetByReservationIdExceptCancel (2).
        Dim cancelled As Business.Reservation_line = NewLine(r, 200101, "12:00", "12:30", cancel:=True)
        Assert.Equal(3, Reservation_lineManager.GetByReservationId(r.Reservation_id).Count)
        Assert.Equal(2, Reservation_lineManager.GetByReservationIdExceptCancel(r.Reservation_id).Count)
        Assert.Equal(0, Reservation_lineManager.CountByInTreatmentSts(r.Reservation_id))
        ' Moving one line to InTreatment raises CountByInTreatmentSts from 0 to 1, so the count
        ' follows Current_status_id of the reservation's lines.
        early.Current_status_id = Enums.ReservationStatus.InTreatment
        Reservation_lineManager.Update(early)
        Assert.Equal(1, Reservation_lineManager.CountByInTreatmentSts(r.Reservation_id))

        ' The lines are only marked deleted, with a date and the number 7 passed on.
        ' GetByReservationId then returns none, so it leaves out logically deleted lines. The
        ' reservation itself is removed by Delete.
        Reservation_lineManager.LogicalDeleteByReservationId(r.Reservation_id, New Date(2231, 4, 2), 7)
        Assert.Empty(Reservation_lineManager.GetByReservationId(r.Reservation_id))
        ReservationManager.Delete(r.Reservation_id)
        Assert.Null(ReservationManager.GetByPrimaryKey(r.Reservation_id))
    End Sub

    <Fact>
    Public Sub PreviousAndSameDayReservationsOfAPatient()
        ReservationManager.DeleteByWhere("patient_id = 200004")
        Dim first As Business.Reservation = NewReservation(200004, New Date(2231, 5, 1))
        Dim second As Business.Reservation = NewReservation(200004, New Date(2231, 5, 8))
        ' GetByPreviousData returns the patient's latest reservation strictly before the date. On
        ' 5/9 that is the 5/8 one; on 5/8 it is the 5/1 one, since a reservation on the day itself
        ' does not count. Before 5/1 there is none, and an object with Reservation_id 0 comes back
        ' instead of Nothing.
        Assert.Equal(second.Reservation_id, ReservationManager.GetByPreviousData(200004, New Date(2231, 5, 9)).Reservation_id)
        Assert.Equal(first.Reservation_id, ReservationManager.GetByPreviousData(200004, New Date(2231, 5, 8)).Reservation_id)
        Assert.Equal(0, ReservationManager.GetByPreviousData(200004, New Date(2231, 5, 1)).Reservation_id)

        ' GetByReservationData matches the exact day and, unlike GetByPreviousData, gives Nothing
        ' when there is no reservation.
        Assert.Equal(first.Reservation_id, ReservationManager.GetByReservationData(200004, New Date(2231, 5, 1)).Reservation_id)
        Assert.Null(ReservationManager.GetByReservationData(200004, New Date(2231, 5, 2)))
        ' CountByReservationDate leaves out the reservation whose id is passed. With first's own
        ' id the count on 5/1 is 0; with 0 it is 1, so the count tells whether another reservation
        ' holds that day.
        Assert.Equal(0, ReservationManager.CountByReservationDate(first.Reservation_id, 200004, New Date(2231, 5, 1)))
        Assert.Equal(1, ReservationManager.CountByReservationDate(0, 200004, New Date(2231, 5, 1)))
    End Sub

    <Fact>
    Public Sub RoomSlotChecksCountOverlappingLiveLinesOnly()
        Dim day As New Date(2231, 6, 1)
        ' Clears lines and memos of rooms 200110-200119 left by earlier runs, so the counts below
        ' see only the three lines inserted here.
        Reservation_lineManager.DeleteByWhere("room_id BETWEEN 200110 AND 200119")
        Calendar_line_memoManager.DeleteByWhere("start_room_id BETWEEN 200110 AND 200119")
        Dim r As Business.Reservation = NewReservation(200005, day)
        ' Room 200111 gets a live 10:00-10:30 line and a cancelled 11:00-11:30 one; room 200113
        ' gets a live 10:15-10:45 line.
        NewLine(r, 200111, "10:00", "10:30")
        NewLine(r, 200111, "11:00", "11:30", cancel:=True)
        NewLine(r, 200113, "10:15", "10:45")

        ' Rooms 200110-200112 from 10:29 to 11:15 give 1. Only the live 10:00-10:30 line overlaps;
        ' the cancelled 11:00 line is left out, and room 200113 lies outside the range.
        Assert.Equal(1, Reservation_lineManager.CountByTimeAndRooms("2231/06/01", 200110, 200112, "10:29", "11:15"))
        ' Starting at 10:30, the window only touches the line that ends at 10:30, which does not
        ' count as an overlap: 0.
        Assert.Equal(0, Reservation_lineManager.CountByTimeAndRooms("2231/06/01", 200110, 200112, "10:30", "11:15"))
        ' With 200113 as the upper room bound, that room is included. From 10:00 to 10:20 both
        ' live lines overlap, giving 2.
        Assert.Equal(2, Reservation_lineManager.CountByTimeAndRooms("2231/06/01", 200110, 200113, "10:00", "10:20"))
        ' SelectByTimeAndRooms takes no date and returns the cancelled line as well: all 3 lines
        ' between 09:00 and 12:00.
        Assert.Equal(3, Reservation_lineManager.SelectByTimeAndRooms(200110, 200113, "09:00", "12:00").Count)

        Dim memo As New Business.Calendar_line_memo With {.Memo_id = Calendar_line_memoManager.GetNewID(), .Memo_date = day,
            .Start_room_id = 200111, .End_room_id = 200111, .Start_time = day.AddHours(13), .End_time = day.AddHours(14)}
        Calendar_line_memoManager.Insert(memo)
        ' GetReservationTime merges the room's live lines and its memos for the day into "HH:mm"
        ' pairs ordered by start. The result holds the 10:00 line and the 13:00 memo, without the
        ' cancelled 11:00 line.
        Dim times = Reservation_lineManager.GetReservationTime(day, 200111)
        Assert.Equal({"10:00-10:30", "13:00-14:00"}, times.Select(Function(t) t.start_time & "-" & t.end_time).ToArray())
    End Sub

    <Fact>
    Public Sub NextAcceptNumberOfReservationLinesCountsThatDayOnly()
        Dim day As New Date(2231, 6, 2)
        Dim r As Business.Reservation = NewReservation(200006, day)
        ' base is the day's next accept number before any line here has one; the expected values
        ' are relative to it.
        Dim base As Integer = Reservation_lineManager.GetNewAcceptSeq(day)
        Dim l As Business.Reservation_line = NewLine(r, 200120, "10:00", "10:30")
        l.Accept_seq = base + 2
        l.Accept_time = day.AddHours(10)
        Reservation_lineManager.Update(l)
        ' A line of the next day gets a much higher number (base + 50), which must not raise the
        ' day's next number.
        Dim other As Business.Reservation = NewReservation(200006, day.AddDays(1))
        Dim o As Business.Reservation_line = NewLine(other, 200120, "10:00", "10:30")
        o.Accept_seq = base + 50
        Reservation_lineManager.Update(o)
        ' Trace: the day's highest number is base + 2, so the next is base + 3; the next day's
        ' base + 50 plays no part.
        Assert.Equal(base + 3, Reservation_lineManager.GetNewAcceptSeq(day))
        ' GetByReservationId_acceptSeq lists the day's line that was given an accept number.
        Assert.Contains(Reservation_lineManager.GetByReservationId_acceptSeq(day), Function(x) x.Reservation_line_id = l.Reservation_line_id)
    End Sub

    <Fact>
    Public Sub ReservationViewListsLinesWithCancelAndAccountBranches()
        Dim day As New Date(2231, 7, 1)
        Reservation_lineManager.DeleteByWhere("room_id IN (200130, 200131)")
        Dim patient As Integer = NewPatient("Reserve", "Hanako")
        Dim r As Business.Reservation = NewReservation(patient, day)
        ' The first reservation has a live and a cancelled line in room 200130. A second one three
        ' days later has two lines in 200131, the 15:00 one inserted before the 09:00 one.
        Dim live As Business.Reservation_line = NewLine(r, 200130, "10:00", "10:30")
        Dim cancelled As Business.Reservation_line = NewLine(r, 200130, "11:00", "11:30", cancel:=True)
        Dim later As Business.Reservation = NewReservation(patient, day.AddDays(3))
        Dim next1 As Business.Reservation_line = NewLine(later, 200131, "15:00", "15:30")
        Dim next0 As Business.Reservation_line = NewLine(later, 200131, "09:00", "09:30")

        ' Without the flag, GetByPatientDate leaves out the cancelled line; passing True includes
        ' it, giving 2.
        Assert.Equal({live.Reservation_line_id}, Reservation_viewManager.GetByPatientDate(patient, day).Select(Function(x) x.Reservation_line_id).ToArray())
        Assert.Equal(2, Reservation_viewManager.GetByPatientDate(patient, day, True).Count)
        ' GetByPatient lists every line of the patient across dates, cancelled included: 4.
        Assert.Equal(4, Reservation_viewManager.GetByPatient(patient).Count)
        ' GetByNextDate gives the earliest line on the first date after the day. That is the 09:00
        ' line three days later, though it was inserted after the 15:00 one.
        Assert.Equal(next0.Reservation_line_id, Reservation_viewManager.GetByNextDate(patient, day).Reservation_line_id)
        ' Nothing follows the later date, and the date itself does not count as next, so Nothing
        ' comes back.
        Assert.Null(Reservation_viewManager.GetByNextDate(patient, day.AddDays(3)))
        ' The range runs from 18:00 of the day back to its midnight and still takes the 10:00
        ' line, so only the dates of the two bounds count, not their times.
        Assert.Contains(Reservation_viewManager.GetByDateRange(day.AddHours(18), day), Function(x) x.Reservation_line_id = live.Reservation_line_id)

        ' With patient 0, CountByReservationTime counts live lines in the room that overlap 10:20
        ' to 12:00: the 10:00-10:30 line, not the cancelled one, giving 1. With the patient's own
        ' id, their lines are left out, giving 0.
        Assert.Equal(1, Reservation_viewManager.CountByReservationTime(0, 200130, day, "10:20", "12:00"))
        Assert.Equal(0, Reservation_viewManager.CountByReservationTime(patient, 200130, day, "10:20", "12:00"))

        ' Account_flag is False until an Account_line points at the reservation line; inserting
        ' one below makes the view report True.
        Assert.False(Reservation_viewManager.GetByReservationLineId(live.Reservation_line_id).Account_flag)
        Dim line As New Business.Account_line With {.Account_line_id = Account_lineManager.GetNewID(), .Account_id = 200130, .Reservation_line_id = live.Reservation_line_id}
        Account_lineManager.Insert(line)
        Dim view = Reservation_viewManager.GetByReservationLineId(live.Reservation_line_id)
        Assert.True(view.Account_flag)
        ' The view takes the patient id from the line's reservation.
        Assert.Equal(patient, view.Patient_id)
    End Sub

    <Fact>
    Public Sub ReservationViewCountsCourseLines()
        Dim day As New Date(2231, 7, 10)
        ' Clears course 200140 lines of earlier runs, so the course counts below see only these
        ' three.
        Reservation_lineManager.DeleteByWhere("course_id = 200140")
        Dim r As Business.Reservation = NewReservation(200007, day)
        ' Two Treatment lines and one Account line are made; only the Account one is cancelled, so
        ' the counts below differ by exactly that line.
        For Each kbn In {Enums.CourseAccountKbn.Treatment, Enums.CourseAccountKbn.Treatment, Enums.CourseAccountKbn.Account}
            Dim l As Business.Reservation_line = NewLine(r, 200140, "10:00", "10:30", cancel:=(kbn = Enums.CourseAccountKbn.Account))
            ' NewLine stores a Treatment item; the course fields are written afterwards by Update.
            l.Medical_item_kbn = Enums.MedicalItem.Course
            l.Course_id = 200140
            l.Course_account_kbn = kbn
            Reservation_lineManager.Update(l)
        Next
        ' The course has 2 lines without the cancelled one and 3 with it.
        Assert.Equal(2, Reservation_viewManager.CountByCourseAll(200140, False))
        Assert.Equal(3, Reservation_viewManager.CountByCourseAll(200140, True))
        ' GetByPatientCourse returns 2 for the patient on that day, the same count as without the
        ' cancelled Account line.
        Assert.Equal(2, Reservation_viewManager.GetByPatientCourse(200007, day).Count)
    End Sub

    <Fact>
    Public Sub CalendarViewIsReadThroughADataReader()
        Dim day As New Date(2231, 8, 1)
        Dim patient As Integer = NewPatient("Calendar", "Hanako")
        Dim r As Business.Reservation = NewReservation(patient, day)
        Dim live As Business.Reservation_line = NewLine(r, 200150, "10:00", "10:30")
        NewLine(r, 200150, "11:00", "11:30", cancel:=True)

        ' The cancelled line is left out, so the day shows only the live line.
        Dim lines = Reservation_calendar_viewManager.GetByPatientDate(patient, day)
        Assert.Equal(live.Reservation_line_id, lines.Single().Reservation_line_id)
        ' The expected medical number is "T" followed by the patient id.
        Assert.Equal("T" & patient, lines.Single().Medical_no)
        ' With True, the range includes the cancelled line: both of this patient's lines on the
        ' day.
        Assert.Equal(2, Reservation_calendar_viewManager.GetByDateRange(day, day, True).Where(Function(x) x.Patient_id = patient).Count())
        ' Patient columns such as Last_name are joined into the view.
        Assert.Equal("Calendar", Reservation_calendar_viewManager.GetByReservationLineId(live.Reservation_line_id).Last_name)
        ' An id with no line gives Nothing.
        Assert.Null(Reservation_calendar_viewManager.GetByReservationLineId(-1))
    End Sub

    <Fact>
    Public Sub CalendarViewReadsHandTheirConnectionBack()
        ' A read that finds nothing is repeated 120 times. If a read kept its connection, then
        ' once the pool's connections were all held, a later read in the loop would fail rather
        ' than return Nothing.
        For i As Integer = 1 To 120
            Assert.Null(Reservation_calendar_viewManager.GetByReservationLineId(-1))
        Next
    End Sub

    <Fact>
    Public Sub ReservationSearchJoinsPatientAndTreatmentHierarchy()
        Dim day As New Date(2231, 8, 2)
        Dim patient As Integer = NewPatient("Search", "Hanako")
        Dim r As Business.Reservation = NewReservation(patient, day)
        ' This builds a two-level treatment: peel has face as its parent, and the line points at
        ' peel.
        Dim face As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Treatment_name = "face"}
        TreatmentManager.Insert(face)
        Dim peel As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Parent_treatment_id = face.Treatment_id, .Treatment_name = "peel"}
        TreatmentManager.Insert(peel)
        Dim l As Business.Reservation_line = NewLine(r, 200160, "10:00", "10:30")
        l.Treatment_id = peel.Treatment_id
        Reservation_lineManager.Update(l)
        ' The where text uses the alias rl, which both combined-view queries accept;
        ' Reservation_line_search_viewManager below takes the column without an alias.
        Dim where As String = "rl.reservation_line_id = " & l.Reservation_line_id

        Dim found = Reservation_search_view_and_Reservation_line_search_viewManager.GetByWhere(where).Single()
        Assert.Equal(patient, found.Patient_id)
        ' Patient_name joins the last and first names with a space, and Treatment_name puts the
        ' parent's name before the child's: "face peel".
        Assert.Equal("Search Hanako", found.Patient_name)
        Assert.Equal("face peel", found.Treatment_name)
        Dim tree = Reservation_search_view_and_Reservation_line_search_viewManager.GetBySearchDataByTreatmentHierarchy(where).Single()
        ' Each level of the hierarchy comes in its own column, top first; the unused third level
        ' is an empty string, not Nothing.
        Assert.Equal({"face", "peel", ""}, {tree.Treatment_p1_name, tree.Treatment_p2_name, tree.Treatment_p3_name})
        Cache.Invalidate(Domains.Treatment)

        ' Reservation_search_view, read by reservation id, carries the same joined patient name.
        Assert.Equal("Search Hanako", Reservation_search_viewManager.GetByPrimaryKey(r.Reservation_id).Patient_name)
        Assert.Equal(patient, Reservation_line_search_viewManager.GetByWhere("reservation_line_id = " & l.Reservation_line_id).Single().Patient_id)
    End Sub

    <Fact>
    Public Sub CalendarLineMemoClashChecks()
        Dim day As New Date(2231, 9, 1)
        Calendar_line_memoManager.DeleteByWhere("start_room_id BETWEEN 200170 AND 200179")
        ' Both memos share Parent_memo_id 200170 and so form one series. The spanning memo covers
        ' rooms 200171 to 200173; the repeat lies a week later on room 200172 alone.
        Dim series As Integer = 200170
        Dim spanning As New Business.Calendar_line_memo With {.Memo_id = Calendar_line_memoManager.GetNewID(), .Memo_date = day,
            .Start_room_id = 200171, .End_room_id = 200173, .Start_time = day.AddHours(9), .End_time = day.AddHours(10), .Parent_memo_id = series, .Memo_text = "a"}
        Dim repeat As New Business.Calendar_line_memo With {.Memo_id = Calendar_line_memoManager.GetNewID(), .Memo_date = day.AddDays(7),
            .Start_room_id = 200172, .End_room_id = 200172, .Start_time = day.AddDays(7).AddHours(9), .End_time = day.AddDays(7).AddHours(10), .Parent_memo_id = series}
        Calendar_line_memoManager.Insert(spanning)
        Calendar_line_memoManager.Insert(repeat)

        ' CountByTime counts memos in the start room that overlap the window. From 9:30 to 11:00
        ' overlaps 9:00 to 10:00, giving 1; from 10:00 the two only touch, giving 0.
        Assert.Equal(1, Calendar_line_memoManager.CountByTime(0, 200171, day.AddHours(9.5), day.AddHours(11)))
        Assert.Equal(0, Calendar_line_memoManager.CountByTime(0, 200171, day.AddHours(10), day.AddHours(11)))
        ' Passing the spanning memo's own id leaves it out of the count, giving 0.
        Assert.Equal(0, Calendar_line_memoManager.CountByTime(spanning.Memo_id, 200171, day.AddHours(9.5), day.AddHours(11)))
        ' Room 200172 lies inside the spanning memo's rooms but is not its start room. CountByTime
        ' finds nothing there, while CountByTimeAndRooms, which tests the whole room range, finds
        ' the memo.
        Assert.Equal(0, Calendar_line_memoManager.CountByTime(0, 200172, day.AddHours(9.5), day.AddHours(11)))
        Assert.Equal(1, Calendar_line_memoManager.CountByTimeAndRooms(0, 200172, day.AddHours(9.5), day.AddHours(11)))
        ' The end room 200173 also finds the spanning memo over the whole day; the repeat a week
        ' later lies outside the window.
        Assert.Equal(spanning.Memo_id, Calendar_line_memoManager.SelectByTimeAndRooms(0, 200173, day, day.AddDays(1)).Single().Memo_id)
        Assert.Equal(spanning.Memo_id, Calendar_line_memoManager.SelectByTime(0, 200171, day, day.AddDays(1)).Single().Memo_id)
        ' SelectRepeatMemo returns the series' other memo, on room 200172; the memo whose id is
        ' passed is not in the result.
        Assert.Equal(repeat.Memo_id, Calendar_line_memoManager.SelectRepeatMemo(spanning.Memo_id, 200172).Single().Memo_id)
        ' As with the reservation view, a range from 12:00 back to midnight still covers the day.
        Assert.Contains(Calendar_line_memoManager.GetByDateRange(day.AddHours(12), day), Function(x) x.Memo_id = spanning.Memo_id)

        ' isNotDeleted follows Data_state: once Update stores Deleted, it turns False.
        Assert.True(Calendar_line_memoManager.isNotDeleted(spanning.Memo_id))
        spanning.Data_state = Enums.DataState.Deleted
        Calendar_line_memoManager.Update(spanning)
        Assert.False(Calendar_line_memoManager.isNotDeleted(spanning.Memo_id))
    End Sub

    <Fact>
    Public Sub CalendarDayMemosAreNumberedPerDay()
        Dim day As New Date(2231, 9, 20)
        ' Clears the day's memos of earlier runs, so numbering starts at 1.
        Calendar_memoManager.DeleteByWhere("memo_date = '2231/9/20'")
        ' With no memo the day's next seq is 1, and after one with Seq 1 it is 2. The following
        ' day is still at 1, so numbers count per day.
        Assert.Equal(1, Calendar_memoManager.GetNewSEQ(day))
        Dim memo As New Business.Calendar_memo With {.Memo_id = Calendar_memoManager.GetNewID(), .Memo_date = day, .Memo_text = "closed", .Seq = 1}
        Calendar_memoManager.Insert(memo)
        Assert.Equal(2, Calendar_memoManager.GetNewSEQ(day))
        Assert.Equal(1, Calendar_memoManager.GetNewSEQ(day.AddDays(1)))
        ' The range from 08:00 back to midnight finds the day's memo.
        Assert.Equal("closed", Calendar_memoManager.GetByDateRange(day.AddHours(8), day).Single().Memo_text)
    End Sub

    <Fact>
    Public Sub ReservationRemarksAreStoredAndOptionsDeletedByItem()
        ' This builds an item, an option of it, a checked value for that option and a per-patient
        ' item row, each under its own Manager.
        Dim item As New Business.Reserve_remark_item With {.Item_id = Reserve_remark_itemManager.GetNewID(), .Caption = "allergy", .Itemtype = Enums.ItemTypeEnum.SingleSelection, .Seq = 200180}
        Reserve_remark_itemManager.Insert(item)
        Dim opt As New Business.Reserve_remark_option With {.Option_id = Reserve_remark_optionManager.GetNewID(), .Item_id = item.Item_id, .Caption = "yes", .Seq = 200180}
        Reserve_remark_optionManager.Insert(opt)
        Dim value As New Business.Reserve_remark_value With {.Value_id = Reserve_remark_valueManager.GetNewID(), .Item_id = item.Item_id, .Option_id = opt.Option_id, .Checked = 1, .Patient_id = 200008, .Reservation_id = 200180}
        Reserve_remark_valueManager.Insert(value)
        Dim user As New Business.Reserve_remark_item_user With {.Item_user_id = Reserve_remark_item_userManager.GetNewID(), .Item_id = item.Item_id, .Seq = 1, .Patient_id = 200008, .Reservation_id = 200180}
        Reserve_remark_item_userManager.Insert(user)

        Dim readItem = Reserve_remark_itemManager.GetByPrimaryKey(item.Item_id)
        ' The enum Itemtype is read back as the same member.
        Assert.Equal(Enums.ItemTypeEnum.SingleSelection, readItem.Itemtype)
        readItem.Caption = "allergies"
        Reserve_remark_itemManager.Update(readItem)
        Assert.Equal("allergies", Reserve_remark_itemManager.GetByPrimaryKey(item.Item_id).Caption)
        Assert.Equal(opt.Option_id, Reserve_remark_valueManager.GetByPrimaryKey(value.Value_id).Option_id)
        Assert.Equal(200008, Reserve_remark_item_userManager.GetByPrimaryKey(user.Item_user_id).Patient_id)
        ' The next option seq lies above the highest stored one, here 200180.
        Assert.True(Reserve_remark_optionManager.GetNewSEQ() > 200180)

        ' The item's options are only marked deleted, with a date and 7 passed on, and
        ' GetByPrimaryKey no longer finds the option. The value, by contrast, is removed by
        ' Delete.
        Reserve_remark_optionManager.LogicalDeleteByItemID(item.Item_id, New Date(2231, 1, 1), 7)
        Assert.Null(Reserve_remark_optionManager.GetByPrimaryKey(opt.Option_id))
        Reserve_remark_valueManager.Delete(value.Value_id)
        Assert.Null(Reserve_remark_valueManager.GetByPrimaryKey(value.Value_id))
    End Sub

    <Fact>
    Public Sub ExamRoomLayoutListsEveryRoomWithItsSavedItem()
        ' Only the id is taken; no Reservation_layout row is stored, and the item refers to the
        ' layout by number.
        Dim layout As Integer = Reservation_layoutManager.GetNewID()
        Dim rooms As New List(Of Integer)
        For i As Integer = 0 To 1
            ' Two exam rooms are stored; a saved item is made for the second one only.
            Dim room As New Business.Gpcode With {.Gpcode_id = GpcodeManager.GetNewID(), .Gpcode_name = "room" & i, .Category_id = Enums.GPCodeCategory.ExamRoom, .Seq = 200190 + i}
            GpcodeManager.Insert(room)
            rooms.Add(room.Gpcode_id)
        Next
        Dim item As New Business.Reservation_layout_item With {.Reservation_layout_item_id = Reservation_layout_itemManager.GetNewID(), .Reservation_layout_id = layout,
            .Exam_room_id = rooms(1), .Item_show_flag2 = True, .View_mode = Enums.CalendarViewMode.Day1, .Item_seq1 = 4}
        Reservation_layout_itemManager.Insert(item)

        ' The listing has a row for every exam room, with or without a saved item. Filtered to the
        ' two rooms here, the first row has no item and carries id 0; the second carries the saved
        ' item and its flag.
        Dim items = Reservation_layout_itemManager.GetByExamRoomReservationLayout(layout).Where(Function(x) rooms.Contains(x.Exam_room_id)).ToList()
        Assert.Equal(rooms.ToArray(), items.Select(Function(x) x.Exam_room_id).ToArray())
        Assert.Equal(item.Reservation_layout_item_id, items(1).Reservation_layout_item_id)
        Assert.True(items(1).Item_show_flag2)
        Assert.Equal(0, items(0).Reservation_layout_item_id)
        Cache.Invalidate(Domains.Gpcode)
    End Sub

    <Fact>
    Public Sub StaffLayoutListsEveryShownStaffWithItsSavedItem()
        ' The staff below are given a job with Display_flag2 set.
        Dim job As New Business.Staff_job With {.Staff_job_id = Staff_jobManager.GetNewID(), .Staff_job_name = "nurse", .Display_flag2 = True}
        Staff_jobManager.Insert(job)
        Dim rooms As New List(Of Integer)
        For i As Integer = 0 To 1
            Dim st As New Business.Staff With {.Staff_id = StaffManager.GetNewID(), .Staff_name = "staff" & i, .Position_id = job.Staff_job_id, .Seq = 200200 + i}
            StaffManager.Insert(st)
            ' The list keeps each staff id plus 900000000, the form in which the staff listing
            ' reports them in Exam_room_id, as the comparison below requires.
            rooms.Add(900000000 + st.Staff_id)
        Next
        Dim layout As Integer = Reservation_layoutManager.GetNewID()
        Dim item As New Business.Reservation_layout_item With {.Reservation_layout_item_id = Reservation_layout_itemManager.GetNewID(), .Reservation_layout_id = layout,
            .Exam_room_id = rooms(1), .Item_show_flag1 = True, .View_mode = Enums.CalendarViewMode.Week, .Item_seq1 = 2}
        Reservation_layout_itemManager.Insert(item)

        ' For Week, both staff come back in that Exam_room_id form, the second with its saved item
        ' and Item_show_flag1.
        Dim items = Reservation_layout_itemManager.GetByStaffReservationLayout(layout, Enums.CalendarViewMode.Week).Where(Function(x) rooms.Contains(x.Exam_room_id)).ToList()
        Assert.Equal(rooms.ToArray(), items.Select(Function(x) x.Exam_room_id).ToArray())
        Assert.Equal(item.Reservation_layout_item_id, items(1).Reservation_layout_item_id)
        Assert.True(items(1).Item_show_flag1)
        ' Without a view mode the saved Week item is not matched, so the second staff's row comes
        ' back with item id 0.
        Assert.Equal(0, Reservation_layout_itemManager.GetByStaffReservationLayout(layout).Single(Function(x) x.Exam_room_id = rooms(1)).Reservation_layout_item_id)
        Cache.Invalidate(Domains.Staff)
        Cache.Invalidate(Domains.Staff_job)
    End Sub

    <Fact>
    Public Sub CourseBookingsBeforeADayOrAnEarlierTimeOfTheSameBooking()
        Dim course As Integer = 200210
        ' Clears course 200210 lines of earlier runs.
        Reservation_lineManager.DeleteByWhere("course_id = 200210")
        Dim earlier As Business.Reservation = NewReservation(200009, New Date(2231, 10, 1))
        Dim billed As Business.Reservation = NewReservation(200009, New Date(2231, 10, 2))
        Dim today As Business.Reservation = NewReservation(200009, New Date(2231, 10, 5))
        Dim lines As New List(Of Business.Reservation_line)
        ' Five lines are made: one on 10/1 (earlier), one on 10/2 (billed) and three in the 10/5
        ' reservation. The fifth starts at 09:00 and all others at 10:00.
        For Each r In {earlier, billed, today, today, today}
            Dim l As Business.Reservation_line = NewLine(r, 200210, If(lines.Count = 4, "09:00", "10:00"), "11:00")
            l.Course_id = course
            l.Course_account_kbn = Enums.CourseAccountKbn.Treatment
            Reservation_lineManager.Update(l)
            lines.Add(l)
        Next
        ' Only billed's line gets an account line.
        Account_lineManager.Insert(New Business.Account_line With {.Account_line_id = Account_lineManager.GetNewID(), .Account_id = 200210, .Reservation_line_id = lines(1).Reservation_line_id})

        ' Among lines of other reservations before 10/5, earlier's counts but billed's, which has
        ' an account line, does not, giving 1. Before 10/1 there is none, since earlier's own day
        ' is not before it.
        Assert.Equal(1, Reservation_lineManager.CountByCourseReservationOfPreDate(course, today.Reservation_id, New Date(2231, 10, 5)))
        Assert.Equal(0, Reservation_lineManager.CountByCourseReservationOfPreDate(course, today.Reservation_id, New Date(2231, 10, 1)))
        ' With Nothing as the date, no date bound applies. Leaving out the earlier reservation,
        ' today's three lines count and billed's still does not: 3.
        Assert.Equal(3, Reservation_lineManager.CountByCourseReservationOfPreDate(course, earlier.Reservation_id, Nothing))
        ' Within today's reservation, a line counts if it starts before the time, or at that time
        ' with a smaller id. With lines(3)'s id, the 09:00 line and lines(2) count, giving 2. One
        ' id higher also takes lines(3), giving 3. At 09:00 with the fifth line's id nothing
        ' starts earlier, giving 0.
        Assert.Equal(2, Reservation_lineManager.CountByCourseReservationOfPreDateTime(course, today.Reservation_id, "10:00", lines(3).Reservation_line_id))
        Assert.Equal(3, Reservation_lineManager.CountByCourseReservationOfPreDateTime(course, today.Reservation_id, "10:00", lines(3).Reservation_line_id + 1))
        Assert.Equal(0, Reservation_lineManager.CountByCourseReservationOfPreDateTime(course, today.Reservation_id, "09:00", lines(4).Reservation_line_id))
    End Sub

    <Fact>
    Public Sub VideoChatBookingsAreCounted()
        ' Clears actions of earlier runs by name, which also removes the second action this test
        ' leaves behind.
        ActionsManager.DeleteByWhere("actions_name = 'video t2'")
        Dim video As New Business.Actions With {.Actions_id = ActionsManager.GetNewID(), .Actions_name = "video t2", .Video_chat_flag = True}
        ActionsManager.Insert(video)
        ' This action is inserted without the flag and given it by Update, so the listing below
        ' also checks that Update writes Video_chat_flag.
        Dim other As New Business.Actions With {.Actions_id = ActionsManager.GetNewID(), .Actions_name = "video t2"}
        ActionsManager.Insert(other)
        other.Video_chat_flag = True
        ActionsManager.Update(other)
        Assert.Equal({video.Actions_id, other.Actions_id}, ActionsManager.GetVideoChatActionID().Where(Function(a) a.Actions_name = "video t2").Select(Function(a) a.Actions_id).OrderBy(Function(i) i))
        Dim patient As Integer = NewPatient("Video", "Hanako")
        ' CountVideoChatToday is expected to find the line, so the reservation is made for the
        ' current date.
        Dim r As Business.Reservation = NewReservation(patient, Date.Today)
        NewLine(r, 200220, "10:00", "10:30")
        ' A line without an action is not a video-chat booking; both counts stay 0 until a line
        ' gets the video action.
        Assert.Equal(0, Reservation_lineManager.CountVideoChat(r.Reservation_id))
        Assert.Equal(0, Reservation_lineManager.CountVideoChatToday(patient))
        Dim l As Business.Reservation_line = NewLine(r, 200220, "11:00", "11:30")
        l.Actions_id = video.Actions_id
        Reservation_lineManager.Update(l)
        Assert.Equal(1, Reservation_lineManager.CountVideoChat(r.Reservation_id))
        Assert.Equal(1, Reservation_lineManager.CountVideoChatToday(patient))
        ActionsManager.Delete(video.Actions_id)
    End Sub

    <Fact>
    Public Sub StartViewAddsTheStartTimeToTheDay()
        Dim r As Business.Reservation = NewReservation(200011, New Date(2231, 10, 20))
        NewLine(r, 200230, "13:45", "14:00")
        ' This line has empty start and end text.
        NewLine(r, 200230, "", "")
        ' Ordered by start date, the empty-time line gives the bare day and the 13:45 line gives
        ' the day plus 13:45. The view therefore adds a start time to the date only when the line
        ' has one.
        Dim starts = Reservation_start_viewManager.GetByWhere("reservation_id = " & r.Reservation_id & " ORDER BY reservation_start_date").Select(Function(x) x.Reservation_start_date).ToArray()
        Assert.Equal({New Date(2231, 10, 20), New Date(2231, 10, 20, 13, 45, 0)}, starts)
    End Sub

End Class
