''' <summary>
''' Drugs, dosage and prescriptions: the drug, generic, drug-name and dosage masters (valid by date),
''' dosage views, prescription settings and records, a patient's drugs, input codes and sets, and the
''' dosage limit tables with their views, on PostgreSQL. Codes and ids of this file are in 500000-599999.
''' </summary>
Public Class DrugTests
    Inherits DbTest

    ''' <summary>
    ''' Builds a drug row flagged as a user row. Its price code is "T5" followed by the drug code,
    ''' so drug 500000011 gets T5500000011, which is the key the generic rows below use. The
    ''' abolition date is the all-nines string; a case that needs an abolished drug overwrites it
    ''' before the insert.
    ''' </summary>
    Private Shared Function NewDrug(code As String, name As String, startDate As Date, endDate As Date) As Business.Drugs
        Dim d As New Business.Drugs
        d.Drug_code = code : d.Drug_name = name : d.Yakkakizyun_code = "T5" & code
        d.Start_date = startDate : d.End_date = endDate : d.Haishi_date = "99999999" : d.User_flg = EnumsReceipt.UserFlg.user
        Return d
    End Function

    ''' <summary>
    ''' Sets only the key (medical code plus start date, the pair GetByPrimaryKey takes), the name
    ''' and the end of validity. Seq, the dosage flag and the hidden flag keep their defaults unless
    ''' a test sets them.
    ''' </summary>
    Private Shared Function NewDosage(code As String, name As String, startDate As Date, endDate As Date) As Business.Dosage
        Dim d As New Business.Dosage
        d.Medical_code = code : d.Name = name : d.Start_date = startDate : d.End_date = endDate
        Return d
    End Function

    <Fact>
    Public Sub DrugMasterStoreReadUpdateDelete()
        ' Removing this test's own codes first means a rerun against the shared database starts
        ' from a known state, whatever an earlier failed run left behind.
        DrugsManager.DeleteByWhere("drug_code = '500000001'")
        DrugsManager.Insert(NewDrug("500000001", "old drug", #1/1/2000#, #12/31/2019#))
        ' Both periods use the same drug code. The key is code plus start date, so the two rows
        ' exist side by side.
        DrugsManager.Insert(NewDrug("500000001", "new drug", #1/1/2020#, #12/31/2099#))

        ' GetByPrimaryKey needs the exact start date. This is a key lookup, not a search for the
        ' period that covers a date.
        Dim d As Business.Drugs = DrugsManager.GetByPrimaryKey("500000001", #1/1/2020#)
        Assert.Equal("new drug", d.Drug_name)
        d.Drug_name = "renamed" : d.Amount = 12.5D
        DrugsManager.Update(d)
        d = DrugsManager.GetByPrimaryKey("500000001", #1/1/2020#)
        Assert.Equal("renamed", d.Drug_name)
        Assert.Equal(12.5D, d.Amount)
        ' The update wrote only the row keyed by the later start date. The earlier period still
        ' has its original name.
        Assert.Equal("old drug", DrugsManager.GetByPrimaryKey("500000001", #1/1/2000#).Drug_name)
        ' Three read paths must each see both periods: the where-filtered reader, the full reader
        ' filtered in memory, and the DataTable.
        Assert.Equal(2, DrugsManager.GetByWhereDataReader("drug_code = '500000001'").Count)
        Assert.Equal(2, DrugsManager.GetAllDataReader().Where(Function(x) x.Drug_code = "500000001").Count())
        Assert.Equal(2, DrugsManager.GetTableByWhere("drug_code = '500000001'").Rows.Count)

        ' Delete takes the same two-part key. The count of 1 afterwards shows that only that one
        ' period was removed.
        DrugsManager.Delete("500000001", #1/1/2000#)
        Assert.Null(DrugsManager.GetByPrimaryKey("500000001", #1/1/2000#))
        Assert.Equal(1, DrugsManager.CountByWhere("drug_code = '500000001'"))
    End Sub

    <Fact>
    Public Sub DrugMasterIsLookedUpByTheDateItIsValidOnAndNotAfterAbolition()
        DrugsManager.DeleteByWhere("drug_code IN ('500000002', '500000003')")
        ' The two periods overlap from the second start date onward, so a date in the overlap is
        ' covered by both rows.
        DrugsManager.Insert(NewDrug("500000002", "wide period", #1/1/2000#, #12/31/2099#))
        DrugsManager.Insert(NewDrug("500000002", "newer period", #1/1/2020#, #12/31/2099#))
        Dim abolished As Business.Drugs = NewDrug("500000003", "abolished", #1/1/2000#, #12/31/2099#)
        ' The abolition date is a yyyymmdd string. The lookups below expect the row to be found on
        ' that day and not from the next day on, even though the end date is still far off.
        abolished.Haishi_date = "20200331"
        DrugsManager.Insert(abolished)

        ' A date covered only by the wide period returns that row.
        Assert.Equal("wide period", DrugsManager.GetByValidCode("500000002", #6/1/2010#).Drug_name)
        ' Both rows cover this date. The test expects GetByValidCodeMs to return the row with the
        ' later start.
        Assert.Equal("newer period", DrugsManager.GetByValidCodeMs("500000002", #6/1/2021#).Drug_name)
        ' A date before every period returns Nothing rather than throwing.
        Assert.Null(DrugsManager.GetByValidCode("500000002", #6/1/1999#))
        Assert.Equal("abolished", DrugsManager.GetByValidCode("500000003", #3/31/2020#).Drug_name)
        Assert.Null(DrugsManager.GetByValidCode("500000003", #4/1/2020#))
        Assert.Null(DrugsManager.GetByValidCodeMs("500000003", #4/1/2020#))
    End Sub

    <Fact>
    Public Sub DrugMasterUserRowIsRecodedAndHidden()
        DrugsManager.DeleteByWhere("drug_code IN ('500000004', '500000005', '500000006')")
        DrugsManager.Insert(NewDrug("500000004", "user drug", #1/1/2020#, #12/31/2099#))
        Dim system As Business.Drugs = NewDrug("500000006", "system drug", #1/1/2020#, #12/31/2099#)
        system.User_flg = EnumsReceipt.UserFlg.system
        DrugsManager.Insert(system)

        ' The entity read back carries the current key. Its code is then changed, and the old key
        ' is passed to Update_User separately so the right row is rewritten.
        Dim d As Business.Drugs = DrugsManager.GetByPrimaryKey("500000004", #1/1/2020#)
        d.Drug_code = "500000005"
        DrugsManager.Update_User(d, "500000004", #1/1/2020#)
        ' After recoding, the row under the old code is gone and the same data is found under the
        ' new code.
        Assert.Null(DrugsManager.GetByPrimaryKey("500000004", #1/1/2020#))
        Assert.Equal("user drug", DrugsManager.GetByPrimaryKey("500000005", #1/1/2020#).Drug_name)
        ' The same recode attempted on a system-flagged row: the test expects the row under the
        ' old key to still exist afterwards.
        system.Drug_code = "500000007"
        DrugsManager.Update_User(system, "500000006", #1/1/2020#)
        Assert.NotNull(DrugsManager.GetByPrimaryKey("500000006", #1/1/2020#))

        ' The hidden flag is set by drug code alone, with no start date. The call also stamps the
        ' update time and the user id passed last, and the read-back checks that id.
        DrugsManager.UpdateHiddenFlag(True, "500000005", Now, 500001)
        d = DrugsManager.GetByPrimaryKey("500000005", #1/1/2020#)
        Assert.True(d.Hidden_flag)
        Assert.Equal(500001, d.Update_user_id)
    End Sub

    <Fact>
    Public Sub GenericKindOfADrugComesFromItsPriceCode()
        DrugsManager.DeleteByWhere("drug_code IN ('500000010', '500000011', '500000012')")
        Drugs_genericManager.DeleteByWhere("yakkakizyun_code IN ('T5500000010', 'T5500000011')")
        DrugsManager.Insert(NewDrug("500000010", "brand", #1/1/2000#, #12/31/2099#))
        DrugsManager.Insert(NewDrug("500000011", "generic", #1/1/2000#, #12/31/2099#))
        DrugsManager.Insert(NewDrug("500000012", "unknown", #1/1/2000#, #12/31/2099#))
        ' Generic rows are made only for the first two drugs' price codes: kind "1" for the brand
        ' drug and a blank for the generic one. The third drug has no generic row at all.
        For Each pair In {Tuple.Create("T5500000010", "1"), Tuple.Create("T5500000011", " ")}
            Dim g As New Business.Drugs_generic
            ' The id comes from GetNewID before the insert; Insert does not assign it.
            g.Drugs_generic_id = Drugs_genericManager.GetNewID()
            g.Yakkakizyun_code = pair.Item1 : g.Generic_kbn = pair.Item2 : g.Name = "generic " & pair.Item1
            g.Start_date = #1/1/2020# : g.End_date = #12/31/2099#
            Drugs_genericManager.Insert(g)
        Next

        ' Lookup by price code returns a list filtered by the validity date. The generic rows
        ' start later than the drugs, so the earlier date below gives an empty list.
        Dim found = Assert.Single(Drugs_genericManager.GetByYakkakizyunCode("T5500000011", #6/1/2021#))
        Assert.Empty(Drugs_genericManager.GetByYakkakizyunCode("T5500000011", #6/1/2019#))
        ' CheckGenericKbn starts from the drug code and reaches the generic row through the drug's
        ' price code. The expected results: kind "1" gives False, blank gives True, and no generic
        ' row gives False.
        Assert.False(Drugs_genericManager.CheckGenericKbn("500000010", #6/1/2021#))
        Assert.True(Drugs_genericManager.CheckGenericKbn("500000011", #6/1/2021#))
        Assert.False(Drugs_genericManager.CheckGenericKbn("500000012", #6/1/2021#))
        ' The string form keeps the three cases apart. Kind "1" gives "1", blank gives "0", and a
        ' missing row gives an empty string where the Boolean form gave False.
        Assert.Equal("1", Drugs_genericManager.CheckGenericKbn_str("500000010", #6/1/2021#))
        Assert.Equal("0", Drugs_genericManager.CheckGenericKbn_str("500000011", #6/1/2021#))
        Assert.Equal("", Drugs_genericManager.CheckGenericKbn_str("500000012", #6/1/2021#))

        ' The row found by the lookup carries its id, so Update writes back to that same row.
        found.Generic_kbn = "2"
        Drugs_genericManager.Update(found)
        Assert.Equal("2", Drugs_genericManager.GetByPrimaryKey(found.Drugs_generic_id).Generic_kbn)
        Drugs_genericManager.Delete(found.Drugs_generic_id)
        Assert.Null(Drugs_genericManager.GetByPrimaryKey(found.Drugs_generic_id))
    End Sub

    <Fact>
    Public Sub DrugNamesAndTheirPriceCodeLinksAreLookedUpByDate()
        drug_nameManager.DeleteByWhere("drug_name_code = 'T5N1'")
        Yakka_drug_name_linkManager.DeleteByWhere("yakkakizyun_code = 'T5Y1'")
        Dim n As New Business.Drug_name
        ' Low_amount is a decimal and is compared exactly when read back.
        n.Drug_name_code = "T5N1" : n.Drug_name_name = "general name" : n.Low_amount = 3.25D
        n.Start_date = #1/1/2020# : n.End_date = #12/31/2099#
        drug_nameManager.Insert(n)
        Dim link As New Business.Yakka_drug_name_link
        ' The link from price code to drug-name code has its own validity period, separate from
        ' the drug name's.
        link.Yakkakizyun_code = "T5Y1" : link.Drug_name_code = "T5N1" : link.Start_date = #1/1/2020# : link.End_date = #12/31/2099#
        Yakka_drug_name_linkManager.Insert(link)

        ' Both lookups take a code plus a date that must fall inside the row's period; a date
        ' before the start returns Nothing.
        Assert.Equal("T5N1", Yakka_drug_name_linkManager.GetByValidCode("T5Y1", #6/1/2021#).Drug_name_code)
        Assert.Null(Yakka_drug_name_linkManager.GetByValidCode("T5Y1", #6/1/2019#))
        Assert.Equal(3.25D, drug_nameManager.GetByValidCode("T5N1", #6/1/2021#).Low_amount)
        Assert.Null(drug_nameManager.GetByValidCode("T5N1", #6/1/2019#))

        ' n still holds the key it was inserted with (name code plus start date), so Update
        ' rewrites that same row.
        n.Drug_name_name = "renamed"
        drug_nameManager.Update(n)
        Assert.Equal("renamed", drug_nameManager.GetByPrimaryKey("T5N1", #1/1/2020#).Drug_name_name)
        ' The link's key is price code plus start date. Changing the name code is a plain update,
        ' and the row found under the unchanged key shows the new value.
        link.Drug_name_code = "T5N2"
        Yakka_drug_name_linkManager.Update(link)
        Assert.Equal("T5N2", Yakka_drug_name_linkManager.GetByPrimaryKey("T5Y1", #1/1/2020#).Drug_name_code)
        drug_nameManager.Delete("T5N1", #1/1/2020#)
        Yakka_drug_name_linkManager.Delete("T5Y1", #1/1/2020#)
        Assert.Null(drug_nameManager.GetByPrimaryKey("T5N1", #1/1/2020#))
        Assert.Null(Yakka_drug_name_linkManager.GetByPrimaryKey("T5Y1", #1/1/2020#))
    End Sub

    <Fact>
    Public Sub PsychotropicKindOfADrugComesFromTheFirstSevenDigitsOfItsPriceCode()
        DrugsManager.DeleteByWhere("drug_code IN ('500000020', '500000021')")
        ' Cleanup goes by both the fixed id and the seven-character code, so a leftover row with
        ' either one cannot disturb the lookup.
        Psychotropic_mstManager.DeleteByWhere("psychotropic_mst_id = 500090 OR yakka_code = '5000020'")
        Dim drug As Business.Drugs = NewDrug("500000020", "psychotropic", #1/1/2000#, #12/31/2099#)
        ' This twelve-character price code replaces NewDrug's default so that its first seven
        ' characters equal the psychotropic row's code.
        drug.Yakkakizyun_code = "5000020F1020"
        DrugsManager.Insert(drug)
        DrugsManager.Insert(NewDrug("500000021", "plain", #1/1/2000#, #12/31/2099#))
        Dim p As New Business.Psychotropic_mst
        p.Psychotropic_mst_id = 500090
        p.Yakka_code = "5000020" : p.Drug_name = "psychotropic" : p.Psychotropic_kbn = "2"
        Psychotropic_mstManager.Insert(p)

        ' GetPsyKbn goes from drug code to price code, takes the first seven characters, finds the
        ' matching psychotropic row and returns its kind as a number ("2" becomes 2). The plain
        ' drug's price code T5500000021 starts with T550000, which matches nothing, so it gets 0.
        Assert.Equal(2, Psychotropic_mstManager.GetPsyKbn("500000020", #6/1/2021#))
        Assert.Equal(0, Psychotropic_mstManager.GetPsyKbn("500000021", #6/1/2021#))
        p.Psychotropic_kbn = "3"
        Psychotropic_mstManager.Update(p)
        Assert.Equal("3", Psychotropic_mstManager.GetByPrimaryKey(p.Psychotropic_mst_id).Psychotropic_kbn)
        ' Once the psychotropic row is deleted, the same drug falls back to 0.
        Psychotropic_mstManager.Delete(p.Psychotropic_mst_id)
        Assert.Equal(0, Psychotropic_mstManager.GetPsyKbn("500000020", #6/1/2021#))
    End Sub

    <Fact>
    Public Sub DosageMasterStoreLookUpByDateHideAndDelete()
        DosageManager.DeleteByWhere("medical_code = '500000030'")
        Dim old As Business.Dosage = NewDosage("500000030", "three times", #1/1/2000#, #12/31/2019#)
        ' Seq and the dosage flag are set only on the older period.
        old.Seq = 500030 : old.Dosage_flag = 1
        DosageManager.Insert(old)
        DosageManager.Insert(NewDosage("500000030", "after meals", #1/1/2020#, #12/31/2099#))

        ' Each date picks the period that covers it; a date before both periods gives Nothing.
        Assert.Equal("three times", DosageManager.GetByValidCode("500000030", #6/1/2010#).Name)
        Assert.Equal("after meals", DosageManager.GetByValidCode("500000030", #6/1/2021#).Name)
        Assert.Null(DosageManager.GetByValidCode("500000030", #6/1/1999#))
        ' DosageFlag takes only the medical code, with no date. The test expects 1, the flag set
        ' on the older period.
        Assert.Equal(1, DosageManager.DosageFlag("500000030"))
        ' The next seq must be greater than the seq just stored.
        Assert.True(DosageManager.GetNewSEQ() > 500030)

        Dim d As Business.Dosage = DosageManager.GetByPrimaryKey("500000030", #1/1/2020#)
        d.Name = "before sleep"
        DosageManager.Update(d)
        Assert.Equal("before sleep", DosageManager.GetByPrimaryKey("500000030", #1/1/2020#).Name)
        ' The hidden flag is set by medical code, so every period of that code is hidden, as the
        ' All check confirms.
        DosageManager.UpdateHiddenFlag(True, "500000030", Now, 500001)
        Assert.True(DosageManager.GetByWhere("medical_code = '500000030'").All(Function(x) x.Hidden_flag))
        ' Deleting by the older period's key leaves only the later period.
        DosageManager.Delete("500000030", #1/1/2000#)
        Assert.Equal(1, DosageManager.CountByWhere("medical_code = '500000030'"))
    End Sub

    <Fact>
    Public Sub DosageViewsCountTheFreeDosageTimes()
        DosageManager.DeleteByWhere("medical_code = '500000040'")
        Dosage_freeManager.DeleteByWhere("medical_code = '500000040'")
        Dim dosage As Business.Dosage = NewDosage("500000040", "free dosage", #1/1/2020#, #12/31/2099#)
        ' This seq is what GetMaxSeq returns below.
        dosage.Seq = 500040
        DosageManager.Insert(dosage)
        Dim free As New Business.Dosage_free
        free.Dosage_free_id = Dosage_freeManager.GetNewID()
        ' The free dosage's Count is the times value that both views expose as Kaisu.
        free.Medical_code = "500000040" : free.Name = "free dosage" : free.Count = 500041
        Dosage_freeManager.Insert(free)

        ' The free-dosage lookup takes only the medical code.
        Assert.Equal(500041, Dosage_freeManager.GetByValidCode(free.Medical_code).Count)
        ' The times view is keyed by the medical code as a number, while the dosage table uses the
        ' code as a string.
        Dim kaisu As Business.Dosage_kaisu_view = Dosage_kaisu_viewManager.GetByPrimaryKey(500000040)
        Assert.Equal(500041, kaisu.Kaisu)
        Dim view As Business.Dosage_view = Dosage_viewManager.GetByPrimaryKey("500000040", #1/1/2020#)
        Assert.Equal(500041, view.Kaisu)
        ' GetMaxSeq takes a times value and returns the seq of a dosage with that value. For
        ' 500041 the only such dosage has seq 500040; a value no dosage has gives 0 rather than
        ' Nothing.
        Assert.Equal(500040, Dosage_viewManager.GetMaxSeq(500041))
        Assert.Equal(0, Dosage_viewManager.GetMaxSeq(599999))

        free.Count = 500042
        Dosage_freeManager.Update(free)
        Assert.Equal(500042, Dosage_freeManager.GetByPrimaryKey(free.Dosage_free_id).Count)
        Dosage_freeManager.Delete(free.Dosage_free_id)
        ' After the free row is deleted, the dosage view still returns the dosage with Kaisu 0,
        ' while the times view has no row at all.
        Assert.Equal(0, Dosage_viewManager.GetByPrimaryKey("500000040", #1/1/2020#).Kaisu)
        Assert.Null(Dosage_kaisu_viewManager.GetByPrimaryKey(500000040))
    End Sub

    <Fact>
    Public Sub PrescriptionCheckSettingsOfAStaffAreStored()
        Dim c As New Business.Prescription_check
        ' The caller assigns the id before inserting.
        c.Prescription_check_id = Prescription_checkManager.GetNewID()
        ' Only some flags are set; the read-back expects all the others to come back False.
        c.Staff_id = 500050 : c.Incompatible_drugs_level_1_flag = True : c.Sex_level_6_flag = True : c.Dosage_flag = True
        Prescription_checkManager.Insert(c)

        Dim back As Business.Prescription_check = Prescription_checkManager.GetByPrimaryKey(c.Prescription_check_id)
        Assert.True(back.Incompatible_drugs_level_1_flag And back.Sex_level_6_flag And back.Dosage_flag)
        Assert.False(back.Incompatible_drugs_level_2_flag Or back.Medical_record_save_flag)
        back.Sex_level_6_flag = False : back.Medical_record_save_flag = True
        Prescription_checkManager.Update(back)
        ' GetByWhere takes raw SQL text, so the id is concatenated into the condition.
        back = Assert.Single(Prescription_checkManager.GetByWhere("staff_id = 500050 AND prescription_check_id = " & c.Prescription_check_id))
        Assert.False(back.Sex_level_6_flag)
        Assert.True(back.Medical_record_save_flag)
        Prescription_checkManager.Delete(c.Prescription_check_id)
        Assert.Null(Prescription_checkManager.GetByPrimaryKey(c.Prescription_check_id))
    End Sub

    <Fact>
    Public Sub PrescriptionsForContactsAndGlassesAreNumberedPerPatientAndDay()
        Const patientId As Integer = 500060
        Prescription_contactManager.DeleteByWhere("patient_id = " & patientId)
        Prescription_glassesManager.DeleteByWhere("patient_id = " & patientId)
        ' With no rows for the patient and day, the next seq is 1.
        Assert.Equal(1, Prescription_contactManager.GetNewSeq(patientId, #6/1/2021#))
        Assert.Equal(1, Prescription_glassesManager.GetNewSeq(patientId, #6/1/2021#))

        Dim contact As New Business.Prescription_contact
        contact.Prescription_contact_id = Prescription_contactManager.GetNewID()
        ' The seq is written by hand. GetNewSeq only reports a number and does not reserve it.
        contact.Patient_id = patientId : contact.Examination_date = #6/1/2021# : contact.Prescription_contact_seq = 1
        ' Lens powers are stored as text and are compared as strings, so "-2.50" keeps its format.
        contact.Pwr_r_1 = "-2.50" : contact.Limit_date = #12/1/2021#
        Prescription_contactManager.Insert(contact)
        Dim glasses As New Business.Prescription_glasses
        glasses.Prescription_glasses_id = Prescription_glassesManager.GetNewID()
        glasses.Patient_id = patientId : glasses.Examination_date = #6/1/2021# : glasses.Prescription_glasses_seq = 1
        glasses.Pwr_r_1 = "-1.25" : glasses.Far_1 = True
        Prescription_glassesManager.Insert(glasses)

        ' With one row stored, the same patient and day gives 2, while the next day starts again
        ' at 1. Numbering runs per patient and examination date.
        Assert.Equal(2, Prescription_contactManager.GetNewSeq(patientId, #6/1/2021#))
        Assert.Equal(2, Prescription_glassesManager.GetNewSeq(patientId, #6/1/2021#))
        Assert.Equal(1, Prescription_contactManager.GetNewSeq(patientId, #6/2/2021#))
        contact.Pwr_r_1 = "-3.00"
        Prescription_contactManager.Update(contact)
        Assert.Equal("-3.00", Prescription_contactManager.GetByPrimaryKey(contact.Prescription_contact_id).Pwr_r_1)
        ' Only Near_1 changes. The read-back expects Far_1 and the power to be unchanged by the
        ' update.
        glasses.Near_1 = True
        Prescription_glassesManager.Update(glasses)
        Dim g As Business.Prescription_glasses = Prescription_glassesManager.GetByPrimaryKey(glasses.Prescription_glasses_id)
        Assert.True(g.Far_1 And g.Near_1)
        Assert.Equal("-1.25", g.Pwr_r_1)

        Prescription_contactManager.Delete(contact.Prescription_contact_id)
        Prescription_glassesManager.Delete(glasses.Prescription_glasses_id)
        ' Once the rows are deleted, the same day gives 1 again, so the number depends on the rows
        ' currently stored.
        Assert.Equal(1, Prescription_contactManager.GetNewSeq(patientId, #6/1/2021#))
        Assert.Equal(1, Prescription_glassesManager.GetNewSeq(patientId, #6/1/2021#))
    End Sub

    <Fact>
    Public Sub PrescriptionRemarksAreStored()
        Dim r As New Business.Prescription_remarks
        r.Prescription_remarks_id = Prescription_remarksManager.GetNewID()
        ' The prescription kind is stored as an enum, and the update switches it from Out to In.
        r.Patient_id = 500070 : r.Examination_date = #6/1/2021# : r.Syoho_kbn = Enums.ShohoKbn.Out : r.Remarks = "take with water"
        Prescription_remarksManager.Insert(r)

        r.Remarks = "take after meals" : r.Syoho_kbn = Enums.ShohoKbn.In
        Prescription_remarksManager.Update(r)
        Dim back As Business.Prescription_remarks = Prescription_remarksManager.GetByPrimaryKey(r.Prescription_remarks_id)
        Assert.Equal("take after meals", back.Remarks)
        Assert.Equal(Enums.ShohoKbn.In, back.Syoho_kbn)
        ' CountByWhere takes raw SQL text, like GetByWhere.
        Assert.Equal(1, Prescription_remarksManager.CountByWhere("patient_id = 500070 AND prescription_remarks_id = " & r.Prescription_remarks_id))
        Prescription_remarksManager.Delete(r.Prescription_remarks_id)
        Assert.Null(Prescription_remarksManager.GetByPrimaryKey(r.Prescription_remarks_id))
    End Sub

    <Fact>
    Public Sub DrugsAPatientTakesAreListed()
        Const patientId As Integer = 500080
        Patient_take_drugManager.DeleteByWhere("patient_id = " & patientId)
        For Each code In {"500000081", "500000082"}
            Dim t As New Business.Patient_take_drug
            t.Take_drug_id = Patient_take_drugManager.GetNewID()
            ' Each row gets its own id from GetNewID inside the loop.
            t.Patient_id = patientId : t.Drug_code = code : t.Input_date = #6/1/2021#
            Patient_take_drugManager.Insert(t)
        Next

        Dim list = Patient_take_drugManager.GetByPatientID(patientId)
        ' The list order is not relied on; the codes are sorted before comparing.
        Assert.Equal({"500000081", "500000082"}, list.Select(Function(x) x.Drug_code).OrderBy(Function(x) x))
        ' Marking a row Deleted and updating it is enough for GetByPatientID to leave that row
        ' out, even though no Delete was called.
        list(0).Data_state = Enums.DataState.Deleted
        Patient_take_drugManager.Update(list(0))
        Assert.Single(Patient_take_drugManager.GetByPatientID(patientId))
        ' Delete removes the other row by id, after which neither the patient list nor the key
        ' lookup finds it.
        Patient_take_drugManager.Delete(list(1).Take_drug_id)
        Assert.Empty(Patient_take_drugManager.GetByPatientID(patientId))
        Assert.Null(Patient_take_drugManager.GetByPrimaryKey(list(1).Take_drug_id))
    End Sub

    <Fact>
    Public Sub InputCodesAndSetsAreStoredAndLookedUpByDate()
        InputcdManager.DeleteByWhere("set_code = 'T5SET'")
        InputsetManager.DeleteByWhere("set_code = 'T5SET'")
        Dim cd As New Business.Inputcd
        ' The input-code header is keyed by category plus set code, as GetByPrimaryKey shows, and
        ' is looked up by set code plus a date.
        cd.Code_category = "T5" : cd.Set_code = "T5SET" : cd.Input_code = "I500" : cd.Disp_name = "input set"
        cd.Start_date = #1/1/2020# : cd.End_date = #12/31/2099#
        InputcdManager.Insert(cd)
        Dim line As New Business.Inputset
        ' A set line is keyed by set code, set id and input code. The amounts are decimals.
        line.Set_code = "T5SET" : line.Set_id = 1 : line.Input_code = "500000001" : line.Amount1 = 1.5D : line.Comment = "first"
        InputsetManager.Insert(line)

        Assert.Equal("input set", InputcdManager.GetByValidCode("T5SET", #6/1/2021#).Disp_name)
        Assert.Null(InputcdManager.GetByValidCode("T5SET", #6/1/2019#))
        cd.Disp_name = "renamed"
        InputcdManager.Update(cd)
        Assert.Equal("renamed", InputcdManager.GetByPrimaryKey("T5", "T5SET").Disp_name)
        line.Amount1 = 2.25D
        InputsetManager.Update(line)
        Assert.Equal(2.25D, InputsetManager.GetByPrimaryKey("T5SET", 1, "500000001").Amount1)
        ' The full three-part key is needed: passing Nothing for the input code finds no row.
        Assert.Null(InputsetManager.GetByPrimaryKey("T5SET", 1, Nothing))

        InputsetManager.Delete("T5SET", 1, "500000001")
        InputcdManager.Delete("T5", "T5SET")
        Assert.Null(InputsetManager.GetByPrimaryKey("T5SET", 1, "500000001"))
        Assert.Null(InputcdManager.GetByPrimaryKey("T5", "T5SET"))
    End Sub

    <Fact>
    Public Sub DosageLimitsAreReloadedAndReadWithTheirNames()
        ' Delete with no arguments empties the whole limit table. That is what lets the view
        ' assertion below expect exactly one row.
        Yohoyoryo_allManager.Delete()
        YJReceLinkManager.DeleteByWhere("yrl_toroku_code = 'T5YJ0001'")
        NenreikubunManager.DeleteByWhere("nenrei_kubun_code = 'T5'")
        ToyokaisuManager.DeleteByWhere("toyokaisu_code = 'T5'")
        TaniManager.DeleteByWhere("tani_code IN ('T5A', 'T5B')")
        ' Each name table the view reads gets one row: the YJ link, the age class and the dosing
        ' times, plus two units below.
        Dim link As New Business.YJReceLink
        link.Yrl_toroku_code = "T5YJ0001" : link.Yrl_shohin = "limited drug"
        YJReceLinkManager.Insert(link)
        Dim age As New Business.Nenreikubun
        age.Nenrei_kubun_code = "T5" : age.Nenrei_kubun_mei = "adult"
        NenreikubunManager.Insert(age)
        Dim times As New Business.Toyokaisu
        times.Toyokaisu_code = "T5" : times.Toyokaisu_mei = "three a day"
        ToyokaisuManager.Insert(times)
        For Each pair In {Tuple.Create("T5A", "mg"), Tuple.Create("T5B", "tablet")}
            Dim tani As New Business.Tani
            tani.Tani_code = pair.Item1 : tani.Tani_mei = pair.Item2
            TaniManager.Insert(tani)
        Next
        Dim y As New Business.Yohoyoryo_all
        ' The limit row refers to each name table by code. It refers to the unit table twice, once
        ' for the dose unit and once for the unit of the maximum dose.
        y.Yoho_YJcode = "T5YJ0001" : y.Yoho_nenrei_kubun_code = "T5" : y.Yoho_toyokaisu_kubun_jogen = "T5"
        y.Yoho_toyotani = "T5A" : y.Yoho_toyotani_sz = "T5B" : y.Yoho_toyosaidaiyoryo_sz = "3"
        Yohoyoryo_allManager.Insert(y)

        ' The view turns every code into its name, so one row carries the drug, age class, times
        ' and both unit names.
        Dim v As Business.Yohoyoryo_all_view = Assert.Single(Yohoyoryo_all_viewManager.GetAll())
        Assert.Equal({"T5YJ0001", "limited drug", "adult", "three a day", "mg", "tablet", "3"},
                     {v.Drug_code, v.Drug_name, v.Nenrei_kubun_mei, v.Toyokaisu_mei, v.Tani_mei, v.Tani_mei_sz, v.Yoho_toyosaidaiyoryo_sz})
        Dim other As New Business.Yohoyoryo_all
        ' This row's codes match no name row. Only the count for the first drug is checked in the
        ' view afterwards.
        other.Yoho_YJcode = "T5YJ0003" : other.Yoho_toyosaidaiyoryo_sz = "1"
        Yohoyoryo_allManager.Insert(other)
        y.Yoho_toyosaidaiyoryo_sz = "6"
        Yohoyoryo_allManager.Update(y)
        ' ORDER BY is placed inside the condition text, so GetByWhere passes the text through as
        ' it stands and the order of the two results is fixed.
        Assert.Equal({"6", "1"}, Yohoyoryo_allManager.GetByWhere("yoho_yjcode IN ('T5YJ0001', 'T5YJ0003') ORDER BY yoho_yjcode").Select(Function(x) x.Yoho_toyosaidaiyoryo_sz).ToArray())
        Assert.Equal(1, Yohoyoryo_all_viewManager.CountByWhere("drug_code = 'T5YJ0001'"))
    End Sub

    <Fact>
    Public Sub SecondStageDosageLimitsAreReloadedAndReadWithTheirNames()
        ' Delete with no arguments empties the second-stage table before the single-row check on
        ' its view.
        Yohoyoryo_stage2Manager.Delete()
        YJReceLinkManager.DeleteByWhere("yrl_toroku_code = 'T5YJ0002'")
        TaniManager.DeleteByWhere("tani_code = 'T5C'")
        Dim link As New Business.YJReceLink
        link.Yrl_toroku_code = "T5YJ0002" : link.Yrl_shohin = "staged drug"
        YJReceLinkManager.Insert(link)
        Dim tani As New Business.Tani
        tani.Tani_code = "T5C" : tani.Tani_mei = "capsule"
        TaniManager.Insert(tani)
        Dim s As New Business.Yohoyoryo_stage2
        ' The minimum age is stored as text, and the unit is referred to by code.
        s.YJcode = "T5YJ0002" : s.Nenrei_saisho = "15" : s.Toyotani_sz = "T5C" : s.Toyosaidaiyoryo_sz = "2"
        Yohoyoryo_stage2Manager.Insert(s)

        ' The view resolves the YJ code to the drug name and the unit code to its name.
        Dim v As Business.Yohoyoryo_stage2_view = Assert.Single(Yohoyoryo_stage2_viewManager.GetAll())
        Assert.Equal({"T5YJ0002", "staged drug", "15", "capsule", "2"}, {v.Drug_code, v.Drug_name, v.Nenrei_saisho, v.Tani_mei_sz, v.Toyosaidaiyoryo_sz})
        Dim other As New Business.Yohoyoryo_stage2
        ' The second row exists only to show that the where text, including ORDER BY, returns both
        ' rows in order after the update.
        other.YJcode = "T5YJ0004" : other.Toyosaidaiyoryo_sz = "1"
        Yohoyoryo_stage2Manager.Insert(other)
        s.Toyosaidaiyoryo_sz = "4"
        Yohoyoryo_stage2Manager.Update(s)
        Assert.Equal({"4", "1"}, Yohoyoryo_stage2Manager.GetByWhere("yjcode IN ('T5YJ0002', 'T5YJ0004') ORDER BY yjcode").Select(Function(x) x.Toyosaidaiyoryo_sz).ToArray())
        ' GetTableByWhere returns a DataTable; for this drug code it must hold a single row.
        Assert.Single(Yohoyoryo_stage2_viewManager.GetTableByWhere("drug_code = 'T5YJ0002'").Rows)
    End Sub

End Class
