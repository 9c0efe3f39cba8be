''' <summary>
''' The search screens' extraction (IDataExtractable.Extract) of every search view: the rows of
''' the caller's condition with the patient joined in, and the age worked out from the birth date.
''' </summary>
Public Class ExtractionTests
    Inherits DbTest

    ''' <summary>
    ''' The shared birth date. Expected ages are worked out with Utility.GetAge against the current
    ''' date, so the assertions keep holding as the date moves on.
    ''' </summary>
    Private Shared ReadOnly Born As Date = #4/1/1980#

    <Fact>
    Public Sub PatientsWithoutBirthDateKeepTheirStoredAge()
        ' The first patient has a birth date and the second only the stored age of 33 that
        ' NewPatient sets.
        Dim withBirth As Integer = NewPatient()
        Dim withoutBirth As Integer = NewPatient(False)
        ' The caller's condition goes in as raw SQL through WhereSQL.
        Dim rows As List(Of Common.Model) = New Patient_search_viewManager().Extract(New DataExtractEventArgs With {.WhereSQL = String.Format("patient_id IN ({0}, {1})", withBirth, withoutBirth)})
        ' Rows come back typed as Common.Model. They are cast to the view type and ordered by id,
        ' with the patient made first expected first.
        Dim ages = rows.Cast(Of Business.Patient_search_view).OrderBy(Function(p) p.Patient_id).Select(Function(p) p.Age)
        ' With a birth date the extraction returns the computed age. Without one it keeps the
        ' stored age of 33.
        Assert.Equal({Utility.GetAge(Born, Today), 33}, ages)
    End Sub

    <Fact>
    Public Sub PatientSearch()
        Dim patientId As Integer = NewPatient()
        Dim row = Extracted(New Patient_search_viewManager, String.Format("patient_id = {0}", patientId), patientId)
        ' The kana name is the last name, a space and the first name, as Extracted also checks for
        ' the written name.
        Assert.Equal("チュウシュツ ハナコ", row.Patient_name_kana)
    End Sub

    <Fact>
    Public Sub ContactSearch()
        Dim patientId As Integer = NewPatient()
        ' Each search test below follows the same pattern: one record tied to a new patient,
        ' extracted by its own id, then one field of the view checked.
        Dim contact As New Business.Contact With {.Contact_id = ContactManager.GetNewID(), .Patient_id = patientId, .Contact_date = #3/5/2026#, .Content = "折り返し希望"}
        ContactManager.Insert(contact)
        Assert.Equal("折り返し希望", Extracted(New Contact_search_viewManager, String.Format("contact_id = {0}", contact.Contact_id), patientId).Content)
    End Sub

    <Fact>
    Public Sub TodoSearch()
        Dim patientId As Integer = NewPatient()
        Dim todo As New Business.Todo With {.Todo_id = TodoManager.GetNewID(), .Patient_id = patientId, .Todo_date = #3/5/2026#, .Content = "検査結果の連絡"}
        TodoManager.Insert(todo)
        Assert.Equal("検査結果の連絡", Extracted(New Todo_search_viewManager, String.Format("todo_id = {0}", todo.Todo_id), patientId).Content)
    End Sub

    <Fact>
    Public Sub MemoSearch()
        Dim patientId As Integer = NewPatient()
        Dim memo As New Business.Memo With {.Memo_id = MemoManager.GetNewID(), .Patient_id = patientId, .Memo = "要注意", .Memo_text = "要注意"}
        MemoManager.Insert(memo)
        Assert.Equal("要注意", Extracted(New Memo_search_viewManager, String.Format("memo_id = {0}", memo.Memo_id), patientId).Memo_text)
    End Sub

    <Fact>
    Public Sub AccountSearch()
        Dim patientId As Integer = NewPatient()
        Dim accountId As Integer = NewAccount(patientId)
        Dim row = Extracted(New Account_search_viewManager, String.Format("account_id = {0}", accountId), patientId)
        ' The pay date and total are the ones NewAccount stores.
        Assert.Equal(#3/5/2026#, row.Pay_date)
        Assert.Equal(5500D, row.Amount_total)
    End Sub

    <Fact>
    Public Sub AccountLineSearch()
        Dim patientId As Integer = NewPatient()
        Dim lineId As Integer = NewAccountLine(NewAccount(patientId))
        ' 3300 is the line amount NewAccountLine stores.
        Assert.Equal(3300D, Extracted(New Account_line_search_viewManager, String.Format("account_line_id = {0}", lineId), patientId).Amount)
    End Sub

    <Fact>
    Public Sub AccountWithLineSearch()
        Dim patientId As Integer = NewPatient()
        Dim accountId As Integer = NewAccount(patientId)
        Dim lineId As Integer = NewAccountLine(accountId)
        ' The condition must use the alias al because the combined view's query joins the account
        ' to its lines under that alias.
        Dim row = Extracted(New Account_search_and_Account_line_search_viewManager, String.Format("al.account_line_id = {0}", lineId), patientId)
        Assert.Equal({accountId, lineId}, {row.Account_id, row.Account_line_id})
        ' One joined row carries both the line amount (3300) and the account total (5500).
        Assert.Equal({3300D, 5500D}, {row.Amount, row.Amount_total})
    End Sub

    <Fact>
    Public Sub AccountCardSearch()
        Dim patientId As Integer = NewPatient()
        ' The account is made inline; the card reaches the patient only through that account.
        Dim card As New Business.Account_card With {.Account_card_id = Account_cardManager.GetNewID(), .Account_id = NewAccount(patientId), .Pay_date = #3/5/2026#, .Amount_card = 2200D}
        Account_cardManager.Insert(card)
        Assert.Equal(2200D, Extracted(New Account_card_search_viewManager, String.Format("account_card_id = {0}", card.Account_card_id), patientId).Amount_card)
    End Sub

    <Fact>
    Public Sub InsuranceAccountSearch()
        Dim patientId As Integer = NewPatient()
        Dim insuranceId As Integer = NewAccountInsurance(patientId)
        ' The insurance account's examination date is passed through to the view.
        Assert.Equal(#3/6/2026#, Extracted(New Account_insurance_search_viewManager, String.Format("account_insurance_id = {0}", insuranceId), patientId).Examination_date)
    End Sub

    <Fact>
    Public Sub InsuranceAccountCardSearch()
        Dim patientId As Integer = NewPatient()
        Dim card As New Business.Account_insurance_card With {.Account_insurance_card_id = Account_insurance_cardManager.GetNewID(), .Account_insurance_id = NewAccountInsurance(patientId), .Pay_date = #3/6/2026#, .Amount_card = 1100D}
        Account_insurance_cardManager.Insert(card)
        Assert.Equal(1100D, Extracted(New Account_insurance_card_search_viewManager, String.Format("account_insurance_card_id = {0}", card.Account_insurance_card_id), patientId).Amount_card)
    End Sub

    <Fact>
    Public Sub CourseSearch()
        Dim patientId As Integer = NewPatient()
        Dim course As New Business.Course With {.Course_id = CourseManager.GetNewID(), .Patient_id = patientId, .Amount = 60000D, .Contract_count = 6D, .Contract_date = #3/5/2026#, .Remarks = "6回コース"}
        CourseManager.Insert(course)
        Assert.Equal("6回コース", Extracted(New Course_search_viewManager, String.Format("course_id = {0}", course.Course_id), patientId).Remarks)
    End Sub

    <Fact>
    Public Sub DentalFormulaSearch()
        Dim patientId As Integer = NewPatient()
        Dim formula As New Business.Dental_formula With {.Dental_formula_id = Dental_formulaManager.GetNewID(), .Patient_id = patientId, .Examination_date = #3/7/2026#, .Tooth_11 = 700801}
        Dental_formulaManager.Insert(formula)
        Dim row = Extracted(New Dental_formula_search_viewManager, String.Format("dental_formula_id = {0}", formula.Dental_formula_id), patientId)
        ' Tooth_12 is never set and is expected to read back as 0.
        Assert.Equal({700801, 0}, {row.Tooth_11, row.Tooth_12})
    End Sub

    <Fact>
    Public Sub DivisionReceiptSearch()
        Dim patientId As Integer = NewPatient()
        Dim sum As New Business.Division_receipt_sum With {.Division_receipt_sum_id = Division_receipt_sumManager.GetNewID(), .Patient_id = patientId, .Examination_date = #3/8/2026#}
        Division_receipt_sumManager.Insert(sum)
        ' The receipt has no patient id of its own. The patient that Extracted checks reaches the
        ' row through the sum it refers to.
        Dim receipt As New Business.Division_receipt With {.Division_receipt_id = Division_receiptManager.GetNewID(), .Division_receipt_sum_id = sum.Division_receipt_sum_id, .Master_code = "111000110", .Master_kind = "S", .Tensu = 288D}
        Division_receiptManager.Insert(receipt)
        Dim row = Extracted(New Division_receipt_search_viewManager, String.Format("division_receipt_id = {0}", receipt.Division_receipt_id), patientId)
        Assert.Equal(#3/8/2026#, row.Examination_date)
        Assert.Equal("111000110", row.Master_code)
    End Sub

    <Fact>
    Public Sub InspectionDataSearch()
        Dim patientId As Integer = NewPatient()
        Dim data As New Business.Inspection_data With {.Inspection_data_id = Inspection_dataManager.GetNewID(), .Patient_id = patientId, .Accept_no = 12, .Accept_date = #3/9/2026#, .Inspection = "HbA1c", .Result = "5.6"}
        Inspection_dataManager.Insert(data)
        Dim row = Extracted(New Inspection_data_search_viewManager, String.Format("inspection_data_id = {0}", data.Inspection_data_id), patientId)
        ' Inspection and result are both text, so "5.6" is compared as a string.
        Assert.Equal({"HbA1c", "5.6"}, {row.Inspection, row.Result})
    End Sub

    <Fact>
    Public Sub InsuranceCombinationSearch()
        Dim patientId As Integer = NewPatient()
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId, .Insurance_combi_seq = 2, .Application_start_date = #4/1/2026#}
        Insurance_combiManager.Insert(combi)
        Assert.Equal(2, Extracted(New Insurance_combi_search_viewManager, String.Format("insurance_combi_id = {0}", combi.Insurance_combi_id), patientId).Insurance_combi_seq)
    End Sub

    <Fact>
    Public Sub MedicalRecordSearch()
        Dim patientId As Integer = NewPatient()
        Dim record As New Business.Medicalrecord With {.Medicalrecord_id = MedicalrecordManager.GetNewID(), .Patient_id = patientId, .Seq = 3, .First_date = #3/10/2026#}
        MedicalrecordManager.Insert(record)
        Assert.Equal(3, Extracted(New Medicalrecord_search_viewManager, String.Format("medicalrecord_id = {0}", record.Medicalrecord_id), patientId).Seq)
    End Sub

    <Fact>
    Public Sub MedicalRecord72Search()
        Dim patientId As Integer = NewPatient()
        Dim record As New Business.Medicalrecord72 With {.Medicalrecord72_id = Medicalrecord72Manager.GetNewID(), .Patient_id = patientId, .Examination_date = #3/11/2026#, .Version = 2}
        Medicalrecord72Manager.Insert(record)
        Dim row = Extracted(New Medicalrecord72_search_viewManager, String.Format("medicalrecord72_id = {0}", record.Medicalrecord72_id), patientId)
        Assert.Equal(record.Medicalrecord72_id, row.Medicalrecord72_id)
    End Sub

    <Fact>
    Public Sub PatientDiseaseSearch()
        Dim patientId As Integer = NewPatient()
        Dim disease As New Business.Patient_disease With {.Patient_disease_id = Patient_diseaseManager.GetNewID(), .Patient_id = patientId, .Start_date = #3/12/2026#, .Patient_disease_name = "花粉症", .Syu_flag = True}
        Patient_diseaseManager.Insert(disease)
        Dim row = Extracted(New Patient_disease_search_viewManager, String.Format("patient_disease_id = {0}", disease.Patient_disease_id), patientId)
        Assert.Equal("花粉症", row.Patient_disease_name)
        ' Syu_flag is a Boolean and is carried through the view unchanged.
        Assert.True(row.Syu_flag)
    End Sub

    <Fact>
    Public Sub PatientInspectionSearch()
        Dim patientId As Integer = NewPatient()
        Dim inspection As New Business.Patient_inspection With {.Patient_inspection_id = Patient_inspectionManager.GetNewID(), .Patient_id = patientId, .Inspection_date = #3/13/2026#, .Remarks = "空腹時"}
        Patient_inspectionManager.Insert(inspection)
        Assert.Equal("空腹時", Extracted(New Patient_inspection_search_viewManager, String.Format("patient_inspection_id = {0}", inspection.Patient_inspection_id), patientId).Remarks)
    End Sub

    <Fact>
    Public Sub ReservationSearch()
        Dim patientId As Integer = NewPatient()
        Dim reservationId As Integer = NewReservation(patientId)
        Assert.Equal("初診", Extracted(New Reservation_search_viewManager, String.Format("reservation_id = {0}", reservationId), patientId).Remarks)
    End Sub

    <Fact>
    Public Sub ReservationLineSearch()
        Dim patientId As Integer = NewPatient()
        Dim lineId As Integer = NewReservationLine(NewReservation(patientId))
        Assert.Equal("10:30", Extracted(New Reservation_line_search_viewManager, String.Format("reservation_line_id = {0}", lineId), patientId).Start_time)
    End Sub

    <Fact>
    Public Sub ReservationWithLineSearch()
        Dim patientId As Integer = NewPatient()
        Dim reservationId As Integer = NewReservation(patientId)
        Dim lineId As Integer = NewReservationLine(reservationId)
        ' The alias rl, like al above, belongs to the combined view's query.
        Dim row = Extracted(New Reservation_search_view_and_Reservation_line_search_viewManager, String.Format("rl.reservation_line_id = {0}", lineId), patientId)
        Assert.Equal({"初診", "10:30"}, {row.Remarks, row.Start_time})
        Assert.Equal(reservationId, row.Reservation_id)
    End Sub

    <Fact>
    Public Sub InterviewSheetSearch()
        Dim patientId As Integer = NewPatient()
        ' The sheet records the patient in Patient_no rather than Patient_id. It is therefore
        ' checked directly, without the Extracted helper, and only its number and name are
        ' compared.
        Dim sheet As New Business.Interview_sheet With {.Interview_sheet_id = Interview_sheetManager.GetNewID(), .Patient_no = patientId, .Recording_date = #3/14/2026#, .Memo = "再診"}
        Interview_sheetManager.Insert(sheet)
        Dim row As Business.Interview_sheet_search_view = New Interview_sheet_search_viewManager().Extract(New DataExtractEventArgs With {.WhereSQL = String.Format("interview_sheet_id = {0}", sheet.Interview_sheet_id)}).Single()
        Assert.Equal({"T7X" & patientId, "抽出 花子"}, {row.Medical_no, row.Patient_name})
        Assert.Equal(#3/14/2026#, row.Recording_date)
    End Sub

    <Fact>
    Public Sub GridValueSearch()
        Dim patientId As Integer = NewPatient()
        Dim value As New Business.Cg_value With {.Value_id = Cg_valueManager.GetNewID(), .Value = "3.5J", .Patient_id = patientId, .Layout_id = 700802, .Column_id = 700803, .Row_no = 1}
        Cg_valueManager.Insert(value)
        ' Grid values are also checked directly: medical number, name and the stored value text.
        Dim row As Business.Cg_value_search_view = New Cg_value_search_viewManager().Extract(New DataExtractEventArgs With {.WhereSQL = String.Format("value_id = {0}", value.Value_id)}).Single()
        Assert.Equal({"T7X" & patientId, "抽出 花子", "3.5J"}, {row.Medical_no, row.Patient_name, row.Value})
    End Sub

    ''' <summary>
    ''' Extracts with the condition and checks the single row's patient and age, then hands the row
    ''' back for the view's own values.
    ''' </summary>
    Private Shared Function Extracted(ByVal extractor As IDataExtractable, ByVal whereSQL As String, ByVal patientId As Integer) As Object
        ' Extract returns a list, and Single fails the test unless the condition matches exactly
        ' one row. The row is Object, so the member access below is late-bound, which lets one
        ' helper serve every view type.
        Dim row As Object = extractor.Extract(New DataExtractEventArgs With {.WhereSQL = whereSQL}).Single()
        ' NewPatient sets the medical number to "T7X" plus the patient id, and the name is the
        ' last name, a space and the first name.
        Assert.Equal({"T7X" & patientId, "抽出 花子"}, {CStr(row.Medical_no), CStr(row.Patient_name)})
        Assert.Equal(patientId, CInt(row.Patient_id))
        Assert.Equal(Born, CDate(row.Birth_date))
        ' The age must be the one computed from the birth date, not the stored 33.
        Assert.Equal(Utility.GetAge(Born, Today), CInt(row.Age))
        Return row
    End Function

    ''' <summary>
    ''' Creates a patient with a unique medical number built from its id. The stored age of 33 lets
    ''' a test tell the stored value from the age computed from Born.
    ''' </summary>
    Private Shared Function NewPatient(Optional ByVal withBirthDate As Boolean = True) As Integer
        Dim patient As New Business.Patient
        patient.Patient_id = PatientManager.GetNewID()
        patient.Medical_no = "T7X" & patient.Patient_id
        patient.Last_name = "抽出"
        patient.First_name = "花子"
        patient.Last_name_kana = "チュウシュツ"
        patient.First_name_kana = "ハナコ"
        ' When withBirthDate is False the birth date stays unset, which is the case
        ' PatientsWithoutBirthDateKeepTheirStoredAge relies on.
        If withBirthDate Then patient.Birth_date = Born
        patient.Age = 33
        PatientManager.Insert(patient)
        Return patient.Patient_id
    End Function

    Private Shared Function NewAccount(ByVal patientId As Integer) As Integer
        ' The pay date and the total of 5500 are the values AccountSearch and the combined search
        ' expect.
        Dim account As New Business.Account With {.Account_id = AccountManager.GetNewID(), .Patient_id = patientId, .Pay_date = #3/5/2026#, .Pay_time = "12:00", .Amount_total = 5500D}
        AccountManager.Insert(account)
        Return account.Account_id
    End Function

    Private Shared Function NewAccountLine(ByVal accountId As Integer) As Integer
        ' The line amount of 3300 is what the line searches expect.
        Dim line As New Business.Account_line With {.Account_line_id = Account_lineManager.GetNewID(), .Account_id = accountId, .Pay_date = #3/5/2026#, .Quantity = 1D, .Amount = 3300D}
        Account_lineManager.Insert(line)
        Return line.Account_line_id
    End Function

    Private Shared Function NewAccountInsurance(ByVal patientId As Integer) As Integer
        ' The examination date here is the one InsuranceAccountSearch expects.
        Dim insurance As New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Patient_id = patientId, .Examination_date = #3/6/2026#}
        Account_insuranceManager.Insert(insurance)
        Return insurance.Account_insurance_id
    End Function

    Private Shared Function NewReservation(ByVal patientId As Integer) As Integer
        ' The remarks text is what the reservation searches compare.
        Dim reservation As New Business.Reservation With {.Reservation_id = ReservationManager.GetNewID(), .Patient_id = patientId, .Reservation_date = #3/20/2026#, .Remarks = "初診"}
        ReservationManager.Insert(reservation)
        Return reservation.Reservation_id
    End Function

    Private Shared Function NewReservationLine(ByVal reservationId As Integer) As Integer
        ' Start and end times are stored as text, so "10:30" is compared as a string.
        Dim line As New Business.Reservation_line With {.Reservation_line_id = Reservation_lineManager.GetNewID(), .Reservation_id = reservationId, .Reservation_date = #3/20/2026#, .Start_time = "10:30", .End_time = "11:00"}
        Reservation_lineManager.Insert(line)
        Return line.Reservation_line_id
    End Function

    <Fact>
    Public Sub PatientSearchNamesThePatientsStaffJobs()
        Dim job As New Business.Staff_job With {.Staff_job_id = Staff_jobManager.GetNewID(), .Staff_job_name = "T7 nurse"}
        Staff_jobManager.Insert(job)
        Dim patientId As Integer = NewPatient()
        Dim patient As Business.Patient = PatientManager.GetByPrimaryKey(patientId)
        ' The patient stores the staff job id. The search view resolves it to the job name.
        patient.Staff_job_1 = job.Staff_job_id
        PatientManager.Update(patient)
        Dim row As Business.Patient_search_view = Patient_search_viewManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single()
        ' The unset second job slot reads back as an empty string, not Nothing.
        Assert.Equal({"T7 nurse", ""}, {row.Staff_job_name1, row.Staff_job_name2})
        ' The view's key lookup gives the same job name as the where lookup.
        Assert.Equal("T7 nurse", Patient_search_viewManager.GetByPrimaryKey(patientId).Staff_job_name1)
    End Sub

End Class
