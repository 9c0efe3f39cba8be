''' <summary>
''' The drug-information tables (interactions, contraindications, indications, allergies) are loaded
''' through their Managers and looked up through their views; the per-staff check settings and the
''' patient allergy records are stored. Codes and ids of this file are in 500000-599999.
''' </summary>
Public Class DrugInformationTests
    Inherits DbTest

    ''' <summary>
    ''' Removes any link with the same toroku code before inserting, so a code has one link and a
    ''' test can call this again with new values. The code is placed between single quotes in the
    ''' where text, so it must not contain a quote.
    ''' </summary>
    Private Shared Sub Link(torokuCode As String, receCode As String, name As String)
        YJReceLinkManager.DeleteByWhere(String.Format("yrl_toroku_code = '{0}'", torokuCode))
        Dim l As New Business.YJReceLink
        l.Yrl_toroku_code = torokuCode : l.Yrl_rece_code = receCode : l.Yrl_shohin = name
        YJReceLinkManager.Insert(l)
    End Sub

    ''' <summary>
    ''' Replaces the drug row with this code and fills its date fields with fixed values. Tests call
    ''' it with the receipt code they gave to Link, so the views searched by drug_code find this
    ''' row.
    ''' </summary>
    Private Shared Sub Drug(code As String, name As String)
        DrugsManager.DeleteByWhere(String.Format("drug_code = '{0}'", code))
        Dim d As New Business.Drugs
        d.Drug_code = code : d.Drug_name = name : d.Start_date = #1/1/2000# : d.End_date = #12/31/2099# : d.Haishi_date = "99999999"
        DrugsManager.Insert(d)
    End Sub

    ''' <summary>
    ''' Keeps one document number per toroku code by deleting that code's rows before the insert.
    ''' </summary>
    Private Shared Sub Document(torokuCode As String, bunshoNo As String)
        YJBunshoNoManager.DeleteByWhere(String.Format("yb_toroku_code = '{0}'", torokuCode))
        Dim b As New Business.YJBunshoNo
        b.Yb_toroku_code = torokuCode : b.Yb_bunsho_no = bunshoNo
        YJBunshoNoManager.Insert(b)
    End Sub

    ''' <summary>
    ''' Unlike the other helpers, this deletes nothing first, so callers clear the table or the word
    ''' beforehand. Its three fixed "1" columns mean two keywords with the same document number
    ''' share every key column listed for this table further down.
    ''' </summary>
    Private Shared Sub Keyword(bunshoNo As String, prmCode As String, wrdCode As String)
        Dim k As New Business.Kwdidx_l1
        k.Kwd_bunsho_no = bunshoNo : k.Kwd_kubun_code = "1" : k.Kwd_bunsetu_no = "1" : k.Kwd_occurs_no = "1" : k.Kwd_prm_code = prmCode : k.Kwd_wrd_code = wrdCode
        kwdidx_l1Manager.Insert(k)
    End Sub

    <Fact>
    Public Sub InteractionsAreFoundFromTheDocumentOfOneDrugToTheGroupOfTheOther()
        ' The three tables are cleared first, so the view sees only the rows of this test.
        RcpidxManager.Delete()
        YakgrpManager.Delete()
        YJReceLinkManager.Delete()
        Document("T5YJ1001", "T5B1001")
        Link("T5YJ1001", "500001001", "warfarin")
        Link("T5YJ1002", "500001002", "aspirin")
        ' The chain runs from drug T5YJ1001 through its document T5B1001 and this index row to
        ' group T5G1, and from the group's member row on to T5YJ1002.
        Dim r As New Business.Rcpidx
        r.Ri_own_bunsho = "T5B1001" : r.Ri_grp_code = "T5G1" : r.Ri_prm_code = "T5P1"
        RcpidxManager.Insert(r)
        Dim g As New Business.Yakgrp
        g.Yak_grp_code = "T5G1" : g.Yak_toroku_code = "T5YJ1002"
        YakgrpManager.Insert(g)

        Dim hit As Business.Sougo_sayou_check_view = Assert.Single(Sougo_sayou_check_viewManager.GetByWhere("yrl_toroku_code_oya = 'T5YJ1001'"))
        ' The first drug's fields carry warfarin and the second drug's carry T5YJ1002 and aspirin.
        ' The parameter code comes from the index row.
        Assert.Equal({"warfarin", "T5YJ1002", "aspirin", "T5P1"}, {hit.Yrl_shohin_oya, hit.Yrl_toroku_code_ko, hit.Yrl_shohin_ko, hit.Ri_prm_code})
        ' The lookup goes one way only: T5YJ1002 has no document here, so no row starts from it.
        Assert.Empty(Sougo_sayou_check_viewManager.GetByWhere("yrl_toroku_code_oya = 'T5YJ1002'"))

        Dim r2 As New Business.Rcpidx
        r2.Ri_own_bunsho = "T5B1001" : r2.Ri_grp_code = "T5G2" : r2.Ri_prm_code = "T5P3"
        RcpidxManager.Insert(r2)
        ' r and r2 share a document number, so Update must touch only the row of r. The read
        ' ordered by group code, T5G1 then T5G2, then yields T5P2 and T5P3.
        r.Ri_prm_code = "T5P2"
        RcpidxManager.Update(r)
        ' The toroku code is part of this table's key. The member is therefore changed by deleting
        ' the group's rows and inserting again, not by Update.
        YakgrpManager.DeleteByWhere("yak_grp_code = 'T5G1'")
        g.Yak_toroku_code = "T5YJ1003"
        YakgrpManager.Insert(g)
        Assert.Equal({"T5P2", "T5P3"}, RcpidxManager.GetByWhere("ri_own_bunsho = 'T5B1001' ORDER BY ri_grp_code").Select(Function(x) x.Ri_prm_code).ToArray())
        Assert.Equal("T5YJ1003", Assert.Single(YakgrpManager.GetAll()).Yak_toroku_code)
        ' T5YJ1003 has no link row, yet the view still counts one row for it as the second drug.
        ' Group T5G2 of r2 has no members and adds nothing.
        Assert.Equal(1, Sougo_sayou_check_viewManager.CountByWhere("yrl_toroku_code_ko = 'T5YJ1003'"))
        Dim l As Business.YJReceLink = YJReceLinkManager.GetByWhere("yrl_toroku_code = 'T5YJ1001'")(0)
        ' Renaming one link leaves the other link's name as it was.
        l.Yrl_shohin = "same name"
        YJReceLinkManager.Update(l)
        Assert.Equal({"same name", "aspirin"}, {YJReceLinkManager.GetByWhere("yrl_toroku_code = 'T5YJ1001'")(0).Yrl_shohin, YJReceLinkManager.GetByWhere("yrl_toroku_code = 'T5YJ1002'")(0).Yrl_shohin})
    End Sub

    <Fact>
    Public Sub SexContraindicationsComeFromTheAgeTableWordsOfADrugDocument()
        ' All three tables are cleared whole, because Keyword deletes nothing and leftover
        ' documents or words would add view rows.
        YJBunshoNoManager.Delete()
        kwdidx_l1Manager.Delete()
        AgetblManager.Delete()
        Document("T5YJ2001", "T5B2001")
        Document("T5YJ2002", "T5B2002")
        Link("T5YJ2001", "500002001", "hormone")
        Keyword("T5B2001", "T5YJ2001", "T5W2001")
        Keyword("T5B2002", "T5YJ2002", "T5W2002")
        ' CStr(Nothing) makes the second value a String, so both tuples share one type in the
        ' array and the second word is stored with no sex distinction.
        For Each pair In {Tuple.Create("T5W2001", "2"), Tuple.Create("T5W2002", CStr(Nothing))}
            Dim a As New Business.Agetbl
            a.Wrd_code = pair.Item1 : a.Sex_distinction = pair.Item2 : a.Age_min = "15"
            AgetblManager.Insert(a)
        Next

        ' Only T5YJ2001 appears; T5YJ2002 has neither a link row nor a sex distinction. Drug_code
        ' here holds the toroku code, not the receipt code 500002001.
        Dim hit As Business.Sex_kinki_view = Assert.Single(Sex_kinki_viewManager.GetAll())
        Assert.Equal({"T5YJ2001", "hormone", "2", "T5YJ2001"}, {hit.Drug_code, hit.Drug_name, hit.Sex_distinction, hit.Kwd_prm_code})

        Dim b As Business.YJBunshoNo = YJBunshoNoManager.GetByWhere("yb_toroku_code = 'T5YJ2001'")(0)
        ' The document number is not a key column of this table, so Update can move T5YJ2001 onto
        ' T5B2002, after which two rows share that number.
        b.Yb_bunsho_no = "T5B2002"
        YJBunshoNoManager.Update(b)
        Assert.Equal(2, YJBunshoNoManager.CountByWhere("yb_bunsho_no = 'T5B2002'"))
        Dim k As Business.Kwdidx_l1 = kwdidx_l1Manager.GetByWhere("kwd_bunsho_no = 'T5B2002'")(0)
        ' The word code lies outside this table's key columns, so Update changes it in place. Two
        ' keywords then carry T5W2001.
        k.Kwd_wrd_code = "T5W2001"
        kwdidx_l1Manager.Update(k)
        Assert.Equal(2, kwdidx_l1Manager.CountByWhere("kwd_wrd_code = 'T5W2001'"))
        Dim a2 As Business.Agetbl = AgetblManager.GetByWhere("wrd_code = 'T5W2001'")(0)
        a2.Age_max = "64"
        AgetblManager.Update(a2)
        ' Age_max was never set on T5W2002 and reads back as an empty string, not Nothing.
        Assert.Equal({"64", ""}, AgetblManager.GetByWhere("wrd_code IN ('T5W2001', 'T5W2002') ORDER BY wrd_code").Select(Function(x) x.Age_max).ToArray())
    End Sub

    <Fact>
    Public Sub IndicationReceiptCodesOfADrugComeWithTheirLinkLevels()
        Kwdidx_j1_123Manager.Delete()
        TekioReceLinkLevelManager.Delete()
        ' No link row is made in this test. The views are filtered on drug_code using the toroku
        ' code itself.
        Document("T5YJ3001", "T5B3001")
        Dim kj As New Business.Kwdidx_j1_123
        kj.Bun_no = "T5B3001" : kj.Kwd_wrd_code = "T5W3001"
        Kwdidx_j1_123Manager.Insert(kj)
        For Each pair In {Tuple.Create("1", "8830001"), Tuple.Create("2", "8830002")}
            Dim t As New Business.TekioReceLinkLevel
            t.Wrd_wrd_code = "T5W3001" : t.Link_level = pair.Item1 : t.Wrd_rece_code = pair.Item2 : t.Wrd_rece_matching = "1"
            TekioReceLinkLevelManager.Insert(t)
        Next

        ' Of the two levels stored for T5W3001, the single row here carries the level "1" receipt
        ' code.
        Dim shu As Business.Tekio_rece_shu_view = Assert.Single(Tekio_rece_shu_viewManager.GetByWhere("drug_code = 'T5YJ3001'"))
        Assert.Equal("8830001", shu.Wrd_rece_code_shu)
        ' The link-level view folds both levels into one row: level "1" fills the shu columns and
        ' level "2" the jyu columns.
        Dim both As Business.Tekio_rece_link_level_view = Assert.Single(Tekio_rece_link_level_viewManager.GetByWhere("drug_code = 'T5YJ3001'"))
        Assert.Equal({"8830001", "8830002", "1"}, {both.Wrd_rece_code_shu, both.Wrd_rece_code_jyu, both.Wrd_rece_matching_shu})

        ' The word code belongs to this table's key, so it is changed by delete and insert. With
        ' no link level for T5W3002, the shu view then comes back empty.
        Kwdidx_j1_123Manager.DeleteByWhere("bun_no = 'T5B3001'")
        kj.Kwd_wrd_code = "T5W3002"
        Kwdidx_j1_123Manager.Insert(kj)
        Assert.Empty(Tekio_rece_shu_viewManager.GetByWhere("drug_code = 'T5YJ3001'"))
        TekioReceLinkLevelManager.DeleteByWhere("link_level = '2'")
        ' After deleting level "2", only the level "1" row is left, so Assert.Single returns it.
        Dim t2 As Business.TekioReceLinkLevel = Assert.Single(TekioReceLinkLevelManager.GetAll())
        t2.Wrd_wrd_code = "T5W3002"
        ' This is Insert, not Update, so it adds a level "1" row for T5W3002 while the T5W3001 row
        ' stays. The view then has a level "1" code but an empty jyu code, since T5W3002 has no
        ' level "2" row.
        TekioReceLinkLevelManager.Insert(t2)
        both = Assert.Single(Tekio_rece_link_level_viewManager.GetByWhere("drug_code = 'T5YJ3001'"))
        Assert.Equal({"8830001", ""}, {both.Wrd_rece_code_shu, both.Wrd_rece_code_jyu})
    End Sub

    <Fact>
    Public Sub ContraindicatedDiseaseCodesOfADrugComeThroughItsReceiptLink()
        Kwdidx_l1_17Manager.Delete()
        KinkiReceLinkManager.Delete()
        Link("T5YJ4001", "500004001", "kinki drug")
        Drug("500004001", "kinki drug")
        Dim k As New Business.Kwdidx_l1_17
        k.Kwd_prm_code = "T5YJ4001" : k.Kwd_wrd_code = "T5W4001" : k.Kwd_bunsho_no = "T5B4001"
        Kwdidx_l1_17Manager.Insert(k)
        Dim w As New Business.KinkiReceLink
        w.Wrd_wrd_code = "T5W4001" : w.Wrd_name = "glaucoma" : w.Wrd_rece_code = "3659002" : w.Wrd_rece_matching = "1"
        KinkiReceLinkManager.Insert(w)

        ' The rows meet as receipt code 500004001 to toroku code T5YJ4001 through the link, then
        ' as kwd_prm_code to word T5W4001 and its name and receipt code.
        Dim hit As Business.KinkiReceLink_view = Assert.Single(KinkiReceLink_viewManager.GetByWhere("drug_code = '500004001'"))
        Assert.Equal({"kinki drug", "T5YJ4001", "glaucoma", "3659002"}, {hit.Drug_name, hit.Kwd_prm_code, hit.Wrd_name, hit.Wrd_rece_code})

        ' Update finds the row by word code, its only key column, so the new name replaces the old
        ' one in the single row.
        w.Wrd_name = "narrow angle glaucoma"
        KinkiReceLinkManager.Update(w)
        Assert.Equal("narrow angle glaucoma", Assert.Single(KinkiReceLinkManager.GetAll()).Wrd_name)
        ' Replacing the index row with word T5W4002, which has no link row, empties the view while
        ' the index row itself remains.
        Kwdidx_l1_17Manager.Delete()
        k.Kwd_wrd_code = "T5W4002"
        Kwdidx_l1_17Manager.Insert(k)
        Assert.Empty(KinkiReceLink_viewManager.GetByWhere("drug_code = '500004001'"))
        Assert.Equal(1, Kwdidx_l1_17Manager.CountByWhere("kwd_wrd_code = 'T5W4002'"))
    End Sub

    <Fact>
    Public Sub ConditionalCombinationsOfADrugAreReadWithItsName()
        Kwdidx_l1_27_jokenManager.Delete()
        Kwdidx_l1_27Manager.Delete()
        Link("T5YJ5001", "500005001", "joken drug")
        Drug("500005001", "joken drug")
        Dim j As New Business.Kwdidx_l1_27_joken
        j.Kwd_prm_code1 = "T5YJ5001" : j.Kwd_prm_code2 = "T5YJ5002" : j.Kwd_bunsho_no = "T5B5001" : j.Jokenflag = 1 : j.Bunsho = "with care"
        Kwdidx_l1_27_jokenManager.Insert(j)
        Dim c As New Business.Kwdidx_l1_27
        c.Kwd_prm_code1 = "T5YJ5001" : c.Kwd_prm_code2 = "T5YJ5002" : c.Kwd_bunsho_no = "T5B5001"
        Kwdidx_l1_27Manager.Insert(c)

        ' The view is searched by receipt code 500005001 and reaches kwd_prm_code1 through the
        ' link's toroku code. Jokenflag and Bunsho exist only in the joken table.
        Dim hit As Business.Kwdidx_l1_27_joken_view = Assert.Single(Kwdidx_l1_27_joken_viewManager.GetByWhere("drug_code = '500005001'"))
        Assert.Equal({"joken drug", "T5YJ5002", "with care"}, {hit.Drug_name, hit.Kwd_prm_code2, hit.Bunsho})
        Assert.Equal(1, hit.Jokenflag)
        Assert.Equal("T5YJ5002", Assert.Single(Kwdidx_l1_27Manager.GetAll()).Kwd_prm_code2)

        j.Jokenflag = 2
        Kwdidx_l1_27_jokenManager.Update(j)
        Assert.Equal(2, Assert.Single(Kwdidx_l1_27_jokenManager.GetAll()).Jokenflag)
        ' The document number is a key column of this table, so it is changed by clearing the
        ' table and inserting again.
        Kwdidx_l1_27Manager.Delete()
        c.Kwd_bunsho_no = "T5B5002"
        Kwdidx_l1_27Manager.Insert(c)
        Assert.Equal(1, Kwdidx_l1_27Manager.CountByWhere("kwd_bunsho_no = 'T5B5002'"))
    End Sub

    <Fact>
    Public Sub WordTableIsLoadedAndUpdated()
        ' CountAll at the end can be zero only because the table is cleared here and just this one
        ' row is added.
        Wrdtbl_j1_123Manager.Delete()
        Dim w As New Business.Wrdtbl_j1_123
        w.Wrd_wrd_code = "T5W6001" : w.Wrd_wrd_code1 = "T5" : w.Wrd_name = "hypertension"
        Wrdtbl_j1_123Manager.Insert(w)
        Assert.Equal("hypertension", Assert.Single(Wrdtbl_j1_123Manager.GetByWhere("wrd_wrd_code = 'T5W6001'")).Wrd_name)
        w.Wrd_name = "high blood pressure"
        Wrdtbl_j1_123Manager.Update(w)
        Assert.Equal("high blood pressure", Assert.Single(Wrdtbl_j1_123Manager.GetAll()).Wrd_name)
        Wrdtbl_j1_123Manager.DeleteByWhere("wrd_wrd_code = 'T5W6001'")
        Assert.Equal(0, Wrdtbl_j1_123Manager.CountAll())
    End Sub

    <Fact>
    Public Sub DrugAllergyGroupsOfADrugAreReadWithTheirNames()
        Drugallergy_yakutblManager.Delete()
        Drugallergy_smstManager.Delete()
        Link("T5YJ7001", "500007001", "penicillin")
        Drug("500007001", "penicillin")
        Dim y As New Business.Drugallergy_yakutbl
        y.Toroku_code = "T5YJ7001" : y.Allergy_num = 500007
        Drugallergy_yakutblManager.Insert(y)
        Dim s As New Business.Drugallergy_smst
        s.Allergy_num = 500007 : s.Allergy_name = "penicillins" : s.Allergy_key = "PC"
        Drugallergy_smstManager.Insert(s)

        ' The view joins the drug, through its toroku code T5YJ7001, to allergy number 500007 and
        ' then to the group's name.
        Dim hit As Business.Drugallergy_yakutbl_view = Assert.Single(Drugallergy_yakutbl_viewManager.GetByWhere("drug_code = '500007001'"))
        Assert.Equal(500007, hit.Allergy_num)
        Assert.Equal("penicillins", hit.Allergy_name)

        ' Renaming the group shows through the view without any change to the drug or its allergy
        ' row.
        s.Allergy_name = "beta-lactams"
        Drugallergy_smstManager.Update(s)
        Assert.Equal("beta-lactams", Assert.Single(Drugallergy_yakutbl_viewManager.GetByWhere("drug_code = '500007001'")).Allergy_name)
        Drugallergy_yakutblManager.Delete()
        ' Allergy number 500008 has no group row, yet the view still gives one row for the drug,
        ' with an empty name.
        y.Allergy_num = 500008
        Drugallergy_yakutblManager.Insert(y)
        Assert.Equal("", Assert.Single(Drugallergy_yakutbl_viewManager.GetByWhere("drug_code = '500007001'")).Allergy_name)
    End Sub

    <Fact>
    Public Sub FoodAllergiesOfAPatientLeadToTheDrugsThatMentionTheFood()
        ' The master tables are cleared whole, but the patient tables only for this patient and
        ' the keyword table only for this word, so other rows in them stay.
        Const patientId As Integer = 500080
        ArerugiManager.Delete()
        Tool_ProfFoodMstManager.Delete()
        Patient_food_allergyManager.DeleteByWhere("patient_id = " & patientId)
        PatientFoodAllergyManager.DeleteByWhere("patient_id = " & patientId)
        kwdidx_l1Manager.DeleteByWhere("kwd_wrd_code = 'T5W8001'")
        Link("T5YJ8001", "500008001", "egg drug")
        Drug("500008001", "egg drug")
        Keyword("T5B8001", "T5YJ8001", "T5W8001")
        ' Food T5F1 leads through this row to word T5W8001, whose keyword names T5YJ8001, which
        ' the link ties to receipt code 500008001.
        Dim a As New Business.Arerugi
        a.Code = "T5W8001" : a.Name = "egg white" : a.FoodCode = "T5F1" : a.FoodName = "egg"
        ArerugiManager.Insert(a)
        Dim m As New Business.Tool_ProfFoodMst
        m.CODE = "T5F1" : m.A_NAME = "hen's egg"
        Tool_ProfFoodMstManager.Insert(m)
        Dim f As New Business.Patient_food_allergy
        ' The id comes from GetNewID before Insert and is later used to read the row back by
        ' primary key.
        f.Food_allergy_id = Patient_food_allergyManager.GetNewID()
        f.Patient_id = patientId : f.Food_code = "T5F1" : f.Input_date = #6/1/2021#
        Patient_food_allergyManager.Insert(f)
        Dim f2 As New Business.PatientFoodAllergy
        f2.Food_allergy_id = PatientFoodAllergyManager.GetNewID()
        f2.Patient_id = patientId : f2.Food_code = "T5F1" : f2.Input_date = #6/1/2021#
        PatientFoodAllergyManager.Insert(f2)

        ' One row comes back although both patient tables hold a row for food T5F1.
        Dim hit As Business.Food_allergy_view = Assert.Single(Food_allergy_viewManager.GetByWhere("patient_id = " & patientId))
        ' Name and FoodName come from the allergy row, "egg white" and "egg", not from the food
        ' master's "hen's egg".
        Assert.Equal({"500008001", "egg drug", "egg white", "egg"}, {hit.Drug_code, hit.Drug_name, hit.Name, hit.FoodName})
        Assert.Equal("500008001", Assert.Single(Food_arerugi_viewManager.GetByWhere("patient_id = " & patientId)).Drug_code)
        ' This view instead takes FoodName from the food master, so it shows hen's egg.
        Assert.Equal("hen's egg", Patient_food_allergy_viewManager.GetByPrimaryKey(f.Food_allergy_id).FoodName)

        m.A_NAME = "egg"
        Tool_ProfFoodMstManager.Update(m)
        Assert.Equal("egg", Assert.Single(Patient_food_allergy_viewManager.GetByWhere("patient_id = " & patientId)).FoodName)
        ' Moving the allergy row to food T5F9 breaks the chain from the patient's T5F1, so the
        ' drug view empties.
        a.FoodCode = "T5F9"
        ArerugiManager.Update(a)
        Assert.Empty(Food_allergy_viewManager.GetByWhere("patient_id = " & patientId))
        f.Food_code = "T5F2"
        Patient_food_allergyManager.Update(f)
        ' The two patient tables are separate: changing the row of one leaves the other still at
        ' T5F1.
        Assert.Equal("T5F2", Patient_food_allergyManager.GetByPrimaryKey(f.Food_allergy_id).Food_code)
        Assert.Equal("T5F1", PatientFoodAllergyManager.GetByPrimaryKey(f2.Food_allergy_id).Food_code)
        f2.Food_code = "T5F3"
        PatientFoodAllergyManager.Update(f2)
        Assert.Equal("T5F3", PatientFoodAllergyManager.GetByPrimaryKey(f2.Food_allergy_id).Food_code)
        ' Delete takes the id, after which GetByPrimaryKey returns Nothing for each table.
        Patient_food_allergyManager.Delete(f.Food_allergy_id)
        PatientFoodAllergyManager.Delete(f2.Food_allergy_id)
        Assert.Null(Patient_food_allergyManager.GetByPrimaryKey(f.Food_allergy_id))
        Assert.Null(PatientFoodAllergyManager.GetByPrimaryKey(f2.Food_allergy_id))
    End Sub

    <Fact>
    Public Sub DrugAllergiesOfAPatientAreKeptInTwoSeparateTables()
        Const patientId As Integer = 500090
        ' Only this patient's rows are cleared, so the Single and count checks below see this
        ' test's rows alone.
        PatientDrugAllergyManager.DeleteByWhere("patient_id = " & patientId)
        Patient_drug_allergyManager.DeleteByWhere("patient_id = " & patientId)
        Dim a As New Business.PatientDrugAllergy
        a.Drug_allergy_id = PatientDrugAllergyManager.GetNewID()
        a.Patient_id = patientId : a.Drug_code = "500009001" : a.Input_date = #6/1/2021#
        PatientDrugAllergyManager.Insert(a)
        Dim b As New Business.Patient_drug_allergy
        b.Drug_allergy_id = Patient_drug_allergyManager.GetNewID()
        b.Patient_id = patientId : b.Drug_code = "500009002" : b.Input_date = #6/2/2021#
        Patient_drug_allergyManager.Insert(b)

        Assert.Equal("500009001", Assert.Single(PatientDrugAllergyManager.GetByWhere("patient_id = " & patientId)).Drug_code)
        Assert.Equal("500009002", Assert.Single(Patient_drug_allergyManager.GetByWhere("patient_id = " & patientId)).Drug_code)
        ' One change per table, each read back by its own id: a drug code in one, an input date in
        ' the other.
        a.Drug_code = "500009003"
        PatientDrugAllergyManager.Update(a)
        b.Input_date = #6/3/2021#
        Patient_drug_allergyManager.Update(b)
        Assert.Equal("500009003", PatientDrugAllergyManager.GetByPrimaryKey(a.Drug_allergy_id).Drug_code)
        Assert.Equal(#6/3/2021#, Patient_drug_allergyManager.GetByPrimaryKey(b.Drug_allergy_id).Input_date)
        PatientDrugAllergyManager.Delete(a.Drug_allergy_id)
        Patient_drug_allergyManager.Delete(b.Drug_allergy_id)
        Assert.Equal(0, PatientDrugAllergyManager.CountByWhere("patient_id = " & patientId))
        Assert.Equal(0, Patient_drug_allergyManager.CountByWhere("patient_id = " & patientId))
    End Sub

    <Fact>
    Public Sub ContraindicationCheckSettingsOfAStaffAreStored()
        Dim c As New Business.Contraindication
        c.Contraindication_id = ContraindicationManager.GetNewID()
        c.Staff_id = 500100 : c.Food_allerg_level_3_flag = True : c.Drug_allergy_flag = True
        ContraindicationManager.Insert(c)

        Dim back As Business.Contraindication = ContraindicationManager.GetByPrimaryKey(c.Contraindication_id)
        Assert.True(back.Food_allerg_level_3_flag And back.Drug_allergy_flag)
        ' Flags not set before Insert read back False.
        Assert.False(back.Food_allerg_level_2_flag Or back.Dosage_flag)
        back.Drug_allergy_flag = False : back.Target_age_level_1_flag = True
        ContraindicationManager.Update(back)
        ' The where text also names the id, so earlier rows of staff 500100 cannot break
        ' Assert.Single.
        back = Assert.Single(ContraindicationManager.GetByWhere("staff_id = 500100 AND contraindication_id = " & c.Contraindication_id))
        Assert.False(back.Drug_allergy_flag)
        Assert.True(back.Target_age_level_1_flag)
        ContraindicationManager.Delete(c.Contraindication_id)
        Assert.Null(ContraindicationManager.GetByPrimaryKey(c.Contraindication_id))
    End Sub

    ''' <summary>
    ''' Stores two rows of a code or link table, whose key columns (separated by spaces) hold 5001
    ''' in the first and 5002 in the second, and marks the first deleted through Update.
    ''' </summary>
    Private Shared Sub AssertUpdateKeepsTheOtherRow(manager As Type, keyColumns As String)
        ' The empty type list selects the Delete overload without parameters, emptying the table.
        ' GetMethod by name alone throws when a name is overloaded.
        manager.GetMethod("Delete", Type.EmptyTypes).Invoke(Nothing, Nothing)
        Dim insert As MethodInfo = manager.GetMethod("Insert")
        ' ToArray runs the lambda once per code. A lazy query would insert again each time it was
        ' enumerated.
        Dim rows As Object() = {"5001", "5002"}.Select(Function(code)
                                                          ' The business type comes from Insert's parameter,
                                                          ' so the helper needs only the manager type.
                                                          Dim biz As Object = Activator.CreateInstance(insert.GetParameters()(0).ParameterType)
                                                          For Each column As String In keyColumns.Split(" "c)
                                                              ' CallByName sets each listed property late-bound,
                                                              ' converting the code string to that property's
                                                              ' type, so numeric keys such as Allergy_num get
                                                              ' 5001.
                                                              CallByName(biz, column, CallType.Let, code)
                                                          Next
                                                          insert.Invoke(Nothing, {biz})
                                                          Return biz
                                                      End Function).ToArray()
        rows(0).Data_state = Enums.DataState.Deleted
        manager.GetMethod("Update").Invoke(Nothing, {rows(0)})
        ' Exactly one row may match. If Update selected rows by anything less than the full key,
        ' the second row would have changed as well.
        Assert.Equal(1, CInt(manager.GetMethod("CountByWhere").Invoke(Nothing, {"data_state = 9"})))
    End Sub

    <Fact>
    Public Sub UpdatingOneRowOfACodeOrLinkTableLeavesTheOthers()
        ' Each call names the columns that identify a row of that table. Update has to tell the
        ' two rows apart by these alone.
        AssertUpdateKeepsTheOtherRow(GetType(YJReceLinkManager), "Yrl_toroku_code")
        AssertUpdateKeepsTheOtherRow(GetType(YJBunshoNoManager), "Yb_toroku_code")
        AssertUpdateKeepsTheOtherRow(GetType(YakgrpManager), "Yak_grp_code Yak_toroku_code")
        AssertUpdateKeepsTheOtherRow(GetType(Wrdtbl_j1_123Manager), "Wrd_wrd_code")
        AssertUpdateKeepsTheOtherRow(GetType(Tool_ProfFoodMstManager), "CODE")
        AssertUpdateKeepsTheOtherRow(GetType(Drugallergy_smstManager), "Allergy_num")
        AssertUpdateKeepsTheOtherRow(GetType(Drugallergy_yakutblManager), "Allergy_num Toroku_code")
        AssertUpdateKeepsTheOtherRow(GetType(KinkiReceLinkManager), "Wrd_wrd_code")
        AssertUpdateKeepsTheOtherRow(GetType(AgetblManager), "Wrd_code")
        AssertUpdateKeepsTheOtherRow(GetType(ArerugiManager), "Code")
        AssertUpdateKeepsTheOtherRow(GetType(kwdidx_l1Manager), "Kwd_bunsho_no Kwd_kubun_code Kwd_bunsetu_no Kwd_occurs_no")
        AssertUpdateKeepsTheOtherRow(GetType(Kwdidx_j1_123Manager), "Kwd_wrd_code Bun_no")
        AssertUpdateKeepsTheOtherRow(GetType(TekioReceLinkLevelManager), "Wrd_wrd_code Link_level")
        AssertUpdateKeepsTheOtherRow(GetType(Kwdidx_l1_17Manager), "Kwd_wrd_code Kwd_prm_code Kwd_bunsho_no")
        AssertUpdateKeepsTheOtherRow(GetType(Kwdidx_l1_27Manager), "Kwd_prm_code1 Kwd_prm_code2 Kwd_bunsho_no")
        AssertUpdateKeepsTheOtherRow(GetType(Kwdidx_l1_27_jokenManager), "Kwd_prm_code1 Kwd_prm_code2 Kwd_bunsho_no")
    End Sub

End Class
