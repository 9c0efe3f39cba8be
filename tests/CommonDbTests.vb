''' <summary>
''' The common database through DataHandlerCommon: chart numbering, point history and visit history
''' shared by the clinics (the example's data layer points it at the same PostgreSQL database).
''' </summary>
Public Class CommonDbTests
    Inherits DbTest

    ''' <summary>
    ''' Every common row these helpers create is tagged with this base id, and it is passed to the
    ''' queries that filter or exclude by base.
    ''' </summary>
    Private Const Base As Integer = 100001

    ''' <summary>
    ''' The chart-number jobs read Cache.Clinic, the clinic of the current base: it gets these settings.
    ''' </summary>
    Private Shared Sub UseClinic(ByVal digits As Integer, ByVal initial As Integer)
        ' The clinic of the current base is inserted if missing, otherwise updated with the new
        ' digits and initial number.
        Dim clinic As Business.Clinic = ClinicManager.GetByBaseId(Cache.CurrentBaseID())
        If clinic Is Nothing Then
            clinic = New Business.Clinic With {.Clinic_id = ClinicManager.GetNewID(), .Base_id = Cache.CurrentBaseID(), .Clinic_name = "T1",
                .Medical_no_digits = digits, .Initial_medical_no = initial}
            ClinicManager.Insert(clinic)
        Else
            clinic.Medical_no_digits = digits
            clinic.Initial_medical_no = initial
            ClinicManager.Update(clinic)
        End If
        ' Without this Invalidate, Cache.Clinic could still hold the previous digits and initial
        ' number, and the numbering below would use them.
        Cache.Invalidate(Domains.Clinic)
    End Sub

    ''' <summary>
    ''' Inserts a numbering row under Base with the given medical number and state; state defaults
    ''' to Fixed.
    ''' </summary>
    Private Shared Function Number(ByVal medicalNo As String, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Business.Patient_numbering_common
        Dim row As New Business.Patient_numbering_common With {.Patient_id = Patient_numbering_commonManager.GetNewID(), .Medical_no = medicalNo, .Base_id = Base, .Data_state = state}
        Patient_numbering_commonManager.Insert(row)
        Return row
    End Function

    Private Shared Sub ClearNumbers()
        ' Every numbering row with a non-empty medical number is removed, whatever its base. Rows
        ' with an empty number stay.
        Patient_numbering_commonManager.DeleteByWhere("medical_no <> ''")
    End Sub

    ''' <summary>
    ''' Stores a point history row of the test base; point_all is the sum the sale would give.
    ''' </summary>
    Private Shared Function Store(ByVal history As Business.Point_history) As Business.Point_history
        ' The id and Base are always set here, so callers fill in only the point fields.
        history.Point_history_id = Point_history_commonManager.GetNewID()
        history.Base_id = Base
        ' Point_all is cash + introduce + birthmonth − appropriation; Point_regulation and
        ' Point_card are not part of the sum. For example, appropriation 50 alone gives −50.
        history.Point_all = history.Point_cash + history.Point_introduce + history.Point_birthmonth - history.Point_appropriation
        Point_history_commonManager.Insert(history)
        Return history
    End Function

    Private Shared Function NewPatientId() As Integer
        ' The id only keeps one test's rows apart from another's; no patient row is inserted.
        Return PatientManager.GetNewID()
    End Function

    Private Shared Function Visit(ByVal patientId As Integer, ByVal day As Date, ByVal time As String, ByVal accountId As Integer) As Business.Visit_history_common
        Dim row As New Business.Visit_history_common With {.Visit_history_id = Visit_history_commonManager.GetNewID(), .Patient_id = patientId,
            .Visit_date = day, .Visit_time = time, .Account_id = accountId, .Base_id = Base}
        Visit_history_commonManager.Insert(row)
        Return row
    End Function

    <Fact>
    Public Sub NumberingRowIsStoredReadUpdatedAndDeleted()
        ' The GUID makes the medical number unique, so CountByMedicalNo sees only this row.
        Dim medicalNo As String = "T1-" & Guid.NewGuid().ToString("N")
        Dim row As Business.Patient_numbering_common = Number(medicalNo)
        Dim where As String = "patient_id = " & row.Patient_id
        ' Base_id is compared as a string because the array also holds the String medical number.
        Assert.Equal({medicalNo, Base.ToString()}, {Patient_numbering_commonManager.GetByPrimaryKey(row.Patient_id).Medical_no, Patient_numbering_commonManager.GetByPrimaryKey(row.Patient_id).Base_id.ToString()})
        Assert.Equal(medicalNo, Assert.Single(Patient_numbering_commonManager.GetByWhere(where)).Medical_no)
        Assert.Equal(medicalNo, DirectCast(Patient_numbering_commonManager.GetTableByWhere(where).Rows(0), Schema.Patient_numbering_commonRow).Medical_no)
        Assert.Equal(1, Patient_numbering_commonManager.CountByMedicalNo(medicalNo))

        row.Medical_no = medicalNo & "x"
        Patient_numbering_commonManager.Update(row)
        Assert.Equal(medicalNo & "x", Patient_numbering_commonManager.GetByPrimaryKey(row.Patient_id).Medical_no)
        ' Setting Deleted through Update hides the row from GetByPrimaryKey, which returns
        ' Nothing, and from CountByMedicalNo. Delete then removes it, so nothing matches the where
        ' clause.
        row.Data_state = Enums.DataState.Deleted
        Patient_numbering_commonManager.Update(row)
        Assert.Null(Patient_numbering_commonManager.GetByPrimaryKey(row.Patient_id))
        Assert.Equal(0, Patient_numbering_commonManager.CountByMedicalNo(medicalNo & "x"))
        Patient_numbering_commonManager.Delete(row.Patient_id)
        Assert.Equal(0, Patient_numbering_commonManager.CountByWhere(where))
    End Sub

    <Fact>
    Public Sub CommonNewMedicalNoIsTheHighestLiveNumberPlusOneWithOrWithoutTheDate()
        UseClinic(8, 501)
        ClearNumbers()
        ' With no numbers stored, the result is the clinic's initial number padded to the digit
        ' count: 501 becomes 00000501.
        Assert.Equal("00000501", Patient_numbering_commonManager.GetNewMedicalNo())
        Number("00000123")
        Number("00000900", Enums.DataState.Deleted)
        Number("")
        ' With no argument, only the live, non-empty number is counted: 1 of the three rows.
        Assert.Equal(1, Patient_numbering_commonManager.CountByMedicalNo())
        ' The result is 123 + 1, padded to 00000124. The Deleted 900 is ignored although it is
        ' higher, and the initial 501 no longer applies once a live number exists.
        Assert.Equal("00000124", Patient_numbering_commonManager.GetNewMedicalNo())
        Number("99999999")
        ' 99999999 fills all eight digits, so the next number cannot fit and ApplicationException
        ' is thrown.
        Assert.Throws(Of ApplicationException)(Function() Patient_numbering_commonManager.GetNewMedicalNo())

        ' The year comes from Cache.CurrentTimeStamp, the same clock the numbering uses, so the
        ' prefix matches.
        Dim now As Date = Cache.CurrentTimeStamp()
        ClearNumbers()
        ' The YY form is the two-digit year plus a six-digit counter starting at 1. The initial
        ' 501 plays no part here, and stored 000041 leads to 000042.
        Assert.Equal(now.ToString("yy") & "000001", Patient_numbering_commonManager.GetNewMedicalNoYY())
        Number(now.ToString("yy") & "000041")
        Assert.Equal(now.ToString("yy") & "000042", Patient_numbering_commonManager.GetNewMedicalNoYY())

        ClearNumbers()
        ' The YYMMDD form is the date plus a two-digit counter: 07 leads to 08.
        Assert.Equal(now.ToString("yyMMdd") & "01", Patient_numbering_commonManager.GetNewMedicalNoYYMMDD())
        Number(now.ToString("yyMMdd") & "07")
        Assert.Equal(now.ToString("yyMMdd") & "08", Patient_numbering_commonManager.GetNewMedicalNoYYMMDD())
        ' Clearing again keeps these numbers out of other tests that count medical numbers.
        ClearNumbers()
    End Sub

    <Fact>
    Public Sub CommonNewMedicalNoWithAHeaderCountsAfterTheHeaderAndYear()
        UseClinic(8, 1)
        Dim yy As String = Cache.CurrentTimeStamp().ToString("yy")
        ClearNumbers()
        ' The header K, the two-digit year and a five-digit counter make eight characters. The J
        ' row is ignored when counting for K.
        Assert.Equal("K" & yy & "00001", Patient_numbering_commonManager.GetNewMedicalNoCharYY("K"))
        Number("K" & yy & "00041")
        Number("J" & yy & "00050")
        Assert.Equal("K" & yy & "00042", Patient_numbering_commonManager.GetNewMedicalNoCharYY("K"))

        ClearNumbers()
        ' Without the year, K is followed by seven digits. K9999999 leaves no room, so the next
        ' call throws.
        Assert.Equal("K0000001", Patient_numbering_commonManager.GetNewMedicalNoChar("K"))
        Number("K0000041")
        Number("J0000050")
        Assert.Equal("K0000042", Patient_numbering_commonManager.GetNewMedicalNoChar("K"))
        Number("K9999999")
        Assert.Throws(Of ApplicationException)(Function() Patient_numbering_commonManager.GetNewMedicalNoChar("K"))
        ClearNumbers()
    End Sub

    <Fact>
    Public Sub PointHistoryIsStoredAndListedByPatientInDateOrder()
        Dim id As Integer = NewPatientId()
        ' The apostrophe in the remark checks that quotes survive storage. Point_all comes out 100
        ' from the cash alone.
        Dim later As Business.Point_history = Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/2/2024#, .Point_time = "09:00", .Point_cash = 100, .Remarks = "it's"})
        Dim earlier As Business.Point_history = Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Regulation, .Point_date = #6/1/2024#, .Point_time = "18:00", .Point_regulation = 5})
        Dim read As Business.Point_history = Point_history_commonManager.GetByPrimaryKey(later.Point_history_id)
        Assert.Equal({"Account", "2024/06/02", "09:00", "100", "100", "it's"}, {read.Point_kbn.ToString(), read.Point_date.ToString("yyyy/MM/dd"), read.Point_time, read.Point_cash.ToString(), read.Point_all.ToString(), read.Remarks})
        ' Rows are listed by date and then time, so the 6/1 row comes first although it was stored
        ' second.
        Assert.Equal({earlier.Point_history_id, later.Point_history_id}, Point_history_commonManager.GetByPatientId(id).Select(Function(h) h.Point_history_id).ToArray())
        ' Given a date, only rows after it are listed; the 6/1 row is left out.
        Assert.Equal({later.Point_history_id}, Point_history_commonManager.GetByPatientId(id, #6/1/2024#).Select(Function(h) h.Point_history_id).ToArray())
        Assert.Equal(2, Point_history_commonManager.GetTableByWhere("patient_id = " & id).Rows.Count)

        later.Point_cash = 150
        Point_history_commonManager.Update(later)
        Assert.Equal(150D, Point_history_commonManager.GetByPrimaryKey(later.Point_history_id).Point_cash)
        ' The first argument is a row id to leave out: 0 excludes nothing, while passing later's
        ' own id means the row does not count itself.
        Assert.Equal(1, Point_history_commonManager.CountByPointDateTime(0, id, #6/2/2024#, "09:00"))
        Assert.Equal(0, Point_history_commonManager.CountByPointDateTime(later.Point_history_id, id, #6/2/2024#, "09:00"))
        Point_history_commonManager.Delete(earlier.Point_history_id)
        Assert.Equal(1, Point_history_commonManager.CountByWhere("patient_id = " & id))
    End Sub

    <Fact>
    Public Sub PointBalanceSumsEarlierRowsLeavingOutTheSaleBeingEdited()
        Dim id As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        ' The rows are: 6/1 10:00 +100; 6/2 10:00 +20 for the sale; 6/2 12:00 −50.
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/1/2024#, .Point_time = "10:00", .Point_cash = 100})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/2/2024#, .Point_time = "10:00", .Point_cash = 20, .Account_id = sale})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/2/2024#, .Point_time = "12:00", .Point_appropriation = 50})
        ' With no limit the balance is 100 + 20 − 50 = 70.
        Assert.Equal(70D, Point_history_commonManager.GetPointBalance(id))
        ' With a date alone, only rows before that day count: 100.
        Assert.Equal(100D, Point_history_commonManager.GetPointBalance(id, #6/2/2024#))
        ' With 6/2 11:00, rows before that moment count: 100 + 20 = 120.
        Assert.Equal(120D, Point_history_commonManager.GetPointBalance(id, #6/2/2024#, "11:00"))
        ' Base and sale leave out that sale's own row, giving 100. With another base the sale id
        ' does not match, so the balance stays at 120.
        Assert.Equal(100D, Point_history_commonManager.GetPointBalance(id, #6/2/2024#, "11:00", Base, sale))
        Assert.Equal(120D, Point_history_commonManager.GetPointBalance(id, #6/2/2024#, "11:00", Base + 1, sale))

        ' The logical delete removes the sale's +20 from every balance: 100 − 50 = 50. A patient
        ' with no rows has a balance of 0.
        Point_history_commonManager.LogicalDeleteByAccountId(Base, sale, Now, 1)
        Assert.Equal(50D, Point_history_commonManager.GetPointBalance(id))
        Assert.Equal(0D, Point_history_commonManager.GetPointBalance(NewPatientId()))
    End Sub

    <Fact>
    Public Sub PreviousAndNextRowsAreTheNearestAroundTheDateAndTime()
        Dim id As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        ' The rows are first at 6/1 10:00, edited at 6/1 11:00 for the sale, and last at 6/3
        ' 09:00.
        Dim first As Business.Point_history = Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/1/2024#, .Point_time = "10:00", .Point_cash = 1})
        Dim edited As Business.Point_history = Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/1/2024#, .Point_time = "11:00", .Point_cash = 2, .Account_id = sale})
        Dim last As Business.Point_history = Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/3/2024#, .Point_time = "09:00", .Point_cash = 3})

        ' The previous row before 6/1 12:00 is edited. Passing its base and sale skips it, giving
        ' first.
        Assert.Equal(edited.Point_history_id, Point_history_commonManager.GetByPreviousData(0, 0, id, #6/1/2024#, "12:00").Point_history_id)
        Assert.Equal(first.Point_history_id, Point_history_commonManager.GetByPreviousData(Base, sale, id, #6/1/2024#, "12:00").Point_history_id)
        ' With 6/3 and an empty time, rows before that whole day count, so edited. With no date,
        ' the latest row overall is returned.
        Assert.Equal(edited.Point_history_id, Point_history_commonManager.GetByPreviousData(0, 0, id, #6/3/2024#, "").Point_history_id)
        Assert.Equal(last.Point_history_id, Point_history_commonManager.GetByPreviousData(0, 0, id, Nothing, "").Point_history_id)
        ' When nothing comes earlier, an object with id 0 is returned, not Nothing.
        Assert.Equal(0, Point_history_commonManager.GetByPreviousData(0, 0, id, #6/1/2024#, "10:00").Point_history_id)

        ' The next row after 6/1 10:00 is edited, or last when the sale is skipped. With an empty
        ' time the search starts after the whole day; after the final row, id 0 comes back.
        Assert.Equal(edited.Point_history_id, Point_history_commonManager.GetByNextData(0, 0, id, #6/1/2024#, "10:00").Point_history_id)
        Assert.Equal(last.Point_history_id, Point_history_commonManager.GetByNextData(Base, sale, id, #6/1/2024#, "10:00").Point_history_id)
        Assert.Equal(last.Point_history_id, Point_history_commonManager.GetByNextData(0, 0, id, #6/1/2024#, "").Point_history_id)
        Assert.Equal(0, Point_history_commonManager.GetByNextData(0, 0, id, #6/3/2024#, "09:00").Point_history_id)
    End Sub

    <Fact>
    Public Sub AddedPointDatesRunFromTheFirstAfterTheLastExpiryToTheLast()
        Dim id As Integer = NewPatientId()
        ' A patient with no rows gives Date.MinValue for both queries.
        Assert.Equal(Date.MinValue, Point_history_commonManager.GetMaxDateByPatientId(id, #12/31/2024#))
        Assert.Equal(Date.MinValue, Point_history_commonManager.GetMinDateByPatientId(id, #12/31/2024#))
        For Each day As Date In {#1/5/2024#, #1/12/2024#, #1/20/2024#}
            ' Each of these rows adds points on its date through Point_card.
            Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = day, .Point_time = "10:00", .Point_card = 10})
        Next
        ' Two rows take points away: an appropriation on 1/25 and an Expire row on 1/12.
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #1/25/2024#, .Point_time = "10:00", .Point_appropriation = 10})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Expire, .Point_date = #1/12/2024#, .Point_time = "00:00", .Point_appropriation = 20})

        ' The max date is the latest adding row up to the limit. The 1/25 row is only an
        ' appropriation and is not counted. With no limit the result is still 1/20.
        Assert.Equal(#1/20/2024#, Point_history_commonManager.GetMaxDateByPatientId(id, #1/31/2024#))
        Assert.Equal(#1/12/2024#, Point_history_commonManager.GetMaxDateByPatientId(id, #1/19/2024#))
        Assert.Equal(#1/20/2024#, Point_history_commonManager.GetMaxDateByPatientId(id, Nothing))
        ' The min date is the first adding row strictly after the last expiry within the limit. Up
        ' to 1/31, the expiry on 1/12 puts it at 1/20, leaving out the 1/12 row itself.
        Assert.Equal(#1/20/2024#, Point_history_commonManager.GetMinDateByPatientId(id, #1/31/2024#))
        ' Up to 1/11 no expiry has happened yet, so the earliest adding row, 1/5, is returned.
        Assert.Equal(#1/5/2024#, Point_history_commonManager.GetMinDateByPatientId(id, #1/11/2024#))
        ' Up to 1/19 the expiry on 1/12 is within range, but no adding row follows it, so the
        ' result is Date.MinValue.
        Assert.Equal(Date.MinValue, Point_history_commonManager.GetMinDateByPatientId(id, #1/19/2024#))
    End Sub

    <Fact>
    Public Sub BirthMonthPointsAreCountedWithinTheMonth()
        Dim id As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        ' May holds three rows with birthmonth points (5/1 for the sale, 5/20, and 5/31 of
        ' BirthMonth kind), plus a cash-only row on 5/21; the 6/1 row falls outside the month.
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #5/1/2024#, .Point_time = "10:00", .Point_birthmonth = 50, .Account_id = sale})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #5/20/2024#, .Point_time = "10:00", .Point_birthmonth = 50, .Account_id = AccountManager.GetNewID()})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #5/21/2024#, .Point_time = "10:00", .Point_cash = 50})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.Account, .Point_date = #6/1/2024#, .Point_time = "10:00", .Point_birthmonth = 50})
        Store(New Business.Point_history With {.Patient_id = id, .Point_kbn = Enums.PointKbn.BirthMonth, .Point_date = #5/31/2024#, .Point_time = "10:00", .Point_birthmonth = 50})

        ' Only two of the three May birthmonth rows are counted. Leaving out the sale drops the
        ' count to 1, and the extra True argument gives the same 1 here.
        Assert.Equal(2, Point_history_commonManager.GetBirthmonthPointCount(id, "2024/05", Base, 0))
        Assert.Equal(1, Point_history_commonManager.GetBirthmonthPointCount(id, "2024/05", Base, sale))
        Assert.Equal(1, Point_history_commonManager.GetBirthmonthPointCount(id, "2024/05", Base, sale, True))
        ' CountByKbnDate finds the BirthMonth-kind row by kind and date.
        Assert.Equal(1, Point_history_commonManager.CountByKbnDate(id, Enums.PointKbn.BirthMonth, #5/31/2024#))
    End Sub

    <Fact>
    Public Sub IntroducePointIsUsedOnceTheIntroducerHasALaterRow()
        Dim introducer As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        ' With no introduce row for the sale, the point is unused.
        Assert.False(Point_history_commonManager.IsIntroducePointUse(Base, sale))
        Store(New Business.Point_history With {.Patient_id = introducer, .Point_kbn = Enums.PointKbn.Introduce, .Point_date = #7/1/2024#, .Point_time = "10:00", .Point_introduce = 300, .Account_id = sale})
        ' The introduce row alone is not enough: the introducer has no later row yet.
        Assert.False(Point_history_commonManager.IsIntroducePointUse(Base, sale))
        Store(New Business.Point_history With {.Patient_id = introducer, .Point_kbn = Enums.PointKbn.Account, .Point_date = #7/1/2024#, .Point_time = "10:30", .Point_appropriation = 100})
        ' A later row of the introducer, even of another kind and without an account id, turns the
        ' result True.
        Assert.True(Point_history_commonManager.IsIntroducePointUse(Base, sale))
    End Sub

    <Fact>
    Public Sub VisitHistoryIsListedByPatientAndFoundAndDeletedBySale()
        Dim id As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        Dim later As Business.Visit_history_common = Visit(id, #8/2/2024#, "09:00", sale)
        Dim earlier As Business.Visit_history_common = Visit(id, #8/1/2024#, "15:00", 0)
        Dim read As Business.Visit_history_common = Visit_history_commonManager.GetByPrimaryKey(later.Visit_history_id)
        ' The date, the time and the sale id are read back as stored.
        Assert.Equal({"2024/08/02", "09:00", sale.ToString()}, {read.Visit_date.ToString("yyyy/MM/dd"), read.Visit_time, read.Account_id.ToString()})
        ' Visits are listed by date ascending, so the 8/1 visit stored second comes first.
        Assert.Equal({earlier.Visit_history_id, later.Visit_history_id}, Visit_history_commonManager.GetByPatientId(id).Select(Function(v) v.Visit_history_id).ToArray())
        Assert.Equal(later.Visit_history_id, Visit_history_commonManager.GetByAccountId(Base, sale).Visit_history_id)
        Assert.Equal(2, Visit_history_commonManager.GetTableByWhere("patient_id = " & id).Rows.Count)
        ' The limit is inclusive: MinValue imposes none, giving 8/2, while 8/1 caps the result at
        ' 8/1.
        Assert.Equal(#8/2/2024#, Visit_history_commonManager.GetMaxDateByPatientId(id, Date.MinValue))
        Assert.Equal(#8/1/2024#, Visit_history_commonManager.GetMaxDateByPatientId(id, #8/1/2024#))

        earlier.Visit_time = "16:00"
        Visit_history_commonManager.Update(earlier)
        Assert.Equal("16:00", Visit_history_commonManager.GetByPrimaryKey(earlier.Visit_history_id).Visit_time)
        ' The logical delete by base and sale hides the 8/2 visit from GetByAccountId and from the
        ' max date, which falls back to 8/1. Deleting the last visit leaves Date.MinValue.
        Visit_history_commonManager.LogicalDeleteByAccountId(Base, sale, Now, 1)
        Assert.Null(Visit_history_commonManager.GetByAccountId(Base, sale))
        Assert.Equal(#8/1/2024#, Visit_history_commonManager.GetMaxDateByPatientId(id, Date.MinValue))
        Visit_history_commonManager.Delete(earlier.Visit_history_id)
        Assert.Equal(Date.MinValue, Visit_history_commonManager.GetMaxDateByPatientId(id, Date.MinValue))
    End Sub

    <Fact>
    Public Sub IntroducePointIsUsedWhenAnyOfTheSalesReferralsHasALaterRow()
        Dim used As Integer = NewPatientId()
        Dim unused As Integer = NewPatientId()
        Dim sale As Integer = AccountManager.GetNewID()
        ' Both patients were referred through the same sale, but only one of them later has a row
        ' of their own.
        Store(New Business.Point_history With {.Patient_id = used, .Point_kbn = Enums.PointKbn.Introduce, .Point_date = #7/1/2024#, .Point_time = "10:00", .Point_introduce = 300, .Account_id = sale})
        Store(New Business.Point_history With {.Patient_id = unused, .Point_kbn = Enums.PointKbn.Introduce, .Point_date = #7/1/2024#, .Point_time = "10:00", .Point_introduce = 300, .Account_id = sale})
        Store(New Business.Point_history With {.Patient_id = used, .Point_kbn = Enums.PointKbn.Account, .Point_date = #7/2/2024#, .Point_time = "10:00", .Point_appropriation = 100})
        ' One referral with a later row is enough for the sale's introduce point to count as used.
        Assert.True(Point_history_commonManager.IsIntroducePointUse(Base, sale))
    End Sub

End Class
