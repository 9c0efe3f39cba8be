''' <summary>
''' Deposits and their balances, points, courses and their consumption, goods and stock, through
''' their Managers on PostgreSQL. Ids and codes come from GetNewID or the range 260000-299999;
''' dates lie in 2233.
''' </summary>
Public Class PointsAndStockTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts a self-pay account paid at 10:00 on the given day and returns it, so the other
    ''' helpers can copy its Account_id, Patient_id and Pay_date; unit defaults to 0, and the
    ''' balance test gives only its first account a real accounting unit.
    ''' </summary>
    Private Shared Function NewAccount(ByVal patient_id As Integer, ByVal day As Date, Optional ByVal unit As Integer = 0) As Business.Account
        Dim a As New Business.Account With {.Account_id = AccountManager.GetNewID(), .Patient_id = patient_id, .Pay_date = day, .Pay_time = "10:00",
            .Accounting_unit_id = unit, .Insurance_kbn = Enums.InsuranceKbn.SelfPay}
        AccountManager.Insert(a)
        Return a
    End Function

    ''' <summary>
    ''' Inserts a cash deposit that takes both patient and account from the given account, so the
    ''' deposit and its account always belong to the same patient.
    ''' </summary>
    Private Shared Function NewDeposit(ByVal account As Business.Account, ByVal day As Date, ByVal time As String, ByVal amount As Decimal) As Business.Deposit
        Dim d As New Business.Deposit With {.Deposit_id = DepositManager.GetNewID(), .Deposit_pay_kbn = Enums.DepositPay.Cash, .Patient_id = account.Patient_id,
            .Account_id = account.Account_id, .Deposit_date = day, .Deposit_time = time, .Amount_deposit = amount}
        DepositManager.Insert(d)
        Return d
    End Function

    ''' <summary>
    ''' Every appropriation made here is dated 2233-01-25 at 10:00, whatever the deposit's own date;
    ''' passing DataState.Deleted creates a row that balance and listing queries are expected to
    ''' ignore.
    ''' </summary>
    Private Shared Function Appropriate(ByVal deposit As Business.Deposit, ByVal account_id As Integer, ByVal amount As Decimal,
                                        Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Business.Deposit_appropriation
        Dim a As New Business.Deposit_appropriation With {.Deposit_appropriation_id = Deposit_appropriationManager.GetNewID(), .Deposit_id = deposit.Deposit_id,
            .Account_id = account_id, .Appropriation_date = New Date(2233, 1, 25), .Appropriation_time = "10:00", .Amount_deposit_appropriation = amount,
            .Appropriation_kbn = Enums.AppropriationKbn.Appropriation, .Data_state = state}
        Deposit_appropriationManager.Insert(a)
        Return a
    End Function

    ''' <summary>
    ''' Point_all carries the signed total, and the same amount is split by sign into Point_cash for
    ''' a gain or Point_appropriation for a use; for example -30 gives Point_appropriation = -30 and
    ''' leaves Point_cash unset.
    ''' </summary>
    Private Shared Function NewPoint(ByVal patient_id As Integer, ByVal kbn As Enums.PointKbn, ByVal day As Date, ByVal time As String, ByVal all As Decimal,
                                     Optional ByVal account_id As Integer = 0, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Business.Point_history
        Dim h As New Business.Point_history With {.Point_history_id = Point_historyManager.GetNewID(), .Patient_id = patient_id, .Point_kbn = kbn,
            .Point_date = day, .Point_time = time, .Account_id = account_id, .Point_all = all, .Data_state = state}
        If all > 0 Then h.Point_cash = all Else h.Point_appropriation = all
        Point_historyManager.Insert(h)
        Return h
    End Function

    ''' <summary>
    ''' Every course made here shares treatment 260300, accounting unit 260301 and a contract date
    ''' of 2233-04-01; started = False leaves Start_date unset, which the course-state test combines
    ''' with Tempreg_flag for a course not yet begun.
    ''' </summary>
    Private Shared Function NewCourse(ByVal patient_id As Integer, ByVal all_count As Integer, Optional ByVal started As Boolean = True) As Business.Course
        Dim c As New Business.Course With {.Course_id = CourseManager.GetNewID(), .Patient_id = patient_id, .Treatment_id = 260300, .Accounting_unit_id = 260301,
            .All_count = all_count, .Contract_date = New Date(2233, 4, 1)}
        If started Then c.Start_date = New Date(2233, 4, 1)
        CourseManager.Insert(c)
        Return c
    End Function

    ''' <summary>
    ''' The line takes its Pay_date from the account, so the account's date is the date that
    ''' course-use queries see for this line.
    ''' </summary>
    Private Shared Function NewCourseLine(ByVal account As Business.Account, ByVal course_id As Integer, ByVal kbn As Enums.CourseAccountKbn, ByVal balance As Decimal) As Business.Account_line
        Dim l As New Business.Account_line With {.Account_line_id = Account_lineManager.GetNewID(), .Account_id = account.Account_id, .Pay_date = account.Pay_date,
            .Account_item_kbn = Enums.AccountItemKbn.Course, .Course_id = course_id, .Course_account_kbn = kbn, .Course_balance = balance}
        Account_lineManager.Insert(l)
        Return l
    End Function

    ''' <summary>
    ''' The reservation header is inserted first because the line needs r.Reservation_id; only the
    ''' line is returned, and callers reach the header through its Reservation_id.
    ''' </summary>
    Private Shared Function NewCourseBooking(ByVal patient_id As Integer, ByVal course_id As Integer, ByVal day As Date) As Business.Reservation_line
        Dim r As New Business.Reservation With {.Reservation_id = ReservationManager.GetNewID(), .Patient_id = patient_id, .Reservation_date = day}
        ReservationManager.Insert(r)
        Dim l As New Business.Reservation_line With {.Reservation_line_id = Reservation_lineManager.GetNewID(), .Reservation_id = r.Reservation_id, .Reservation_date = day,
            .Medical_item_kbn = Enums.MedicalItem.Course, .Course_id = course_id, .Course_account_kbn = Enums.CourseAccountKbn.Treatment}
        Reservation_lineManager.Insert(l)
        Return l
    End Function

    ''' <summary>
    ''' An omitted expire is Nothing, which for a Date is Date.MinValue; the goods-tree test expects
    ''' such goods to stay listed at a reference date, while a real past expiry hides them; the
    ''' price is fixed at 1500.
    ''' </summary>
    Private Shared Function NewGoods(ByVal parent_id As Integer, ByVal name As String, ByVal seq As Integer, Optional ByVal sale As Boolean = True,
                                     Optional ByVal expire As Date = Nothing) As Business.Goods
        Dim g As New Business.Goods With {.Goods_id = GoodsManager.GetNewID(), .Parent_goods_id = parent_id, .Goods_name = name, .Seq = seq, .Sale_flag = sale,
            .Expire_date = expire, .Price = 1500}
        GoodsManager.Insert(g)
        Return g
    End Function

    ''' <summary>
    ''' Records one stock movement; account_line_id stays 0 unless the movement belongs to a sale
    ''' line, and a Deleted state creates a row that stock counts are expected to skip.
    ''' </summary>
    Private Shared Sub Move(ByVal goods_id As Integer, ByVal day As Date, ByVal kbn As Enums.InoutKbn, ByVal count As Decimal,
                            Optional ByVal account_line_id As Integer = 0, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed)
        Stock_historyManager.Insert(New Business.Stock_history With {.Stock_history_id = Stock_historyManager.GetNewID(), .Goods_id = goods_id, .Inout_date = day,
            .Inout_kbn = kbn, .Order_count = count, .Account_line_id = account_line_id, .Data_state = state})
    End Sub

    <Fact>
    Public Sub DepositsAreStoredListedAndLogicallyDeletedByAccount()
        Dim account As Business.Account = NewAccount(260001, New Date(2233, 1, 5))
        Dim cash As Business.Deposit = NewDeposit(account, New Date(2233, 1, 5), "10:00", 10000)
        Dim bank As Business.Deposit = NewDeposit(account, New Date(2233, 1, 5), "10:00", 2000)
        ' The kind is changed after the insert so that Update is exercised as well as Insert.
        bank.Deposit_pay_kbn = Enums.DepositPay.Bank
        DepositManager.Update(bank)

        Assert.Equal(10000D, DepositManager.GetByPrimaryKey(cash.Deposit_id).Amount_deposit)
        Dim listed = DepositManager.GetByAccountId(account.Account_id)
        ' Both deposits share the same date and time, and the listing is expected in the order
        ' they were created: cash first, then bank.
        Assert.Equal({Enums.DepositPay.Cash, Enums.DepositPay.Bank}, listed.Select(Function(x) x.Deposit_pay_kbn).ToArray())
        DepositManager.LogicalDeleteByAccountId(account.Account_id, New Date(2233, 1, 6), 7)
        Assert.Empty(DepositManager.GetByAccountId(account.Account_id))
        ' After the logical delete, lookup by primary key is expected to return Nothing as well,
        ' so that lookup also leaves out logically deleted rows.
        Assert.Null(DepositManager.GetByPrimaryKey(cash.Deposit_id))
    End Sub

    <Fact>
    Public Sub DepositBalanceSubtractsLiveAppropriationsOfOtherAccounts()
        Dim p As Integer = 260002
        ' Balances are summed across all of this patient's rows, so rows left by earlier runs are
        ' removed first or they would change every expected amount.
        DepositManager.DeleteByWhere("patient_id = 260002")
        AccountManager.DeleteByWhere("patient_id = 260002")
        Dim unit As Integer = 260010
        Dim paid1 As Business.Account = NewAccount(p, New Date(2233, 1, 10), unit)
        Dim paid2 As Business.Account = NewAccount(p, New Date(2233, 1, 20))
        Dim d1 As Business.Deposit = NewDeposit(paid1, New Date(2233, 1, 10), "10:00", 10000)
        Dim d2 As Business.Deposit = NewDeposit(paid2, New Date(2233, 1, 20), "09:00", 5000)
        ' For d1 (10000): 3000 live to 260020, 2000 deleted, 1000 live to 260021, so 4000 is
        ' appropriated and 6000 is left; d2 (5000) is fully used by 260020, leaving 0.
        Appropriate(d1, 260020, 3000)
        Appropriate(d1, 260020, 2000, Enums.DataState.Deleted)
        Appropriate(d1, 260021, 1000)
        Appropriate(d2, 260020, 5000)

        ' The arguments are patient, account, accounting unit, deposit, date, time and a flag;
        ' zeros, Nothing and "" add no filter, so both deposits come back in creation order.
        Dim all = Deposit_balanceManager.GetByBalance(p, 0, 0, 0, Nothing, "", False)
        Assert.Equal({d1.Deposit_id, d2.Deposit_id}, all.Select(Function(x) x.Deposit_id).ToArray())
        Assert.Equal(4000D, all(0).Amount_deposit_appropriation)
        Assert.Equal(6000D, all(0).Amount_deposit_balance)
        ' With the flag set, only d1 is expected, the one deposit with money left after d2's 5000
        ' was fully appropriated.
        Assert.Equal({d1.Deposit_id}, Deposit_balanceManager.GetByBalance(p, 0, 0, 0, Nothing, "", True).Select(Function(x) x.Deposit_id).ToArray())
        ' Asked for account 260021 and deposit d1, the expected balance is 10000 - 3000 = 7000:
        ' the deleted 2000 is ignored and the 1000 that went to 260021 itself is not subtracted.
        Assert.Equal(7000D, Deposit_balanceManager.GetByBalance(p, 260021, 0, d1.Deposit_id, Nothing, "", False).Single().Amount_deposit_balance)
        ' Passing paid1's account drops d1, the deposit paid on that account, so only d2 remains.
        Assert.Equal({d2.Deposit_id}, Deposit_balanceManager.GetByBalance(p, paid1.Account_id, 0, 0, Nothing, "", False).Select(Function(x) x.Deposit_id).ToArray())
        ' Only paid1 was created with accounting unit 260010, so filtering on that unit keeps d1
        ' alone.
        Assert.Equal({d1.Deposit_id}, Deposit_balanceManager.GetByBalance(p, 0, unit, 0, Nothing, "", False).Select(Function(x) x.Deposit_id).ToArray())
        ' With a date and no time, d2 (paid 2233-01-20 at 09:00) is left out and only d1 remains;
        ' adding the time 09:30 brings d2 back, since 09:00 falls before it.
        Assert.Single(Deposit_balanceManager.GetByBalance(p, 0, 0, 0, New Date(2233, 1, 20), "", False))
        Assert.Equal(2, Deposit_balanceManager.GetByBalance(p, 0, 0, 0, New Date(2233, 1, 20), "09:30", False).Count)

        ' The account-level balance is read from the account amounts: 10000 + 5000 - (3000 + 500)
        ' = 11500 in total, and 10000 when only paid1 counts.
        paid1.Amount_deposit = 10000 : AccountManager.Update(paid1)
        paid2.Amount_deposit = 5000 : paid2.Amount_deposit_appropriation_cash = 3000 : paid2.Amount_deposit_appropriation_card = 500
        AccountManager.Update(paid2)
        Assert.Equal(11500D, Deposit_balanceManager.GetDepositBalanceByPatent(p, 0))
        ' Unit 260010 keeps only paid1, so its 10000 is returned with none of paid2's
        ' appropriations.
        Assert.Equal(10000D, Deposit_balanceManager.GetDepositBalanceByPatent(p, unit))
        ' Leaving out paid2 by account id removes both its 5000 deposit and its 3500 of
        ' appropriations.
        Assert.Equal(10000D, Deposit_balanceManager.GetDepositBalanceByPatent(p, 0, paid2.Account_id))
        ' paid2 was paid on 2233-01-20, so with that date it is left out just as with the
        ' deposit-level date filter above.
        Assert.Equal(10000D, Deposit_balanceManager.GetDepositBalanceByPatent(p, 0, date:=New Date(2233, 1, 20)))
    End Sub

    <Fact>
    Public Sub DepositAppropriationsByAccountAndByDeposit()
        Dim account As Business.Account = NewAccount(260003, New Date(2233, 1, 12))
        Dim d As Business.Deposit = NewDeposit(account, New Date(2233, 1, 12), "10:00", 9000)
        ' A fresh id serves as the appropriating account, so no earlier row can match it; no
        ' account row is created for it.
        Dim user As Integer = AccountManager.GetNewID()
        Dim first As Business.Deposit_appropriation = Appropriate(d, user, 1000)
        Dim back As Business.Deposit_appropriation = Appropriate(d, user, 500)
        ' The second row becomes a pay-back dated 2233-01-24, one day before the first
        ' appropriation's fixed 2233-01-25.
        back.Appropriation_kbn = Enums.AppropriationKbn.PayBack
        back.Appropriation_date = New Date(2233, 1, 24)
        Deposit_appropriationManager.Update(back)

        ' The kind filter returns only the plain appropriation, not the pay-back.
        Assert.Equal({first.Deposit_appropriation_id}, Deposit_appropriationManager.GetByAccountId(user, Enums.AppropriationKbn.Appropriation).Select(Function(x) x.Deposit_appropriation_id).ToArray())
        ' The count by deposit takes both kinds.
        Assert.Equal(2, Deposit_appropriationManager.CountByDepositId(d.Deposit_id))
        ' The pay-back is listed first, in line with its earlier appropriation date.
        Assert.Equal({back.Deposit_appropriation_id, first.Deposit_appropriation_id}, Deposit_appropriationManager.GetByDepositId(d.Deposit_id).Select(Function(x) x.Deposit_appropriation_id).ToArray())
        ' Only the Appropriation kind is logically deleted for this account, so the pay-back stays
        ' listed.
        Deposit_appropriationManager.LogicalDeleteByAccountId(user, New Date(2233, 1, 26), 7, Enums.AppropriationKbn.Appropriation)
        Assert.Equal({back.Deposit_appropriation_id}, Deposit_appropriationManager.GetByDepositId(d.Deposit_id).Select(Function(x) x.Deposit_appropriation_id).ToArray())
    End Sub

    <Fact>
    Public Sub PointRuleIsFoundByReferenceDate()
        ' Any rule starting in 2233 is removed first so that only the two periods inserted here
        ' can match the reference dates.
        PointsManager.DeleteByWhere("start_date >= '2233/1/1' AND start_date < '2234/1/1'")
        Dim first As New Business.Points With {.Points_id = PointsManager.GetNewID(), .Start_date = New Date(2233, 1, 1), .End_date = New Date(2233, 6, 30), .Cash_rate = 1.5D}
        Dim second As New Business.Points With {.Points_id = PointsManager.GetNewID(), .Start_date = New Date(2233, 7, 1), .End_date = New Date(2233, 12, 31), .Cash_rate = 2}
        PointsManager.Insert(first)
        PointsManager.Insert(second)
        second.Message1 = "double"
        PointsManager.Update(second)

        ' 2233-06-30 is the first rule's end date and is still matched, so the end date is
        ' inclusive.
        Assert.Equal(1.5D, PointsManager.GetByReferenceDate(New Date(2233, 6, 30)).Cash_rate)
        ' 2233-07-01 is the second rule's start date and is matched too, and the lookup shows the
        ' updated message.
        Assert.Equal("double", PointsManager.GetByReferenceDate(New Date(2233, 7, 1)).Message1)
        PointsManager.Delete(second.Points_id)
        ' Once the second rule is deleted, no rule covers 2233-07-01 and Nothing is returned.
        Assert.Null(PointsManager.GetByReferenceDate(New Date(2233, 7, 1)))
    End Sub

    <Fact>
    Public Sub PointBalanceAndNeighbouringEntries()
        Dim p As Integer = 260005
        ' Rows for this patient are removed first because the balance sums every live row the
        ' patient has.
        Point_historyManager.DeleteByWhere("patient_id = 260005")
        Dim h1 As Business.Point_history = NewPoint(p, Enums.PointKbn.Account, New Date(2233, 2, 1), "09:05", 100, 260051)
        Dim h2 As Business.Point_history = NewPoint(p, Enums.PointKbn.Regulation, New Date(2233, 2, 1), "10:30", 50)
        Dim h3 As Business.Point_history = NewPoint(p, Enums.PointKbn.Account, New Date(2233, 2, 3), "08:00", -30, 260052)
        NewPoint(p, Enums.PointKbn.Regulation, New Date(2233, 2, 2), "12:00", 1000, state:=Enums.DataState.Deleted)

        ' 100 + 50 - 30 = 120; the deleted 1000 on 2233-02-02 is not counted.
        Assert.Equal(120D, Point_historyManager.GetPointBalance(p))
        ' With a date alone the expected balance is 0, so rows on that day itself are left out and
        ' only earlier days count.
        Assert.Equal(0D, Point_historyManager.GetPointBalance(p, New Date(2233, 2, 1)))
        ' With date and time, h1 at 09:05 counts but h2 at exactly 10:30 does not, giving 100.
        Assert.Equal(100D, Point_historyManager.GetPointBalance(p, New Date(2233, 2, 1), "10:30"))
        ' Naming account 260052 leaves out h3's -30, giving 100 + 50 = 150.
        Assert.Equal(150D, Point_historyManager.GetPointBalance(p, account_id:=260052))

        ' 260059 belongs to no row here, so nothing is excluded; the latest row before 2233-02-03
        ' is h2.
        Assert.Equal(h2.Point_history_id, Point_historyManager.GetByPreviousData(260059, p, New Date(2233, 2, 3), "").Point_history_id)
        Assert.Equal(h1.Point_history_id, Point_historyManager.GetByPreviousData(260059, p, New Date(2233, 2, 1), "10:30").Point_history_id)
        ' Excluding account 260051 leaves no row before 10:30, and the call is expected to return
        ' an object whose id is 0 rather than Nothing.
        Assert.Equal(0, Point_historyManager.GetByPreviousData(260051, p, New Date(2233, 2, 1), "10:30").Point_history_id)
        Assert.Equal(h2.Point_history_id, Point_historyManager.GetByNextData(260059, p, New Date(2233, 2, 1), "09:05").Point_history_id)
        ' With an empty time, the next row after 2233-02-01 is h3 on 2233-02-03, so both rows on
        ' that day are skipped.
        Assert.Equal(h3.Point_history_id, Point_historyManager.GetByNextData(260059, p, New Date(2233, 2, 1), "").Point_history_id)
        ' Rows after 2233-02-01 09:05 come back oldest first: h2, then h3.
        Assert.Equal({h2.Point_history_id, h3.Point_history_id}, Point_historyManager.GetByPatientId(p, New Date(2233, 2, 1), "09:05").Select(Function(x) x.Point_history_id).ToArray())

        ' One row already has this date and time; passing h2's own id as the id to exclude brings
        ' the count to 0.
        Assert.Equal(1, Point_historyManager.CountByPointDateTime(0, p, New Date(2233, 2, 1), "10:30"))
        Assert.Equal(0, Point_historyManager.CountByPointDateTime(h2.Point_history_id, p, New Date(2233, 2, 1), "10:30"))
        Assert.Equal(h1.Point_history_id, Point_historyManager.GetByAccountId(260051).Point_history_id)
        ' Logically deleting account 260052's row removes h3's -30, so the balance rises to 150
        ' and the lookup by that account now returns Nothing.
        Point_historyManager.LogicalDeleteByAccountId(260052, New Date(2233, 2, 4), 7)
        Assert.Equal(150D, Point_historyManager.GetPointBalance(p))
        Assert.Null(Point_historyManager.GetByAccountId(260052))
    End Sub

    <Fact>
    Public Sub EarningPeriodIntroductionAndBirthMonthPoints()
        Dim p As Integer = 260006
        Dim introducer As Integer = 260007
        Point_historyManager.DeleteByWhere("patient_id IN (260006, 260007)")
        ' Timeline: +40 on 03-01, expired -40 on 03-05, +10 on 03-07, -5 on 03-12.
        NewPoint(p, Enums.PointKbn.Account, New Date(2233, 3, 1), "10:00", 40)
        NewPoint(p, Enums.PointKbn.Expire, New Date(2233, 3, 5), "10:00", -40)
        NewPoint(p, Enums.PointKbn.Account, New Date(2233, 3, 7), "10:00", 10)
        NewPoint(p, Enums.PointKbn.Account, New Date(2233, 3, 12), "10:00", -5)
        ' The latest date up to 03-20 is expected to be 03-07, not the -5 use on 03-12 or the
        ' expiry on 03-05; up to 03-06 it falls back to 03-01.
        Assert.Equal(New Date(2233, 3, 7), Point_historyManager.GetMaxDateByPatientId(p, New Date(2233, 3, 20)))
        Assert.Equal(New Date(2233, 3, 1), Point_historyManager.GetMaxDateByPatientId(p, New Date(2233, 3, 6)))
        ' Up to 03-20 the earliest date is expected to be 03-07, after the 03-05 expiry, while up
        ' to 03-04 it is still 03-01.
        Assert.Equal(New Date(2233, 3, 7), Point_historyManager.GetMinDateByPatientId(p, New Date(2233, 3, 20)))
        Assert.Equal(New Date(2233, 3, 1), Point_historyManager.GetMinDateByPatientId(p, New Date(2233, 3, 4)))

        ' An introduction row links patient p to the introducer and carries 100 points on account
        ' 260061.
        Dim intro As New Business.Point_history With {.Point_history_id = Point_historyManager.GetNewID(), .Patient_id = p, .Point_kbn = Enums.PointKbn.Introduce,
            .Introduce_id = introducer, .Point_date = New Date(2233, 3, 15), .Point_time = "10:00", .Account_id = 260061, .Point_introduce = 100, .Point_all = 100}
        Point_historyManager.Insert(intro)
        Assert.True(Point_historyManager.IsPatientIntroducePoint(p, introducer))
        Assert.False(Point_historyManager.IsPatientIntroducePoint(p, 260008))
        ' The second argument is an account to leave out; excluding 260061, the only introduction
        ' account, gives False.
        Assert.True(Point_historyManager.IsIntroducePoint(introducer, 0))
        Assert.False(Point_historyManager.IsIntroducePoint(introducer, 260061))
        ' The introduction counts as used only once p has a later point row, which is added on
        ' 03-16.
        Assert.False(Point_historyManager.IsIntroducePointUse(260061))
        NewPoint(p, Enums.PointKbn.Account, New Date(2233, 3, 16), "10:00", -20)
        Assert.True(Point_historyManager.IsIntroducePointUse(260061))

        ' Point_birthmonth is set by updating an account row on 03-31; the BirthMonth-kind row on
        ' 03-20 carries only Point_cash.
        Dim birthday As Business.Point_history = NewPoint(p, Enums.PointKbn.Account, New Date(2233, 3, 31), "10:00", 30, 260062)
        birthday.Point_birthmonth = 30
        Point_historyManager.Update(birthday)
        NewPoint(p, Enums.PointKbn.BirthMonth, New Date(2233, 3, 20), "10:00", 30)
        ' One row is counted for March; leaving out account 260062 drops it to 0, so the count
        ' comes from the 03-31 row's Point_birthmonth, and April has none.
        Assert.Equal(1, Point_historyManager.GetBirthmonthPointCount(p, "2233/03", 0))
        Assert.Equal(0, Point_historyManager.GetBirthmonthPointCount(p, "2233/03", 260062))
        Assert.Equal(0, Point_historyManager.GetBirthmonthPointCount(p, "2233/04", 0))
        ' The BirthMonth-kind row on 03-20 is found by kind and date.
        Assert.Equal(1, Point_historyManager.CountByKbnDate(p, Enums.PointKbn.BirthMonth, New Date(2233, 3, 20)))
        Assert.Equal(1, Point_historyManager.CountPconnectByDate(New Date(2233, 3, 20), New Date(2233, 3, 20)))
    End Sub

    <Fact>
    Public Sub CourseIsStoredAndItsLastUseFound()
        ' The patient is stored so that the search view can show the name, expected as last name,
        ' a space, then first name.
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Last_name = "Course", .First_name = "Jiro"}
        PatientManager.Insert(patient)
        Dim c As Business.Course = NewCourse(patient.Patient_id, 5)
        Dim skin As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Treatment_name = "skin"}
        TreatmentManager.Insert(skin)
        ' laser is a child of skin, which the hierarchy view is expected to return as levels 1 and
        ' 2.
        Dim laser As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Parent_treatment_id = skin.Treatment_id, .Treatment_name = "laser"}
        TreatmentManager.Insert(laser)
        Dim read As Business.Course = CourseManager.GetByPrimaryKey(c.Course_id)
        Assert.Equal(5D, read.All_count)
        read.Remarks = "5 sessions"
        read.Treatment_id = laser.Treatment_id
        CourseManager.Update(read)
        Dim found = Course_search_viewManager.GetByWhere("course_id = " & c.Course_id).Single()
        Assert.Equal({"5 sessions", "Course Jiro", "laser"}, {found.Remarks, found.Patient_name, found.Treatment_name})
        ' Here the condition names the view's alias c, while the plain search above uses an
        ' unqualified column.
        Dim tree = Course_search_viewManager.GetBySearchDataByTreatmentHierarchy("c.course_id = " & c.Course_id).Single()
        Assert.Equal({"skin", "laser"}, {tree.Treatment_p1_name, tree.Treatment_p2_name})
        ' 260301 is the accounting unit that NewCourse gives every course.
        Assert.Contains(CourseManager.GetByAccountingUnitTreatment(260301, laser.Treatment_id), Function(x) x.Course_id = c.Course_id)
        ' The treatments were inserted directly above, so the cached treatment domain is dropped.
        Cache.Invalidate(Domains.Treatment)

        ' With no booking or account line yet, Date.MinValue is returned.
        Assert.Equal(Date.MinValue, CourseManager.GetMaxDate(c.Course_id))
        NewCourseBooking(patient.Patient_id, c.Course_id, New Date(2233, 4, 10))
        ' The latest use is taken across bookings and account lines: first the 04-10 booking, then
        ' the later 04-14 account line.
        Assert.Equal(New Date(2233, 4, 10), CourseManager.GetMaxDate(c.Course_id))
        NewCourseLine(NewAccount(patient.Patient_id, New Date(2233, 4, 14)), c.Course_id, Enums.CourseAccountKbn.Treatment, 0)
        Assert.Equal(New Date(2233, 4, 14), CourseManager.GetMaxDate(c.Course_id))

        Dim tc As New Business.Treatment_course With {.Treatment_course_id = Treatment_courseManager.GetNewID(), .Treatment_id = 260300, .Count = 5}
        Treatment_courseManager.Insert(tc)
        tc.Count = 6
        Treatment_courseManager.Update(tc)
        Assert.Equal(6, Treatment_courseManager.GetByPrimaryKey(tc.Treatment_course_id).Count)
        CourseManager.Delete(c.Course_id)
        Assert.Null(CourseManager.GetByPrimaryKey(c.Course_id))
    End Sub

    <Fact>
    Public Sub CourseStateCountsUsedBookedAndRemainingSessions()
        Dim p As Integer = 260010
        ' Courses left by earlier runs would add rows to the per-patient lists below.
        CourseManager.DeleteByWhere("patient_id = 260010")
        Dim running As Business.Course = NewCourse(p, 3)
        Dim done As Business.Course = NewCourse(p, 1)
        Dim applied As Business.Course = NewCourse(p, 4, started:=False)
        applied.Tempreg_flag = True
        CourseManager.Update(applied)
        ' running: 30000 paid on 04-01, then a -10000 session on 04-08, so 20000 is left; done
        ' uses its only session on 04-09.
        NewCourseLine(NewAccount(p, New Date(2233, 4, 1)), running.Course_id, Enums.CourseAccountKbn.Account, 30000)
        NewCourseLine(NewAccount(p, New Date(2233, 4, 8)), running.Course_id, Enums.CourseAccountKbn.Treatment, -10000)
        NewCourseLine(NewAccount(p, New Date(2233, 4, 9)), done.Course_id, Enums.CourseAccountKbn.Treatment, 0)
        NewCourseBooking(p, running.Course_id, New Date(2233, 4, 3))
        Dim future As Business.Reservation_line = NewCourseBooking(p, running.Course_id, New Date(2233, 4, 20))

        ' As of 04-10: one treatment line, since the Account line is not counted as a session, and
        ' both bookings, the past 04-03 and the future 04-20.
        Dim state As Business.Course_state = Course_stateManager.GetByPrimaryKey(running.Course_id, 0, 0, New Date(2233, 4, 10), "")
        Assert.Equal(1D, state.Treatment_count)
        Assert.Equal(2D, state.Reservation_count)
        Assert.Equal(Enums.CourseStatus.Treatment, state.Course_status)
        ' done has used 1 of 1 sessions and is expected to be finished.
        Assert.Equal(Enums.CourseStatus.Finish, Course_stateManager.GetByPrimaryKey(done.Course_id, 0, 0, New Date(2233, 4, 10), "").Course_status)
        ' applied has Tempreg_flag set and no start date and is expected as Tempreg.
        Assert.Equal(Enums.CourseStatus.Tempreg, Course_stateManager.GetByPatient(p, 0, New Date(2233, 4, 10)).Single(Function(x) x.Course_id = applied.Course_id).Course_status)
        ' Passing the 04-20 booking's reservation id leaves it out, so 1 remains; with 0 both
        ' bookings count.
        Assert.Equal(1, Course_stateManager.CountByCourseReservation(running.Course_id, future.Reservation_id, New Date(2233, 4, 10)))
        Assert.Equal(2, Course_stateManager.CountByCourseReservation(running.Course_id, 0))

        ' The finished course is dropped from the selectable list, leaving running then applied.
        Dim selectable = Course_stateManager.GetByPatientSelAccount(p, 0, New Date(2233, 4, 10), "")
        Assert.Equal({running.Course_id, applied.Course_id}, selectable.Select(Function(x) x.Course_id).ToArray())
        Assert.Equal(20000D, selectable(0).Course_balance)
        Assert.Equal(2D, selectable(0).Reservation_count)
    End Sub

    <Fact>
    Public Sub GoodsTreesAndAccountingUnit()
        ' The large seq keeps the parent apart from the children's seq 1 to 4.
        Dim parent As Business.Goods = NewGoods(0, "cosmetics", 260100)
        Dim cream As Business.Goods = NewGoods(parent.Goods_id, "cream", 2)
        Dim lotion As Business.Goods = NewGoods(parent.Goods_id, "lotion", 1)
        Dim old As Business.Goods = NewGoods(parent.Goods_id, "old", 3, expire:=New Date(2233, 5, 1))
        Dim sample As Business.Goods = NewGoods(parent.Goods_id, "sample", 4, sale:=False)
        Dim mine = {parent.Goods_id, cream.Goods_id, lotion.Goods_id, old.Goods_id, sample.Goods_id}

        ' At 2233-05-02, old (expired 05-01) is hidden; the parent comes first at level 1, then
        ' its children by seq at level 2.
        Dim tree = GoodsManager.GetTreeAll(New Date(2233, 5, 2)).Where(Function(x) mine.Contains(x.Goods_id)).ToList()
        Assert.Equal({parent.Goods_id, lotion.Goods_id, cream.Goods_id, sample.Goods_id}, tree.Select(Function(x) x.Goods_id).ToArray())
        Assert.Equal({1, 2, 2, 2}, tree.Select(Function(x) x.Level).ToArray())
        ' Without a date, all five goods are listed, the expired one included.
        Assert.Equal(5, GoodsManager.GetTreeAll().Where(Function(x) mine.Contains(x.Goods_id)).Count())
        ' The sale-only tree also drops sample, whose Sale_flag is False.
        Assert.Equal({parent.Goods_id, lotion.Goods_id, cream.Goods_id}, GoodsManager.GetTreeBySale(New Date(2233, 5, 2)).Where(Function(x) mine.Contains(x.Goods_id)).Select(Function(x) x.Goods_id).ToArray())
        ' Listing under the parent returns only the children by seq, both expired and not-for-sale
        ' goods included.
        Assert.Equal({lotion.Goods_id, cream.Goods_id, old.Goods_id, sample.Goods_id}, GoodsManager.GetTreeAllByGoods(parent.Goods_id).Select(Function(x) x.Goods_id).ToArray())

        ' The cached name joins the parent's and the child's names with a space.
        Assert.Equal("cosmetics cream", Cache.GetGoodsName(cream.Goods_id))
        GoodsManager.UpdateAccounting(parent.Goods_id, 260110)
        Assert.Equal(260110, GoodsManager.GetByPrimaryKey(parent.Goods_id).Accounting_unit_id)
        ' The cached goods list is expected to show the new accounting unit right after the
        ' update.
        Assert.Equal(260110, Cache.Goodss.Single(Function(x) x.Goods_id = parent.Goods_id).Accounting_unit_id)
        ' Under unit 260110, the same three goods as the unfiltered sale tree are expected:
        ' parent, lotion and cream.
        Assert.Equal(3, GoodsManager.GetTreeBySale(New Date(2233, 5, 2), 260110).Where(Function(x) mine.Contains(x.Goods_id)).Count())
        Assert.Empty(GoodsManager.GetTreeBySale(New Date(2233, 5, 2), 260111).Where(Function(x) mine.Contains(x.Goods_id)))
    End Sub

    <Fact>
    Public Sub StockIsCountedFromMovements()
        Dim goods As Business.Goods = NewGoods(0, "serum", 260200)
        Dim sale As Business.Account = NewAccount(260011, New Date(2233, 5, 10))
        Dim line As New Business.Account_line With {.Account_line_id = Account_lineManager.GetNewID(), .Account_id = sale.Account_id, .Goods_id = goods.Goods_id,
            .Account_item_kbn = Enums.AccountItemKbn.Goods, .Quantity = 2}
        Account_lineManager.Insert(line)
        ' Movements: +10 in on 05-01, -3 out on 05-05, -2 sold on 05-10 through the line, and a
        ' deleted +100 on 05-02 that is never counted.
        Move(goods.Goods_id, New Date(2233, 5, 1), Enums.InoutKbn.StockIn, 10)
        Move(goods.Goods_id, New Date(2233, 5, 5), Enums.InoutKbn.StockOut, 3)
        Move(goods.Goods_id, New Date(2233, 5, 10), Enums.InoutKbn.Account, 2, line.Account_line_id)
        Move(goods.Goods_id, New Date(2233, 5, 2), Enums.InoutKbn.StockIn, 100, state:=Enums.DataState.Deleted)

        Dim count As Decimal
        Dim last As Date
        ' Up to 05-07: 10 - 3 = 7, and the last movement in that range is on 05-05.
        Stock_historyManager.GetStock(goods.Goods_id, New Date(2233, 5, 7), count, last)
        Assert.Equal(7D, count)
        Assert.Equal(New Date(2233, 5, 5), last)
        ' With no date, the sale is counted too: 10 - 3 - 2 = 5.
        Stock_historyManager.GetStock(goods.Goods_id, Nothing, count, last)
        Assert.Equal(5D, count)
        ' Passing the sale's account leaves out its own movement, so the 2 comes back: 7.
        Stock_historyManager.GetStock(goods.Goods_id, Nothing, count, last, sale.Account_id)
        Assert.Equal(7D, count)

        Dim lastByKind As Dictionary(Of Integer, Date) = Nothing
        ' This overload returns the last date for each movement kind; StockIn is 05-01 because the
        ' deleted 05-02 row is ignored.
        Stock_historyManager.GetStock(goods.Goods_id, Nothing, count, lastByKind)
        Assert.Equal(5D, count)
        Assert.Equal(New Date(2233, 5, 10), lastByKind(Enums.InoutKbn.Account))
        Assert.Equal(New Date(2233, 5, 1), lastByKind(Enums.InoutKbn.StockIn))

        Assert.Equal(7D, Stock_historyManager.GetStockList(New Date(2233, 5, 7)).Single(Function(x) x.goods_id = goods.Goods_id).stock_count)
        ' Only movements strictly after 05-05 are returned, so just the 05-10 sale remains.
        Assert.Equal(Enums.InoutKbn.Account, Stock_historyManager.GetByFuture(goods.Goods_id, New Date(2233, 5, 5)).Single().Inout_kbn)
        Assert.Equal(2D, Stock_historyManager.GetByAccount_line_id(line.Account_line_id).Order_count)
    End Sub

    <Fact>
    Public Sub StockListReadsHandTheirConnectionBack()
        ' An empty read is repeated 120 times; each read must give its connection back, as the
        ' test name says, or unreturned connections would build up over the loop.
        For i As Integer = 1 To 120
            Assert.Empty(Stock_historyManager.GetStockList(New Date(1900, 1, 1)))
        Next
    End Sub

    <Fact>
    Public Sub IntroducePointIsUsedWhenAnyOfTheSalesReferralsHasALaterRow()
        ' The cleanup also covers any row on account 260063, since both introductions below use
        ' that account.
        Point_historyManager.DeleteByWhere("patient_id IN (260016, 260017) OR account_id = 260063")
        ' Two patients are introduced on the same account, but only 260016 gets a later row, and
        ' that one row is enough for the account's introduction to count as used.
        For Each p As Integer In {260016, 260017}
            Point_historyManager.Insert(New Business.Point_history With {.Point_history_id = Point_historyManager.GetNewID(), .Patient_id = p, .Point_kbn = Enums.PointKbn.Introduce,
                .Point_date = New Date(2233, 4, 1), .Point_time = "10:00", .Account_id = 260063, .Point_introduce = 100, .Point_all = 100})
        Next
        NewPoint(260016, Enums.PointKbn.Account, New Date(2233, 4, 2), "10:00", -20)
        Assert.True(Point_historyManager.IsIntroducePointUse(260063))
    End Sub

    <Fact>
    Public Sub BalanceListsKeepTheirOwnBalanceType()
        ' The patient has a 2000 deposit on its account and a 70-point regulation row, one amount
        ' for each balance type.
        Dim p As Integer = NewPatient("T26", "Balance")
        Dim paid As Business.Account = NewAccount(p, New Date(2233, 8, 1))
        paid.Amount_deposit = 2000 : AccountManager.Update(paid)
        NewPoint(p, Enums.PointKbn.Regulation, New Date(2233, 8, 1), "10:00", 70)

        Dim points As New BalancelistManager
        points.Balance = BalancelistManager.BalanceType.Point
        ' deposits keeps the manager's default balance type and is expected to report the 2000
        ' deposit; setting Balance on points must not change what this second instance reports.
        Dim deposits As New BalancelistManager
        Assert.Equal(70, points.GetByWhere(New Date(2233, 8, 1), 0).Single(Function(b) b.PatientNo = p).Balance)
        Assert.Equal(2000, deposits.GetByWhere(New Date(2233, 8, 1), 0).Single(Function(b) b.PatientNo = p).Balance)
    End Sub

End Class
