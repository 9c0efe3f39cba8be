''' <summary>
''' A patient's insurance, public money and their combinations, and the insurance masters
''' (insurance_info, insurer_info, recipient-number cities, institutions), against PostgreSQL.
''' </summary>
Public Class InsuranceTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts a patient insurance with rate 30 and a 2024 application window. Insurance_seq is
    ''' taken from GetNewInsuraneSeq before the insert, so successive calls for one patient get 1,
    ''' then 2.
    ''' </summary>
    Private Shared Function NewInsurance(ByVal patientId As Integer, ByVal insuranceNo As String) As Business.Patient_insurance
        Dim insurance As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = patientId,
            .Insurance_seq = Patient_insuranceManager.GetNewInsuraneSeq(patientId), .Insurance_no = insuranceNo, .Insurer_no = "600", .Rate = 30,
            .Application_start_date = #1/1/2024#, .Application_end_date = #12/31/2024#}
        Patient_insuranceManager.Insert(insurance)
        Return insurance
    End Function

    ''' <summary>
    ''' Inserts a public money with the next Public_seq, rate 10, recipient number "1234566" and the
    ''' decimal upper burden amount 2500.5, which a later check reads back exactly.
    ''' </summary>
    Private Shared Function NewPublicMoney(ByVal patientId As Integer, ByVal publicNo As String) As Business.Patient_public_money
        Dim money As New Business.Patient_public_money With {.Patient_public_money_id = Patient_public_moneyManager.GetNewID(), .Patient_id = patientId,
            .Public_seq = Patient_public_moneyManager.GetNewPublicMoneySeq(patientId), .Public_no = publicNo, .Recipient_no = "1234566", .Rate = 10,
            .Upper_burden_amount = 2500.5D, .Application_start_date = #1/1/2024#, .Application_end_date = #12/31/2024#}
        Patient_public_moneyManager.Insert(money)
        Return money
    End Function

    ''' <summary>
    ''' Builds a combination of one primary insurance and up to two public monies. Callers pass 0
    ''' for an absent public money, and the views then show an empty number in that slot.
    ''' </summary>
    Private Shared Function NewCombination(ByVal patientId As Integer, ByVal insuranceId As Integer, ByVal moneyId1 As Integer, ByVal moneyId2 As Integer) As Business.Insurance_combi
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId,
            .Insurance_combi_seq = Insurance_combiManager.GetNewSeq(patientId), .Primary_patient_insurance_id = insuranceId,
            .Patient_public_money_id1 = moneyId1, .Patient_public_money_id2 = moneyId2, .Insurance_kind = EnumsReceipt.InsuranceKind.InsuranceKind_01}
        Insurance_combiManager.Insert(combi)
        Return combi
    End Function

    ''' <summary>
    ''' Law_no is "6" plus the first two digits of the number, so "54600021" gives "654" and
    ''' "87600051" gives "687"; GetInsuranceNo looks rows up by this value. Payment "00" and the
    ''' start date 1/1/2024 are parts of the key passed to GetByPrimaryKey and Delete.
    ''' </summary>
    Private Shared Function NewInfo(ByVal insuranceNo As String, ByVal kind As String, ByVal prefecture As Integer) As Business.Insurance_info
        Dim info As New Business.Insurance_info With {.Insurance_no = insuranceNo, .Payment = "00", .Law_no = "6" & insuranceNo.Substring(0, 2), .System_name = "system " & insuranceNo,
            .Insurance_or_public = kind, .Prefectures_kbn = prefecture, .Application_start_date = #1/1/2024#, .Application_end_date = #12/31/2024#,
            .Start_date = #1/1/2024#, .End_date = #12/31/2024#}
        Insurance_infoManager.Insert(info)
        Return info
    End Function

    <Fact>
    Public Sub PatientInsuranceIsKeptAndNumberedPerPatient()
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        ' A patient without insurance gets seq 1, and after one insert the next seq is 2.
        Assert.Equal(1, Patient_insuranceManager.GetNewInsuraneSeq(patientId))
        Dim insurance As Business.Patient_insurance = NewInsurance(patientId, "06600001")
        Assert.Equal(2, Patient_insuranceManager.GetNewInsuraneSeq(patientId))

        insurance.Rate = 20
        insurance.Insurance_change_flg = True
        ' Update persists the rate and the change flag and leaves the untouched application end
        ' date as it was.
        Patient_insuranceManager.Update(insurance)
        Dim read As Business.Patient_insurance = Patient_insuranceManager.GetByPrimaryKey(insurance.Patient_insurance_id)
        Assert.Equal(20, read.Rate)
        Assert.True(read.Insurance_change_flg)
        Assert.Equal(#12/31/2024#, read.Application_end_date)
        ' GetTableByWhere returns a data table, and a single row shows the patient has one
        ' insurance.
        Assert.Equal(1, Patient_insuranceManager.GetTableByWhere("patient_id = " & patientId).Rows.Count)

        Patient_insuranceManager.Delete(insurance.Patient_insurance_id)
        Assert.Null(Patient_insuranceManager.GetByPrimaryKey(insurance.Patient_insurance_id))
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub PublicMoneyIsKeptAndNumberedPerPatient()
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        Assert.Equal(1, Patient_public_moneyManager.GetNewPublicMoneySeq(patientId))
        Dim money As Business.Patient_public_money = NewPublicMoney(patientId, "54600001")
        Assert.Equal(2, Patient_public_moneyManager.GetNewPublicMoneySeq(patientId))

        ' Only Upper_amount changes. The decimal Upper_burden_amount must survive the round trip
        ' with its fraction intact.
        money.Upper_amount = 5000
        Patient_public_moneyManager.Update(money)
        Dim read As Business.Patient_public_money = Patient_public_moneyManager.GetByPrimaryKey(money.Patient_public_money_id)
        Assert.Equal(5000, read.Upper_amount)
        Assert.Equal(2500.5D, read.Upper_burden_amount)
        ' Single() throws if the patient has more than one public money, so this also checks the
        ' count.
        Assert.Equal("54600001", Patient_public_moneyManager.GetByWhere("patient_id = " & patientId).Single().Public_no)

        Patient_public_moneyManager.Delete(money.Patient_public_money_id)
        Assert.Null(Patient_public_moneyManager.GetByPrimaryKey(money.Patient_public_money_id))
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub PublicMoneyOfAReceiptPeriodIsFoundThroughItsCombination()
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        Dim money1 As Business.Patient_public_money = NewPublicMoney(patientId, "54600001")
        Dim money2 As Business.Patient_public_money = NewPublicMoney(patientId, "12600001")
        ' This third public money belongs to no combination, so it must not be found through the
        ' receipt.
        NewPublicMoney(patientId, "21600001")
        ' With primary insurance id 0, the combination holds only the two public monies.
        Dim combi As Business.Insurance_combi = NewCombination(patientId, 0, money1.Patient_public_money_id, money2.Patient_public_money_id)
        ' A receipt sum dated 1/10/2024 and an account_insurance row both point at the
        ' combination. GetByReceipt reaches the public monies through them.
        Dim receipt As New Business.Division_receipt_sum With {.Division_receipt_sum_id = Division_receipt_sumManager.GetNewID(), .Patient_id = patientId,
            .Examination_date = #1/10/2024#, .Insurance_combi_id = combi.Insurance_combi_id}
        Division_receipt_sumManager.Insert(receipt)
        Account_insuranceManager.Insert(New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Patient_id = patientId,
            .Division_receipt_sum_id = receipt.Division_receipt_sum_id, .Insurance_combi_id = combi.Insurance_combi_id})

        ' January 2024 contains the 1/10 receipt, so both combined public monies are returned;
        ' their order is not pinned, hence the sort. February has no receipt and returns none.
        Dim found As List(Of Business.Patient_public_money) = Patient_public_moneyManager.GetByReceipt(patientId, #1/1/2024#, #1/31/2024#)
        Assert.Equal({"12600001", "54600001"}, found.Select(Function(m) m.Public_no).OrderBy(Function(n) n))
        Assert.Empty(Patient_public_moneyManager.GetByReceipt(patientId, #2/1/2024#, #2/29/2024#))

        ' Cleanup runs from the rows that refer to others (account insurance, then receipt) down
        ' to the combination, the public monies and the patient.
        Account_insuranceManager.DeleteByWhere("patient_id = " & patientId)
        Division_receipt_sumManager.Delete(receipt.Division_receipt_sum_id)
        Insurance_combiManager.Delete(combi.Insurance_combi_id)
        Patient_public_moneyManager.DeleteByWhere("patient_id = " & patientId)
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub CombinationsAreNumberedAndListedWithPublicMoneyFirst()
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        ' The combination seq starts at 1 per patient, and after two inserts the next seq is 3.
        Assert.Equal(1, Insurance_combiManager.GetNewSeq(patientId))
        Dim plain As Business.Insurance_combi = NewCombination(patientId, 600001, 0, 0)
        Dim withMoney As Business.Insurance_combi = NewCombination(patientId, 600001, 600002, 0)
        Assert.Equal(3, Insurance_combiManager.GetNewSeq(patientId))

        Dim baseDate As String = "2024/01/05"
        ' The combination with a public money is listed before the plain one, although it was
        ' inserted later.
        Dim listed As List(Of Business.Insurance_combi) = Insurance_combiManager.GetByInsuranceCombiCategory(patientId, baseDate)
        Assert.Equal({withMoney.Insurance_combi_id, plain.Insurance_combi_id}, listed.Select(Function(c) c.Insurance_combi_id))
        ' GetByInsuranceCategory takes the date string by reference and leaves it as "20240105"
        ' with the slashes removed. A caller that reuses the variable sees the changed form.
        Assert.Equal("20240105", baseDate)

        plain.Insurance_kind = EnumsReceipt.InsuranceKind.InsuranceKind_02
        plain.Application_end_date = #3/31/2024#
        Insurance_combiManager.Update(plain)
        Dim read As Business.Insurance_combi = Insurance_combiManager.GetByPrimaryKey(plain.Insurance_combi_id)
        Assert.Equal(EnumsReceipt.InsuranceKind.InsuranceKind_02, read.Insurance_kind)
        Assert.Equal(#3/31/2024#, read.Application_end_date)

        Insurance_combiManager.Delete(plain.Insurance_combi_id)
        Insurance_combiManager.Delete(withMoney.Insurance_combi_id)
        ' A count of 0 shows both combinations are gone.
        Assert.Equal(0, Insurance_combiManager.CountByWhere("patient_id = " & patientId))
        PatientManager.Delete(patientId)
    End Sub

    <Fact>
    Public Sub CombinationViewsShowTheInsuranceAndPublicMoneyNumbers()
        ' Clears rows from earlier runs, because these insurance_info rows use fixed numbers
        ' rather than new ids.
        Insurance_infoManager.DeleteByWhere("insurance_no IN ('06600011', '54600011')")
        ' Kind "1" is listed under InsuranceCategory.Insurance and kind "2" under PublicMoney, as
        ' the listing test shows.
        NewInfo("06600011", "1", 0)
        NewInfo("54600011", "2", 0)
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        Dim insurance As Business.Patient_insurance = NewInsurance(patientId, "06600011")
        Dim money As Business.Patient_public_money = NewPublicMoney(patientId, "54600011")
        Dim combi As Business.Insurance_combi = NewCombination(patientId, insurance.Patient_insurance_id, money.Patient_public_money_id, 0)

        ' The view shows the primary insurance number and rate (30), the first public money number
        ' and rate (10), and an empty string for the missing second public money.
        Dim view As Business.Insurance_combi_view = Insurance_combi_viewManager.GetByPrimaryKey(combi.Insurance_combi_id)
        Assert.Equal("T" & patientId, view.Medical_no)
        Assert.Equal("06600011", view.Primary_insurance_no)
        Assert.Equal(30, view.Primary_rate)
        Assert.Equal("54600011", view.Public_no1)
        Assert.Equal(10, view.Rate1)
        Assert.Equal("", view.Public_no2)
        ' The search view adds the patient name as family and given names joined by a space, the
        ' system names from insurance_info matched by number, and the first public money's
        ' recipient number.
        Dim search As Business.Insurance_combi_search_view = Insurance_combi_search_viewManager.GetByPrimaryKey(combi.Insurance_combi_id)
        Assert.Equal("Yamada Taro", search.Patient_name)
        Assert.Equal("system 06600011", search.System_name)
        Assert.Equal("system 54600011", search.System_name1)
        Assert.Equal("1234566", search.Recipient_no1)
        Assert.Equal(1, Insurance_combi_search_viewManager.GetTableByWhere("patient_id = " & patientId).Rows.Count)

        Insurance_combiManager.Delete(combi.Insurance_combi_id)
        Patient_public_moneyManager.Delete(money.Patient_public_money_id)
        Patient_insuranceManager.Delete(insurance.Patient_insurance_id)
        PatientManager.Delete(patientId)
        Insurance_infoManager.DeleteByWhere("insurance_no IN ('06600011', '54600011')")
    End Sub

    <Fact>
    Public Sub InsuranceInfoIsListedByCategoryPrefectureAndDate()
        ' The pattern matches eight-character numbers with "6000" in positions three to six. This
        ' covers every number NewInfo creates in this test, for example "06600021" and "12600021".
        Insurance_infoManager.DeleteByWhere("insurance_no LIKE '__6000__'")
        Dim insurance As Business.Insurance_info = NewInfo("06600021", "1", 0)
        ' Only this public money row is for prefecture 20; the other two rows use prefecture 0.
        Dim publicMoney As Business.Insurance_info = NewInfo("54600021", "2", 20)
        Dim hidden As Business.Insurance_info = NewInfo("12600021", "2", 0)
        ' Hides "12600021". The row stored under prefecture 0 is read back hidden at the end of
        ' the test.
        Insurance_infoManager.UpdateHiddenFlag(True, "12600021", 20, Now, 600001)

        Dim baseDate As String = "2024/06/01"
        ' For prefecture 20 the prefecture 0 insurance row is listed and the public money row is
        ' not. baseDate is again rewritten, to "20240601".
        Dim insurances As List(Of String) = Insurance_infoManager.GetByInsuranceCategory(Enums.InsuranceCategory.Insurance, baseDate, 20).Select(Function(i) i.Insurance_no).ToList()
        Assert.Equal("20240601", baseDate)
        Assert.Contains("06600021", insurances)
        Assert.DoesNotContain("54600021", insurances)
        ' For public money and prefecture 20, the prefecture 20 row is listed, while the hidden
        ' row and the insurance row are not.
        Dim publics As List(Of String) = Insurance_infoManager.GetByInsuranceCategory(Enums.InsuranceCategory.PublicMoney, "2024/06/01", 20).Select(Function(i) i.Insurance_no).ToList()
        Assert.Contains("54600021", publics)
        Assert.DoesNotContain("12600021", publics)
        Assert.DoesNotContain("06600021", publics)
        ' A prefecture 20 row is not listed for prefecture 13. A 2025 date falls outside the 2024
        ' window, so that row drops out too.
        Assert.DoesNotContain("54600021", Insurance_infoManager.GetByInsuranceCategory(Enums.InsuranceCategory.PublicMoney, "2024/06/01", 13).Select(Function(i) i.Insurance_no))
        Assert.Empty(Insurance_infoManager.GetByInsuranceCategory(Enums.InsuranceCategory.PublicMoney, "2025/01/01", 20).Where(Function(i) i.Insurance_no = "54600021"))
        ' GetByPublicMoney still lists the hidden row.
        Assert.Contains("12600021", Insurance_infoManager.GetByPublicMoney("2024/06/01", 20).Select(Function(i) i.Insurance_no))
        ' Law number "654" with prefecture 20 gives "54600021".
        Assert.Equal("54600021", Insurance_infoManager.GetInsuranceNo("654", 20))

        publicMoney.System_name_short = "short"
        publicMoney.Outpatient_cout_rate = 10
        Insurance_infoManager.Update(publicMoney)
        ' Reads the row back by its five-part key: number, start date, payment "00", prefecture
        ' 20, and 0.
        Dim read As Business.Insurance_info = Insurance_infoManager.GetByPrimaryKey("54600021", #1/1/2024#, "00", 20, 0)
        Assert.Equal("short", read.System_name_short)
        Assert.Equal(10, read.Outpatient_cout_rate)
        Assert.True(Insurance_infoManager.GetByPrimaryKey("12600021", #1/1/2024#, "00", 0, 0).Hidden_flag)

        Insurance_infoManager.Delete("54600021", #1/1/2024#, "00", 20, 0)
        Assert.Null(Insurance_infoManager.GetByPrimaryKey("54600021", #1/1/2024#, "00", 20, 0))
        Insurance_infoManager.DeleteByWhere("insurance_no LIKE '__6000__'")
    End Sub

    <Fact>
    Public Sub InsuranceInfoIsFoundForAPatientsInsuranceAndPublicMoney()
        Insurance_infoManager.DeleteByWhere("insurance_no IN ('06600031', '54600031', '12600031')")
        NewInfo("06600031", "1", 0)
        NewInfo("54600031", "2", 20)
        NewInfo("12600031", "2", 13)
        Dim patientId As Integer = NewPatient("Yamada", "Taro")
        Dim insurance As Business.Patient_insurance = NewInsurance(patientId, "06600031")
        Dim money As Business.Patient_public_money = NewPublicMoney(patientId, "54600031")
        Dim otherPrefecture As Business.Patient_public_money = NewPublicMoney(patientId, "12600031")
        ' Raw SQL sets area 3 and hides the row. The lookup below still returns the row and shows
        ' both values.
        DataHandler.Update("UPDATE insurance_info SET public_money_area_kbn = 3, hidden_flag = 1 WHERE insurance_no = '54600031'")

        Assert.Equal("system 06600031", Insurance_infoManager.GetByPatientInsurance(insurance.Patient_insurance_id, 20).System_name)
        Dim publicInfo As Business.Insurance_info = Insurance_infoManager.GetByPatientPublicMoney(money.Patient_public_money_id, 20)
        Assert.Equal("654", publicInfo.Law_no)
        Assert.True(publicInfo.Hidden_flag AndAlso publicInfo.Public_money_area_kbn = 3)
        ' The "12600031" info is for prefecture 13, so for prefecture 20 that patient public money
        ' has no info.
        Assert.Null(Insurance_infoManager.GetByPatientPublicMoney(otherPrefecture.Patient_public_money_id, 20))
        ' The dated variant applies the 2024 window: 2024/06/01 finds the row and 2025/01/02 does
        ' not.
        Assert.Equal("54600031", Insurance_infoManager.GetByPatientPublicMoney2(money.Patient_public_money_id, 20, "2024/06/01").Insurance_no)
        Assert.Null(Insurance_infoManager.GetByPatientPublicMoney2(money.Patient_public_money_id, 20, "2025/01/02"))

        Patient_public_moneyManager.DeleteByWhere("patient_id = " & patientId)
        Patient_insuranceManager.Delete(insurance.Patient_insurance_id)
        PatientManager.Delete(patientId)
        Insurance_infoManager.DeleteByWhere("insurance_no IN ('06600031', '54600031', '12600031')")
    End Sub

    <Fact>
    Public Sub InsurersAreFoundByNumberAndDate()
        Insurer_infoManager.DeleteByWhere("insurer_no IN ('600041', '06600043')")
        ' Key lookups and Delete below use "600041  " with two trailing spaces, while
        ' GetInsuranceNo accepts the unpadded number.
        Dim insurer As New Business.Insurer_info With {.Insurer_no = "600041", .Insurer_name = "insurer", .Insurance_no = "06600041",
            .Outpatient_rate = 30, .Start_date = #1/1/2024#, .End_date = #12/31/2024#}
        Insurer_infoManager.Insert(insurer)
        ' An eight-character insurer number with no end date.
        Insurer_infoManager.Insert(New Business.Insurer_info With {.Insurer_no = "06600043", .Insurance_no = "01600043", .Start_date = #1/1/2024#})
        Assert.Equal("06600041", Insurer_infoManager.GetInsuranceNo("600041"))
        Assert.Equal("01600043", Insurer_infoManager.GetInsuranceNo("06600043"))
        ' An unknown or empty insurer number gives an empty string, not Nothing.
        Assert.Equal("", Insurer_infoManager.GetInsuranceNo("600042"))
        Assert.Equal("", Insurer_infoManager.GetInsuranceNo(""))
        ' GetInsurerName filters by date: within 2024 it finds the insurer, and on 1/1/2025, after
        ' End_date 12/31/2024, it finds none.
        Assert.Equal("insurer", Insurer_infoManager.GetInsurerName("600041  ", #6/1/2024#).Single().Insurer_name)
        Assert.Empty(Insurer_infoManager.GetInsurerName("600041  ", #1/1/2025#))

        insurer.User_flg = True
        insurer.Hosp_rate = 20
        Insurer_infoManager.Update(insurer)
        Dim read As Business.Insurer_info = Insurer_infoManager.GetByPrimaryKey("600041  ", #1/1/2024#)
        Assert.True(read.User_flg)
        Assert.Equal(20, read.Hosp_rate)
        Insurer_infoManager.Delete("600041  ", #1/1/2024#)
        Assert.Null(Insurer_infoManager.GetByPrimaryKey("600041  ", #1/1/2024#))
        Insurer_infoManager.Delete("06600043", #1/1/2024#)
    End Sub

    <Fact>
    Public Sub InsuranceCategoryListsOnlyThePatientsLiveInsurances()
        Dim patientId As Integer = NewPatient("Kato", "Ken")
        Dim other As Integer = NewPatient("Kato", "Mai")
        Dim kept As Business.Patient_insurance = NewInsurance(patientId, "06600045")
        Dim gone As Business.Patient_insurance = NewInsurance(patientId, "06600046")
        NewInsurance(other, "06600047")
        ' Setting Data_state to Deleted keeps the row but drops it from the category list, which
        ' also leaves out other patients' insurances.
        gone.Data_state = Enums.DataState.Deleted
        Patient_insuranceManager.Update(gone)
        Assert.Equal({kept.Patient_insurance_id}, Patient_insuranceManager.GetPatientInsuranceCategory(patientId).Select(Function(x) x.Patient_insurance_id))
        ' This physical cleanup also removes the row marked deleted by data state.
        Patient_insuranceManager.DeleteByWhere("patient_id IN (" & patientId & ", " & other & ")")
        PatientManager.Delete(patientId)
        PatientManager.Delete(other)
    End Sub

    <Fact>
    Public Sub RecipientNumberCitiesAreListedWhileValid()
        JyukyuNoCityManager.DeleteByWhere("jyukyuno IN (600051, 600052, 600053)")
        ' Seq 600051 here and 600052 below make GetNewSEQ exceed 600052.
        Dim city As New Business.JyukyuNoCity With {.JyukyuNoCity_ID = JyukyuNoCityManager.GetNewID(), .JyukyuNo = 600051, .CityName = "city", .Seq = 600051}
        JyukyuNoCityManager.Insert(city)
        ' Expires on 3/31/2024. GetValidAll lists it on that day but not on 6/1/2024, so the
        ' expire date is inclusive.
        Dim expired As New Business.JyukyuNoCity With {.JyukyuNoCity_ID = JyukyuNoCityManager.GetNewID(), .JyukyuNo = 600052, .CityName = "old city",
            .Seq = 600052, .Expire_date = #3/31/2024#}
        JyukyuNoCityManager.Insert(expired)
        Assert.True(JyukyuNoCityManager.GetNewSEQ() > 600052)
        Dim valid As List(Of Integer) = JyukyuNoCityManager.GetValidAll(#6/1/2024#).Select(Function(c) c.JyukyuNo).ToList()
        Assert.Contains(600051, valid)
        Assert.DoesNotContain(600052, valid)
        Assert.Contains(600052, JyukyuNoCityManager.GetValidAll(#3/31/2024#).Select(Function(c) c.JyukyuNo))

        Assert.Equal("city", JyukyuNoCityManager.GetByPrimaryKey(city.JyukyuNoCity_ID).CityName)
        city.CityName = "new city"
        city.JyukyuNo = 600053
        ' Update changes JyukyuNo itself, because the row is addressed by JyukyuNoCity_ID; Seq
        ' stays 600051.
        JyukyuNoCityManager.Update(city)
        Assert.Equal(600053, JyukyuNoCityManager.GetByPrimaryKey(city.JyukyuNoCity_ID).JyukyuNo)
        ' The typed table's columns are read by name ("CityName", "Seq").
        Dim table As Schema.JyukyuNoCityTable = JyukyuNoCityManager.GetTableByWhere("jyukyuno = 600053")
        Assert.Equal("new city", table.Rows(0)("CityName"))
        Assert.Equal(600051, table.Rows(0)("Seq"))

        JyukyuNoCityManager.Delete(city.JyukyuNoCity_ID)
        JyukyuNoCityManager.Delete(expired.JyukyuNoCity_ID)
        Assert.Equal(0, JyukyuNoCityManager.CountByWhere("jyukyuno IN (600051, 600052, 600053)"))
    End Sub

    <Fact>
    Public Sub InstitutionsAreListedWhileValidAndNamedFromTheCache()
        Dim institution As New Business.Institution With {.Institution_id = InstitutionManager.GetNewID(), .Institution_name = "clinic", .Seq = 600061}
        InstitutionManager.Insert(institution)
        Dim closed As New Business.Institution With {.Institution_id = InstitutionManager.GetNewID(), .Institution_name = "closed", .Seq = 600062,
            .Expire_date = #3/31/2024#}
        InstitutionManager.Insert(closed)
        ' The cache gives the name right after Insert.
        Assert.Equal("clinic", Cache.GetInstitutionName(institution.Institution_id))
        Assert.True(InstitutionManager.GetNewSEQ() > 600062)
        Dim valid As List(Of Integer) = InstitutionManager.GetValidAll(#6/1/2024#).Select(Function(i) i.Institution_id).ToList()
        Assert.Contains(institution.Institution_id, valid)
        Assert.DoesNotContain(closed.Institution_id, valid)

        institution.Institution_name = "hospital"
        InstitutionManager.Update(institution)
        ' Update refreshes the cached name.
        Assert.Equal("hospital", Cache.GetInstitutionName(institution.Institution_id))
        institution.Seq = 600063
        ' Update_seq writes the seq, which reads back as 600063.
        InstitutionManager.Update_seq(institution)
        Assert.Equal(600063, InstitutionManager.GetByPrimaryKey(institution.Institution_id).Seq)

        InstitutionManager.Delete(institution.Institution_id)
        InstitutionManager.Delete(closed.Institution_id)
        Assert.Null(InstitutionManager.GetByPrimaryKey(institution.Institution_id))
        ' After Delete the cached name is an empty string.
        Assert.Equal("", Cache.GetInstitutionName(institution.Institution_id))
    End Sub

    <Fact>
    Public Sub InsuranceNoOfAnotherPrefectureOrDeletedIsNotGiven()
        Insurance_infoManager.DeleteByWhere("insurance_no = '87600051'")
        Dim info As Business.Insurance_info = NewInfo("87600051", "2", 13)
        ' Law number "687" finds the row for prefecture 13 but not for prefecture 20.
        Assert.Equal("87600051", Insurance_infoManager.GetInsuranceNo("687", 13))
        Assert.Equal("", Insurance_infoManager.GetInsuranceNo("687", 20))
        ' Setting Data_state to Deleted through Update hides the row from GetInsuranceNo, even
        ' though the row stays in the table until DeleteByWhere.
        info.Data_state = Enums.DataState.Deleted
        Insurance_infoManager.Update(info)
        Assert.Equal("", Insurance_infoManager.GetInsuranceNo("687", 13))
        Insurance_infoManager.DeleteByWhere("insurance_no = '87600051'")
    End Sub

End Class
