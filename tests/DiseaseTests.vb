''' <summary>
''' Diseases and diagnosis: the disease and modifier masters (valid by date), a patient's diseases with
''' their modifiers and views, disease sets, bookmarks and the doctor's diagnoses, on PostgreSQL.
''' Codes and ids of this file are in 500000-599999.
''' </summary>
Public Class DiseaseTests
    Inherits DbTest

    ''' <summary>
    ''' Builds an unsaved disease master row marked as a user row with Tokuteitaisyo_kbn "1";
    ''' callers insert it themselves and may switch User_flg to system first.
    ''' </summary>
    Private Shared Function NewDisease(code As String, name As String, startDate As Date, endDate As Date) As Business.Disease
        Dim d As New Business.Disease
        d.Disease_code = code : d.Disease_name = name : d.Tokuteitaisyo_kbn = "1"
        d.Start_date = startDate : d.End_date = endDate : d.User_flg = EnumsReceipt.UserFlg.user
        Return d
    End Function

    ''' <summary>
    ''' Builds an unsaved modifier master row valid from startDate to endDate; callers insert it.
    ''' </summary>
    Private Shared Function NewModifier(code As String, name As String, startDate As Date, endDate As Date) As Business.Modifier
        Dim m As New Business.Modifier
        m.Modifier_code = code : m.Modifier_name = name : m.Start_date = startDate : m.End_date = endDate
        Return m
    End Function

    ''' <summary>
    ''' Inserts a patient disease under a fresh id, named "disease " plus its code, and returns it
    ''' so the test can update or delete it by id.
    ''' </summary>
    Private Shared Function NewPatientDisease(patientId As Integer, code As String, startDate As Date, syu As Boolean) As Business.Patient_disease
        Dim d As New Business.Patient_disease
        d.Patient_disease_id = patient_diseaseManager.GetNewID()
        d.Patient_id = patientId : d.Disease_code = code : d.Patient_disease_name = "disease " & code
        d.Start_date = startDate : d.Syu_flag = syu
        patient_diseaseManager.Insert(d)
        Return d
    End Function

    <Fact>
    Public Sub DiseaseMasterStoreReadUpdateDelete()
        ' Codes here are fixed, so rows left by an earlier run are removed first; otherwise the
        ' inserts would meet existing keys and the counts would be off.
        DiseaseManager.DeleteByWhere("disease_code = 'T500001'")
        DiseaseManager.Insert(NewDisease("T500001", "old name", #1/1/2000#, #12/31/2019#))
        ' The master key is code plus start date, so one code holds two periods: 2000-2019 and
        ' 2020-2099.
        DiseaseManager.Insert(NewDisease("T500001", "new name", #1/1/2020#, #12/31/2099#))

        ' GetByPrimaryKey needs the exact start date; updating the 2020 row leaves the 2000 row
        ' untouched, as the next assertions check.
        Dim d As Business.Disease = DiseaseManager.GetByPrimaryKey("T500001", #1/1/2020#)
        Assert.Equal("new name", d.Disease_name)
        d.Disease_name = "renamed"
        DiseaseManager.Update(d)
        Assert.Equal("renamed", DiseaseManager.GetByPrimaryKey("T500001", #1/1/2020#).Disease_name)
        Assert.Equal("old name", DiseaseManager.GetByPrimaryKey("T500001", #1/1/2000#).Disease_name)
        ' CountByWhere, DiseaseCount and GetTableByWhere all see both periods of the code.
        Assert.Equal(2, DiseaseManager.CountByWhere("disease_code = 'T500001'"))
        Assert.Equal(2, DiseaseManager.DiseaseCount("disease_code = 'T500001'"))
        Assert.Equal(2, DiseaseManager.GetTableByWhere("disease_code = 'T500001'").Rows.Count)

        ' Delete takes code and start date, so only the 2020 period goes and the 2000 one remains.
        DiseaseManager.Delete("T500001", #1/1/2020#)
        Assert.Null(DiseaseManager.GetByPrimaryKey("T500001", #1/1/2020#))
        Assert.Single(DiseaseManager.GetByWhere("disease_code = 'T500001'"))
    End Sub

    <Fact>
    Public Sub DiseaseMasterIsLookedUpByTheDateItIsValidOn()
        DiseaseManager.DeleteByWhere("disease_code = 'T500002'")
        ' The old period ends yesterday and the new one starts today, so the dates stay adjacent
        ' on any day the test runs.
        DiseaseManager.Insert(NewDisease("T500002", "old name", #1/1/2000#, Today.AddDays(-1)))
        DiseaseManager.Insert(NewDisease("T500002", "new name", Today, #12/31/2099#))

        ' GetByValidCode returns the period containing the date: 2010 falls in the old one, today
        ' in the new one, and 1999 precedes both, giving Nothing.
        Assert.Equal("old name", DiseaseManager.GetByValidCode("T500002", #6/1/2010#).Disease_name)
        Assert.Equal("new name", DiseaseManager.GetByValidCode("T500002", Today).Disease_name)
        Assert.Null(DiseaseManager.GetByValidCode("T500002", #1/1/1999#))
        ' GetValidDataReader lists only the period valid today, so one row is seen, whereas
        ' GetAllDataReader returns both.
        Dim valid = DiseaseManager.GetValidDataReader().Where(Function(x) x.Disease_code = "T500002").ToList()
        Assert.Equal("new name", Assert.Single(valid).Disease_name)
        Assert.Equal(2, DiseaseManager.GetAllDataReader().Where(Function(x) x.Disease_code = "T500002").Count())
    End Sub

    <Fact>
    Public Sub DiseaseMasterUserRowIsRecodedAndHidden()
        DiseaseManager.DeleteByWhere("disease_code IN ('T500003', 'T500004', 'T500005')")
        DiseaseManager.Insert(NewDisease("T500003", "user disease", #1/1/2020#, #12/31/2099#))
        Dim system As Business.Disease = NewDisease("T500005", "system disease", #1/1/2020#, #12/31/2099#)
        system.User_flg = EnumsReceipt.UserFlg.system
        DiseaseManager.Insert(system)

        ' Update_User moves a row to a new code given its old key; the user row T500003 becomes
        ' T500004.
        Dim d As Business.Disease = DiseaseManager.GetByPrimaryKey("T500003", #1/1/2020#)
        d.Disease_code = "T500004"
        DiseaseManager.Update_User(d, "T500003", #1/1/2020#)
        Assert.Null(DiseaseManager.GetByPrimaryKey("T500003", #1/1/2020#))
        Assert.Equal("user disease", DiseaseManager.GetByPrimaryKey("T500004", #1/1/2020#).Disease_name)
        system.Disease_code = "T500006"
        ' For a system row the old key T500005 is still found after Update_User, so the test
        ' treats system rows as not recoded.
        DiseaseManager.Update_User(system, "T500005", #1/1/2020#)
        Assert.NotNull(DiseaseManager.GetByPrimaryKey("T500005", #1/1/2020#))

        ' UpdateHiddenFlag takes the flag, the code, the update time and the updating user id, and
        ' records that id on the row.
        DiseaseManager.UpdateHiddenFlag(True, "T500004", Now, 500001)
        d = DiseaseManager.GetByPrimaryKey("T500004", #1/1/2020#)
        Assert.True(d.Hidden_flag)
        Assert.Equal(500001, d.Update_user_id)
    End Sub

    <Fact>
    Public Sub ModifierMasterStoreLookUpByDateHideAndDelete()
        ModifierManager.DeleteByWhere("modifier_code = 'T501'")
        ModifierManager.Insert(NewModifier("T501", "left", #1/1/2000#, #12/31/2019#))
        ModifierManager.Insert(NewModifier("T501", "right", #1/1/2020#, #12/31/2099#))

        Dim m As Business.Modifier = ModifierManager.GetByPrimaryKey("T501", #1/1/2020#)
        Assert.Equal("right", m.Modifier_name)
        m.Modifier_name = "both"
        ModifierManager.Update(m)
        ' After renaming the 2020 period, a lookup in 2030 finds it, one in 2003 finds the 2000
        ' period, and 1999 finds none.
        Assert.Equal("both", ModifierManager.GetByValidCode("T501", #3/3/2030#).Modifier_name)
        Assert.Equal("left", ModifierManager.GetByValidCode("T501", #3/3/2003#).Modifier_name)
        Assert.Null(ModifierManager.GetByValidCode("T501", #3/3/1999#))

        ' Hiding works by code, so every period of T501 becomes hidden.
        ModifierManager.UpdateHiddenFlag(True, "T501", Now, 500001)
        Assert.True(ModifierManager.GetByWhere("modifier_code = 'T501'").All(Function(x) x.Hidden_flag))
        ' Deleting the 2000 period leaves one row, as both counting calls confirm.
        ModifierManager.Delete("T501", #1/1/2000#)
        Assert.Equal(1, ModifierManager.CountByWhere("modifier_code = 'T501'"))
        Assert.Single(ModifierManager.GetTableByWhere("modifier_code = 'T501'").Rows)
    End Sub

    <Fact>
    Public Sub PatientDiseaseStoreListUpdateDelete()
        ' The birth date is 30 years and one day before today, so the patient is 30 on any run;
        ' the age is checked in the view test.
        Dim patientId As Integer = NewPatient("DiseaseList", "Hanako", Today.AddYears(-30).AddDays(-1))
        Dim later = NewPatientDisease(patientId, "T500010", #5/1/2021#, False)
        Dim main = NewPatientDisease(patientId, "T500011", #5/1/2022#, True)
        NewPatientDisease(patientId, "T500012", #5/1/2020#, False)

        ' GetByPatientId orders by start date: 2020, 2021, 2022 give T500012, T500010, T500011;
        ' GetByReceiptOn puts the main disease (Syu_flag) first, then the rest by start date,
        ' giving T500011, T500012, T500010.
        Assert.Equal({"T500012", "T500010", "T500011"}, patient_diseaseManager.GetByPatientId(patientId).Select(Function(x) x.Disease_code))
        Assert.Equal({"T500011", "T500012", "T500010"}, patient_diseaseManager.GetByReceiptOn(patientId).Select(Function(x) x.Disease_code))

        ' End date and Tenki_kbn are set on the object and must survive Update as written.
        later.End_date = #6/30/2021# : later.Tenki_kbn = "1"
        patient_diseaseManager.Update(later)
        Dim back As Business.Patient_disease = patient_diseaseManager.GetByPrimaryKey(later.Patient_disease_id)
        Assert.Equal(#6/30/2021#, back.End_date)
        Assert.Equal("1", back.Tenki_kbn)
        ' Updating one disease leaves the main flag of another as it was.
        Assert.True(patient_diseaseManager.GetByPrimaryKey(main.Patient_disease_id).Syu_flag)

        ' Delete removes the row by id, so the patient's count drops from three to two.
        patient_diseaseManager.Delete(later.Patient_disease_id)
        Assert.Null(patient_diseaseManager.GetByPrimaryKey(later.Patient_disease_id))
        Assert.Equal(2, patient_diseaseManager.CountByWhere("patient_id = " & patientId))
        Assert.Equal(2, patient_diseaseManager.GetTableByWhere("patient_id = " & patientId).Rows.Count)
    End Sub

    <Fact>
    Public Sub PatientDiseaseModifiersAreListedInOrderAndDeletedWithTheirDisease()
        Dim patientId As Integer = NewPatient("DiseaseModifier", "Hanako", Today.AddYears(-30).AddDays(-1))
        Dim disease = NewPatientDisease(patientId, "T500020", #5/1/2021#, True)
        Dim m As Business.Patient_disease_modifier = Nothing
        ' The suffix is inserted first with Seq 1, and the prefix takes its Seq from GetNewSEQ.
        For Each pair In {Tuple.Create(Enums.DiseaseCodeKbn.suffix, "T5S1"), Tuple.Create(Enums.DiseaseCodeKbn.prefix, "T5P1")}
            m = New Business.Patient_disease_modifier
            m.Patient_disease_modifier_id = Patient_disease_modifierManager.GetNewID()
            m.Patient_disease_id = disease.Patient_disease_id
            m.Disease_code_kbn = pair.Item1 : m.Disease_code = pair.Item2
            m.Seq = If(pair.Item2 = "T5S1", 1, Patient_disease_modifierManager.GetNewSEQ())
            Patient_disease_modifierManager.Insert(m)
        Next

        Dim list = Patient_disease_modifierManager.GetByPatientDiseaseId(disease.Patient_disease_id)
        ' The prefix comes back ahead of the suffix even though the suffix was inserted first with
        ' the lower Seq.
        Assert.Equal({"T5P1", "T5S1"}, list.Select(Function(x) x.Disease_code))
        ' m holds the prefix row from the last pass, and GetNewSEQ is expected to be one past its
        ' Seq.
        Assert.Equal(m.Seq + 1, Patient_disease_modifierManager.GetNewSEQ())
        list(0).Disease_code = "T5P2"
        Patient_disease_modifierManager.Update(list(0))
        Assert.Equal("T5P2", Patient_disease_modifierManager.GetByPrimaryKey(list(0).Patient_disease_modifier_id).Disease_code)

        ' The logical delete sets data_state 9 on both modifiers of the disease with the given
        ' time and user; GetByPatientDiseaseId then skips them while the rows remain.
        Patient_disease_modifierManager.LogicalDeleteByPatientDiseaseId(disease.Patient_disease_id, Now, 500001)
        Assert.Empty(Patient_disease_modifierManager.GetByPatientDiseaseId(disease.Patient_disease_id))
        Assert.Equal(2, Patient_disease_modifierManager.CountByWhere("data_state = 9 AND patient_disease_id = " & disease.Patient_disease_id))
    End Sub

    <Fact>
    Public Sub PatientDiseasesOnADateCarryTheUserFlagAndModifierCodes()
        Dim patientId As Integer = NewPatient("DiseaseUserFlg", "Hanako", Today.AddYears(-30).AddDays(-1))
        DiseaseManager.DeleteByWhere("disease_code IN ('T500030', 'T500031')")
        DiseaseManager.Insert(NewDisease("T500030", "user disease", #1/1/2000#, #12/31/2099#))
        Dim system As Business.Disease = NewDisease("T500031", "system disease", #1/1/2000#, #12/31/2099#)
        system.User_flg = EnumsReceipt.UserFlg.system
        DiseaseManager.Insert(system)
        ' Four diseases are stored: T500030 from 2021-04-01, T500031 from 2021-04-01, T500031 from
        ' 2020-01-01 ended 2021-03-31, and T500030 from 2021-05-01.
        Dim user = NewPatientDisease(patientId, "T500030", #4/1/2021#, True)
        NewPatientDisease(patientId, "T500031", #4/1/2021#, False)
        Dim ended = NewPatientDisease(patientId, "T500031", #1/1/2020#, False)
        ended.End_date = #3/31/2021#
        patient_diseaseManager.Update(ended)
        NewPatientDisease(patientId, "T500030", #5/1/2021#, False)
        Dim m As New Business.Patient_disease_modifier
        m.Patient_disease_modifier_id = Patient_disease_modifierManager.GetNewID()
        m.Patient_disease_id = user.Patient_disease_id : m.Disease_code_kbn = Enums.DiseaseCodeKbn.prefix : m.Disease_code = "T5P9"
        Patient_disease_modifierManager.Insert(m)

        ' On 2021/04/15, passed as a string, only the two rows started on 2021-04-01 and still
        ' open qualify: the ended one is past its end date and the May row has not begun, so the
        ' list holds two rows.
        Dim list = Patient_disease_userflg_viewManager.GetPatientDiseaseUserFlg(patientId, "2021/04/15")
        Assert.Equal(2, list.Count)
        Dim u = list.Single(Function(x) x.Disease_code = "T500030")
        Assert.True(u.User_flg)
        ' The view carries the prefix modifier attached to the user disease as its Modifier_code.
        Assert.Equal("T5P9", u.Modifier_code)
        Assert.False(list.Single(Function(x) x.Disease_code = "T500031").User_flg)
        ' This count ignores dates, so both T500030 rows, April and May, carry user_flg 1 and the
        ' result is 2.
        Assert.Equal(2, Patient_disease_userflg_viewManager.CountByWhere("patient_id = " & patientId & " AND user_flg = 1"))
    End Sub

    <Fact>
    Public Sub PatientDiseaseViewsJoinThePatientAndExtractGivesTheAge()
        Dim patientId As Integer = NewPatient("DiseaseView", "Hanako", Today.AddYears(-30).AddDays(-1))
        Dim d = NewPatientDisease(patientId, "T500040", #4/1/2021#, True)

        ' The view joins the patient, so it shows the last name and the chart number NewPatient
        ' gave.
        Dim v As Business.Patient_disease_view = Patient_disease_viewManager.GetByPrimaryKey(d.Patient_disease_id)
        Assert.Equal("DiseaseView", v.Last_name)
        Assert.Equal("T" & patientId, v.Medical_no)
        Dim s As Business.Patient_disease_search_view = Patient_disease_search_viewManager.GetByPrimaryKey(d.Patient_disease_id)
        Assert.Equal("T500040", s.Disease_code)
        Assert.Contains("DiseaseView", s.Patient_name)
        ' Extract is called on a manager instance with a WHERE fragment and returns plain objects,
        ' hence the cast; the age is 30 because the birth date lies 30 years and one day back.
        Dim e As New DataExtractEventArgs
        e.WhereSQL = "patient_id = " & patientId
        Assert.Equal(30, DirectCast(Assert.Single(New Patient_disease_search_viewManager().Extract(e)), Business.Patient_disease_search_view).Age)
        Assert.Equal(1, Patient_disease_viewManager.CountByWhere("patient_id = " & patientId))
    End Sub

    <Fact>
    Public Sub DiseaseSetHoldsModifiersUntilItIsDeleted()
        Dim s As New Business.Disease_set
        s.Disease_set_id = Disease_setManager.GetNewID()
        s.Disease_set_name = "set T5" : s.Disease_code = "T500050" : s.Start_date = #1/1/2020# : s.End_date = #12/31/2099#
        ' The set is given a code and a validity range; its modifiers are then attached by set id.
        Disease_setManager.Insert(s)
        Dim m As Business.Disease_modifier_set = Nothing
        For Each code In {"T5S2", "T5S3"}
            m = New Business.Disease_modifier_set
            m.Disease_modifier_set_id = Disease_modifier_setManager.GetNewID()
            m.Disease_set_id = s.Disease_set_id : m.Disease_code_kbn = Enums.DiseaseCodeKbn.suffix : m.Disease_code = code
            ' The first modifier takes Seq 1 and the second the value of GetNewSEQ, as with
            ' patient modifiers.
            m.Seq = If(code = "T5S2", 1, Disease_modifier_setManager.GetNewSEQ())
            Disease_modifier_setManager.Insert(m)
        Next

        ' The set's name and Seq are changed together and both must be stored by Update.
        s.Disease_set_name = "set T5 renamed" : s.Seq = 2
        Disease_setManager.Update(s)
        Assert.Equal("set T5 renamed", Disease_setManager.GetByPrimaryKey(s.Disease_set_id).Disease_set_name)
        Assert.Equal(2, Disease_setManager.GetByPrimaryKey(s.Disease_set_id).Seq)
        Dim list = Disease_modifier_setManager.GetByDiseaseSetId(s.Disease_set_id)
        ' Modifiers of a set come back in insertion order here, T5S2 then T5S3.
        Assert.Equal({"T5S2", "T5S3"}, list.Select(Function(x) x.Disease_code))
        Assert.Equal(m.Seq + 1, Disease_modifier_setManager.GetNewSEQ())

        ' Modifiers are logically deleted before the set is deleted, after which neither the
        ' modifier list nor the set is found.
        Disease_modifier_setManager.LogicalDeleteByDiseaseSetId(s.Disease_set_id, Now, 500001)
        Disease_setManager.Delete(s.Disease_set_id)
        Assert.Empty(Disease_modifier_setManager.GetByDiseaseSetId(s.Disease_set_id))
        Assert.Null(Disease_setManager.GetByPrimaryKey(s.Disease_set_id))
    End Sub

    <Fact>
    Public Sub DiseaseBookmarksOfAStaffListNamesValidOnADate()
        Const staffId As Integer = 500060
        ' The staff id is fixed, so bookmarks and masters left by earlier runs are cleared before
        ' inserting.
        Disease_bookmarkManager.DeleteByWhere("staff_id = " & staffId)
        ModifierManager.DeleteByWhere("modifier_code IN ('T5B1', 'T5B3')")
        DiseaseManager.DeleteByWhere("disease_code = 'T500060'")
        ModifierManager.Insert(NewModifier("T5B1", "prefix name", #1/1/2020#, #12/31/2099#))
        ModifierManager.Insert(NewModifier("T5B3", "suffix name", #1/1/2020#, #12/31/2099#))
        DiseaseManager.Insert(NewDisease("T500060", "bookmarked disease", #1/1/2020#, #12/31/2099#))
        For Each pair In {Tuple.Create(Enums.DiseaseCodeKbn.prefix, "T5B1"), Tuple.Create(Enums.DiseaseCodeKbn.disease, "T500060"), Tuple.Create(Enums.DiseaseCodeKbn.suffix, "T5B3")}
            Dim b As New Business.Disease_bookmark
            b.Disease_bookmark_id = Disease_bookmarkManager.GetNewID()
            b.Staff_id = staffId : b.Disease_code_kbn = pair.Item1 : b.Disease_code = pair.Item2
            ' GetNewSEQ is scoped to the staff and the kind: after one prefix bookmark, the next
            ' prefix Seq is 2, as asserted below.
            b.Seq = Disease_bookmarkManager.GetNewSEQ(staffId, pair.Item1)
            Disease_bookmarkManager.Insert(b)
        Next

        Assert.Equal(3, Disease_bookmarkManager.GetByStaff(staffId).Count)
        Assert.Equal(2, Disease_bookmarkManager.GetNewSEQ(staffId, Enums.DiseaseCodeKbn.prefix))
        ' Each kind has its own list: Kbn1 holds prefixes, Kbn2 diseases and Kbn3 suffixes, each
        ' as "code^name" with the name from the master valid on the date.
        Assert.Equal("T5B1^prefix name", Assert.Single(Disease_bookmarkManager.GetDisease_Kbn1(staffId, #6/1/2021#)).Disease_code)
        Dim disease = Assert.Single(Disease_bookmarkManager.GetDisease_Kbn2(staffId, #6/1/2021#))
        Assert.Equal("T500060^bookmarked disease", disease.Disease_code)
        ' The disease list also carries Tokuteitaisyo_kbn from the master, "1" as set by
        ' NewDisease.
        Assert.Equal("1", disease.Tokuteitaisyo_kbn)
        Assert.Equal("T5B3^suffix name", Assert.Single(Disease_bookmarkManager.GetDisease_Kbn3(staffId, #6/1/2021#)).Disease_code)
        ' In 2019 the disease master is not yet valid, so no disease bookmark is listed.
        Assert.Empty(Disease_bookmarkManager.GetDisease_Kbn2(staffId, #6/1/2019#))

        ' GetByDisease_code finds a bookmark by staff, kind and code; once it is marked deleted,
        ' it is no longer returned.
        Dim found As Business.Disease_bookmark = Disease_bookmarkManager.GetByDisease_code(staffId, Enums.DiseaseCodeKbn.suffix, "T5B3")
        found.Data_state = Enums.DataState.Deleted
        Disease_bookmarkManager.Update(found)
        Assert.Null(Disease_bookmarkManager.GetByDisease_code(staffId, Enums.DiseaseCodeKbn.suffix, "T5B3"))
        ' Delete then removes the row itself, so even the primary-key lookup finds nothing.
        Disease_bookmarkManager.Delete(found.Disease_bookmark_id)
        Assert.Null(Disease_bookmarkManager.GetByPrimaryKey(found.Disease_bookmark_id))
    End Sub

    <Fact>
    Public Sub DiagnosesOfAPatientAreStoredAndListedByDate()
        Const patientId As Integer = 500070
        DiagnosisManager.DeleteByWhere("patient_id = " & patientId)
        ' February is inserted before January so the order checked below cannot come from
        ' insertion order.
        For Each examined In {#2/1/2021#, #1/1/2021#}
            Dim d As New Business.Diagnosis
            d.Diagnosis_id = DiagnosisManager.GetNewID()
            d.Patient_id = patientId : d.Created_date = examined : d.Examination_date = examined : d.Diseasename = "diagnosis " & examined.Month
            DiagnosisManager.Insert(d)
        Next

        Dim list = DiagnosisManager.GetByPatient(patientId)
        ' GetByPatient lists by date ascending, January before February.
        Assert.Equal({"diagnosis 1", "diagnosis 2"}, list.Select(Function(x) x.Diseasename))
        list(0).Diseasename = "changed"
        DiagnosisManager.Update(list(0))
        Assert.Equal("changed", DiagnosisManager.GetByPrimaryKey(list(0).Diagnosis_id).Diseasename)
        ' Deleting the first entry leaves the February diagnosis alone.
        DiagnosisManager.Delete(list(0).Diagnosis_id)
        Assert.Single(DiagnosisManager.GetByPatient(patientId))
        Assert.Equal(1, DiagnosisManager.GetTableByWhere("patient_id = " & patientId).Rows.Count)
    End Sub

    <Fact>
    Public Sub DiagnosisTemplatesAreStoredWithTheirSequence()
        Dim t As New Business.Diagnosis_template
        t.Diagnosis_template_id = Diagnosis_templateManager.GetNewID()
        t.Diagnosis_template_name = "template T5" : t.Doctor_id = 500080 : t.Diseasename = "cold"
        ' Seq is set high by hand; GetNewSEQ must then exceed it, so it reads the largest Seq over
        ' the table.
        t.Seq = 500080
        Diagnosis_templateManager.Insert(t)

        Assert.True(Diagnosis_templateManager.GetNewSEQ() > 500080)
        t.Diseasename = "flu"
        Diagnosis_templateManager.Update(t)
        Assert.Equal("flu", Diagnosis_templateManager.GetByPrimaryKey(t.Diagnosis_template_id).Diseasename)
        Assert.Single(Diagnosis_templateManager.GetByWhere("doctor_id = 500080 AND diagnosis_template_id = " & t.Diagnosis_template_id))
        Diagnosis_templateManager.Delete(t.Diagnosis_template_id)
        Assert.Null(Diagnosis_templateManager.GetByPrimaryKey(t.Diagnosis_template_id))
    End Sub

    <Fact>
    Public Sub DoctorDiagnosisWithLinesAndPushHistory()
        Const patientId As Integer = 500090
        Dr_diagnosisManager.DeleteByWhere("patient_id = " & patientId)
        Dim older As New Business.Dr_diagnosis
        older.Dr_diagnosis_id = Dr_diagnosisManager.GetNewID()
        older.Patient_id = patientId : older.Title = "older" : older.Disp_date = #1/1/2021# : older.Disp_flag = True
        Dr_diagnosisManager.Insert(older)
        Dim newer As New Business.Dr_diagnosis
        newer.Dr_diagnosis_id = Dr_diagnosisManager.GetNewID()
        newer.Patient_id = patientId : newer.Title = "newer" : newer.Disp_date = #2/1/2021#
        Dr_diagnosisManager.Insert(newer)
        ' GetByPatientId lists the newest Disp_date first, February before January.
        Assert.Equal({"newer", "older"}, Dr_diagnosisManager.GetByPatientId(patientId).Select(Function(x) x.Title))
        newer.Title = "newest"
        Dr_diagnosisManager.Update(newer)
        Assert.Equal("newest", Dr_diagnosisManager.GetByPrimaryKey(newer.Dr_diagnosis_id).Title)
        ' Updating the newer diagnosis leaves the Disp_flag of the older one as it was.
        Assert.True(Dr_diagnosisManager.GetByPrimaryKey(older.Dr_diagnosis_id).Disp_flag)

        For seq As Integer = 1 To 2
            Dim line As New Business.Dr_diagnosis_line
            line.Dr_diagnosis_line_id = Dr_diagnosis_lineManager.GetNewID()
            line.Dr_diagnosis_id = newer.Dr_diagnosis_id : line.Seq = seq : line.Comment = "line " & seq
            Dr_diagnosis_lineManager.Insert(line)
        Next
        ' The logical delete marks both lines with data_state 9 while keeping the rows.
        Dr_diagnosis_lineManager.LogicalDeleteByDiagnosisId(newer.Dr_diagnosis_id, Now, 500001)
        Assert.Equal(2, Dr_diagnosis_lineManager.CountByWhere("data_state = 9 AND dr_diagnosis_id = " & newer.Dr_diagnosis_id))

        For Each pair In {Tuple.Create("first push", #3/1/2021#), Tuple.Create("second push", #3/2/2021#)}
            Dim push As New Business.Dr_diagnosis_push_hist
            push.Dr_diagnosis_push_hist_id = Dr_diagnosis_push_histManager.GetNewID()
            push.Dr_diagnosis_id = newer.Dr_diagnosis_id : push.Push_text = pair.Item1 : push.Update_date = pair.Item2
            Dr_diagnosis_push_histManager.Insert(push)
        Next
        ' GetByOrder lists the push history newest Update_date first.
        Assert.Equal({"second push", "first push"}, Dr_diagnosis_push_histManager.GetByOrder(newer.Dr_diagnosis_id).Select(Function(x) x.Push_text))

        ' Deleting the older diagnosis leaves only the newer one for the patient.
        Dr_diagnosisManager.Delete(older.Dr_diagnosis_id)
        Assert.Single(Dr_diagnosisManager.GetByPatientId(patientId))
    End Sub

    <Fact>
    Public Sub DivisionDiseaseSetLinesAreFoundByTheDivisionMaster()
        Dim setRow As New Business.Division_disease_set
        setRow.Division_disease_set_id = Division_disease_setManager.GetNewID()
        setRow.Master_kind = "5" : setRow.Master_code = "T500100" : setRow.Division_code = "1"
        Division_disease_setManager.Insert(setRow)
        For Each code In {"T500101", "T500102"}
            Dim line As New Business.Division_disease_set_line
            line.Division_disease_set_line_id = Division_disease_set_lineManager.GetNewID()
            line.Division_disease_set_id = setRow.Division_disease_set_id : line.Disease_code = code : line.Disease_name = "name " & code
            Division_disease_set_lineManager.Insert(line)
        Next
        ' The set is changed after its lines exist; lines stay linked by set id.
        setRow.Division_code = "2"
        Division_disease_setManager.Update(setRow)
        Assert.Equal("2", Division_disease_setManager.GetByPrimaryKey(setRow.Division_disease_set_id).Division_code)

        Dim work As New Business.Division_work
        work.Master_kind = "5" : work.Master_code = "T500100"
        ' Lines are found through the division work's master kind and code, not by set id, and
        ' come back in no asserted order, hence the sort.
        Dim lines = Division_disease_set_lineManager.GetByDivision_work(work)
        Assert.Equal({"T500101", "T500102"}, lines.Select(Function(x) x.Disease_code).OrderBy(Function(x) x))
        lines(0).Set_flg = True
        Division_disease_set_lineManager.Update(lines(0))
        Assert.True(Division_disease_set_lineManager.GetByPrimaryKey(lines(0).Division_disease_set_line_id).Set_flg)

        ' Once both lines are deleted the lookup is empty, and it stays empty after the set itself
        ' is deleted.
        Division_disease_set_lineManager.Delete(lines(0).Division_disease_set_line_id)
        Division_disease_set_lineManager.Delete(lines(1).Division_disease_set_line_id)
        Assert.Empty(Division_disease_set_lineManager.GetByDivision_work(work))
        Division_disease_setManager.Delete(setRow.Division_disease_set_id)
        Assert.Empty(Division_disease_set_lineManager.GetByDivision_work(work))
    End Sub

    <Fact>
    Public Sub APrefixBookmarkIsNotListedAsADiseaseName()
        Const staffId As Integer = 500061
        Disease_bookmarkManager.DeleteByWhere("staff_id = " & staffId)
        DiseaseManager.DeleteByWhere("disease_code = 'T500061'")
        DiseaseManager.Insert(NewDisease("T500061", "bookmarked disease", #1/1/2020#, #12/31/2099#))
        Dim b As New Business.Disease_bookmark
        b.Disease_bookmark_id = Disease_bookmarkManager.GetNewID()
        ' The bookmark names a disease code but is stored as a prefix, and the disease list is
        ' chosen by kind, so it shows nothing.
        b.Staff_id = staffId : b.Disease_code_kbn = Enums.DiseaseCodeKbn.prefix : b.Disease_code = "T500061"
        Disease_bookmarkManager.Insert(b)
        Assert.Empty(Disease_bookmarkManager.GetDisease_Kbn2(staffId, #6/1/2021#))
    End Sub

End Class
