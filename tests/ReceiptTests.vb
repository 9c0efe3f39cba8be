''' <summary>
''' Insurance claims: division work, receipts and their sums, receipt sets, the receipt output
''' views and the receipt side tables, against PostgreSQL.
''' </summary>
Public Class ReceiptTests
    Inherits DbTest

    ''' <summary>
    ''' Deletes and then inserts treatment user 600301 named 'Dr T6', so the row exists whether or
    ''' not an earlier run left it behind. NewSum points every sum at this id, and the view tests
    ''' expect 'Dr T6' back as the treatment user name. No test removes this row afterwards.
    ''' </summary>
    Private Shared Sub NewTreatmentUser()
        DataHandler.Delete("DELETE FROM treatment_user WHERE treatment_user_id = 600301")
        DataHandler.Insert("INSERT INTO treatment_user (treatment_user_id, treatment_user_name, data_state) VALUES (600301, 'Dr T6', 0)")
    End Sub

    ''' <summary>
    ''' Builds a sum with a fresh id, treatment user 600301 and Medical_seq 1, inserts it, and
    ''' returns the same object so callers can read its id or update it. Tests without an insurance
    ''' combination pass 0 as combiId.
    ''' </summary>
    Private Shared Function NewSum(ByVal patientId As Integer, ByVal day As Date, ByVal combiId As Integer, ByVal fault As EnumsReceipt.FaultKbn, ByVal score As Decimal) As Business.Division_receipt_sum
        Dim sum As New Business.Division_receipt_sum With {.Division_receipt_sum_id = Division_receipt_sumManager.GetNewID(), .Patient_id = patientId,
            .Examination_date = day, .Treatment_user_id = 600301, .Medical_seq = 1, .Insurance_combi_id = combiId, .Fault_kbn = fault, .Total_score = score}
        Division_receipt_sumManager.Insert(sum)
        Return sum
    End Function

    ''' <summary>
    ''' Every line gets Master_kind "S", Suryo 1.5 and Tensu 120. Later assertions on a view's Suryo
    ''' of 1.5 and Tensu of 120 depend on these fixed values.
    ''' </summary>
    Private Shared Function NewLine(ByVal sumId As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal code As String, ByVal master As String) As Business.Division_receipt
        Dim line As New Business.Division_receipt With {.Division_receipt_id = Division_receiptManager.GetNewID(), .Division_receipt_sum_id = sumId,
            .Zainum = zainum, .Rennum = rennum, .Division_code = code, .Master_code = master, .Master_kind = "S", .Suryo = 1.5D, .Tensu = 120}
        Division_receiptManager.Insert(line)
        Return line
    End Function

    ''' <summary>
    ''' Removes the patient's lines first. Their where clause finds sum ids through a subquery on
    ''' division_receipt_sum, so deleting the sums first would leave the lines behind. After that
    ''' come the sums, account insurance rows, combinations, patient insurance rows and, last, the
    ''' patient.
    ''' </summary>
    Private Shared Sub DeletePatientReceipts(ByVal patientId As Integer)
        Division_receiptManager.DeleteByWhere("division_receipt_sum_id IN (SELECT division_receipt_sum_id FROM division_receipt_sum WHERE patient_id = " & patientId & ")")
        Division_receipt_sumManager.DeleteByWhere("patient_id = " & patientId)
        Account_insuranceManager.DeleteByWhere("patient_id = " & patientId)
        Insurance_combiManager.DeleteByWhere("patient_id = " & patientId)
        Patient_insuranceManager.DeleteByWhere("patient_id = " & patientId)
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub DivisionWorkIsKeptSplitAndSoftDeletedBySum()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        Dim sum As New Business.Division_work_sum With {.Division_work_sum_id = Division_work_sumManager.GetNewID(), .Patient_id = patientId,
            .Examination_date = #1/10/2024#, .Division_category = 1, .Receipt_created_flag = False}
        Division_work_sumManager.Insert(sum)
        ' The Rennum 2 row is inserted before the Rennum 1 row. The expected {1, 2} on the next
        ' check therefore shows that GetByDivisionWorkSumId orders by Rennum, not by insertion
        ' order.
        Dim second As New Business.Division_work With {.Division_work_id = Division_workManager.GetNewID(), .Division_work_sum_id = sum.Division_work_sum_id,
            .Rennum = 2, .Master_kind = "Y", .Master_code = "600311", .Quantity = 2.5D}
        Division_workManager.Insert(second)
        Dim first As New Business.Division_work With {.Division_work_id = Division_workManager.GetNewID(), .Division_work_sum_id = sum.Division_work_sum_id,
            .Rennum = 1, .Master_kind = "S", .Master_code = "600312", .Tensu = 80}
        Division_workManager.Insert(first)

        Assert.Equal({1, 2}, Division_workManager.GetByDivisionWorkSumId(sum.Division_work_sum_id).Select(Function(w) w.Rennum))
        ' Called with 3, 4 and 5. Afterwards only the Rennum 1 row (Master_kind "S") is expected
        ' to hold 4 in Bunkatsu2; the Rennum 2 row (Master_kind "Y") keeps 0.
        Division_workManager.UpDateBunkatsu(sum.Division_work_sum_id, Now, 600001, 3, 4, 5)
        Assert.Equal(4D, Division_workManager.GetByPrimaryKey(first.Division_work_id).Bunkatsu2)
        Assert.Equal(0D, Division_workManager.GetByPrimaryKey(second.Division_work_id).Bunkatsu2)

        first.Suryo = 3
        Division_workManager.Update(first)
        Assert.Equal(3, Division_workManager.GetByPrimaryKey(first.Division_work_id).Suryo)
        ' Only the flag is read back. Create_division_receipt_sum_id is written but never checked.
        sum.Receipt_created_flag = True
        sum.Create_division_receipt_sum_id = 600301
        Division_work_sumManager.Update(sum)
        Assert.True(Division_work_sumManager.GetByPrimaryKey(sum.Division_work_sum_id).Receipt_created_flag)

        ' After the soft delete the row drops out of GetByDivisionWorkSumId but stays in the
        ' table. That is why the hard deletes at the end are still needed.
        Division_workManager.SoftDeleteByWhere("division_work_id = " & second.Division_work_id, Now, 600001)
        Assert.Equal({1}, Division_workManager.GetByDivisionWorkSumId(sum.Division_work_sum_id).Select(Function(w) w.Rennum))
        ' Hides every remaining row of the sum, leaving GetByDivisionWorkSumId empty.
        Division_workManager.LogicalDeleteByDivisionWorkSumId(sum.Division_work_sum_id, Now, 600001)
        Assert.Empty(Division_workManager.GetByDivisionWorkSumId(sum.Division_work_sum_id))
        ' A soft-deleted sum comes back as Nothing from GetByPrimaryKey, even though its row is
        ' physically removed only later.
        Division_work_sumManager.SoftDeleteByWhere("patient_id = " & patientId, Now, 600001)
        Assert.Null(Division_work_sumManager.GetByPrimaryKey(sum.Division_work_sum_id))

        ' Delete by key removes only the first row. DeleteByWhere then clears the soft-deleted
        ' second row, and the combined count of both tables for this patient must reach 0.
        Division_workManager.Delete(first.Division_work_id)
        Division_workManager.DeleteByWhere("division_work_sum_id = " & sum.Division_work_sum_id)
        Division_work_sumManager.Delete(sum.Division_work_sum_id)
        Assert.Equal(0, Division_workManager.CountByWhere("division_work_sum_id = " & sum.Division_work_sum_id) +
                     Division_work_sumManager.CountByWhere("patient_id = " & patientId))
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub DivisionWorkIsFoundByItsMedicalRecord()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        ' Both this record and the Medicalrecord72 row carry category 600321, which is the
        ' category passed to every lookup below.
        Dim record As New Business.Medicalrecord With {.Medicalrecord_id = MedicalrecordManager.GetNewID(), .Patient_id = patientId, .Medicalrecord_category_id = 600321}
        MedicalrecordManager.Insert(record)
        ' The Medicalrecord72 row uses a fixed id, so any leftover row with that id is deleted
        ' before the insert.
        Medicalrecord72Manager.Delete(600321)
        Dim record72 As New Business.Medicalrecord72 With {.Medicalrecord72_id = 600321, .Patient_id = patientId, .Medicalrecord_category_id = 600321}
        Medicalrecord72Manager.Insert(record72)
        Dim sums As New List(Of Business.Division_work_sum)
        ' Two sums share the same record and date. The third sum is tied to the Medicalrecord72
        ' row in February.
        For Each link As Tuple(Of Integer, Date) In {Tuple.Create(record.Medicalrecord_id, #1/10/2024#), Tuple.Create(record.Medicalrecord_id, #1/10/2024#),
                                                     Tuple.Create(record72.Medicalrecord72_id, #2/5/2024#)}
            Dim sum As New Business.Division_work_sum With {.Division_work_sum_id = Division_work_sumManager.GetNewID(), .Patient_id = patientId,
                .Medicalrecord_id = link.Item1, .Examination_date = link.Item2}
            Division_work_sumManager.Insert(sum)
            sums.Add(sum)
        Next

        ' With a last argument of 1, only dates of sums on the Medicalrecord appear, and the two
        ' sums on 1/10 yield a single date. With 2, the February date from the Medicalrecord72 sum
        ' is also listed, latest first.
        Assert.Equal({#1/10/2024#}, Division_work_sumManager.GetExaminationDateList(patientId, 600321, 1).Select(Function(s) s.Examination_date))
        Assert.Equal({#2/5/2024#, #1/10/2024#}, Division_work_sumManager.GetExaminationDateList(patientId, 600321, 2).Select(Function(s) s.Examination_date))
        ' Mode 1 returns both sums on 1/10. The next check shows it cannot see the February sum
        ' tied to the Medicalrecord72 row; only mode 2 finds that sum.
        Assert.Equal(2, Division_work_sumManager.GetByPatientDate(patientId, 600321, #1/10/2024#, 1).Count)
        Assert.Empty(Division_work_sumManager.GetByPatientDate(patientId, 600321, #2/5/2024#, 1))
        Assert.Equal(sums(2).Division_work_sum_id, Division_work_sumManager.GetByPatientDate(patientId, 600321, #2/5/2024#, 2).Single().Division_work_sum_id)

        Division_work_sumManager.DeleteByWhere("patient_id = " & patientId)
        MedicalrecordManager.Delete(record.Medicalrecord_id)
        Medicalrecord72Manager.Delete(record72.Medicalrecord72_id)
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub ReceiptSumsAndLinesAreKeptAndFoundByPatient()
        NewTreatmentUser()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        ' The two sums differ in exam date (1/10 and 1/20) and Total_score (120 and 80). The
        ' ordering and date-range checks below rely on both values.
        Dim early As Business.Division_receipt_sum = NewSum(patientId, #1/10/2024#, 0, EnumsReceipt.FaultKbn.Default, 120)
        Dim late As Business.Division_receipt_sum = NewSum(patientId, #1/20/2024#, 0, EnumsReceipt.FaultKbn.Default, 80)
        ' This Zainum 2 line is inserted before the Zainum 1 line, so the {1, 2} check shows that
        ' GetByDivisionReceiptSumId orders by Zainum.
        NewLine(early.Division_receipt_sum_id, 2, 1, "20", "113002310")
        Dim line As Business.Division_receipt = NewLine(early.Division_receipt_sum_id, 1, 1, "11", "600331")

        Assert.Equal({1, 2}, Division_receiptManager.GetByDivisionReceiptSumId(early.Division_receipt_sum_id).Select(Function(r) r.Zainum))
        ' The patient has two lines, yet the count is 1 for "20240115" and 0 for "20240215". Only
        ' one line is counted, and only for the January date string.
        Assert.Equal(1, Division_receiptManager.CountHifukaTokuteiShikkan1(patientId, "20240115"))
        Assert.Equal(0, Division_receiptManager.CountHifukaTokuteiShikkan1(patientId, "20240215"))
        ' 99.5 round-trips exactly, so Tensu keeps its fraction.
        line.Tensu = 99.5D
        Division_receiptManager.Update(line)
        Assert.Equal(99.5D, Division_receiptManager.GetByPrimaryKey(line.Division_receipt_id).Tensu)

        ' The 1/20 sum comes before the 1/10 sum, so GetByPatient_TreatmentUser returns the latest
        ' exam date first.
        Assert.Equal({late.Division_receipt_sum_id, early.Division_receipt_sum_id},
                     Division_receipt_sumManager.GetByPatient_TreatmentUser(patientId, 600301).Select(Function(s) s.Division_receipt_sum_id))
        ' The range 1/1 to 1/15 takes in the 1/10 sum and leaves out the 1/20 sum.
        Assert.Equal(early.Division_receipt_sum_id, Division_receipt_sumManager.GetByPatientInsurance(patientId, #1/1/2024#, #1/15/2024#).Single().Division_receipt_sum_id)
        ' GetReceipt takes a where fragment on alias d that may also carry ORDER BY. Remarks on
        ' the result holds the treatment user's name, not the stored remark; the stored remark is
        ' read back through GetByPrimaryKey further down.
        Dim listed As Business.Division_receipt_sum = Division_receipt_sumManager.GetReceipt("d.patient_id = " & patientId & " ORDER BY d.examination_date").First()
        Assert.Equal("Dr T6", listed.Remarks)
        Assert.Equal(120D, listed.Total_score)
        ' NewSum sets no Create_date, so the count starts at 0. It becomes 1 only after
        ' Create_date is set to Now and saved.
        Assert.Equal(0, Division_receipt_sumManager.CountByTodaysCreate(patientId))
        early.Create_date = Now
        early.Remarks = "remark"
        Division_receipt_sumManager.Update(early)
        Assert.Equal(1, Division_receipt_sumManager.CountByTodaysCreate(patientId))
        Assert.Equal("remark", Division_receipt_sumManager.GetByPrimaryKey(early.Division_receipt_sum_id).Remarks)

        ' Removes one line and the late sum only. The early sum and its other line are left for
        ' DeletePatientReceipts.
        Division_receiptManager.Delete(line.Division_receipt_id)
        Division_receipt_sumManager.Delete(late.Division_receipt_sum_id)
        Assert.Null(Division_receiptManager.GetByPrimaryKey(line.Division_receipt_id))
        Assert.Null(Division_receipt_sumManager.GetByPrimaryKey(late.Division_receipt_sum_id))
        DeletePatientReceipts(patientId)
    End Sub

    <Fact>
    Public Sub NextNumbersAndColumnsAreReadFromTheReceiptLines()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        Dim sum As Business.Division_receipt_sum = NewSum(patientId, #1/10/2024#, 0, EnumsReceipt.FaultKbn.Default, 0)
        NewLine(sum.Division_receipt_sum_id, 3, 1, "11", "600341")
        NewLine(sum.Division_receipt_sum_id, 7, 1, "11", "600342")
        Dim where As String = "division_receipt_sum_id = " & sum.Division_receipt_sum_id
        ' Lines with Zainum 3 and 7 give "8", so GetByMaxWhere returns the column's maximum plus
        ' one, as a string.
        Assert.Equal("8", Division_receiptManager.GetByMaxWhere(where, "zainum"))
        ' The sum manager returns the same "8" for the same where clause and column, so it reads
        ' the line rows too.
        Assert.Equal("8", Division_receipt_sumManager.GetByMaxWhere(where, "zainum"))
        ' With no matching rows, the result is "1".
        Assert.Equal("1", Division_receiptManager.GetByMaxWhere("division_receipt_sum_id = 0", "zainum"))
        ' Returns the named column of the matching row as a string.
        Assert.Equal("600342", Division_receiptManager.GetByColumnWhere(where & " AND zainum = 7", "master_code"))
        DeletePatientReceipts(patientId)
    End Sub

    <Fact>
    Public Sub ReceiptSumViewIsFilteredByInsuranceAndClaimKind()
        NewTreatmentUser()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        Dim insurance As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = patientId, .Insurer_no = "600351"}
        Patient_insuranceManager.Insert(insurance)
        ' The combination links the patient insurance. The view lookups below filter on that
        ' insurance's id, not on the combination id.
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId,
            .Primary_patient_insurance_id = insurance.Patient_insurance_id, .Insurance_kind = EnumsReceipt.InsuranceKind.InsuranceKind_02}
        Insurance_combiManager.Insert(combi)
        ' Three January sums under the same combination, one for each fault kind: Default, Claim
        ' and NoClaim. Only the Claim sum gets a line.
        Dim normal As Business.Division_receipt_sum = NewSum(patientId, #1/10/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.Default, 100)
        Dim claim As Business.Division_receipt_sum = NewSum(patientId, #1/12/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.Claim, 50)
        NewSum(patientId, #1/14/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.NoClaim, 10)
        Dim line As Business.Division_receipt = NewLine(claim.Division_receipt_sum_id, 1, 1, "11", "600351")

        Dim view As Business.Division_receipt_sum_view = Division_receipt_sum_viewManager.GetByPrimaryKey(normal.Division_receipt_sum_id)
        Assert.Equal("Dr T6", view.Treatment_user_name)
        ' The expected Medical_no is "T" followed by the patient id, and the other tests expect
        ' the same form.
        Assert.Equal("T" & patientId, view.Medical_no)
        ' Without the flag, only the Default sum is returned; the Claim and NoClaim sums are left
        ' out. With True, only the Claim sum is returned.
        Assert.Equal(normal.Division_receipt_sum_id, Division_receipt_sum_viewManager.GetByPatientInsurance(patientId, #1/1/2024#, #1/31/2024#, insurance.Patient_insurance_id).Single().Division_receipt_sum_id)
        Assert.Equal(claim.Division_receipt_sum_id, Division_receipt_sum_viewManager.GetByPatientInsurance(patientId, #1/1/2024#, #1/31/2024#, insurance.Patient_insurance_id, True).Single().Division_receipt_sum_id)
        ' An insurance id of 0 matches none of the sums.
        Assert.Empty(Division_receipt_sum_viewManager.GetByPatientInsurance(patientId, #1/1/2024#, #1/31/2024#, 0))
        ' The fourth argument is a string of quoted line ids. With True, the Claim sum holding
        ' that line is returned.
        Assert.Equal(claim.Division_receipt_sum_id, Division_receipt_sum_viewManager.GetByPatientInsurance2(patientId, #1/1/2024#, #1/31/2024#, "'" & line.Division_receipt_id & "'", True).Single().Division_receipt_sum_id)
        ' The same id, unquoted and without the flag, returns nothing; so does the unknown id "x"
        ' with the flag.
        Assert.Empty(Division_receipt_sum_viewManager.GetByPatientInsurance2(patientId, #1/1/2024#, #1/31/2024#, line.Division_receipt_id.ToString()))
        Assert.Empty(Division_receipt_sum_viewManager.GetByPatientInsurance2(patientId, #1/1/2024#, #1/31/2024#, "x", True))
        DeletePatientReceipts(patientId)
    End Sub

    <Fact>
    Public Sub ReceiptFileOutputReadsTheStoredSumWithItsNames()
        NewTreatmentUser()
        Dim patientId As Integer = NewPatient("Ito", "Jiro")
        Dim insurance As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = patientId, .Insurer_first_name = "Jiro", .Insurer_last_name = "Ito"}
        Patient_insuranceManager.Insert(insurance)
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId, .Primary_patient_insurance_id = insurance.Patient_insurance_id}
        Insurance_combiManager.Insert(combi)
        Dim sum As Business.Division_receipt_sum = NewSum(patientId, #2/1/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.Default, 350)
        ' Treatment_score goes through the entity update. Medical_examination_score and
        ' burden_rate are written by direct SQL on the same row.
        sum.Treatment_score = 120
        Division_receipt_sumManager.Update(sum)
        DataHandler.Update("UPDATE division_receipt_sum SET medical_examination_score = 230, burden_rate = 30 WHERE division_receipt_sum_id = " & sum.Division_receipt_sum_id)

        ' GetByWhere uses alias drs for the sum. The single row combines the sum's scores with the
        ' insurer names, medical number and treatment user name.
        Dim read As Business.Receipt_file_output = Receipt_file_outputManager.GetByWhere("drs.division_receipt_sum_id = " & sum.Division_receipt_sum_id).Single()
        Assert.Equal({230, 120, 30}, {read.Medical_examination_score, read.Treatment_score, read.Burden_rate})
        Assert.Equal(350D, read.Total_score)
        Assert.Equal({"Jiro", "Ito", "T" & patientId, "Dr T6"}, {read.Insurer_First_Name, read.Insurer_Last_Name, read.Medical_No, read.Treatment_User_Name})
        DeletePatientReceipts(patientId)
    End Sub

    <Fact>
    Public Sub ReceiptLineViewsNameTheMasterUserAndPatient()
        NewTreatmentUser()
        ' Clears the code and inserts two name rows for it, valid 2020–2023 and 2024–2099, so each
        ' view has to pick the name by exam date.
        Medical_examManager.DeleteByWhere("medical_code = '600361'")
        Medical_examManager.Insert(New Business.Medical_exam With {.Medical_code = "600361", .Master_kind = "S", .Medical_name = "exam 2023",
            .Start_date = #1/1/2020#, .End_date = #12/31/2023#})
        Medical_examManager.Insert(New Business.Medical_exam With {.Medical_code = "600361", .Master_kind = "S", .Medical_name = "exam 2024",
            .Start_date = #1/1/2024#, .End_date = #12/31/2099#})
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        Dim sum As Business.Division_receipt_sum = NewSum(patientId, #1/10/2024#, 0, EnumsReceipt.FaultKbn.Default, 120)
        Dim line As Business.Division_receipt = NewLine(sum.Division_receipt_sum_id, 1, 1, "11", "600361")

        ' The line's sum dates from 1/10/2024, so the view takes the name of the row whose range
        ' covers that date: "exam 2024".
        Dim view As Business.Division_receipt_View = Division_receipt_ViewManager.GetByPrimaryKey(line.Division_receipt_id)
        Assert.Equal("Dr T6", view.Treatment_user_name)
        Assert.Equal("T" & patientId, view.Medical_no)
        Assert.Equal("exam 2024", view.Medical_name)
        Dim search As Business.Division_receipt_search_view = Division_receipt_search_viewManager.GetByPrimaryKey(line.Division_receipt_id)
        Assert.Equal("Dr T6", search.Treatment_user_name)
        Assert.Equal(patientId, search.Patient_id)
        ' 1.5 is the Suryo that NewLine gives every line.
        Assert.Equal(1.5D, search.Suryo)
        ' Keyed by the sum id. The patient name comes back as the last name, a space and the first
        ' name.
        Dim listed As Business.Receipt_list_view = Receipt_list_viewManager.GetByPrimaryKey(sum.Division_receipt_sum_id)
        Assert.Equal("exam 2024", listed.Medical_name)
        Assert.Equal("Sato Hanako", listed.Patient_name)
        ' 120 is both the sum's Total_score and the line's Tensu here, so this check does not tell
        ' the two apart.
        Assert.Equal(120D, listed.Tensu)

        DeletePatientReceipts(patientId)
        ' Removes both name rows for the code, since they are not tied to the patient.
        Medical_examManager.DeleteByWhere("medical_code = '600361'")
    End Sub

    <Fact>
    Public Sub ReceiptOutputViewsSummariseTheMonthPerInsurance()
        NewTreatmentUser()
        Dim patientId As Integer = NewPatient("Sato", "Hanako")
        Dim insurance As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = patientId,
            .Insurer_no = "60037101", .Insurer_first_name = "Hanako", .Insurer_last_name = "Sato", .Rate = 30}
        Patient_insuranceManager.Insert(insurance)
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId,
            .Primary_patient_insurance_id = insurance.Patient_insurance_id, .Patient_public_money_id1 = 600371, .Insurance_kind = EnumsReceipt.InsuranceKind.InsuranceKind_01}
        Insurance_combiManager.Insert(combi)
        Dim first As Business.Division_receipt_sum = NewSum(patientId, #1/10/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.Default, 120)
        Dim second As Business.Division_receipt_sum = NewSum(patientId, #1/20/2024#, combi.Insurance_combi_id, EnumsReceipt.FaultKbn.Default, 80)
        ' The burden amount of 360 is recorded for the first sum only. The output view below reads
        ' it back through that sum and the combination.
        Account_insuranceManager.Insert(New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Patient_id = patientId,
            .Division_receipt_sum_id = first.Division_receipt_sum_id, .Insurance_combi_id = combi.Insurance_combi_id, .Burden_amount = 360})
        ' Both lines share Zainum 3, with Rennum 1 and 2, but their Division_code values differ:
        ' "20" and "99".
        Dim head As Business.Division_receipt = NewLine(first.Division_receipt_sum_id, 3, 1, "20", "600371")
        NewLine(first.Division_receipt_sum_id, 3, 2, "99", "600372")

        ' Keyed by sum id, combination id and the month as a yyyyMM string.
        Dim output As Business.Receipt_output_view = Receipt_output_viewManager.GetByPrimaryKey(first.Division_receipt_sum_id, combi.Insurance_combi_id, "202401")
        Assert.Equal("60037101", output.Insurer_no)
        Assert.Equal(360D, output.Burden_amount)
        Assert.Equal("Dr T6", output.Treatment_user_name)
        ' The patient has two sums under one combination, and the summary is expected to return
        ' two rows.
        Assert.Equal(2, Receipt_output_viewManager.GetInsuranceSummary("patient_id = " & patientId).Count)
        ' Keyed by patient id. Two exam dates give a day count of 2, and Total_score_month is 120
        ' + 80 = 200 for "202401".
        Dim month As Business.Receipt_out_view = Receipt_out_viewManager.GetByPrimaryKey(patientId)
        Assert.Equal(2, month.Receipt_daycount)
        Assert.Equal(200D, month.Total_score_month)
        Assert.Equal("202401", month.Examination_month)

        ' Ordered by Rennum, both lines report "20", the code of the Rennum 1 line in the same
        ' Zainum. The file detail below reports each line's own code.
        Dim lines As List(Of Business.Receipt_output_dtl_view) = Receipt_output_dtl_viewManager.GetDivisionReceipt("a.division_receipt_sum_id = " & first.Division_receipt_sum_id & " ORDER BY a.rennum")
        Assert.Equal({"20", "20"}, lines.Select(Function(l) l.Division_code))
        ' Keyed by line id and combination id, and carries the combination's first public money
        ' id.
        Assert.Equal(600371, Receipt_output_dtl_viewManager.GetByPrimaryKey(head.Division_receipt_id, combi.Insurance_combi_id).Patient_public_money_id1)
        Dim detail As List(Of Business.Receipt_file_output_dtl) = Receipt_file_output_dtlManager.GetByWhere("dr.division_receipt_sum_id = " & first.Division_receipt_sum_id)
        Assert.Equal({"20", "99"}, detail.Select(Function(d) d.Division_code))
        ' Every detail row carries the primary patient insurance id of the sum's combination.
        Assert.True(detail.All(Function(d) d.Primary_Patient_Insurance_ID = insurance.Patient_insurance_id))
        Dim again As Business.Receipt_re_output = Receipt_re_outputManager.GetByWhere("dr.patient_id = " & patientId & " ORDER BY dr.examination_date").First()
        Assert.Equal("T" & patientId, again.Medical_no)
        Assert.Equal("Dr T6", again.Treatment_user_name)
        DeletePatientReceipts(patientId)
    End Sub

    <Fact>
    Public Sub ReceiptSetsFormATreeWithTheirLines()
        ' Seq values: parent 2, child 1, expired 3. The expired set ends on 3/31/2024, before the
        ' tree date used below.
        Dim parent As New Business.Division_set With {.Division_set_id = Division_setManager.GetNewID(), .Division_set_name = "parent", .Seq = 2}
        Division_setManager.Insert(parent)
        Dim child As New Business.Division_set With {.Division_set_id = Division_setManager.GetNewID(), .Parent_division_set_id = parent.Division_set_id,
            .Division_set_name = "child", .Seq = 1}
        Division_setManager.Insert(child)
        Dim expired As New Business.Division_set With {.Division_set_id = Division_setManager.GetNewID(), .Parent_division_set_id = parent.Division_set_id,
            .Division_set_name = "expired", .Seq = 3, .Expire_date = #3/31/2024#}
        Division_setManager.Insert(expired)
        ' Only asserts that the next Seq is above 3, the highest Seq inserted here.
        Assert.True(Division_setManager.GetNewSEQ() > 3)

        ' GetTreeAll is filtered to this parent and its children. The expired set is absent for
        ' 6/1/2024, and the parent (Level 1) comes before the child (Level 2) even though the
        ' child's Seq is lower.
        Dim tree As List(Of Business.Division_set) = Division_setManager.GetTreeAll(#6/1/2024#).Where(Function(s) s.Division_set_id = parent.Division_set_id OrElse s.Parent_division_set_id = parent.Division_set_id).ToList()
        Assert.Equal({"parent", "child"}, tree.Select(Function(s) s.Division_set_name))
        Assert.Equal({1, 2}, tree.Select(Function(s) s.Level))
        ' GetTableByWhere applies no expiry, so all three sets are counted.
        Assert.Equal(3, Division_setManager.GetTableByWhere("division_set_id = " & parent.Division_set_id & " OR parent_division_set_id = " & parent.Division_set_id).Rows.Count)
        child.Division_set_name = "renamed"
        Division_setManager.Update(child)
        Assert.Equal("renamed", Division_setManager.GetByPrimaryKey(child.Division_set_id).Division_set_name)

        ' Zainum 2 is inserted first, and each Master_code ends with its Zainum. The expected
        ' {"600381", "600382"} therefore shows that GetByDivisionSetId orders by Zainum.
        For Each zainum As Integer In {2, 1}
            Division_set_lineManager.Insert(New Business.Division_set_line With {.Division_set_line_id = Division_set_lineManager.GetNewID(),
                .Division_set_id = child.Division_set_id, .Zainum = zainum, .Rennum = 1, .Master_code = "60038" & zainum, .Suryo = 0.5D})
        Next
        Dim lines As List(Of Business.Division_set_line) = Division_set_lineManager.GetByDivisionSetId(child.Division_set_id)
        Assert.Equal({"600381", "600382"}, lines.Select(Function(l) l.Master_code))
        lines(0).Tensu = 12
        Division_set_lineManager.Update(lines(0))
        Assert.Equal(12D, Division_set_lineManager.GetByPrimaryKey(lines(0).Division_set_line_id).Tensu)
        ' After the logical delete the lines are hidden from GetByDivisionSetId, but they are
        ' still physically removed by DeleteByWhere next.
        Division_set_lineManager.LogicalDeleteByDivisionSetId(child.Division_set_id, Now, 600001)
        Assert.Empty(Division_set_lineManager.GetByDivisionSetId(child.Division_set_id))

        Division_set_lineManager.DeleteByWhere("division_set_id = " & child.Division_set_id)
        ' The two child sets are deleted before the parent that they reference through
        ' Parent_division_set_id.
        Division_setManager.Delete(expired.Division_set_id)
        Division_setManager.Delete(child.Division_set_id)
        Division_setManager.Delete(parent.Division_set_id)
        Assert.Null(Division_setManager.GetByPrimaryKey(parent.Division_set_id))
    End Sub

    <Fact>
    Public Sub ReturnedReceiptsAndOtherClinicAmountsAreKept()
        ' Start_date is a string, and it is read back unchanged as "20240101" after the update to
        ' In_record.
        Dim returning As New Business.Receipt_returning With {.Receipt_returning_id = Receipt_returningManager.GetNewID(), .Patient_id = 600391,
            .Returning_date = #2/10/2024#, .Record_kbn = "RE", .Examination_wareki = "50601", .In_record = 3, .Start_date = "20240101"}
        Receipt_returningManager.Insert(returning)
        returning.In_record = 4
        Receipt_returningManager.Update(returning)
        Dim read As Business.Receipt_returning = Receipt_returningManager.GetByPrimaryKey(returning.Receipt_returning_id)
        Assert.Equal(4, read.In_record)
        Assert.Equal("20240101", read.Start_date)
        Receipt_returningManager.Delete(returning.Receipt_returning_id)
        Assert.Null(Receipt_returningManager.GetByPrimaryKey(returning.Receipt_returning_id))

        ' 1234.5 is stored and then replaced by 2000; the read-back checks the updated amount.
        Dim amount As New Business.Medical_amount_other With {.Medical_amount_other_id = Medical_amount_otherManager.GetNewID(), .Patient_id = 600391,
            .Patient_public_money_id = 600391, .Examination_month = "202401", .Clinic_name = "other clinic", .Amount = 1234.5D}
        Medical_amount_otherManager.Insert(amount)
        amount.Amount = 2000
        Medical_amount_otherManager.Update(amount)
        Assert.Equal(2000D, Medical_amount_otherManager.GetByPrimaryKey(amount.Medical_amount_other_id).Amount)
        Medical_amount_otherManager.Delete(amount.Medical_amount_other_id)
        Assert.Null(Medical_amount_otherManager.GetByPrimaryKey(amount.Medical_amount_other_id))
    End Sub

End Class
