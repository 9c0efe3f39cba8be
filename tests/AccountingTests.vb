''' <summary>
''' Sales and accounting: accounts and their lines, the account views, accounting units, sales
''' targets and the daily account sheet, through their Managers on PostgreSQL.
''' Ids and codes come from GetNewID or the range 230000-259999; dates lie in 2232.
''' </summary>
Public Class AccountingTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts the account right away with a fresh id and returns it, so callers can change amounts
    ''' and then call Update. By default it is a self-pay account in Fixed state with accounting
    ''' unit 0. The optional arguments create the insurance, deleted or unit-bound accounts that the
    ''' lookups below must skip or select.
    ''' </summary>
    Private Shared Function NewAccount(ByVal patient_id As Integer, ByVal day As Date, ByVal time As String, Optional ByVal unit As Integer = 0,
                                       Optional ByVal kbn As Enums.InsuranceKbn = Enums.InsuranceKbn.SelfPay, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Business.Account
        Dim a As New Business.Account
        a.Account_id = AccountManager.GetNewID()
        a.Patient_id = patient_id
        a.Pay_date = day
        a.Pay_time = time
        a.Accounting_unit_id = unit
        a.Insurance_kbn = kbn
        a.Data_state = state
        AccountManager.Insert(a)
        Return a
    End Function

    ''' <summary>
    ''' Copies the account's id and pay date onto the line and always sets Amount to 1000. Course
    ''' lines also pass a course id, a course kind and a signed balance, such as +30000 for a
    ''' purchase and -10000 for a use.
    ''' </summary>
    Private Shared Function NewLine(ByVal account As Business.Account, ByVal item As Enums.AccountItemKbn, Optional ByVal course_id As Integer = 0,
                                    Optional ByVal kbn As Enums.CourseAccountKbn = Enums.CourseAccountKbn.Nothing, Optional ByVal balance As Decimal = 0) As Business.Account_line
        Dim l As New Business.Account_line
        l.Account_line_id = Account_lineManager.GetNewID()
        l.Account_id = account.Account_id
        l.Pay_date = account.Pay_date
        l.Account_item_kbn = item
        l.Course_id = course_id
        l.Course_account_kbn = kbn
        l.Course_balance = balance
        l.Amount = 1000
        Account_lineManager.Insert(l)
        Return l
    End Function

    <Fact>
    Public Sub AccountIsStoredReadListedUpdatedAndDeleted()
        ' Clears this patient's accounts first because GetByPatient below must return exactly two
        ' ids. Rows left over from earlier runs would break that count.
        AccountManager.DeleteByWhere("patient_id = 230001")
        ' Inserted before a and so given the lower id, but at 10:00 against a's 09:30. The
        ' expected listing order (a, then later) therefore shows ordering by time, not by id.
        Dim later As Business.Account = NewAccount(230001, New Date(2232, 1, 5), "10:00")
        Dim a As New Business.Account
        a.Account_id = AccountManager.GetNewID()
        a.Patient_id = 230001
        a.Pay_date = New Date(2232, 1, 5)
        a.Pay_time = "09:30"
        a.Amount_total = 1234.5D
        a.Tempreg_flag = True
        a.Insurance_kbn = Enums.InsuranceKbn.SelfPay
        a.Remarks = "paid \ cash"
        AccountManager.Insert(a)

        Dim read As Business.Account = AccountManager.GetByPrimaryKey(a.Account_id)
        Assert.Equal(1234.5D, read.Amount_total)
        Assert.True(read.Tempreg_flag)
        Assert.Equal("paid \ cash", read.Remarks)
        ' A freshly inserted account reads back with Print_receipt_flag False. Only
        ' UpdatePrintReceiptFlag below turns it on.
        Assert.False(read.Print_receipt_flag)
        read.Amount_cash = 1234.5D
        AccountManager.Update(read)
        AccountManager.UpdatePrintReceiptFlag(a.Account_id, New Date(2232, 1, 6), 7)
        Dim listed = AccountManager.GetByPatient(230001)
        Assert.Equal({a.Account_id, later.Account_id}, listed.Select(Function(x) x.Account_id).ToArray())
        Assert.Equal(1234.5D, listed(0).Amount_cash)
        Assert.True(listed(0).Print_receipt_flag)

        AccountManager.Delete(a.Account_id)
        Assert.Null(AccountManager.GetByPrimaryKey(a.Account_id))
    End Sub

    <Fact>
    Public Sub PreviousNextAndLatestSelfPayAccount()
        ' The patient gets a1 and a2 on 2/10 at 09:00 and 14:00, with a1 in unit 230011, and a3 on
        ' 2/20. An insurance account on 2/15 and a deleted one on 2/25 must be skipped by every
        ' previous, next and latest lookup.
        Dim p As Integer = 230002
        AccountManager.DeleteByWhere("patient_id = 230002")
        Dim a1 As Business.Account = NewAccount(p, New Date(2232, 2, 10), "09:00", unit:=230011)
        Dim a2 As Business.Account = NewAccount(p, New Date(2232, 2, 10), "14:00")
        Dim a3 As Business.Account = NewAccount(p, New Date(2232, 2, 20), "10:00")
        NewAccount(p, New Date(2232, 2, 15), "10:00", kbn:=Enums.InsuranceKbn.Insurance)
        NewAccount(p, New Date(2232, 2, 25), "10:00", state:=Enums.DataState.Deleted)

        ' An empty time means before the whole day, so from 2/20 the previous account is a2,
        ' skipping the insurance account on 2/15. A time on the same day means strictly earlier,
        ' so 14:00 yields a1. The first argument excludes an account id and the third limits the
        ' search to one unit. When nothing earlier exists the result is an object with Account_id
        ' 0, not Nothing.
        Assert.Equal(a2.Account_id, AccountManager.GetByPreviousData(0, p, 0, New Date(2232, 2, 20), "").Account_id)
        Assert.Equal(a1.Account_id, AccountManager.GetByPreviousData(0, p, 0, New Date(2232, 2, 10), "14:00").Account_id)
        Assert.Equal(a1.Account_id, AccountManager.GetByPreviousData(a2.Account_id, p, 0, New Date(2232, 2, 10), "23:00").Account_id)
        Assert.Equal(a1.Account_id, AccountManager.GetByPreviousData(0, p, 230011, New Date(2232, 2, 20), "").Account_id)
        Assert.Equal(0, AccountManager.GetByPreviousData(0, p, 0, New Date(2232, 2, 10), "").Account_id)

        ' Next lookups mirror this. After 09:00 on 2/10 comes a2. After the whole of 2/10 comes
        ' a3, since the 2/15 account is insurance. After 2/20 only the deleted account remains, so
        ' the id is 0.
        Assert.Equal(a2.Account_id, AccountManager.GetByNextData(0, p, New Date(2232, 2, 10), "09:00").Account_id)
        Assert.Equal(a3.Account_id, AccountManager.GetByNextData(0, p, New Date(2232, 2, 10), "").Account_id)
        Assert.Equal(0, AccountManager.GetByNextData(0, p, New Date(2232, 2, 20), "").Account_id)

        ' The deleted 2/25 account is ignored. Unlike the previous and next lookups, GetLatest
        ' returns Nothing for a patient with no accounts.
        Assert.Equal(a3.Account_id, AccountManager.GetLatest(p).Account_id)
        Assert.Null(AccountManager.GetLatest(230099))
    End Sub

    <Fact>
    Public Sub UncollectedBalanceTotalsAndCountsOfSelfPayAccounts()
        Dim p As Integer = 230003
        AccountManager.DeleteByWhere("patient_id = 230003")
        Dim a1 As Business.Account = NewAccount(p, New Date(2232, 3, 10), "09:00", unit:=230012)
        ' a1 owes 5000 in unit 230012, a2 receives 2000 of uncollected money, and a3 owes 3000.
        ' The insurance account's 9999 must never be counted.
        a1.Amount_uncollect = 5000 : a1.Amount_total = 1100 : a1.Amount_total_at = 1000
        AccountManager.Update(a1)
        Dim a2 As Business.Account = NewAccount(p, New Date(2232, 3, 10), "14:00")
        a2.Amount_receipt_uncollect = 2000 : a2.Amount_total = 2200 : a2.Amount_total_at = 2000
        AccountManager.Update(a2)
        Dim a3 As Business.Account = NewAccount(p, New Date(2232, 3, 20), "10:00")
        a3.Amount_uncollect = 3000
        AccountManager.Update(a3)
        Dim ins As Business.Account = NewAccount(p, New Date(2232, 3, 15), "10:00", kbn:=Enums.InsuranceKbn.Insurance)
        ins.Amount_uncollect = 9999
        AccountManager.Update(ins)

        ' These expectations fit a sum of Amount_uncollect minus Amount_receipt_uncollect over
        ' self-pay accounts. All accounts give 5000 - 2000 + 3000 = 6000. Before 3/20 gives 3000.
        ' Before 14:00 on 3/10, only a1 counts, giving 5000. Excluding a3 gives 3000. Unit 230012
        ' gives a1's 5000.
        Assert.Equal(6000D, AccountManager.GetUncollectBalance(p, 0))
        Assert.Equal(3000D, AccountManager.GetUncollectBalance(p, 0, date:=New Date(2232, 3, 20)))
        Assert.Equal(5000D, AccountManager.GetUncollectBalance(p, 0, date:=New Date(2232, 3, 10), time:="14:00"))
        Assert.Equal(3000D, AccountManager.GetUncollectBalance(p, 0, a3.Account_id))
        Assert.Equal(5000D, AccountManager.GetUncollectBalance(p, 230012))
        Assert.Equal(0D, AccountManager.GetUncollectBalance(230098, 0))

        ' With tax included the total is 1100 + 2200 = 3300, from Amount_total. Without tax it is
        ' 1000 + 2000 = 3000, from Amount_total_at. Excluding a2 and stopping at 3/11 leaves a1's
        ' 1000.
        Assert.Equal(3300D, AccountManager.GetAccountTotal(Enums.TaxKbn.Including, p, 0))
        Assert.Equal(3000D, AccountManager.GetAccountTotal(Enums.TaxKbn.NotIncluding, p, 0))
        Assert.Equal(1000D, AccountManager.GetAccountTotal(Enums.TaxKbn.NotIncluding, p, 0, a2.Account_id, New Date(2232, 3, 11)))

        ' Counts this patient's accounts paid on one day: 2 on 3/10, or 1 once a1 is excluded.
        Assert.Equal(2, AccountManager.CountByPayDate(0, p, New Date(2232, 3, 10)))
        Assert.Equal(1, AccountManager.CountByPayDate(a1.Account_id, p, New Date(2232, 3, 10)))
        ' CountByDate is not limited to one patient, so this exact count holds only while no other
        ' test writes accounts dated March 2232.
        Assert.Equal(3, AccountManager.CountByDate(New Date(2232, 3, 10), New Date(2232, 3, 20)))
        ' The month is passed as yyyy/MM text. Malformed text such as 2232-13 must raise
        ' ArgumentException.
        Assert.Contains(p, AccountManager.GetPatientByPayMonthly("2232/03", 0))
        Assert.Equal({p}, AccountManager.GetPatientByPayMonthly("2232/03", 230012).ToArray())
        Assert.Throws(Of ArgumentException)(Function() AccountManager.GetPatientByPayMonthly("2232-13", 0))
    End Sub

    <Fact>
    Public Sub AccountLinesAreStoredListedAndFoundByReservationLine()
        ' NewPatient comes from DbTest. The account lookup below returns this patient's full name
        ' as the two parts joined by a space.
        Dim patient As Integer = NewPatient("Ledger", "Taro")
        Dim a As Business.Account = NewAccount(patient, New Date(2232, 4, 1), "10:00")
        Dim goods As Business.Account_line = NewLine(a, Enums.AccountItemKbn.Goods)
        Dim treat As Business.Account_line = NewLine(a, Enums.AccountItemKbn.Treatment)
        treat.Reservation_line_id = 230100
        treat.Quantity = 1.5D
        Account_lineManager.Update(treat)

        Dim read As Business.Account_line = Account_lineManager.GetByPrimaryKey(treat.Account_line_id)
        Assert.Equal(1.5D, read.Quantity)
        ' The two lines of the account come back in ascending line id order, so the goods line is
        ' first.
        Assert.Equal({goods.Account_line_id, treat.Account_line_id}, Account_lineManager.GetByAccountId(a.Account_id).Select(Function(x) x.Account_line_id).ToArray())
        Assert.Equal(Enums.AccountItemKbn.Goods, Account_lineManager.GetByAccountIdDetail(a.Account_id)(0).Account_item_kbn)

        Dim patient_id As Integer = 0
        Dim full_name As String = Nothing
        ' The result reports whether the line was found. The patient id and full name come back
        ' through the two variables declared above.
        Assert.True(AccountManager.GetByLineId(treat.Account_line_id, patient_id, full_name))
        Assert.Equal(patient, patient_id)
        Assert.Equal("Ledger Taro", full_name)

        Assert.Equal(1, Account_lineManager.CountByReservation_line_id(230100))
        Assert.Equal(0, Account_lineManager.CountByReservation_line_id(230100, a.Account_id))
        Account_lineManager.ClearByReservationLineId(230100, New Date(2232, 4, 2), 7)
        Assert.Equal(0, Account_lineManager.CountByReservation_line_id(230100))

        Account_lineManager.Delete(goods.Account_line_id)
        Assert.Null(Account_lineManager.GetByPrimaryKey(goods.Account_line_id))
    End Sub

    <Fact>
    Public Sub CourseBalanceAndCourseAccountOfAccountLines()
        ' Only the lines of course 230200 are removed, not patient 230004's accounts. Those
        ' accounts therefore accumulate over runs, while the course figures below see only this
        ' run's two lines.
        Dim course As Integer = 230200
        Account_lineManager.DeleteByWhere("course_id = 230200")
        Dim buy As Business.Account = NewAccount(230004, New Date(2232, 5, 1), "10:00", unit:=230013)
        NewLine(buy, Enums.AccountItemKbn.Course, course, Enums.CourseAccountKbn.Account, 30000)
        Dim use As Business.Account = NewAccount(230004, New Date(2232, 5, 8), "10:00")
        Dim used As Business.Account_line = NewLine(use, Enums.AccountItemKbn.Course, course, Enums.CourseAccountKbn.Treatment, -10000)
        used.Treatment_id = 230201
        Account_lineManager.Update(used)

        ' The balance is the sum of signed course balances: 30000 - 10000 = 20000. Excluding the
        ' use account, or stopping at 5/7 before the use on 5/8, leaves 30000.
        Assert.Equal(20000D, Account_lineManager.GetCourseBalance(0, course))
        Assert.Equal(30000D, Account_lineManager.GetCourseBalance(use.Account_id, course))
        Assert.Equal(30000D, Account_lineManager.GetCourseBalance(0, course, New Date(2232, 5, 7)))
        ' The purchasing account is found through its course line of kind Account. An unknown
        ' course gives 0.
        Assert.Equal(buy.Account_id, Account_lineManager.GetAccountIdByCourseAccount(course))
        Assert.Equal(0, Account_lineManager.GetAccountIdByCourseAccount(230299))
        ' The condition must name the column with the account_line prefix, as written here.
        Assert.Equal(2, Account_lineManager.GetCourseCount("account_line.course_id = 230200"))
        ' Unit 0 with treatment 230201 is checked only against this run's account, so lines from
        ' earlier runs do not affect the result.
        Assert.Equal({used.Account_line_id}, Account_lineManager.GetByAccountingUnitTreatment(0, 230201).Where(Function(x) x.Account_id = use.Account_id).Select(Function(x) x.Account_line_id).ToArray())
    End Sub

    <Fact>
    Public Sub AccountViewCountsCourseUseAroundADateAndTime()
        Dim course As Integer = 230300
        Account_lineManager.DeleteByWhere("course_id = 230300")
        Dim p As Integer = 230005
        AccountManager.DeleteByWhere("patient_id = 230005")
        ' Two course lines of kind Treatment on 6/10, at 09:00 and 12:00. An earmarked course line
        ' on 6/12. A plain treatment line on the noon account, which the course counts must
        ' ignore.
        Dim morning As Business.Account = NewAccount(p, New Date(2232, 6, 10), "09:00")
        Dim noon As Business.Account = NewAccount(p, New Date(2232, 6, 10), "12:00")
        Dim later As Business.Account = NewAccount(p, New Date(2232, 6, 12), "09:00")
        NewLine(morning, Enums.AccountItemKbn.Course, course, Enums.CourseAccountKbn.Treatment)
        NewLine(noon, Enums.AccountItemKbn.Course, course, Enums.CourseAccountKbn.Treatment)
        Dim earmark As Business.Account_line = NewLine(later, Enums.AccountItemKbn.Course, course, Enums.CourseAccountKbn.Earmarked)
        Dim treat As Business.Account_line = NewLine(noon, Enums.AccountItemKbn.Treatment)

        ' The treatment-kind course count is 2, or 1 with the noon account excluded. Before 11:00
        ' on 6/10 only the morning line counts. An empty time takes the whole day, giving 2. Kind
        ' Nothing counts all three course lines.
        Assert.Equal(2, Account_viewManager.CountByCourseTreatmentCount(course, 0))
        Assert.Equal(1, Account_viewManager.CountByCourseTreatmentCount(course, noon.Account_id))
        Assert.Equal(1, Account_viewManager.CountByCourseCount(course, 0, Enums.CourseAccountKbn.Treatment, New Date(2232, 6, 10), "11:00"))
        Assert.Equal(2, Account_viewManager.CountByCourseCount(course, 0, Enums.CourseAccountKbn.Treatment, New Date(2232, 6, 10), ""))
        Assert.Equal(3, Account_viewManager.CountByCourseCount(course, 0, Enums.CourseAccountKbn.Nothing))
        ' The future count works the other way. After 11:00 on 6/10 it finds the noon line and the
        ' 6/12 line, giving 2. After the whole of 6/10 only the 6/12 line remains.
        Assert.Equal(2, Account_viewManager.CountByCourseCountFuture(course, 0, New Date(2232, 6, 10), "11:00"))
        Assert.Equal(1, Account_viewManager.CountByCourseCountFuture(course, 0, New Date(2232, 6, 10), ""))
        ' The only earmarked line sits on the later account, so excluding that account leaves no
        ' match.
        Assert.True(Account_viewManager.IsCourseData(course, 0, Enums.CourseAccountKbn.Earmarked))
        Assert.False(Account_viewManager.IsCourseData(course, later.Account_id, Enums.CourseAccountKbn.Earmarked))
        Assert.True(Account_viewManager.IsCourseEarmarked(course))
        Assert.False(Account_viewManager.IsCourseEarmarked(230399))

        ' GetByPatientCourse returns the two course lines dated 6/10. GetByPatientTreatmentDate
        ' returns all three lines of that day, the plain treatment line included. GetByPatient
        ' lists the 6/12 earmarked line last.
        Assert.Equal(2, Account_viewManager.GetByPatientCourse(p, New Date(2232, 6, 10)).Count)
        Assert.Equal(3, Account_viewManager.GetByPatientTreatmentDate(p, New Date(2232, 6, 10)).Count)
        Assert.Equal(2, Account_viewManager.GetByAccountId(noon.Account_id).Count)
        Assert.Equal(noon.Account_id, Account_viewManager.GetByAccountLineId(treat.Account_line_id).Account_id)
        Assert.Equal(earmark.Account_line_id, Account_viewManager.GetByPatient(p, 0).Last().Account_line_id)
    End Sub

    <Fact>
    Public Sub AccountSearchViewsJoinPatientAccountAndLine()
        ' Builds two-level hierarchies, body > massage and care > oil, plus a staff member with
        ' Position_id 2. The views can then be checked for parent names and for the second staff
        ' member's position.
        Dim patient As Integer = NewPatient("Search", "Taro")
        Dim a As Business.Account = NewAccount(patient, New Date(2232, 7, 1), "10:00")
        Dim body As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Treatment_name = "body"}
        TreatmentManager.Insert(body)
        Dim massage As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Parent_treatment_id = body.Treatment_id, .Treatment_name = "massage"}
        TreatmentManager.Insert(massage)
        Dim care As New Business.Goods With {.Goods_id = GoodsManager.GetNewID(), .Goods_name = "care"}
        GoodsManager.Insert(care)
        Dim oil As New Business.Goods With {.Goods_id = GoodsManager.GetNewID(), .Parent_goods_id = care.Goods_id, .Goods_name = "oil"}
        GoodsManager.Insert(oil)
        Dim second As New Business.Staff With {.Staff_id = StaffManager.GetNewID(), .Staff_name = "second", .Position_id = 2}
        StaffManager.Insert(second)
        Dim l As Business.Account_line = NewLine(a, Enums.AccountItemKbn.Treatment)
        l.Treatment_id = massage.Treatment_id
        l.Goods_id = oil.Goods_id
        l.Staff2_id = second.Staff_id
        Account_lineManager.Update(l)
        ' The view row is wrapped in its business class to read Position2_id, which must equal
        ' Staff2's Position_id of 2.
        Dim analysis As Schema.Account_analysis_viewTable = Account_analysis_viewManager.GetTableByWhere("account_line_id = " & l.Account_line_id)
        Assert.Equal(2, New Business.Account_analysis_view(analysis.Rows.Cast(Of Schema.Account_analysis_viewRow).Single()).Position2_id)

        ' The prefixes al. here and c. below are the aliases each manager's query expects in its
        ' condition. In these views a treatment or goods name joins the parent and child names
        ' with a space.
        Dim found = Account_search_and_Account_line_search_viewManager.GetByWhere("al.account_line_id = " & l.Account_line_id).Single()
        Assert.Equal(patient, found.Patient_id)
        Assert.Equal("Search Taro", found.Patient_name)
        Assert.Equal("10:00", found.Pay_time)
        Assert.Equal("body massage", found.Treatment_name)
        Dim tree = Account_search_and_Account_line_search_viewManager.GetBySearchDataByTreatmentHierarchy("al.account_line_id = " & l.Account_line_id).Single()
        Assert.Equal({"body", "massage", "care", "oil"}, {tree.Treatment_p1_name, tree.Treatment_p2_name, tree.Goods_p1_name, tree.Goods_p2_name})

        Assert.Equal("Search Taro", Account_search_viewManager.GetByPrimaryKey(a.Account_id).Patient_name)
        Assert.Equal("care oil", Account_line_search_viewManager.GetByWhere("account_line_id = " & l.Account_line_id).Single().Goods_name)
        Dim line = Account_line_search_viewManager.GetBySearchDataByTreatmentHierarchy("c.account_line_id = " & l.Account_line_id).Single()
        Assert.Equal({"body", "massage", "care", "oil"}, {line.Treatment_p1_name, line.Treatment_p2_name, line.Goods_p1_name, line.Goods_p2_name})
        ' This test inserted treatments, so the Treatment domain is invalidated in Cache before
        ' other tests run.
        Cache.Invalidate(Domains.Treatment)
    End Sub

    <Fact>
    Public Sub AccountAndPointHistoryAreListedTogether()
        Dim p As Integer = 230006
        AccountManager.DeleteByWhere("patient_id = 230006")
        Point_historyManager.DeleteByWhere("patient_id = 230006")
        Dim a As Business.Account = NewAccount(p, New Date(2232, 7, 5), "10:00")
        NewLine(a, Enums.AccountItemKbn.Treatment)
        ' One account and one point history for the same patient. Ordering by data_kbn puts the
        ' account first in both combined views, and Data_id carries each record's own id.
        Dim h As New Business.Point_history With {.Point_history_id = Point_historyManager.GetNewID(), .Patient_id = p, .Point_kbn = Enums.PointKbn.Regulation,
            .Point_date = New Date(2232, 7, 6), .Point_time = "11:00", .Point_regulation = 50, .Point_all = 50}
        Point_historyManager.Insert(h)

        Dim both = Account_pointhistory_viewManager.GetByWhere("patient_id = 230006 ORDER BY data_kbn")
        Assert.Equal({a.Account_id, h.Point_history_id}, both.Select(Function(x) x.Data_id).ToArray())
        Assert.Equal(50D, both(1).Point_all)
        Dim lines = Accountline_pointhistory_viewManager.GetByWhere("patient_id = 230006 ORDER BY data_kbn")
        Assert.Equal({a.Account_id, h.Point_history_id}, lines.Select(Function(x) x.Data_id).ToArray())
    End Sub

    <Fact>
    Public Sub AccountTotalViewAddsBookedTreatmentPrices()
        Dim day As New Date(2232, 8, 1)
        ' The unit id is fresh from GetNewID and never inserted as a unit, so Single can only
        ' match this run's account.
        Dim unit As Integer = Accounting_unitManager.GetNewID()
        Dim a As Business.Account = NewAccount(230007, day, "10:00", unit:=unit)
        a.Amount_total_true = 5000
        AccountManager.Update(a)
        Dim t As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Treatment_name = "peel", .Price = 800, .Accounting_unit_id = unit}
        TreatmentManager.Insert(t)
        Dim r As New Business.Reservation With {.Reservation_id = ReservationManager.GetNewID(), .Patient_id = 230007, .Reservation_date = day}
        ReservationManager.Insert(r)
        ' Two reservation lines book the 800 treatment, one of them cancelled. The expected
        ' Reservation_price_true of 800, not 1600, shows that cancelled lines are left out.
        For Each cancel As Boolean In {False, True}
            Reservation_lineManager.Insert(New Business.Reservation_line With {.Reservation_line_id = Reservation_lineManager.GetNewID(),
                .Reservation_id = r.Reservation_id, .Reservation_date = day, .Treatment_id = t.Treatment_id, .Cancel_flag = cancel})
        Next

        Dim total = Account_total_viewManager.GetByWhere("accounting_unit_id = " & unit).Single()
        Assert.Equal(day, total.Pay_date)
        Assert.Equal(5000D, total.Amount_total_true)
        Assert.Equal(800D, total.Reservation_price_true)
        Cache.Invalidate(Domains.Treatment)
    End Sub

    <Fact>
    Public Sub AccountingUnitsAndSalesTargets()
        Dim day As New Date(2232, 9, 1)
        ' unit expires on the test day and gone the day before. So on that day an expiry equal to
        ' the day still counts as valid, and gone does not.
        Dim unit As New Business.Accounting_unit With {.Accounting_unit_id = Accounting_unitManager.GetNewID(), .Accounting_unit_name = "beauty", .Seq = 230400, .Sales_target = 700000, .Expire_date = day}
        Dim gone As New Business.Accounting_unit With {.Accounting_unit_id = Accounting_unitManager.GetNewID(), .Accounting_unit_name = "closed", .Seq = 230401, .Sales_target = 100, .Expire_date = day.AddDays(-1)}
        Accounting_unitManager.Insert(unit)
        Accounting_unitManager.Insert(gone)
        ' Read before the updates. Raising unit from 700000 to 900000 adds 200000. gone's change
        ' to 5000 adds nothing because gone is not valid on that day.
        Dim before As Long = Accounting_unitManager.GetSumSalesTarget(day)
        Dim read As Business.Accounting_unit = Accounting_unitManager.GetByPrimaryKey(unit.Accounting_unit_id)
        read.Short_name = "bty"
        read.Sales_target = 900000
        Accounting_unitManager.Update(read)
        gone.Sales_target = 5000
        Accounting_unitManager.Update(gone)
        Assert.Equal("bty", Accounting_unitManager.GetByPrimaryKey(unit.Accounting_unit_id).Short_name)
        Dim valid = Accounting_unitManager.GetValidAll(day).Select(Function(x) x.Accounting_unit_id).ToList()
        Assert.Contains(unit.Accounting_unit_id, valid)
        Assert.DoesNotContain(gone.Accounting_unit_id, valid)
        Assert.Equal(before + 200000, Accounting_unitManager.GetSumSalesTarget(day))
        ' The next sequence number must exceed the largest one inserted here, 230401.
        Assert.True(Accounting_unitManager.GetNewSEQ() > 230401)

        Sales_targetManager.DeleteByWhere("month = '2232/09'")
        ' 1000000 goes to unit and 250000 to gone. Both share the month 2232/09, whose earlier
        ' rows were deleted above.
        For Each amount As Decimal In {1000000D, 250000D}
            Dim target As New Business.Sales_target With {.Sales_target_id = Sales_targetManager.GetNewID(), .Month = "2232/09", .Sales_target_amount = amount,
                .Accounting_unit_id = If(amount > 500000D, unit.Accounting_unit_id, gone.Accounting_unit_id), .Reservation_amount_day31 = 9}
            Sales_targetManager.Insert(target)
        Next
        ' 1000000 + 250000 = 1250000 for the month. Filtering by gone's id, passed as text, gives
        ' 250000. A month with no targets gives 0.
        Assert.Equal(1250000L, Sales_targetManager.GetSumSalesTarget("2232/09"))
        Assert.Equal(250000L, Sales_targetManager.GetSumSalesTarget("2232/09", gone.Accounting_unit_id.ToString()))
        Assert.Equal(0L, Sales_targetManager.GetSumSalesTarget("2232/10"))
        Dim saved = Sales_targetManager.GetByWhere("month = '2232/09'")
        Assert.Equal(9D, saved(0).Reservation_amount_day31)
        Accounting_unitManager.Delete(gone.Accounting_unit_id)
        Assert.Null(Accounting_unitManager.GetByPrimaryKey(gone.Accounting_unit_id))
        ' Accounting units were inserted and deleted, so their Cache domain is invalidated.
        Cache.Invalidate(Domains.Accounting_unit)
    End Sub

    <Fact>
    Public Sub DailyAccountSheetIsStoredReadUpdatedAndDeleted()
        Dim sheet As New Business.AccountDayly
        ' Patient_no is this record's primary key and comes from GetNewID.
        sheet.Patient_no = AccountDaylyManager.GetNewID()
        sheet.Examination_date = New Date(2232, 10, 1)
        sheet.Account_time = "10:00"
        sheet.Amount_total = 3300
        sheet.Remarks = "day"
        AccountDaylyManager.Insert(sheet)

        Dim read As Business.AccountDayly = AccountDaylyManager.GetByPrimaryKey(sheet.Patient_no)
        Assert.Equal(3300, read.Amount_total)
        read.Amount_cash = 3300
        AccountDaylyManager.Update(read)
        Assert.Equal(3300, AccountDaylyManager.GetByWhere("patient_no = " & sheet.Patient_no).Single().Amount_cash)
        AccountDaylyManager.Delete(sheet.Patient_no)
        Assert.Null(AccountDaylyManager.GetByPrimaryKey(sheet.Patient_no))
    End Sub

    <Fact>
    Public Sub InsuranceAccountViewTotalsUpToADay()
        Dim p As Integer = 230008
        Account_insuranceManager.DeleteByWhere("patient_id = 230008")
        ' Three insurance rows for one patient. The 11/2 row is Deleted, and its 9999 amounts must
        ' never appear in any figure.
        Dim rows = {New With {.Day = New Date(2232, 11, 1), .NoDemand = 1000D, .Recovery = 300D, .Outstanding = 500D, .OutRecovery = 200D, .Burden = 700D, .State = Enums.DataState.Fixed},
                    New With {.Day = New Date(2232, 11, 5), .NoDemand = 400D, .Recovery = 0D, .Outstanding = 100D, .OutRecovery = 0D, .Burden = 300D, .State = Enums.DataState.Fixed},
                    New With {.Day = New Date(2232, 11, 2), .NoDemand = 9999D, .Recovery = 0D, .Outstanding = 9999D, .OutRecovery = 0D, .Burden = 9999D, .State = Enums.DataState.Deleted}}
        Dim ids As New List(Of Integer)
        For Each r In rows
            Dim ai As New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Patient_id = p, .Examination_date = r.Day,
                .No_demand_amount = r.NoDemand, .No_demand_recovery = r.Recovery, .Outstanding_amount = r.Outstanding, .Outstanding_recovery = r.OutRecovery,
                .Burden_amount = r.Burden, .Division_receipt_sum_id = 230500 + ids.Count, .Data_state = r.State}
            Account_insuranceManager.Insert(ai)
            ids.Add(ai.Account_insurance_id)
        Next

        ' Counts non-deleted rows strictly before the date: 1 before 11/5, and 2 before 11/6.
        Assert.Equal(1, Account_insurance_viewManager.CountByPreviousDate(p, New Date(2232, 11, 5)))
        Assert.Equal(2, Account_insurance_viewManager.CountByPreviousDate(p, New Date(2232, 11, 6)))
        ' These fit No_demand_amount minus No_demand_recovery, summed through the date inclusive:
        ' (1000 - 300) + (400 - 0) = 1100. Excluding the 11/5 row, or stopping at 11/4, leaves
        ' 700.
        Assert.Equal(1100D, Account_insurance_viewManager.GetByTotalDifferenceAmount(p, New Date(2232, 11, 5)))
        Assert.Equal(700D, Account_insurance_viewManager.GetByTotalDifferenceAmount(p, New Date(2232, 11, 5), ids(1)))
        Assert.Equal(700D, Account_insurance_viewManager.GetByTotalDifferenceAmount(p, New Date(2232, 11, 4)))
        ' Outstanding_amount minus Outstanding_recovery through 11/5: (500 - 200) + (100 - 0) =
        ' 400.
        Assert.Equal(400D, Account_insurance_viewManager.GetByTotalOutstandingAmount(p, New Date(2232, 11, 5)))
        ' 230501 belongs to the second row. 230502 belongs to the deleted row, so that lookup
        ' yields Nothing.
        Assert.Equal(ids(1), Account_insurance_viewManager.GetByReceiptSumID(230501).Account_insurance_id)
        Assert.Null(Account_insurance_viewManager.GetByReceiptSumID(230502))
        Assert.Equal({700D, 300D}, Account_insurance_viewManager.GetBurderAmount("patient_id = 230008 AND data_state <> 9 ORDER BY examination_date").Select(Function(x) x.Burden_amount).ToArray())
    End Sub

    <Fact>
    Public Sub AccountListRowsAreWrittenAndListed()
        Account_listManager.DeleteByWhere("patient_no = 230009")
        ' Rows are inserted with seq 2 first. The listing below must still come back item1 then
        ' item2.
        For seq As Integer = 2 To 1 Step -1
            Account_listManager.Insert(New Business.Account_list With {.Patient_no = 230009, .Examination_date = New Date(2232, 12, 1), .Seq = seq,
                .Item_name = "item" & seq, .Amount = 1000 * seq})
        Next
        Dim listed = Account_listManager.GetAll().Where(Function(x) x.Patient_no = 230009).ToList()
        Assert.Equal({"item1", "item2"}, listed.Select(Function(x) x.Item_name).ToArray())
        Assert.Equal(2000, listed(1).Amount)
        listed(0).Item_name = "item1b"
        Account_listManager.Update(listed(0))
        Assert.Equal({"item1b", "item2"}, Account_listManager.GetByWhere("patient_no = 230009 ORDER BY seq").Select(Function(x) x.Item_name).ToArray())
        ' Deleting only seq 1 must leave exactly the seq 2 row for this patient.
        Account_listManager.DeleteByWhere("patient_no = 230009 AND seq = 1")
        Assert.Equal(1, Account_listManager.CountByWhere("patient_no = 230009"))
    End Sub

    <Fact>
    Public Sub InsuranceAccountByReceiptSumKeepsFractionalAmounts()
        Account_insuranceManager.DeleteByWhere("patient_id = 230009")
        ' The fractional amounts 700.5 and 0.4 must come back exactly, both through the table
        ' manager and through the view.
        Dim ai As New Business.Account_insurance With {.Account_insurance_id = Account_insuranceManager.GetNewID(), .Patient_id = 230009,
            .Examination_date = New Date(2232, 11, 7), .Burden_amount = 700.5D, .Cash_amount = 0.4D, .Division_receipt_sum_id = 230510}
        Account_insuranceManager.Insert(ai)
        Dim read As Business.Account_insurance = Account_insuranceManager.GetByReceiptSumID(230510)
        Assert.Equal(700.5D, read.Burden_amount)
        Assert.Equal(0.4D, read.Cash_amount)
        Assert.Equal(700.5D, Account_insurance_viewManager.GetByReceiptSumID(230510).Burden_amount)
    End Sub

    <Fact>
    Public Sub SalesTargetsSumPastTheIntegerRange()
        Sales_targetManager.DeleteByWhere("month = '2232/11'")
        ' 2000000000 + 500000000 = 2500000000, which exceeds Integer.MaxValue (2147483647). The
        ' sum must therefore be carried and returned as Long.
        For Each amount As Decimal In {2000000000D, 500000000D}
            Sales_targetManager.Insert(New Business.Sales_target With {.Sales_target_id = Sales_targetManager.GetNewID(), .Month = "2232/11", .Sales_target_amount = amount})
        Next
        Assert.Equal(2500000000L, Sales_targetManager.GetSumSalesTarget("2232/11"))
    End Sub

End Class
