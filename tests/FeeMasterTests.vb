''' <summary>
''' Fee-schedule masters: versions valid by code and date (GetByValidCode and the like), the user
''' masters beside them and the code tables without a key, against PostgreSQL.
''' </summary>
Public Class FeeMasterTests
    Inherits DbTest

    ''' <summary>
    ''' Builds one version of a fee code: master kind "S", 12.5 points, Tensu_discrimination "3" and
    ''' Haishi_date "99999999". Each test changes only the fields it needs from these defaults.
    ''' </summary>
    Private Shared Function NewExam(ByVal code As String, ByVal start As Date, ByVal name As String) As Business.Medical_exam
        ' End_date is four years minus one day after start, so the version covers four whole
        ' years. For example, a start of 1/1/2020 gives an end of 12/31/2023, and a start of
        ' 1/1/2024 gives 12/31/2027.
        Return New Business.Medical_exam With {.Medical_code = code, .Master_kind = "S", .Medical_name = name, .Tensu = 12.5D,
            .Tensu_discrimination = "3", .Haishi_date = "99999999", .Start_date = start, .End_date = start.AddYears(4).AddDays(-1)}
    End Function

    ''' <summary>
    ''' Two versions of code 600101 touch end to end: the 2020 one ends 12/31/2023 and the 2024 one
    ''' starts 1/1/2024. GetByValidCode must pick the version whose range holds the given date.
    ''' </summary>
    <Fact>
    Public Sub MedicalExamVersionIsChosenByCodeAndDate()
        ' The test writes to a real database with a fixed code, and the final DeleteByWhere runs
        ' only if every assertion passes. Clearing first keeps Insert from meeting rows left by an
        ' earlier run that stopped at a failed assertion.
        Medical_examManager.DeleteByWhere("medical_code = '600101'")
        Medical_examManager.Insert(NewExam("600101", #1/1/2020#, "old"))
        Dim exam As Business.Medical_exam = NewExam("600101", #1/1/2024#, "new")
        ' Changed from the default "3" so the GetTensuDiscrimination assertion below can only pass
        ' if the value is read from the 2024 version.
        exam.Tensu_discrimination = "1"
        Medical_examManager.Insert(exam)

        ' 6/1/2024 falls in the new version. 12/31/2023 is the old version's End_date, so the end
        ' day counts as valid. 12/31/2019 is before any start, so the lookup gives Nothing rather
        ' than throwing.
        Assert.Equal("new", Medical_examManager.GetByValidCode("600101", #6/1/2024#).Medical_name)
        Assert.Equal("old", Medical_examManager.GetByValidCode("600101", #12/31/2023#).Medical_name)
        Assert.Null(Medical_examManager.GetByValidCode("600101", #12/31/2019#))
        Assert.Equal("1", Medical_examManager.GetTensuDiscrimination("600101", #6/1/2024#))
        ' With no valid version, GetTensuDiscrimination returns an empty string, not Nothing.
        Assert.Equal("", Medical_examManager.GetTensuDiscrimination("600101", #12/31/2019#))
        ' GetByPrimaryKey takes the code and the exact start date. Any other date inside the range
        ' would not match it.
        Assert.Equal(12.5D, Medical_examManager.GetByPrimaryKey("600101", #1/1/2024#).Tensu)

        ' A version whose abolition day (haishi_date) has passed is no longer valid.
        exam.Haishi_date = "20240531"
        ' Haishi_date is stored as yyyyMMdd text. After it is set to 20240531, 6/1/2024 finds no
        ' version, although End_date still runs to 12/31/2027. The old version ended in 2023, so
        ' nothing falls back to it.
        Medical_examManager.Update(exam)
        Assert.Null(Medical_examManager.GetByValidCode("600101", #6/1/2024#))
        ' The abolition day itself is still valid.
        Assert.Equal("new", Medical_examManager.GetByValidCode("600101", #5/31/2024#).Medical_name)

        ' Hides by code alone, without a start date. The assertions below show that every version
        ' of the code is flagged, not just the one valid on the given date.
        Medical_examManager.UpdateHiddenFlag(True, "600101", Now, 600001)
        ' The argument is raw SQL text after WHERE, so it can carry its own ORDER BY. Sorting by
        ' start_date fixes the order that the next assertion compares.
        Dim read As List(Of Business.Medical_exam) = Medical_examManager.GetByWhereDataReader("medical_code = '600101' ORDER BY start_date")
        Assert.Equal({"old", "new"}, read.Select(Function(m) m.Medical_name))
        Assert.True(read.All(Function(m) m.Hidden_flag))
        ' GetAllDataReader still returns hidden rows: both versions are counted after the flag is
        ' set.
        Assert.Equal(2, Medical_examManager.GetAllDataReader().Where(Function(m) m.Medical_code = "600101").Count())

        ' Delete removes only the version with that start date. The final DeleteByWhere clears the
        ' remaining 2024 version.
        Medical_examManager.Delete("600101", #1/1/2020#)
        Assert.Null(Medical_examManager.GetByPrimaryKey("600101", #1/1/2020#))
        Medical_examManager.DeleteByWhere("medical_code = '600101'")
    End Sub

    ''' <summary>
    ''' checkAdditionalMedExam returns 1 only for 600102: Kokuzi_kbn2 "7", Tensuransyukei 300,
    ''' Kubun_bango 4, on a date inside its range. 600103 differs in both Kokuzi_kbn2 and
    ''' Tensuransyukei, so its 0 holds whichever of the two the method tests. 600104 differs in
    ''' Kokuzi_kbn2.
    ''' </summary>
    <Fact>
    Public Sub AdditionMedicalExamIsCountedByNoticeAndCategory()
        Medical_examManager.DeleteByWhere("medical_code IN ('600102', '600103', '600104')")
        Dim counted As Business.Medical_exam = NewExam("600102", #1/1/2024#, "addition")
        counted.Kokuzi_kbn2 = "7"
        counted.Tensuransyukei = 300
        counted.Kubun_bango = 4
        Medical_examManager.Insert(counted)
        Dim section4 As Business.Medical_exam = NewExam("600103", #1/1/2024#, "section 4")
        section4.Kokuzi_kbn2 = "9"
        section4.Tensuransyukei = 331
        section4.Kubun_bango = 4
        Medical_examManager.Insert(section4)
        Dim plain As Business.Medical_exam = NewExam("600104", #1/1/2024#, "no notice")
        plain.Kokuzi_kbn2 = "1"
        plain.Tensuransyukei = 300
        Medical_examManager.Insert(plain)

        Assert.Equal(1, Medical_examManager.checkAdditionalMedExam("600102", #6/1/2024#))
        ' 6/1/2029 is past End_date 12/31/2027 (start 1/1/2024 plus four years minus a day). A
        ' code outside its range counts as 0, with no error.
        Assert.Equal(0, Medical_examManager.checkAdditionalMedExam("600102", #6/1/2029#))
        Assert.Equal(0, Medical_examManager.checkAdditionalMedExam("600103", #6/1/2024#))
        Assert.Equal(0, Medical_examManager.checkAdditionalMedExam("600104", #6/1/2024#))
        Medical_examManager.DeleteByWhere("medical_code IN ('600102', '600103', '600104')")
    End Sub

    <Fact>
    Public Sub CalculationLimitsAreFoundByCodeAndDate()
        ' Calculate_limit is found by master code, calculate code and date. GetByValidCode takes
        ' the calculate code as the text "2", while GetByPrimaryKey takes the integer 2 with the
        ' start date.
        Calculate_limitManager.DeleteByWhere("master_code = '600111'")
        Dim limit As New Business.Calculate_limit With {.Master_code = "600111", .Calculate_code = 2, .Calculate_limit = 1,
            .Master_name = "limit", .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Calculate_limitManager.Insert(limit)
        Assert.Equal(1, Calculate_limitManager.GetByValidCode("600111", "2", #6/1/2024#).Calculate_limit)
        ' A calculate code with no row ("3") and a date before Start_date each give Nothing.
        Assert.Null(Calculate_limitManager.GetByValidCode("600111", "3", #6/1/2024#))
        Assert.Null(Calculate_limitManager.GetByValidCode("600111", "2", #12/31/2023#))
        limit.Calculate_limit = 4
        Calculate_limitManager.Update(limit)
        Assert.Equal(4, Calculate_limitManager.GetByPrimaryKey("600111", 2, #1/1/2024#).Calculate_limit)
        Calculate_limitManager.Delete("600111", 2, #1/1/2024#)
        Assert.Null(Calculate_limitManager.GetByPrimaryKey("600111", 2, #1/1/2024#))

        ' Unlike Calculate_limit, the user table is keyed by a single id drawn from GetNewID. The
        ' same code and dates can therefore sit beside the master row without a key clash.
        Dim own As New Business.Calculate_limit_user With {.Calculate_limit_user_id = Calculate_limit_userManager.GetNewID(),
            .Master_code = "600111", .Calculate_code = 2, .Calculate_limit = 3, .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Calculate_limit_userManager.Insert(own)
        own.Calculate_limit = 5
        Calculate_limit_userManager.Update(own)
        Assert.Equal(5, Calculate_limit_userManager.GetByPrimaryKey(own.Calculate_limit_user_id).Calculate_limit)
        Calculate_limit_userManager.Delete(own.Calculate_limit_user_id)
        Assert.Null(Calculate_limit_userManager.GetByPrimaryKey(own.Calculate_limit_user_id))
    End Sub

    <Fact>
    Public Sub CalculationStepsAreFoundByIdAndDate()
        ' GetByValidCode takes the id as text "600121", but GetByPrimaryKey takes the integer
        ' 600121 and the start date. The High_count of 9.5 shows fractions survive the round trip.
        Calculate_mstManager.DeleteByWhere("calculate_id = 600121")
        Dim mst As New Business.Calculate_mst With {.Calculate_id = 600121, .Low_count = 1, .High_count = 9.5D, .Tensu = 30,
            .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Calculate_mstManager.Insert(mst)
        Assert.Equal(9.5D, Calculate_mstManager.GetByValidCode("600121", #6/1/2024#).High_count)
        Assert.Null(Calculate_mstManager.GetByValidCode("600121", #12/31/2023#))
        mst.Tensu = 40
        Calculate_mstManager.Update(mst)
        Assert.Equal(40D, Calculate_mstManager.GetByPrimaryKey(600121, #1/1/2024#).Tensu)
        Calculate_mstManager.Delete(600121, #1/1/2024#)
        Assert.Null(Calculate_mstManager.GetByPrimaryKey(600121, #1/1/2024#))
    End Sub

    <Fact>
    Public Sub CommentsAreFoundByCodeAndDateAndCanBeHidden()
        ' The comment is updated first and then hidden by code, and both changes must show on one
        ' read. GetByPrimaryKey still returns the hidden row, with Hidden_flag True, rather than
        ' skipping it.
        CommentManager.DeleteByWhere("comment_code = '600131'")
        Dim comment As New Business.Comment With {.Comment_code = "600131", .Kanji_name = "comment", .Start_date = #1/1/2024#,
            .End_date = #12/31/2099#}
        CommentManager.Insert(comment)
        Assert.Equal("comment", CommentManager.GetByValidCode("600131", #6/1/2024#).Kanji_name)
        Assert.Null(CommentManager.GetByValidCode("600131", #12/31/2023#))
        comment.Kanji_name = "changed"
        CommentManager.Update(comment)
        CommentManager.UpdateHiddenFlag(True, "600131", Now, 600001)
        Dim read As Business.Comment = CommentManager.GetByPrimaryKey("600131", #1/1/2024#)
        Assert.Equal("changed", read.Kanji_name)
        Assert.True(read.Hidden_flag)
        CommentManager.Delete("600131", #1/1/2024#)
        Assert.Null(CommentManager.GetByPrimaryKey("600131", #1/1/2024#))
    End Sub

    <Fact>
    Public Sub ConflictingCodePairsAreFoundByCodesAndDate()
        ' The four conflict tables share one shape. Each gets the same code pair with its own
        ' Revolt_kbn ("1" to "4"), so a lookup that read the wrong table would return the wrong
        ' kind.
        Revolt1Manager.DeleteByWhere("master_code1 = '600141'")
        Revolt2Manager.DeleteByWhere("master_code1 = '600141'")
        Revolt3Manager.DeleteByWhere("master_code1 = '600141'")
        Revolt4Manager.DeleteByWhere("master_code1 = '600141'")
        Dim r1 As New Business.Revolt1 With {.Master_code1 = "600141", .Master_code2 = "600142", .Revolt_kbn = "1", .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Revolt1Manager.Insert(r1)
        Revolt2Manager.Insert(New Business.Revolt2 With {.Master_code1 = "600141", .Master_code2 = "600142", .Revolt_kbn = "2", .Start_date = #1/1/2024#, .End_date = #12/31/2099#})
        Revolt3Manager.Insert(New Business.Revolt3 With {.Master_code1 = "600141", .Master_code2 = "600142", .Revolt_kbn = "3", .Start_date = #1/1/2024#, .End_date = #12/31/2099#})
        Revolt4Manager.Insert(New Business.Revolt4 With {.Master_code1 = "600141", .Master_code2 = "600142", .Revolt_kbn = "4", .Start_date = #1/1/2024#, .End_date = #12/31/2099#})

        Assert.Equal("1", Revolt1Manager.GetByValidCode("600141", "600142", #6/1/2024#).Revolt_kbn)
        Assert.Equal("2", Revolt2Manager.GetByValidCode("600141", "600142", #6/1/2024#).Revolt_kbn)
        Assert.Equal("3", Revolt3Manager.GetByValidCode("600141", "600142", #6/1/2024#).Revolt_kbn)
        Assert.Equal("4", Revolt4Manager.GetByValidCode("600141", "600142", #6/1/2024#).Revolt_kbn)
        ' Pair order matters: the swapped pair (600142, 600141) finds nothing in Revolt1, though
        ' the row holds the same two codes.
        Assert.Null(Revolt1Manager.GetByValidCode("600142", "600141", #6/1/2024#))
        Assert.Null(Revolt2Manager.GetByValidCode("600141", "600142", #12/31/2023#))
        Assert.Null(Revolt3Manager.GetByValidCode("600141", "600142", #12/31/2023#))
        Assert.Null(Revolt4Manager.GetByValidCode("600141", "600142", #12/31/2023#))

        ' Only Revolt1 is updated. Special_case is read back through the full key of both codes
        ' and the start date.
        r1.Special_case = "9"
        Revolt1Manager.Update(r1)
        Assert.Equal("9", Revolt1Manager.GetByPrimaryKey("600141", "600142", #1/1/2024#).Special_case)
        Revolt1Manager.Delete("600141", "600142", #1/1/2024#)
        Revolt2Manager.Delete("600141", "600142", #1/1/2024#)
        Revolt3Manager.Delete("600141", "600142", #1/1/2024#)
        Revolt4Manager.Delete("600141", "600142", #1/1/2024#)
        Assert.Null(Revolt1Manager.GetByPrimaryKey("600141", "600142", #1/1/2024#))
        Assert.Null(Revolt2Manager.GetByPrimaryKey("600141", "600142", #1/1/2024#))
        Assert.Null(Revolt3Manager.GetByPrimaryKey("600141", "600142", #1/1/2024#))
        Assert.Null(Revolt4Manager.GetByPrimaryKey("600141", "600142", #1/1/2024#))
    End Sub

    <Fact>
    Public Sub UserConflictsAreKeptAndGroupsSoftDeleted()
        ' Revolt1_user is keyed by an id from GetNewID. Revolt_kbn is not set on insert and is
        ' filled in only by the Update below.
        Dim own As New Business.Revolt1_user With {.Revolt_user_id = Revolt1_userManager.GetNewID(), .Master_code1 = "600151",
            .Master_code2 = "600152", .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Revolt1_userManager.Insert(own)
        own.Revolt_kbn = "2"
        Revolt1_userManager.Update(own)
        Assert.Equal("2", Revolt1_userManager.GetByPrimaryKey(own.Revolt_user_id).Revolt_kbn)
        Revolt1_userManager.Delete(own.Revolt_user_id)
        Assert.Null(Revolt1_userManager.GetByPrimaryKey(own.Revolt_user_id))

        ' The test uses MaxGroupID's value directly as the new group id. After two rows are
        ' inserted under it, MaxGroupID returns group + 1, so it gives one past the highest group
        ' id in use.
        Dim group As Integer = Revolt2_userManager.MaxGroupID()
        Revolt2_userManager.Insert2(New Business.Revolt2_user With {.Revolt2_user_group_id = group, .Master_code = "600151", .Santeikanousuu = 1})
        Revolt2_userManager.Insert2(New Business.Revolt2_user With {.Revolt2_user_group_id = group, .Master_code = "600152", .Santeikanousuu = 1})
        Assert.Equal(group + 1, Revolt2_userManager.MaxGroupID())
        ' data_state <> 9 keeps only live rows. The test expects both inserted members here.
        Dim members As List(Of Business.Revolt2_user) = Revolt2_userManager.GetByWhere("revolt2_user_group_id = " & group & " AND data_state <> 9")
        Assert.Equal(2, members.Count)
        ' Any member serves. The query sets no order, so members(0) may be either code.
        Dim first As Business.Revolt2_user = members(0)
        first.Santeikanousuu = 3
        Revolt2_userManager.Update(first)
        Assert.Equal(3, Revolt2_userManager.GetByPrimaryKey(first.Revolt2_user_id).Santeikanousuu)

        ' Update_data_state takes the group id as text. It sets data_state to 9 on every row of
        ' the group instead of deleting them: GetByPrimaryKey then returns Nothing, while
        ' CountByWhere on data_state = 9 still finds both rows.
        Revolt2_userManager.Update_data_state(group.ToString(), "600001")
        Assert.Null(Revolt2_userManager.GetByPrimaryKey(first.Revolt2_user_id))
        Assert.Equal(2, Revolt2_userManager.CountByWhere("revolt2_user_group_id = " & group & " AND data_state = 9"))
        ' Soft-deleted rows stay in the table, so a where-clause delete removes them for good.
        Revolt2_userManager.DeleteByWhere("revolt2_user_group_id = " & group)
    End Sub

    <Fact>
    Public Sub SupportingInclusiveAndHospitalMastersAreFoundByCodeAndDate()
        ' The supporting master points at inclusive group "6001" through Inclusive_group1. The
        ' hospital row sits in group "6002", so each lookup below needs its own group number.
        Supporting_masterManager.DeleteByWhere("master_code = '600161'")
        InclusiveManager.DeleteByWhere("master_code = '600161'")
        HospManager.DeleteByWhere("master_code = '600161'")
        Dim support As New Business.Supporting_master With {.Master_code = "600161", .Inclusive_group1 = "6001", .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Supporting_masterManager.Insert(support)
        Dim inclusive As New Business.Inclusive With {.Group_no = "6001", .Master_code = "600161", .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        InclusiveManager.Insert(inclusive)
        Dim hosp As New Business.Hosp With {.Group_no = "6002", .Master_code = "600161", .Addition = 1, .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        HospManager.Insert(hosp)

        Assert.Equal("6001", Supporting_masterManager.GetByValidCode("600161", #6/1/2024#).Inclusive_group1)
        Assert.Null(Supporting_masterManager.GetByValidCode("600161", #12/31/2023#))
        Assert.Equal("600161", InclusiveManager.GetByValidCode("6001", "600161", #6/1/2024#).Master_code)
        ' The group number is part of the inclusive lookup: the same code under group "6002" finds
        ' nothing, because the inclusive row is in group "6001".
        Assert.Null(InclusiveManager.GetByValidCode("6002", "600161", #6/1/2024#))
        Assert.Equal(1, HospManager.GetByValidCode("6002", "600161", #6/1/2024#).Addition)
        Assert.Null(HospManager.GetByValidCode("6002", "600161", #12/31/2023#))

        ' One field of each master changes, and each is read back through its own full primary
        ' key: code and start for the supporting master, group, code and start for the other two.
        support.Hosp = "1"
        Supporting_masterManager.Update(support)
        inclusive.Master_name = "inclusive"
        InclusiveManager.Update(inclusive)
        hosp.Addition = 2
        HospManager.Update(hosp)
        Assert.Equal("1", Supporting_masterManager.GetByPrimaryKey("600161", #1/1/2024#).Hosp)
        Assert.Equal("inclusive", InclusiveManager.GetByPrimaryKey("6001", "600161", #1/1/2024#).Master_name)
        Assert.Equal(2, HospManager.GetByPrimaryKey("6002", "600161", #1/1/2024#).Addition)

        Supporting_masterManager.Delete("600161", #1/1/2024#)
        InclusiveManager.Delete("6001", "600161", #1/1/2024#)
        HospManager.Delete("6002", "600161", #1/1/2024#)
        Assert.Null(Supporting_masterManager.GetByPrimaryKey("600161", #1/1/2024#))
        Assert.Null(InclusiveManager.GetByPrimaryKey("6001", "600161", #1/1/2024#))
        Assert.Null(HospManager.GetByPrimaryKey("6002", "600161", #1/1/2024#))
    End Sub

    <Fact>
    Public Sub HighCostCareLimitsAreListedByAgeBracket()
        ' The test uses GetMaxId's value directly as the new id. After the insert it returns id +
        ' 1, so it gives one past the highest id in use.
        Dim id As Integer = Largemedical_mstManager.GetMaxId()
        Dim over70 As New Business.Largemedical_mst With {.Largemedical_id = id, .Largemedical_name = "over 70", .Age_kbn = "1",
            .Fixed_amount = 18000, .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        Largemedical_mstManager.Insert(over70)
        Assert.Equal(id + 1, Largemedical_mstManager.GetMaxId())
        ' A row with Age_kbn "1" is listed under Agekbn.over on 6/1/2024 and absent from
        ' Agekbn.under. The list is filtered by both age bracket and date.
        Dim listed As List(Of Business.Largemedical_mst) = Largemedical_mstManager.GetAlllargeMedical(Enums.Agekbn.over, #6/1/2024#)
        Assert.Contains(listed, Function(m) m.Largemedical_id = id)
        Assert.DoesNotContain(Largemedical_mstManager.GetAlllargeMedical(Enums.Agekbn.under, #6/1/2024#), Function(m) m.Largemedical_id = id)
        ' 8000.5 checks that Fixed_amount keeps its fraction through Update and read.
        over70.Fixed_amount = 8000.5D
        Largemedical_mstManager.Update(over70)
        Assert.Equal(8000.5D, Largemedical_mstManager.GetByPrimaryKey(id).Fixed_amount)
        Largemedical_mstManager.Delete(id)
        Assert.Null(Largemedical_mstManager.GetByPrimaryKey(id))
    End Sub

    <Fact>
    Public Sub OxygenPriceFallsBackToTheEquipmentAmount()
        ' Only an equipment row exists at first. GetByEquipmentCode still returns an Oxygen_price:
        ' it is built from the equipment's Amount 0.19, with Oxygen_price_id 0, since no price row
        ' backs it.
        EquipmentManager.DeleteByWhere("equipment_code = '600171'")
        EquipmentManager.Insert(New Business.Equipment With {.Equipment_code = "600171", .Amount = 0.19D, .Start_date = #1/1/2020#, .End_date = #12/31/2099#})
        Dim fallback As Business.Oxygen_price = Oxygen_priceManager.GetByEquipmentCode("600171", #6/1/2024#)
        Assert.Equal(0.19D, fallback.Amount)
        Assert.Equal(0, fallback.Oxygen_price_id)

        Dim price As New Business.Oxygen_price With {.Oxygen_price_id = Oxygen_priceManager.GetNewID(), .Equipment_code = "600171",
            .Amount = 0.42D, .Start_date = #1/1/2024#, .End_date = #12/31/2099#}
        ' With a price from 1/1/2024, 6/1/2024 gets 0.42. 6/1/2023 falls back to the equipment's
        ' 0.19. 6/1/2019, before the equipment's 1/1/2020 start, gives Nothing.
        Oxygen_priceManager.Insert(price)
        Assert.Equal(0.42D, Oxygen_priceManager.GetByEquipmentCode("600171", #6/1/2024#).Amount)
        Assert.Equal(0.19D, Oxygen_priceManager.GetByEquipmentCode("600171", #6/1/2023#).Amount)
        Assert.Null(Oxygen_priceManager.GetByEquipmentCode("600171", #6/1/2019#))
        price.Amount = 0.5D
        Oxygen_priceManager.Update(price)
        Assert.Equal(0.5D, Oxygen_priceManager.GetByPrimaryKey(price.Oxygen_price_id).Amount)
        Oxygen_priceManager.Delete(price.Oxygen_price_id)
        Assert.Null(Oxygen_priceManager.GetByPrimaryKey(price.Oxygen_price_id))
        ' The fallback reads this equipment row, so it is removed last, after the price rows.
        EquipmentManager.DeleteByWhere("equipment_code = '600171'")
    End Sub

    <Fact>
    Public Sub TemporaryPricesAreListedAndSoftDeletedByKind()
        ' Two prices of different kinds are set up, so that the logical delete below can be shown
        ' to touch only the CourseOnly kind.
        Dim price As New Business.Tmp_price With {.Tmp_price_id = Tmp_priceManager.GetNewID(), .Treatment_goods_kbn = Enums.TreatmentGoods.CourseOnly,
            .Treatment_goods_id = 600181, .Price = 1500.5D}
        Tmp_priceManager.Insert(price)
        Dim other As New Business.Tmp_price With {.Tmp_price_id = Tmp_priceManager.GetNewID(), .Treatment_goods_kbn = Enums.TreatmentGoods.OnlineReservationOnly,
            .Treatment_goods_id = 600182, .Price = 10}
        Tmp_priceManager.Insert(other)
        Assert.Contains(Tmp_priceManager.GetByTreatmentGoodsList(Enums.TreatmentGoods.CourseOnly), Function(p) p.Treatment_goods_id = 600181)
        price.Price = 2000
        Tmp_priceManager.Update(price)
        Assert.Equal(2000D, Tmp_priceManager.GetByPrimaryKey(price.Tmp_price_id).Price)

        ' Soft-deletes every CourseOnly price, not just this test's row. The Empty assertion
        ' therefore holds even if other CourseOnly rows were already in the table. The
        ' OnlineReservationOnly row stays readable.
        Tmp_priceManager.LogicalDeleteByTreatmentGoods(Enums.TreatmentGoods.CourseOnly, Now, 600001)
        Assert.Empty(Tmp_priceManager.GetByTreatmentGoodsList(Enums.TreatmentGoods.CourseOnly))
        Assert.NotNull(Tmp_priceManager.GetByPrimaryKey(other.Tmp_price_id))
        ' Delete removes the soft-deleted row as well. CountByWhere over both ids reaching 0 shows
        ' that both are gone from the table.
        Tmp_priceManager.Delete(price.Tmp_price_id)
        Tmp_priceManager.Delete(other.Tmp_price_id)
        Assert.Equal(0, Tmp_priceManager.CountByWhere("tmp_price_id IN (" & price.Tmp_price_id & ", " & other.Tmp_price_id & ")"))
    End Sub

    <Fact>
    Public Sub FacilityStandardsAreKeptByCode()
        ' The standard and user tables are keyed by the code 600191. The master table is keyed by
        ' Shisetu_kind from GetNewID, so its row needs no clearing first.
        Facilities_standardManager.DeleteByWhere("facilities_standard_code = 600191")
        Facilities_standard_userManager.DeleteByWhere("facilities_standard_user_code = 600191")
        Dim standard As New Business.Facilities_standard With {.Facilities_standard_code = 600191, .Facilities_standard_name = "standard"}
        Facilities_standardManager.Insert(standard)
        Dim master As New Business.Facilities_standard_master With {.Shisetu_kind = Facilities_standard_masterManager.GetNewID(), .Shisetu_name = "kind", .Flag = True}
        Facilities_standard_masterManager.Insert(master)
        Dim own As New Business.Facilities_standard_user With {.Facilities_standard_user_code = 600191, .Facilities_standard_user_name = "user"}
        Facilities_standard_userManager.Insert(own)

        standard.Facilities_standard_name = "standard 2"
        Facilities_standardManager.Update(standard)
        ' Flag goes from True to False, so the read-back proves the Boolean column is written by
        ' Update and not left at its inserted value.
        master.Flag = False
        Facilities_standard_masterManager.Update(master)
        own.Facilities_standard_user_name = "user 2"
        Facilities_standard_userManager.Update(own)
        Assert.Equal("standard 2", Facilities_standardManager.GetByPrimaryKey(600191).Facilities_standard_name)
        Assert.False(Facilities_standard_masterManager.GetByPrimaryKey(master.Shisetu_kind).Flag)
        Assert.Equal("user 2", Facilities_standard_userManager.GetByPrimaryKey(600191).Facilities_standard_user_name)

        Facilities_standardManager.Delete(600191)
        Facilities_standard_masterManager.Delete(master.Shisetu_kind)
        Facilities_standard_userManager.Delete(600191)
        Assert.Null(Facilities_standardManager.GetByPrimaryKey(600191))
        Assert.Null(Facilities_standard_masterManager.GetByPrimaryKey(master.Shisetu_kind))
        Assert.Null(Facilities_standard_userManager.GetByPrimaryKey(600191))
    End Sub

    ''' <summary>
    ''' The five code tables each hold a code and a name, with no date range. They are read through
    ''' GetByWhere, and for Tani through GetTableByWhere.
    ''' </summary>
    <Fact>
    Public Sub DosageCodeTablesAreFilledAndCleared()
        RyohoManager.DeleteByWhere("ryoho_code = '6001'")
        TaniManager.DeleteByWhere("tani_code = '6001'")
        ToyokaisuManager.DeleteByWhere("toyokaisu_code = '6001'")
        ToyokeiroManager.DeleteByWhere("toyokeiro_code = '6001'")
        NenreikubunManager.DeleteByWhere("nenrei_kubun_code = '6001'")
        RyohoManager.Insert(New Business.Ryoho With {.Ryoho_code = "6001", .Ryoho_mei = "ryoho"})
        TaniManager.Insert(New Business.Tani With {.Tani_code = "6001", .Tani_mei = "tani", .Tani_kansan_keisu = "1"})
        ToyokaisuManager.Insert(New Business.Toyokaisu With {.Toyokaisu_code = "6001", .Toyokaisu_mei = "kaisu"})
        ToyokeiroManager.Insert(New Business.Toyokeiro With {.Toyokeiro_code = "6001", .Toyokeiro_mei = "keiro"})
        NenreikubunManager.Insert(New Business.Nenreikubun With {.Nenrei_kubun_code = "6001", .Nenrei_kubun_mei = "nenrei"})

        Assert.Equal("ryoho", RyohoManager.GetByWhere("ryoho_code = '6001'").Single().Ryoho_mei)
        ' GetTableByWhere returns a DataTable, and the column is read by the name "Tani_mei" from
        ' the first row.
        Assert.Equal("tani", TaniManager.GetTableByWhere("tani_code = '6001'").Rows(0)("Tani_mei"))
        Assert.Equal("kaisu", ToyokaisuManager.GetByWhere("toyokaisu_code = '6001'").Single().Toyokaisu_mei)
        Assert.Equal("keiro", ToyokeiroManager.GetByWhere("toyokeiro_code = '6001'").Single().Toyokeiro_mei)
        Assert.Equal("nenrei", NenreikubunManager.GetByWhere("nenrei_kubun_code = '6001'").Single().Nenrei_kubun_mei)

        RyohoManager.DeleteByWhere("ryoho_code = '6001'")
        TaniManager.DeleteByWhere("tani_code = '6001'")
        ToyokaisuManager.DeleteByWhere("toyokaisu_code = '6001'")
        ToyokeiroManager.DeleteByWhere("toyokeiro_code = '6001'")
        NenreikubunManager.DeleteByWhere("nenrei_kubun_code = '6001'")
        ' The five counts cannot be negative, so a sum of 0 means every table is empty for code
        ' 6001.
        Assert.Equal(0, RyohoManager.CountByWhere("ryoho_code = '6001'") + TaniManager.CountByWhere("tani_code = '6001'") +
                     ToyokaisuManager.CountByWhere("toyokaisu_code = '6001'") + ToyokeiroManager.CountByWhere("toyokeiro_code = '6001'") +
                     NenreikubunManager.CountByWhere("nenrei_kubun_code = '6001'"))
    End Sub

    ''' <summary>
    ''' Two codes are put in each table, so that an Update matching more than its own code would
    ''' show on 6003.
    ''' </summary>
    <Fact>
    Public Sub UpdatingOneCodeOfADosageCodeTableLeavesTheOthers()
        For Each code As String In {"6002", "6003"}
            RyohoManager.DeleteByWhere("ryoho_code = '" & code & "'")
            NenreikubunManager.DeleteByWhere("nenrei_kubun_code = '" & code & "'")
            TaniManager.DeleteByWhere("tani_code = '" & code & "'")
            ToyokaisuManager.DeleteByWhere("toyokaisu_code = '" & code & "'")
            ToyokeiroManager.DeleteByWhere("toyokeiro_code = '" & code & "'")
            RyohoManager.Insert(New Business.Ryoho With {.Ryoho_code = code, .Ryoho_mei = code})
            NenreikubunManager.Insert(New Business.Nenreikubun With {.Nenrei_kubun_code = code, .Nenrei_kubun_mei = code})
            TaniManager.Insert(New Business.Tani With {.Tani_code = code, .Tani_mei = code})
            ToyokaisuManager.Insert(New Business.Toyokaisu With {.Toyokaisu_code = code, .Toyokaisu_mei = code})
            ToyokeiroManager.Insert(New Business.Toyokeiro With {.Toyokeiro_code = code, .Toyokeiro_mei = code})
        Next
        ' Each Update gets a new object holding only the code and a name. The row to change is
        ' found by the code alone.
        RyohoManager.Update(New Business.Ryoho With {.Ryoho_code = "6002", .Ryoho_mei = "changed"})
        NenreikubunManager.Update(New Business.Nenreikubun With {.Nenrei_kubun_code = "6002", .Nenrei_kubun_mei = "changed"})
        TaniManager.Update(New Business.Tani With {.Tani_code = "6002", .Tani_mei = "changed"})
        ToyokaisuManager.Update(New Business.Toyokaisu With {.Toyokaisu_code = "6002", .Toyokaisu_mei = "changed"})
        ToyokeiroManager.Update(New Business.Toyokeiro With {.Toyokeiro_code = "6002", .Toyokeiro_mei = "changed"})
        ' All five tables must still hold "6003" as the name of code 6003 after 6002 was changed.
        Assert.Equal({"6003", "6003", "6003", "6003", "6003"}, {RyohoManager.GetByWhere("ryoho_code = '6003'").Single().Ryoho_mei,
            NenreikubunManager.GetByWhere("nenrei_kubun_code = '6003'").Single().Nenrei_kubun_mei, TaniManager.GetByWhere("tani_code = '6003'").Single().Tani_mei,
            ToyokaisuManager.GetByWhere("toyokaisu_code = '6003'").Single().Toyokaisu_mei, ToyokeiroManager.GetByWhere("toyokeiro_code = '6003'").Single().Toyokeiro_mei})
        ' Only Ryoho's 6002 is read back as "changed". The other four tables are checked only for
        ' leaving 6003 alone.
        Assert.Equal("changed", RyohoManager.GetByWhere("ryoho_code = '6002'").Single().Ryoho_mei)
    End Sub

End Class
