''' <summary>
''' UtilityReceipt: insurance combination name and validity, burden rate, age brackets, receipt
''' points and rounding, labels, check digit and the city of a recipient number.
''' </summary>
Public Class UtilityReceiptTests
    Inherits DbTest

    Private Shared Function NewCombination(ByVal patientId As Integer, ByVal insuranceId As Integer, ByVal moneyId1 As Integer, ByVal moneyId2 As Integer) As Integer
        ' Slots hold the primary insurance and up to two public-money ids, with 0 for an empty
        ' slot; the kind is fixed so only the slots vary between combinations.
        Dim combi As New Business.Insurance_combi With {.Insurance_combi_id = Insurance_combiManager.GetNewID(), .Patient_id = patientId,
            .Primary_patient_insurance_id = insuranceId, .Patient_public_money_id1 = moneyId1, .Patient_public_money_id2 = moneyId2,
            .Insurance_kind = EnumsReceipt.InsuranceKind.InsuranceKind_01}
        Insurance_combiManager.Insert(combi)
        Return combi.Insurance_combi_id
    End Function

    Private Shared Function NewPublicMoney(ByVal patientId As Integer, ByVal publicNo As String) As Integer
        ' The 2024 application period is what the IsAppDate checks on public money test against.
        Dim money As New Business.Patient_public_money With {.Patient_public_money_id = Patient_public_moneyManager.GetNewID(), .Patient_id = patientId,
            .Public_no = publicNo, .Application_start_date = #1/1/2024#, .Application_end_date = #12/31/2024#}
        Patient_public_moneyManager.Insert(money)
        Return money.Patient_public_money_id
    End Function

    <Fact>
    Public Sub CombinationNameAndTogethernessCountTheSlotsInUse()
        ' Rows of patient 600401 are cleared first so the lookups see only the combinations built
        ' here.
        Insurance_combiManager.DeleteByWhere("patient_id = 600401")
        Patient_public_moneyManager.DeleteByWhere("patient_id = 600401")
        Dim other As Integer = NewPublicMoney(600401, "54600401")
        Dim welfare As Integer = NewPublicMoney(600401, "199")
        ' The patient id doubles as the primary insurance id; alone has no public money, withOther
        ' one slot, welfareSecond two with 199 in the second.
        Dim alone As Integer = NewCombination(600401, 600401, 0, 0)
        Dim withOther As Integer = NewCombination(600401, 600401, other, 0)
        Dim welfareSecond As Integer = NewCombination(600401, 600401, other, welfare)

        Assert.Equal("社保", UtilityReceipt.GetInsuranceCombiName(alone))
        ' One filled public-money slot turns the name into the joint form.
        Assert.Equal("社保併用", UtilityReceipt.GetInsuranceCombiName(withOther))
        ' Id 0 yields an empty name and, below, False for togetherness.
        Assert.Equal("", UtilityReceipt.GetInsuranceCombiName(0))
        Assert.False(UtilityReceipt.GetInsuranceTogether(alone, "13"))
        ' In prefecture 13 the slot holding 54600401 already makes the combination joint.
        Assert.True(UtilityReceipt.GetInsuranceTogether(withOther, "13"))
        Assert.False(UtilityReceipt.GetInsuranceTogether(0, "13"))
        ' In prefecture 20 only a public-money slot numbered 199 makes the combination joint.
        Assert.False(UtilityReceipt.GetInsuranceTogether(withOther, "20"))
        ' welfareSecond has 199 in the second slot, so the prefecture 20 rule looks past the first
        ' slot.
        Assert.True(UtilityReceipt.GetInsuranceTogether(welfareSecond, "20"))
        Assert.False(UtilityReceipt.GetInsuranceTogether(0, "20"))
        Insurance_combiManager.DeleteByWhere("patient_id = 600401")
        Patient_public_moneyManager.DeleteByWhere("patient_id = 600401")
    End Sub

    <Fact>
    Public Sub ApplicationPeriodAndRateComeFromTheInsuranceRecords()
        Dim insurance As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = 600411, .Rate = 30,
            .Application_start_date = #1/1/2024#, .Application_end_date = #12/31/2024#}
        Patient_insuranceManager.Insert(insurance)
        Dim open As New Business.Patient_insurance With {.Patient_insurance_id = Patient_insuranceManager.GetNewID(), .Patient_id = 600411,
            .Application_start_date = #1/1/2025#}
        Patient_insuranceManager.Insert(open)
        Dim money As Integer = NewPublicMoney(600411, "54600411")

        ' Bounds are inclusive: the last day of 2024 is inside, the next day and the day before
        ' the start are outside. True reads patient insurance, False public money.
        Assert.True(UtilityReceipt.IsAppDate(insurance.Patient_insurance_id, True, #12/31/2024#))
        Assert.False(UtilityReceipt.IsAppDate(insurance.Patient_insurance_id, True, #1/1/2025#))
        Assert.False(UtilityReceipt.IsAppDate(insurance.Patient_insurance_id, True, #12/31/2023#))
        Assert.True(UtilityReceipt.IsAppDate(open.Patient_insurance_id, True, #6/1/2024#))
        Assert.False(UtilityReceipt.IsAppDate(0, True, #6/1/2024#))
        Assert.True(UtilityReceipt.IsAppDate(money, False, #1/1/2024#))
        Assert.False(UtilityReceipt.IsAppDate(money, False, #1/1/2025#))
        Assert.False(UtilityReceipt.IsAppDate(0, False, #6/1/2024#))
        ' The rate comes straight from the record; id 0 gives 0.
        Assert.Equal(30, UtilityReceipt.GetRate(insurance.Patient_insurance_id))
        Assert.Equal(0, UtilityReceipt.GetRate(0))
        Patient_insuranceManager.DeleteByWhere("patient_id = 600411")
        ' Public money was made by id, so it is deleted by id rather than by patient.
        Patient_public_moneyManager.Delete(money)
    End Sub

    <Fact>
    Public Sub CityNameIsFoundByRecipientNumber()
        JyukyuNoCityManager.DeleteByWhere("jyukyuno = 600421")
        ' The number is stored as an integer but looked up as text.
        JyukyuNoCityManager.Insert(New Business.JyukyuNoCity With {.JyukyuNoCity_ID = JyukyuNoCityManager.GetNewID(), .JyukyuNo = 600421, .CityName = "長野市"})
        Assert.Equal("長野市", UtilityReceipt.GetCityName("600421"))
        ' An unknown number gives an empty name.
        Assert.Equal("", UtilityReceipt.GetCityName("600422"))
        JyukyuNoCityManager.DeleteByWhere("jyukyuno = 600421")
    End Sub

    <Fact>
    Public Sub PreschoolBracketEndsOnTheMarch31AfterTheSixthBirthday()
        ' Born 1 May 2010: the sixth birthday is 1 May 2016 and the next 31 March is in 2017, so
        ' 31 March 2017 is inside and 1 April 2017 outside.
        Assert.True(UtilityReceipt.GetAge6(#3/31/2017#, #5/1/2010#))
        Assert.False(UtilityReceipt.GetAge6(#4/1/2017#, #5/1/2010#))
        ' Born 1 April 2010 the bracket already ends on 31 March 2016, while a child born 2 April
        ' is still inside on 1 April 2016.
        Assert.True(UtilityReceipt.GetAge6(#3/31/2016#, #4/1/2010#))
        Assert.False(UtilityReceipt.GetAge6(#4/1/2016#, #4/1/2010#))
        Assert.True(UtilityReceipt.GetAge6(#4/1/2016#, #4/2/2010#))
        ' Born 15 January 2010: still inside on 31 December 2015, outside by 1 February 2017.
        Assert.False(UtilityReceipt.GetAge6(#2/1/2017#, #1/15/2010#))
        Assert.True(UtilityReceipt.GetAge6(#12/31/2015#, #1/15/2010#))
        Assert.False(UtilityReceipt.GetAge6(#1/1/2018#, #12/31/2010#))
    End Sub

    <Fact>
    Public Sub SeventyBracketStartsTheMonthAfterTheBirthdayMonth()
        ' Born 15 June 1950: the seventieth birthday is 15 June 2020, so the bracket starts 1 July
        ' 2020 and 30 June is still outside.
        Assert.False(UtilityReceipt.GetAgeKourei(#6/30/2020#, #6/15/1950#))
        Assert.True(UtilityReceipt.GetAgeKourei(#7/1/2020#, #6/15/1950#))
        ' A birthday on the 1st starts the bracket in the birthday month itself: 1 June 2020 is
        ' in, 31 May out.
        Assert.True(UtilityReceipt.GetAgeKourei(#6/1/2020#, #6/1/1950#))
        Assert.False(UtilityReceipt.GetAgeKourei(#5/31/2020#, #6/1/1950#))
        Assert.False(UtilityReceipt.GetAgeKourei(#12/31/2019#, #1/15/1950#))
        ' Born 15 December 1950 the start moves into the next year, 1 January 2021.
        Assert.True(UtilityReceipt.GetAgeKourei(#1/1/2021#, #12/15/1950#))
    End Sub

    <Fact>
    Public Sub SteppedPointsAddStepsAboveTheLowerLimitUpToTheCap()
        ' Steps start above lower limit 10 and stop at upper limit 30, 5 units each worth 20
        ' points on top of base 100.
        Dim exam As New Business.Medical_exam With {.Kizami_discrimination = "1", .Lower_limit = 10, .Upper_limit = 30, .Kizami = 5,
            .Tensu = 100, .Kizami_tensu = 20, .Err_syori = "1"}
        ' 17 is 7 above the limit, rounded up to 2 steps: 100 + 2 × 20 = 140; 11 gives 1 step,
        ' 120.
        Assert.Equal(140D, UtilityReceipt.GetTaisyoTensu(exam, 17, 100))
        Assert.Equal(120D, UtilityReceipt.GetTaisyoTensu(exam, 11, 100))
        ' Under Err_syori 1, 40 is capped at 30: 20 above the limit, 4 steps, 180.
        Assert.Equal(180D, UtilityReceipt.GetTaisyoTensu(exam, 40, 100))
        ' 8 is below the lower limit, so no step is added and the 12.5 passed in comes back as 13.
        Assert.Equal(13D, UtilityReceipt.GetTaisyoTensu(exam, 8, 12.5D))
        exam.Err_syori = "0"
        ' With Err_syori 0 there is no cap: 40 is 30 above, 6 steps, 100 + 120 = 220.
        Assert.Equal(220D, UtilityReceipt.GetTaisyoTensu(exam, 40, 100))
        ' Under 0 a quantity of 3, below the lower limit, counts as 0.
        Assert.Equal(0, UtilityReceipt.GetKizamiCalculation(3, exam))
        exam.Err_syori = "2"
        ' Under 2 a quantity of 3 stays 3 and 40, above the cap, becomes 1.
        Assert.Equal(3, UtilityReceipt.GetKizamiCalculation(3, exam))
        Assert.Equal(1, UtilityReceipt.GetKizamiCalculation(40, exam))
        exam.Err_syori = "3"
        ' Under 3, 40 becomes 2 and 10, the lower limit itself, 0; code 9 gives 0.
        Assert.Equal(2, UtilityReceipt.GetKizamiCalculation(40, exam))
        Assert.Equal(0, UtilityReceipt.GetKizamiCalculation(10, exam))
        exam.Err_syori = "9"
        Assert.Equal(0, UtilityReceipt.GetKizamiCalculation(20, exam))
        exam.Kizami_discrimination = "0"
        ' Without steps the result is quantity times rounded points: 12.5 becomes 13 and 3 × 13 =
        ' 39, not 37.5 rounded.
        Assert.Equal(39D, UtilityReceipt.GetTaisyoTensu(exam, 3, 12.5D))
    End Sub

    <Fact>
    Public Sub PointsAreRoundedAsTheReceiptRulesSay()
        ' Halves go away from zero, so -2.5 becomes -3, not the even -2.
        Assert.Equal(3.0R, UtilityReceipt.ToHalfAdjust(2.5, 0))
        Assert.Equal(-3.0R, UtilityReceipt.ToHalfAdjust(-2.5, 0))
        Assert.Equal(1.3R, UtilityReceipt.ToHalfAdjust(1.25, 1))
        ' ToRoundUp moves away from zero at the given digit, for both signs.
        Assert.Equal(1.3R, UtilityReceipt.ToRoundUp(1.21, 1))
        Assert.Equal(-1.3R, UtilityReceipt.ToRoundUp(-1.21, 1))
        ' GetZaiTensu divides by 10 and rounds five down, six up: 123.5 gives 123, 123.6 gives
        ' 124.
        Assert.Equal(123D, UtilityReceipt.GetZaiTensu(1235))
        Assert.Equal(124D, UtilityReceipt.GetZaiTensu(1236))
    End Sub

    <Fact>
    Public Sub PrefectureSpecialNoteAndPublicMoneyListsAreLookedUpByCode()
        Assert.Equal("東京都", UtilityReceipt.GetPrefecture(13))
        ' A code with no prefecture gives an empty string.
        Assert.Equal("", UtilityReceipt.GetPrefecture(48))
        Assert.Equal("公", UtilityReceipt.GetTokki("01"))
        Assert.Equal("災　２", UtilityReceipt.GetTokki("97"))
        ' Codes without a note give an empty string, and a one-digit code does not match its
        ' two-digit form.
        Assert.Equal("", UtilityReceipt.GetTokki("05"))
        Assert.Equal("", UtilityReceipt.GetTokki("1"))
        ' Surrounding spaces are ignored here, unlike TandokuKouhi below, where a leading space
        ' gives False.
        Assert.True(UtilityReceipt.FukuokaKohiHeiyo(" 81400046 "))
        Assert.True(UtilityReceipt.FukuokaKohiHeiyo("80401342"))
        Assert.True(UtilityReceipt.FukuokaKohiHeiyo("90400045"))
        Assert.False(UtilityReceipt.FukuokaKohiHeiyo("81400047"))
        Assert.True(UtilityReceipt.TandokuKouhi("133033"))
        Assert.True(UtilityReceipt.TandokuKouhi("233064"))
        Assert.False(UtilityReceipt.TandokuKouhi(" 133033"))
    End Sub

    <Fact>
    Public Sub CheckDigitIsModulusElevenWithWeightsTwoToSeven()
        ' Weights run from the rightmost digit: 3×2 + 2×3 + 1×4 = 16, 16 mod 11 = 5, 11 - 5 = 6.
        Assert.Equal("6", UtilityReceipt.CheckDigit("123"))
        ' A sum of 0 would give 11, and a lone 6 gives 12 mod 11 = 1, 11 - 1 = 10; both come out
        ' as 0.
        Assert.Equal("0", UtilityReceipt.CheckDigit("0000000"))
        ' Weights restart at 2 after 7: 2 + 3 + 4 + 5 + 6 + 7 + 2 + 3 = 32, 32 mod 11 = 10, 11 - 10 = 1.
        Assert.Equal("1", UtilityReceipt.CheckDigit("11111111"))
        Assert.Equal("0", UtilityReceipt.CheckDigit("6"))
        ' A non-digit fails the numeric conversion with InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Function() UtilityReceipt.CheckDigit("12a"))
    End Sub

    <Fact>
    Public Sub TextIsPaddedCountedWidenedAndCheckedForMixedWidths()
        ' The text is trimmed then left-padded to the width; text longer than the width is kept
        ' whole.
        Assert.Equal("   12", UtilityReceipt.TrimSpace(" 12 ", 5))
        Assert.Equal("123456", UtilityReceipt.TrimSpace("123456", 3))
        Assert.Equal(2, UtilityReceipt.CountChar("a-b-c", "-"c))
        ' Apostrophe and backslash map to full-width forms too.
        Assert.Equal("ＡＢ１’￥", UtilityReceipt.InputCheckToWide("AB1'\"))
        ' The expected values fit the 1-based position of the first character whose width differs
        ' from the first one's: the kanji at 3, the a at 2; text of one width, half-width katakana
        ' included, and empty text give 0.
        Assert.Equal(3, UtilityReceipt.InputCheckString("ab漢"))
        Assert.Equal(2, UtilityReceipt.InputCheckString("漢a"))
        Assert.Equal(0, UtilityReceipt.InputCheckString("ｱｲｳabc"))
        Assert.Equal(0, UtilityReceipt.InputCheckString(""))
        ' Nothing, DBNull and blank text all give an empty string before any formatting.
        Assert.Equal("", UtilityReceipt.FormatObj(Nothing, "yyyy"))
        Assert.Equal("", UtilityReceipt.FormatObj(DBNull.Value, "yyyy"))
        Assert.Equal("", UtilityReceipt.FormatObj("  ", "000"))
        Assert.Equal("20240105", UtilityReceipt.FormatObj(#1/5/2024#, "yyyyMMdd"))
        ' 12.5 formats as 012, not 013.
        Assert.Equal("012", UtilityReceipt.FormatObj(12.5D, "000"))
    End Sub

End Class
