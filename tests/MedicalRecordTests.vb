''' <summary>
''' Medical records and their templates: each Manager stores, reads, lists, updates and deletes,
''' and the area's own queries (by patient, by category, next seq, today's updates, views).
''' </summary>
Public Class MedicalRecordTests
    Inherits DbTest

    ''' <summary>
    ''' Every Manager listed here goes through the same store, read, list, update and delete cycle.
    ''' Covering another Manager only needs one more InlineData line.
    ''' </summary>
    <Theory>
    <InlineData(GetType(MedicalrecordManager))>
    <InlineData(GetType(Medicalrecord72Manager))>
    <InlineData(GetType(Medicalrecord_historyManager))>
    <InlineData(GetType(Medicalrecord_pageManager))>
    <InlineData(GetType(Medicalrecord_remarkManager))>
    <InlineData(GetType(Medicalrecord_templateManager))>
    <InlineData(GetType(Medical_record_categoryManager))>
    <InlineData(GetType(Soap_expressionManager))>
    <InlineData(GetType(SymptomsManager))>
    <InlineData(GetType(Symptom_templateManager))>
    <InlineData(GetType(Diagnosis_templateManager))>
    Public Sub StoreReadListUpdateDelete(manager As Type)
        Records.RoundTrip(manager)
    End Sub

    <Theory>
    <InlineData(GetType(Medical_record_categoryManager))>
    <InlineData(GetType(Medicalrecord_templateManager))>
    <InlineData(GetType(Soap_expressionManager))>
    <InlineData(GetType(Symptom_templateManager))>
    <InlineData(GetType(Diagnosis_templateManager))>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type)
        ' GetNewSEQ is looked up by name and invoked as a shared, parameterless method. Every
        ' Manager listed above must therefore expose one whose result CInt can convert.
        Records.AssertNextSeq(manager, Function() CInt(manager.GetMethod("GetNewSEQ").Invoke(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub RecordsOfAPatientComeByCategorySeqThenSeq()
        ' The first category has the higher Seq (20), so it is called late. The second has Seq 10
        ' and is called early.
        Dim c = Records.Rows(GetType(Medical_record_categoryManager), Nothing, "Seq", {20}, {10})
        Dim late As Integer = c(0).Medical_record_category_id, early As Integer = c(1).Medical_record_category_id
        ' Six rows are stored. The ordered result should be: early category Seq 1, early Seq 2,
        ' late Seq 1, then the row with category 0. The deleted row and the other patient's row
        ' must not appear at all.
        Dim r = Records.Rows(GetType(MedicalrecordManager), "patient_id = 410001", "Patient_id Medicalrecord_category_id Seq Data_state",
                     {410001, late, 1, Enums.DataState.Fixed}, {410001, early, 2, Enums.DataState.Fixed}, {410001, early, 1, Enums.DataState.Fixed}, {410001, 0, 0, Enums.DataState.Fixed},
                     {410001, early, 3, Enums.DataState.Deleted}, {410002, early, 1, Enums.DataState.Fixed})

        Dim list As List(Of Business.Medicalrecord) = MedicalrecordManager.GetByPatientID(410001)
        Assert.Equal(Records.Ids({r(2), r(1), r(0), r(3)}), Records.Ids(list))
        ' Only the first element is compared field by field; the rest are checked by id alone.
        Records.AssertSameValues(r(2), list(0))
    End Sub

    <Fact>
    Public Sub RecordsOfACategoryMatchTheFirstDateAndNextSeqIsAboveThePatientsHighest()
        ' Removing the patient's rows first creates the empty case, where the next seq starts at
        ' 1.
        MedicalrecordManager.DeleteByWhere("patient_id = 410011")
        Assert.Equal(1, MedicalrecordManager.GetNewSEQByWhere("patient_id = 410011"))
        Dim r = Records.Rows(GetType(MedicalrecordManager), Nothing, "Patient_id Medicalrecord_category_id Seq First_date",
                     {410011, 7, 1, #2026-03-05 09:30#}, {410011, 7, 5, #2026-03-06 09:30#}, {410011, 8, 2, #2026-03-05 09:30#})

        ' Only the first row matches. The second has the same category but a later first date, and
        ' the third has the same date but category 8.
        Records.AssertSameValues(r(0), MedicalrecordManager.GetByCategory(410011, 7, #2026-03-05 09:30#).Single())
        ' The next seq spans every category of the patient: the highest is 5 (category 7), so the
        ' result is 6, even though category 8 only reaches 2.
        Assert.Equal(6, MedicalrecordManager.GetNewSEQByWhere("patient_id = 410011"))
    End Sub

    ''' <summary>
    ''' Today's updates are counted per kind of category (insurance or not), and Medicalrecord72
    ''' also names the category of such a record.
    ''' </summary>
    <Fact>
    Public Sub TodaysUpdatesAreCountedByInsuranceFlagOfTheCategory()
        ' One category is flagged as insurance and one is not. Rows below are counted according to
        ' their category's flag.
        Dim c = Records.Rows(GetType(Medical_record_categoryManager), Nothing, "Insurance_flag", {True}, {False})
        Dim insurance As Integer = c(0).Medical_record_category_id, own As Integer = c(1).Medical_record_category_id
        ' Both tables receive the same four rows, so each Manager is checked against equal data.
        For Each manager As Type In {GetType(MedicalrecordManager), GetType(Medicalrecord72Manager)}
            ' Row by row: the first counts for insurance. The second was updated one minute before
            ' today began. The third is deleted. The fourth is unfixed in the non-insurance
            ' category, yet it still counts for False.
            Records.Rows(manager, "patient_id = 410021", "Patient_id Medicalrecord_category_id Update_date Data_state",
                 {410021, insurance, Date.Now, Enums.DataState.Fixed}, {410021, insurance, Date.Today.AddMinutes(-1), Enums.DataState.Fixed},
                 {410021, insurance, Date.Now, Enums.DataState.Deleted}, {410021, own, Date.Now, Enums.DataState.Unfixed})
        Next
        Assert.Equal(1, MedicalrecordManager.CountByTodaysUpdate(410021, True))
        Assert.Equal(1, MedicalrecordManager.CountByTodaysUpdate(410021, False))
        Assert.Equal(1, Medicalrecord72Manager.CountByTodaysUpdate(410021, True))
        ' McIdByTodaysUpdate returns the category id of a record updated today under the given
        ' flag.
        Assert.Equal(insurance, Medicalrecord72Manager.McIdByTodaysUpdate(410021, True))
        Assert.Equal(own, Medicalrecord72Manager.McIdByTodaysUpdate(410021, False))
        ' For a patient with no rows, it returns 0 rather than failing.
        Assert.Equal(0, Medicalrecord72Manager.McIdByTodaysUpdate(410022, True))
    End Sub

    <Fact>
    Public Sub Medicalrecord72ShortReadsCarryTheirColumns()
        Dim biz As Business.Medicalrecord72 = Records.Store(GetType(Medicalrecord72Manager))
        Dim where As String = "medicalrecord72_id = " & biz.Medicalrecord72_id
        ' GetByWhereV returns a narrower row, so only the columns it carries are compared.
        Dim v = Medicalrecord72Manager.GetByWhereV(where).Single()
        Assert.Equal({CObj(biz.Medicalrecord72_id), biz.Medicalrecord_category_id, biz.Examination_date, biz.Doctor},
                     {CObj(v.Medicalrecord72_id), v.Medicalrecord_category_id, v.Examination_date, v.Doctor})
        Dim v2 = Medicalrecord72Manager.GetByWhereV2(where).Single()
        Assert.Equal({biz.Medicalrecord_category_id, biz.Hide_flag}, {v2.Medicalrecord_category_id, v2.Hide_flag})
        ' CountByWhereV applies the same filter and finds the one stored row.
        Assert.Equal(1, Medicalrecord72Manager.CountByWhereV(where))
    End Sub

    ''' <summary>
    ''' The search views join the record to its patient and category name, and hide deleted records
    ''' from GetByPrimaryKey.
    ''' </summary>
    <Fact>
    Public Sub SearchViewsJoinPatientAndCategory()
        ' The views need a real patient row to join; the name they show is the last name, one
        ' space, then the first name.
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Last_name = "診療", .First_name = "録子"}
        PatientManager.Insert(patient)
        Dim cat As Business.Medical_record_category = Records.Store(GetType(Medical_record_categoryManager))
        Dim values As Object() = {patient.Patient_id, cat.Medical_record_category_id}
        ' The values array forms a single row, so element 0 is the stored record.
        Dim record As Business.Medicalrecord = Records.Rows(GetType(MedicalrecordManager), Nothing, "Patient_id Medicalrecord_category_id", values)(0)
        Dim record72 As Business.Medicalrecord72 = Records.Rows(GetType(Medicalrecord72Manager), Nothing, "Patient_id Medicalrecord_category_id", values)(0)
        Dim where As String = "patient_id = " & patient.Patient_id

        Dim view = Medicalrecord_search_viewManager.GetByPrimaryKey(record.Medicalrecord_id)
        Records.AssertSameValues(record, view)
        Assert.Equal({"診療 録子", cat.Medical_record_category_name}, {view.Patient_name, view.Medicalrecord_category_name})
        ' GetByWhere, GetTableByWhere and CountByWhere must all agree on the same single row.
        Records.AssertSameValues(record, Medicalrecord_search_viewManager.GetByWhere(where).Single())
        Records.AssertSameValues(record, Medicalrecord_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Medicalrecord_search_viewManager.CountByWhere(where))

        Dim view72 = Medicalrecord72_search_viewManager.GetByPrimaryKey(record72.Medicalrecord72_id)
        Records.AssertSameValues(record72, view72)
        Assert.Equal({"診療 録子", cat.Medical_record_category_name}, {view72.Patient_name, view72.Medicalrecord_category_name})
        Records.AssertSameValues(record72, Medicalrecord72_search_viewManager.GetByWhere(where).Single())
        Records.AssertSameValues(record72, Medicalrecord72_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Medicalrecord72_search_viewManager.CountByWhere(where))

        ' Marking the record deleted through Update, with no physical delete, is enough to make
        ' the view's GetByPrimaryKey return Nothing.
        record.Data_state = Enums.DataState.Deleted
        MedicalrecordManager.Update(record)
        Assert.Null(Medicalrecord_search_viewManager.GetByPrimaryKey(record.Medicalrecord_id))
    End Sub

    <Fact>
    Public Sub HistoryComesOldestUpdateFirstAndByFileID()
        ' Two rows share Seq 2, with different update dates; the older one carries file id 410032.
        ' A third row has Seq 1.
        Dim h = Records.Rows(GetType(Medicalrecord_historyManager), "patient_id = 410031", "Patient_id Medicalrecord_category_id Seq Update_date File_id",
                     {410031, 3, 2, #2025-02-01#, 0}, {410031, 3, 2, #2025-01-01#, 410032}, {410031, 3, 1, #2025-01-01#, 0})

        ' Only Seq 2 rows are returned, oldest update first, so the file-id row comes before the
        ' newer one.
        Assert.Equal(Records.Ids({h(1), h(0)}), Records.Ids(Medicalrecord_historyManager.GetByCategoryAndSEQ(410031, 3, 2)))
        Records.AssertSameValues(h(1), Medicalrecord_historyManager.GetByFileID(410032))
        ' An unknown file id gives an empty object whose id is 0, not Nothing.
        Assert.Equal(0, Medicalrecord_historyManager.GetByFileID(410033).Medicalrecord_history_id)
    End Sub

    <Fact>
    Public Sub LivePagesOfARecordComeInPageOrder()
        ' Page 2 is fixed, page 1 unfixed and page 3 deleted.
        Dim p = Records.Rows(GetType(Medicalrecord_pageManager), "medicalrecord_id = 410041", "Medicalrecord_id Page Data_state",
                     {410041, 2, Enums.DataState.Fixed}, {410041, 1, Enums.DataState.Unfixed}, {410041, 3, Enums.DataState.Deleted})

        Dim list = Medicalrecord_pageManager.GetByValidData(410041)
        ' Both fixed and unfixed pages count as valid here. Only the deleted page is dropped, and
        ' the rest are sorted by page number.
        Assert.Equal(Records.Ids({p(1), p(0)}), Records.Ids(list))
        Records.AssertSameValues(p(1), list(0))
    End Sub

    ''' <summary>
    ''' A record's remarks: only fixed ones, by soap code then seq; the short reads carry their columns.
    ''' </summary>
    <Fact>
    Public Sub FixedRemarksComeBySoapCodeThenSeq()
        ' Four remarks; the one with Seq 0 is unfixed and must be left out.
        Dim r = Records.Rows(GetType(Medicalrecord_remarkManager), "medicalrecord_id = 410051", "Medicalrecord_id Soap_code Seq Data_state",
                     {410051, 2, 1, Enums.DataState.Fixed}, {410051, 1, 2, Enums.DataState.Fixed}, {410051, 1, 1, Enums.DataState.Fixed}, {410051, 1, 0, Enums.DataState.Unfixed})

        Dim list = Medicalrecord_remarkManager.GetByMedicalRecordID(410051)
        ' Sorted by soap code, then seq: (1,1), (1,2), (2,1).
        Assert.Equal(Records.Ids({r(2), r(1), r(0)}), Records.Ids(list))
        Records.AssertSameValues(r(2), list(0))

        Dim a As Business.Medicalrecord_remark = r(2)
        Dim where As String = "medicalrecord_remark_id = " & a.Medicalrecord_remark_id
        ' V carries the record id and plain text, while V2 carries the rich text and attachment
        ' columns, so each is checked only on its own columns.
        Dim v = Medicalrecord_remarkManager.GetByWhereV(where).Single()
        Assert.Equal({CObj(a.Medicalrecord_id), a.Plain_text}, {CObj(v.Medicalrecord_id), v.Plain_text})
        Dim v2 = Medicalrecord_remarkManager.GetByWhereV2(where).Single()
        Assert.Equal({CObj(a.Medicalrecord_id), a.Soap_code, a.Rtf, a.File_id, a.Image_id, a.Image_width, a.Image_height, a.Extra_path},
                     {CObj(v2.Medicalrecord_id), v2.Soap_code, v2.Rtf, v2.File_id, v2.Image_id, v2.Image_width, v2.Image_height, v2.Extra_path})
    End Sub

    ''' <summary>
    ''' Templates of a category come by parent, seq and id; the cache names them as they are written.
    ''' </summary>
    <Fact>
    Public Sub TemplatesOfACategoryAndTheirCachedNames()
        ' Two Agreement templates (Seq 2 and 1), one Other and one deleted Agreement, all under
        ' one parent.
        Dim t = Records.Rows(GetType(Medicalrecord_templateManager), "parent_template_id = 410061", "Parent_template_id Category Seq Data_state",
                     {410061, Enums.TemplateEnum.Agreement, 2, Enums.DataState.Fixed}, {410061, Enums.TemplateEnum.Agreement, 1, Enums.DataState.Fixed},
                     {410061, Enums.TemplateEnum.Other, 0, Enums.DataState.Fixed}, {410061, Enums.TemplateEnum.Agreement, 0, Enums.DataState.Deleted})

        ' GetByCategory also returns templates stored by other tests, so the result is narrowed to
        ' this parent before comparing order.
        Dim mine = Medicalrecord_templateManager.GetByCategory(Enums.TemplateEnum.Agreement).Where(Function(x) x.Parent_template_id = 410061)
        Assert.Equal(Records.Ids({t(1), t(0)}), Records.Ids(mine))
        Records.AssertSameValues(t(1), mine.First())

        Dim other As Business.Medicalrecord_template = t(2)
        ' The cache returns the name as stored. After Update it shows the new name, and after
        ' Delete it returns an empty string, with no explicit invalidation by the test.
        Assert.Equal(other.Template_name, Cache.GetMedicalrecord_templateName(other.Template_id))
        other.Template_name = "同意書 改"
        Medicalrecord_templateManager.Update(other)
        Assert.Equal("同意書 改", Cache.GetMedicalrecord_templateName(other.Template_id))
        Medicalrecord_templateManager.Delete(other.Template_id)
        Assert.Equal("", Cache.GetMedicalrecord_templateName(other.Template_id))
    End Sub

    ''' <summary>
    ''' Categories valid on a day (no expiry, or not yet expired), the same-name check that leaves
    ''' out the category itself, and the cache following inserts and updates.
    ''' </summary>
    <Fact>
    Public Sub CategoriesValidOnADaySameNameCheckAndCachedNames()
        Dim name As String = "カルテ区分 410071"
        ' Four categories share the name prefix: one with no expiry, one expiring on the query
        ' day, one expiring the day before, and one deleted.
        Dim c = Records.Rows(GetType(Medical_record_categoryManager), "medical_record_category_name LIKE 'カルテ区分 410071%'", "Medical_record_category_name Expire_date Data_state",
                     {name, Nothing, Enums.DataState.Fixed}, {name & " 2", #2026-03-31#, Enums.DataState.Fixed}, {name & " 3", #2026-03-30#, Enums.DataState.Fixed}, {name & " 4", Nothing, Enums.DataState.Deleted})

        Dim valid = Records.Ids(Medical_record_categoryManager.GetValidAll(#2026-03-31#))
        ' On the query day, the category that expires that same day is still valid. The one that
        ' expired the day before and the deleted one are not.
        Assert.Equal({True, True, False, False}, Records.Ids(c).Select(Function(id) valid.Contains(id)))

        Dim open As Business.Medical_record_category = c(0)
        ' Passing the category's own id leaves it out of the check, and no other category has the
        ' same name, so the result is empty.
        Assert.Empty(Medical_record_categoryManager.GetByName(open.Medical_record_category_id, name))
        ' With id 0 nothing is excluded, and the name padded with spaces still finds the category.
        ' The suffixed names " 2", " 3" and " 4" do not match.
        Assert.Equal(Records.Ids({open}), Records.Ids(Medical_record_categoryManager.GetByName(0, " " & name & " ")))

        Assert.Equal(name, Cache.GetMedical_record_categoryName(open.Medical_record_category_id))
        open.Medical_record_category_name = name & " 改"
        Medical_record_categoryManager.Update(open)
        ' The cached name follows the Update.
        Assert.Equal(name & " 改", Cache.GetMedical_record_categoryName(open.Medical_record_category_id))
    End Sub

    <Fact>
    Public Sub SoapExpressionsOfAKindComeInSeqOrder()
        ' Two Impression rows (Seq 2 and 1) and one Diagnostic row, all tagged with the same
        ' expression.
        Dim e = Records.Rows(GetType(Soap_expressionManager), "expression = '410081'", "Expression Soap_kbn Seq",
                     {"410081", Enums.SoapExpression.Impression, 2}, {"410081", Enums.SoapExpression.Impression, 1}, {"410081", Enums.SoapExpression.Diagnostic, 0})

        ' Only the Impression kind is returned, in seq order, so the Seq 1 row comes first.
        Dim mine = Soap_expressionManager.GetBySoapExpression(Enums.SoapExpression.Impression).Where(Function(x) x.Expression = "410081")
        Assert.Equal(Records.Ids({e(1), e(0)}), Records.Ids(mine))
    End Sub

    <Fact>
    Public Sub SymptomTemplateLinesComeInSeqOrder()
        ' Seq 2 is fixed, Seq 1 unfixed and Seq 0 deleted.
        Dim l = Records.Rows(GetType(Symptom_templateManager), "symptom_template_name = '410091'", "Symptom_template_name Seq Data_state",
                     {"410091", 2, Enums.DataState.Fixed}, {"410091", 1, Enums.DataState.Unfixed}, {"410091", 0, Enums.DataState.Deleted})

        Dim mine = Symptom_templateManager.GetAll_Line().Where(Function(x) x.Symptom_template_name = "410091")
        ' The unfixed line is kept and the deleted one dropped, in seq order.
        Assert.Equal(Records.Ids({l(1), l(0)}), Records.Ids(mine))
    End Sub

End Class
