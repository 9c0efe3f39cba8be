''' <summary>
''' Patients through PatientManager (stored, read, listed, updated, deleted; chart numbers, the
''' previous advertisement and discount, the age) and the profile kept beside them (anamnesis,
''' cyrolix, the list view), against PostgreSQL.
''' </summary>
Public Class PatientTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts a patient with a fresh id and returns it. The shared last name is what the list-view
    ''' test expects back.
    ''' </summary>
    Private Shared Function NewPatient(Optional ByVal medicalNo As String = Nothing, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Business.Patient
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Medical_no = medicalNo, .Last_name = "患者", .First_name = "T1", .Data_state = state}
        PatientManager.Insert(patient)
        Return patient
    End Function

    ''' <summary>
    ''' The chart-number jobs read Cache.Clinic, the clinic of the current base: it gets these settings.
    ''' </summary>
    Private Shared Sub UseClinic(ByVal digits As Integer, ByVal initial As Integer)
        ' Creates or updates the clinic of the current base with the given digit count and initial
        ' number.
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
        ' Without this, cached clinic settings from earlier tests would still decide the number
        ' format.
        Cache.Invalidate(Domains.Clinic)
    End Sub

    ''' <summary>
    ''' A clinic numbers all its patients one way, so the numbers other tests gave are cleared first.
    ''' </summary>
    Private Shared Sub ClearMedicalNos()
        ' Only non-empty numbers are removed; patients with an empty or null number stay.
        PatientManager.DeleteByWhere("medical_no <> ''")
    End Sub

    Private Shared Sub Run(ByVal sql As String, ByVal ParamArray values() As Object)
        ' Each value is turned into SQL text by Utility.ToSqlValue, dropped into its placeholder,
        ' and the statement is run through DataHandler.Insert. This is how rows are written to
        ' tables that have no Manager call here.
        DataHandler.Insert(String.Format(sql, values.Select(Function(v) Utility.ToSqlValue(v)).ToArray()))
    End Sub

    <Fact>
    Public Sub StoredPatientReadsBackByKeyInListsAndInTypedRows()
        ' Values chosen to survive the round trip: an apostrophe and a backslash in the names, a
        ' leap-day birth date, a decimal height and a time with seconds.
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Medical_no = "T1-" & Guid.NewGuid().ToString("N"),
            .Last_name = "O'Hara", .First_name = "C:\花子", .Marriage_flag = True, .Sex_kbn = Enums.Sex.Woman, .Birth_date = #2/29/1980#,
            .Height = 158.5D, .Blood_abway_kbn = Enums.BloodAbway.AB, .First_visit_date = #3/5/2024 9:05:07 AM#, .Advertise_id = 7}
        PatientManager.Insert(patient)

        Dim read As Business.Patient = PatientManager.GetByPrimaryKey(patient.Patient_id)
        ' Fields never set come back as defaults: an empty string for the mail address, False for
        ' the death flag and the minimum date.
        Assert.Equal({"O'Hara", "C:\花子", "True", "Woman", "1980/02/29", "158.5", "AB", "2024/03/05 09:05:07", "7", "", "False", "0001/01/01"},
            {read.Last_name, read.First_name, read.Marriage_flag.ToString(), read.Sex_kbn.ToString(), read.Birth_date.ToString("yyyy/MM/dd"), read.Height.ToString(),
             read.Blood_abway_kbn.ToString(), read.First_visit_date.ToString("yyyy/MM/dd HH:mm:ss"), read.Advertise_id.ToString(), read.Mail_mobile,
             read.Death_flag.ToString(), read.Death_date.ToString("yyyy/MM/dd")})

        Dim where As String = "patient_id = " & patient.Patient_id
        Assert.Equal("C:\花子", Assert.Single(PatientManager.GetByWhere(where)).First_name)
        Assert.Contains(PatientManager.GetAll(), Function(p) p.Patient_id = patient.Patient_id)
        Assert.Equal(1, PatientManager.CountByWhere(where))

        ' The typed tables must carry the same values as the business object, for both the
        ' filtered and the full read.
        Dim first As Schema.PatientTable = PatientManager.GetTableByWhere(where)
        Dim second As Schema.PatientTable = PatientManager.GetTable()
        Assert.Equal(1, first.Count)
        Assert.Equal({"O'Hara", "C:\花子", "True", "158.5"}, {first(0).Last_name, first(0).First_name, first(0).Marriage_flag.ToString(), first(0).Height.ToString()})
        Assert.Equal("O'Hara", second.Cast(Of Schema.PatientRow)().Single(Function(r) r.Patient_id = patient.Patient_id).Last_name)
    End Sub

    <Fact>
    Public Sub UpdateRewritesTheRowAndTheDeletedStateHidesItUntilItIsRemoved()
        Dim patient As Business.Patient = NewPatient("T1-" & Guid.NewGuid().ToString("N"))
        Dim where As String = "patient_id = " & patient.Patient_id
        patient.Last_name = "変更"
        patient.Smoking_flag = True
        patient.Weight = 60.25D
        PatientManager.Update(patient)
        Dim read As Business.Patient = PatientManager.GetByPrimaryKey(patient.Patient_id)
        Assert.Equal({"変更", "True", "60.25"}, {read.Last_name, read.Smoking_flag.ToString(), read.Weight.ToString()})

        ' The live count is taken before the soft delete so the drop by one can be checked.
        Dim count As Integer = PatientManager.CountAll()
        patient.Data_state = Enums.DataState.Deleted
        PatientManager.Update(patient)
        ' After the state is set to deleted, every live read hides the patient and CountAll drops
        ' by one. CountByWhere still counts the row.
        Assert.Null(PatientManager.GetByPrimaryKey(patient.Patient_id))
        Assert.Null(PatientManager.GetByMedicalNo(patient.Medical_no))
        Assert.DoesNotContain(PatientManager.GetAll(), Function(p) p.Patient_id = patient.Patient_id)
        Assert.DoesNotContain(PatientManager.GetTable().Cast(Of Schema.PatientRow)(), Function(r) r.Patient_id = patient.Patient_id)
        Assert.Equal(count - 1, PatientManager.CountAll())
        Assert.Equal(1, PatientManager.CountByWhere(where))

        ' Only Delete removes the row itself.
        PatientManager.Delete(patient.Patient_id)
        Assert.Equal(0, PatientManager.CountByWhere(where))
    End Sub

    <Fact>
    Public Sub PatientsAreFoundByMedicalNoAndByIntroducer()
        Dim medicalNo As String = "T1-" & Guid.NewGuid().ToString("N")
        Dim introducer As Business.Patient = NewPatient(medicalNo)
        ' A second, deleted patient with the same number. The live reads skip it, while
        ' SelectSameMedicalNo with a raw filter returns both.
        NewPatient(medicalNo, Enums.DataState.Deleted)
        Assert.Equal(introducer.Patient_id, PatientManager.GetByMedicalNo(medicalNo).Patient_id)
        Assert.Null(PatientManager.GetByMedicalNo(medicalNo & "x"))
        Assert.Equal(1, PatientManager.CountByMedicalNo(medicalNo))
        Assert.Equal(2, PatientManager.SelectSameMedicalNo(String.Format("medical_no = '{0}'", medicalNo)).Count)

        Dim introduced As New List(Of Integer)
        For i As Integer = 1 To 2
            Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Introduce_id = introducer.Patient_id}
            PatientManager.Insert(patient)
            introduced.Add(patient.Patient_id)
        Next
        ' The introduced patients come back in the order they were inserted.
        Assert.Equal(introduced.ToArray(), PatientManager.GetByIntroduce(introducer.Patient_id).Select(Function(p) p.Patient_id).ToArray())

        ' Gives the introduced patient the same medical number, so two live patients now share it.
        PatientManager.UpdateSamePatient(introduced(0), medicalNo)
        Assert.Equal(2, PatientManager.CountByMedicalNo(medicalNo))
    End Sub

    <Fact>
    Public Sub NewMedicalNoIsTheHighestLiveNumberPlusOnePaddedToTheClinicDigits()
        ClinicManager.DeleteByWhere("base_id = " & Cache.CurrentBaseID())
        Cache.Invalidate(Domains.Clinic)
        ' With no clinic for the current base, there is no format to follow, and GetNewMedicalNo
        ' throws.
        Assert.Throws(Of Exception)(Function() PatientManager.GetNewMedicalNo())
        UseClinic(6, 501)
        ClearMedicalNos()
        ' No numbered patients exist yet, so the initial number 501 is padded to six digits.
        Assert.Equal("000501", PatientManager.GetNewMedicalNo())
        NewPatient("000123")
        NewPatient("000100")
        NewPatient("000900", Enums.DataState.Deleted)
        NewPatient("")
        ' The deleted 900 and the empty number are not counted, leaving 123 and 100.
        Assert.Equal(2, PatientManager.CountByMedicalNo())
        ' The highest live number is 123, so the next is 124, even though that is below the
        ' initial 501. The initial applies only when no live number exists.
        Assert.Equal("000124", PatientManager.GetNewMedicalNo())
        NewPatient("999999")
        ' 999999 fills all six digits; 1000000 would need seven, so an ApplicationException is
        ' thrown.
        Assert.Throws(Of ApplicationException)(Function() PatientManager.GetNewMedicalNo())
        ' Cleared again so later tests start with no numbers.
        ClearMedicalNos()
    End Sub

    <Fact>
    Public Sub NewMedicalNoWithTheDateInFrontCountsWithinTheYearOrDay()
        UseClinic(8, 1)
        Dim now As Date = Cache.CurrentTimeStamp()
        Dim yy As String = now.ToString("yy")
        Dim yymmdd As String = now.ToString("yyMMdd")
        ClearMedicalNos()
        ' Eight digits split as two for the year and six for the counter; with no numbers, the
        ' counter starts at 000001.
        Assert.Equal(yy & "000001", PatientManager.GetNewMedicalNoYY())
        NewPatient(yy & "000041")
        ' A number under next year's prefix (wrapping past 99) is higher but ignored, so the
        ' counter only goes from 41 to 42 within this year.
        NewPatient(((CInt(yy) + 1) Mod 100).ToString("00") & "000050")
        Assert.Equal(yy & "000042", PatientManager.GetNewMedicalNoYY())

        ClearMedicalNos()
        ' Six date digits plus a two-digit counter: 01 when none exist, and 07 leads to 08.
        Assert.Equal(yymmdd & "01", PatientManager.GetNewMedicalNoYYMMDD())
        NewPatient(yymmdd & "07")
        Assert.Equal(yymmdd & "08", PatientManager.GetNewMedicalNoYYMMDD())
        ClearMedicalNos()
    End Sub

    <Fact>
    Public Sub NewMedicalNoWithAHeaderCountsAfterTheHeaderAndYear()
        UseClinic(8, 1)
        Dim yy As String = Cache.CurrentTimeStamp().ToString("yy")
        ClearMedicalNos()
        ' Header, year and a five-digit counter make eight characters. Numbers under another
        ' header (J) are not counted.
        Assert.Equal("K" & yy & "00001", PatientManager.GetNewMedicalNoCharYY("K"))
        NewPatient("K" & yy & "00041")
        NewPatient("J" & yy & "00050")
        Assert.Equal("K" & yy & "00042", PatientManager.GetNewMedicalNoCharYY("K"))
        NewPatient("K" & yy & "99999")
        ' K with the year and 99999 exhausts the five digits, so an ApplicationException is
        ' thrown.
        Assert.Throws(Of ApplicationException)(Function() PatientManager.GetNewMedicalNoCharYY("K"))

        ClearMedicalNos()
        ' Without the year, the header is followed by a seven-digit counter.
        Assert.Equal("K0000001", PatientManager.GetNewMedicalNoChar("K"))
        NewPatient("K0000041")
        NewPatient("J0000050")
        Assert.Equal("K0000042", PatientManager.GetNewMedicalNoChar("K"))
        NewPatient("K9999999")
        Assert.Throws(Of ApplicationException)(Function() PatientManager.GetNewMedicalNoChar("K"))
        ClearMedicalNos()
    End Sub

    <Fact>
    Public Sub PreviousAdvertiseIdIsTheLatestEarlierContactReservationOrPaymentElseThePatients()
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Advertise_id = 11}
        PatientManager.Insert(patient)
        Dim id As Integer = patient.Patient_id
        Dim day As Date = #5/10/2191#
        ' With no contact, reservation or payment, the patient's own advertisement id is returned.
        Assert.Equal(11, PatientManager.GetPreviousAdvertiseId(id, day, "12:00"))

        Const contact As String = "INSERT INTO contact (contact_id, patient_id, contact_date, contact_time, advertise_id, data_state) VALUES ({0}, {1}, {2}, {3}, {4}, {5})"
        Run(contact, ContactManager.GetNewID(), id, day.AddDays(-5), "09:00", 12, 0)
        ' A contact five days earlier is used once it exists.
        Assert.Equal(12, PatientManager.GetPreviousAdvertiseId(id, day, "12:00"))
        Run("INSERT INTO reservation (reservation_id, patient_id, reservation_date, advertise_id, data_state) VALUES ({0}, {1}, {2}, {3}, {4})",
            ReservationManager.GetNewID(), id, day, 13, 0)
        ' A reservation on the day itself, which has no time, overtakes the older contact.
        Assert.Equal(13, PatientManager.GetPreviousAdvertiseId(id, day, "12:00"))
        Const account As String = "INSERT INTO account (account_id, patient_id, pay_date, pay_time, advertise_id, data_state) VALUES ({0}, {1}, {2}, {3}, {4}, {5})"
        Run(account, AccountManager.GetNewID(), id, day, "11:00", 14, 0)
        ' A payment on the day at 11:00 is earlier than 12:00 and newer than the reservation.
        Assert.Equal(14, PatientManager.GetPreviousAdvertiseId(id, day, "12:00"))

        Run(contact, ContactManager.GetNewID(), id, day, "12:00", 15, 0)
        Run(contact, ContactManager.GetNewID(), id, day, "11:30", 16, 9)
        Run(account, AccountManager.GetNewID(), id, day, "11:45", 0, 0)
        Run(account, AccountManager.GetNewID(), id, day.AddDays(1), "08:00", 17, 0)
        ' Still 14: the contact at exactly 12:00 is not earlier, the 11:30 contact has data_state
        ' 9, the 11:45 payment has advertisement 0, and the next day's payment is in the future.
        Assert.Equal(14, PatientManager.GetPreviousAdvertiseId(id, day, "12:00"))
        ' At 10:00 the 11:00 payment is later, so the same-day reservation wins.
        Assert.Equal(13, PatientManager.GetPreviousAdvertiseId(id, day, "10:00"))
    End Sub

    <Fact>
    Public Sub PreviousDiscountIdIsTheLatestEarlierPaymentsElseTheNewestCourses()
        Dim id As Integer = NewPatient().Patient_id
        Dim day As Date = #5/10/2191#
        ' Neither payments nor courses exist, so the result is 0.
        Assert.Equal(0, PatientManager.GetPreviousDiscountId(id, day, "12:00"))

        Const course As String = "INSERT INTO course (course_id, patient_id, discount_id, data_state) VALUES ({0}, {1}, {2}, {3})"
        Run(course, CourseManager.GetNewID(), id, 21, 0)
        Run(course, CourseManager.GetNewID(), id, 22, 0)
        Run(course, CourseManager.GetNewID(), id, 23, 9)
        ' The newest live course wins (22); the course stored with data_state 9 is skipped.
        Assert.Equal(22, PatientManager.GetPreviousDiscountId(id, day, "12:00"))

        Const account As String = "INSERT INTO account (account_id, patient_id, pay_date, pay_time, discount_id, insurance_kbn, data_state) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, 0)"
        Run(account, AccountManager.GetNewID(), id, day.AddDays(-1), "10:00", 31, Enums.InsuranceKbn.SelfPay)
        Run(account, AccountManager.GetNewID(), id, day, "13:00", 32, Enums.InsuranceKbn.SelfPay)
        ' A self-pay payment on the previous day beats the courses. The 13:00 payment is after
        ' 12:00 and is ignored.
        Assert.Equal(31, PatientManager.GetPreviousDiscountId(id, day, "12:00"))
        ' At 14:00 the 13:00 payment is earlier and newer, so it wins.
        Assert.Equal(32, PatientManager.GetPreviousDiscountId(id, day, "14:00"))
    End Sub

    <Fact>
    Public Sub AgeIsCountedFromTheBirthDateElseTheStoredAge()
        Dim born As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Birth_date = #4/1/1980#, .Age = 99}
        PatientManager.Insert(born)
        ' The day before the birthday gives 39, and the birthday itself gives 40.
        Assert.Equal(39, PatientManager.GetAge(born.Patient_id, #3/31/2020#))
        Assert.Equal(40, PatientManager.GetAge(born.Patient_id, #4/1/2020#))
        ' Date.MinValue means the age is counted as of today.
        Assert.Equal(Utility.GetAge(#4/1/1980#, Today), PatientManager.GetAge(born.Patient_id, Date.MinValue))
        ' A reference day before the birth date falls back to the stored Age of 99.
        Assert.Equal(99, PatientManager.GetAge(born.Patient_id, #3/31/1980#))

        Dim unborn As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Age = 33}
        PatientManager.Insert(unborn)
        ' Without a birth date, the stored age is returned. A deleted patient gives 0.
        Assert.Equal(33, PatientManager.GetAge(unborn.Patient_id, #4/1/2020#))
        Assert.Equal(0, PatientManager.GetAge(NewPatient(state:=Enums.DataState.Deleted).Patient_id, #4/1/2020#))
    End Sub

    <Fact>
    Public Sub AnamnesisIsListedByPatientWithoutDeletedRows()
        Dim id As Integer = NewPatient().Patient_id
        ' One fixed and one deleted anamnesis row; only the fixed one should be listed.
        For Each state As Enums.DataState In {Enums.DataState.Fixed, Enums.DataState.Deleted}
            Patient_anamnesisManager.Insert(New Business.Patient_anamnesis With {.Anamnesis_id = Patient_anamnesisManager.GetNewID(), .Patient_id = id,
                .Disease_code = "T1" & CInt(state), .Input_date = #6/1/2024#, .Data_state = state})
        Next
        Dim listed As Business.Patient_anamnesis = Assert.Single(Patient_anamnesisManager.GetByPatientID(id))
        Assert.Equal({"T10", "2024/06/01"}, {listed.Disease_code, listed.Input_date.ToString("yyyy/MM/dd")})

        ' PatientAnamnesisManager is a separate Manager from Patient_anamnesisManager and is
        ' checked through its own update and delete.
        Dim old As New Business.PatientAnamnesis With {.Anamnesis_id = PatientAnamnesisManager.GetNewID(), .Patient_id = id, .Disease_code = "T1A"}
        PatientAnamnesisManager.Insert(old)
        old.Disease_code = "T1B"
        PatientAnamnesisManager.Update(old)
        Assert.Equal("T1B", PatientAnamnesisManager.GetByPrimaryKey(old.Anamnesis_id).Disease_code)
        PatientAnamnesisManager.Delete(old.Anamnesis_id)
        Assert.Null(PatientAnamnesisManager.GetByPrimaryKey(old.Anamnesis_id))
    End Sub

    <Fact>
    Public Sub CyrolixAnswersAreReadByPatient()
        Dim id As Integer = NewPatient().Patient_id
        ' Before any answers are stored, the read returns Nothing.
        Assert.Null(Patient_cyrolixManager.GetByPatientId(id))
        Dim answers As New Business.Patient_cyrolix With {.Patient_cyrolix_id = Patient_cyrolixManager.GetNewID(), .Patient_id = id, .Item_flag2 = True, .Item_flag10 = True}
        Patient_cyrolixManager.Insert(answers)
        Dim read As Business.Patient_cyrolix = Patient_cyrolixManager.GetByPatientId(id)
        ' Flags never set read as False.
        Assert.Equal({False, True, True}, {read.Item_flag1, read.Item_flag2, read.Item_flag10})
    End Sub

    <Fact>
    Public Sub ListViewShowsThePatientWithItsPconnectMembership()
        Dim patient As Business.Patient = NewPatient("T1-" & Guid.NewGuid().ToString("N"))
        ' The membership row lives in its own table; the list view must join it to the patient.
        Patient_pconnectManager.Insert(New Business.Patient_pconnect With {.Patient_pconnect_id = Patient_pconnectManager.GetNewID(), .Patient_id = patient.Patient_id,
            .Member_id = 100417, .Bpass_id = "T1-bpass"})
        Dim listed As Business.Patient_list_view = Assert.Single(Patient_list_viewManager.GetByWhere("patient_id = " & patient.Patient_id))
        Assert.Equal({patient.Medical_no, "患者", "100417", "T1-bpass"}, {listed.Medical_no, listed.Last_name, listed.Member_id.ToString(), listed.Bpass_id})
        Assert.Equal(1, Patient_list_viewManager.CountByWhere("patient_id = " & patient.Patient_id))
    End Sub

End Class
