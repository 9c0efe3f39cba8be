''' <summary>
''' Common.Utility: SQL literals read back from PostgreSQL, ages, the point expiry shown to the
''' patient, domain names, descriptions and the Manager of a type.
''' </summary>
Public Class UtilityTests
    Inherits DbTest

    ''' <summary>
    ''' The rule of the points master in force on this one day (years no other test uses).
    ''' </summary>
    Private Shared Sub UsePointsRule(ByVal day As Date, ByVal kbn As Enums.ExpireKbn, ByVal months As Integer)
        ' Rules covering the day are deleted first so the new one-day rule is the one in force;
        ' each test uses its own day in 2191.
        PointsManager.DeleteByWhere(String.Format("start_date <= {0} AND end_date >= {0}", Utility.ToSqlValue(day)))
        PointsManager.Insert(New Business.Points With {.Points_id = PointsManager.GetNewID(), .Start_date = day, .End_date = day, .Expire_kbn = kbn, .Expire_month = months})
    End Sub

    Private Shared Function Points(ByVal patientId As Integer, ByVal day As Date, ByVal kbn As Enums.PointKbn, ByVal added As Decimal) As Business.Point_history
        ' Cash and total points both take the added amount.
        Return New Business.Point_history With {.Patient_id = patientId, .Point_kbn = kbn, .Point_date = day, .Point_time = "10:00", .Point_cash = added, .Point_all = added}
    End Function

    Private Shared Sub AddCommonPoints(ByVal patientId As Integer, ByVal day As Date, Optional ByVal kbn As Enums.PointKbn = Enums.PointKbn.Account)
        ' Expire entries carry 0 points, other kinds 10.
        Dim history As Business.Point_history = Points(patientId, day, kbn, If(kbn = Enums.PointKbn.Expire, 0D, 10D))
        history.Point_history_id = Point_history_commonManager.GetNewID()
        ' Common history is what GetDispPointExpireDate reads when its third argument is True;
        ' AddPoints below writes the history read with False.
        Point_history_commonManager.Insert(history)
    End Sub

    Private Shared Sub AddPoints(ByVal patientId As Integer, ByVal day As Date)
        Dim history As Business.Point_history = Points(patientId, day, Enums.PointKbn.Account, 10)
        history.Point_history_id = Point_historyManager.GetNewID()
        Point_historyManager.Insert(history)
    End Sub

    <Fact>
    Public Sub SqlLiteralsRoundTripThroughPostgres()
        Dim moment As New Date(2026, 3, 5, 9, 5, 7, 40)
        ' Values cover a quote and backslashes in text, a time with milliseconds, Date.MinValue,
        ' both Booleans, Nothing, DBNull, a decimal and an enum.
        Dim values() As Object = {"it's C:\dir\", moment, #3/5/2026#, Date.MinValue, True, False, Nothing, DBNull.Value, 12.5D, Enums.DataState.Deleted}
        ' The casts give PostgreSQL a type for each literal, including the nulls.
        Dim sql As String = String.Format("SELECT {0} AS str, {1}::timestamp AS moment, {2}::timestamp AS day_only, {3}::timestamp AS min_date, {4}::smallint AS yes_flag," &
            " {5}::smallint AS no_flag, {6}::integer AS nothing_value, {7}::text AS dbnull_value, {8} AS amount, {9} AS state", values.Select(Function(v) Utility.ToSqlValue(v)).ToArray())
        Dim row As DataRow = DataHandler.GetDataTable(sql).Rows(0)

        Assert.Equal("it's C:\dir\", Utility.NullToString(row("str")))
        ' The milliseconds survive the round trip.
        Assert.Equal(moment, Utility.NullToDate(row("moment")))
        Assert.Equal(#3/5/2026#, Utility.NullToDateTime(row("day_only")))
        Assert.Equal(Date.MinValue, Utility.NullToDate(row("min_date")))
        ' Booleans read back from smallint, and a null reads as False.
        Assert.Equal({True, False, False}, {Utility.NullToBool(row("yes_flag")), Utility.NullToBool(row("no_flag")), Utility.NullToBool(row("nothing_value"))})
        Assert.Equal(0, Utility.NullToZero(row("nothing_value")))
        Assert.Equal("", Utility.NullToString(row("dbnull_value")))
        Assert.Equal(12.5D, Utility.NullToZeroD(row("amount")))
        ' The enum is written as its number: Deleted reads back as 9.
        Assert.Equal(9, Utility.NullToZero(row("state")))
    End Sub

    <Fact>
    Public Sub AgeCountsWholeYearsUpToTheDate()
        ' The birthday must be reached: one day short gives 39, the birthday itself 40.
        Assert.Equal(39, Utility.GetAge(#4/2/1980#, #4/1/2020#))
        Assert.Equal(40, Utility.GetAge(#4/1/1980#, #4/1/2020#))
        Assert.Equal(0, Utility.GetAge(#12/31/2019#, #1/1/2020#))
        ' A 29 February birth counts the year complete on 28 February of a non-leap year.
        Assert.Equal(3, Utility.GetAge(#2/29/2016#, #2/28/2019#))
        ' A birth after the date gives 0.
        Assert.Equal(0, Utility.GetAge(#1/1/2030#, #1/1/2020#))
        ' 1120 years comes back as 999.
        Assert.Equal(999, Utility.GetAge(#1/1/0900#, #1/1/2020#))
        ' Nothing for the date means today.
        Assert.Equal(Today.Year - 1980 - If(Today < New Date(Today.Year, 4, 1), 1, 0), Utility.GetAge(#4/1/1980#, Nothing))
    End Sub

    <Fact>
    Public Sub PointExpiryFollowsTheRuleOfTheReferenceDate()
        UsePointsRule(#1/10/2191#, Enums.ExpireKbn.Unlimited, 0)
        ' Unlimited shows its fixed text for a new patient id with no points.
        Assert.Equal("無期限", Utility.GetDispPointExpireDate(PatientManager.GetNewID(), #1/10/2191#, False))
        UsePointsRule(#1/11/2191#, Enums.ExpireKbn.Start, 1)
        Dim started As Integer = PatientManager.GetNewID()
        AddCommonPoints(started, #1/5/2191#)
        AddPoints(started, #1/5/2191#)
        ' The Start rule gives an empty display from both histories, even with points before the
        ' date.
        Assert.Equal("", Utility.GetDispPointExpireDate(started, #1/11/2191#, True))
        Assert.Equal("", Utility.GetDispPointExpireDate(started, #1/11/2191#, False))
    End Sub

    <Fact>
    Public Sub PointExpiryCountsMonthsFromTheFirstPointsAfterTheLastExpiry()
        Dim day As Date = #2/10/2191#
        UsePointsRule(day, Enums.ExpireKbn.LastPointMonth, 1)
        Dim id As Integer = PatientManager.GetNewID()
        ' Without points there is nothing to count from, so both displays are empty.
        Assert.Equal("", Utility.GetDispPointExpireDate(id, day, True))
        Assert.Equal("", Utility.GetDispPointExpireDate(id, day, False))
        AddCommonPoints(id, #12/20/2190#)
        ' The expiry entry on 31 December cuts off the earlier points; the first common points
        ' after it are on 31 January.
        AddCommonPoints(id, #12/31/2190#, Enums.PointKbn.Expire)
        AddCommonPoints(id, #1/31/2191#)
        AddPoints(id, #1/15/2191#)
        ' 31 January plus one month clamps to 28 February 2191; the other history starts from 15
        ' January, giving 15 February.
        Assert.Equal("2191/02/28", Utility.GetDispPointExpireDate(id, day, True))
        Assert.Equal("2191/02/15", Utility.GetDispPointExpireDate(id, day, False))
    End Sub

    <Fact>
    Public Sub PointExpiryCountsMonthsFromTheLastPoints()
        Dim day As Date = #3/10/2191#
        UsePointsRule(day, Enums.ExpireKbn.FinalVisitMonth, 1)
        Dim id As Integer = PatientManager.GetNewID()
        Assert.Equal("", Utility.GetDispPointExpireDate(id, day, True))
        AddCommonPoints(id, #1/20/2191#)
        AddCommonPoints(id, #3/1/2191#)
        AddCommonPoints(id, #3/20/2191#)
        AddPoints(id, #2/5/2191#)
        AddPoints(id, #3/11/2191#)
        ' Last points on or before 10 March count: common 1 March gives 1 April, skipping 20
        ' March; the other history skips 11 March and uses 5 February, giving 5 March.
        Assert.Equal("2191/04/01", Utility.GetDispPointExpireDate(id, day, True))
        Assert.Equal("2191/03/05", Utility.GetDispPointExpireDate(id, day, False))
    End Sub

    <Fact>
    Public Sub PointExpiryCountsMonthsFromTheLastVisitOrPayment()
        Dim day As Date = #4/10/2191#
        UsePointsRule(day, Enums.ExpireKbn.AccountDateMonth, 2)
        Dim id As Integer = PatientManager.GetNewID()
        Assert.Equal("", Utility.GetDispPointExpireDate(id, day, True))
        Assert.Equal("", Utility.GetDispPointExpireDate(id, day, False))
        ' Visits and payments both fall on 10 April, the reference day, while those on 11 April
        ' come after it.
        For Each visit As Date In {#4/1/2191#, #4/10/2191#, #4/11/2191#}
            Visit_history_commonManager.Insert(New Business.Visit_history_common With {.Visit_history_id = Visit_history_commonManager.GetNewID(), .Patient_id = id, .Visit_date = visit, .Visit_time = "10:00"})
        Next
        For Each paid As Date In {#4/3/2191#, #4/10/2191#, #4/11/2191#}
            DataHandler.Insert(String.Format("INSERT INTO account (account_id, patient_id, pay_date, pay_time, insurance_kbn, data_state) VALUES ({0}, {1}, {2}, '18:00', {3}, 0)",
                AccountManager.GetNewID(), id, Utility.ToSqlValue(paid), Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
        Next
        ' The latest visit or payment not after 10 April is 10 April itself; plus two months gives
        ' 10 June, the same from both flags.
        Assert.Equal("2191/06/10", Utility.GetDispPointExpireDate(id, day, True))
        Assert.Equal("2191/06/10", Utility.GetDispPointExpireDate(id, day, False))
    End Sub

    <Fact>
    Public Sub DomainNamesAreGivenForTheListedDomainsAndEmptyForOthers()
        ' Clinic is not among the named domains and gives an empty string.
        Assert.Equal({"staff", "exinfo_items", "exinfo_options", "exinfo_values", "JyukyuNo_City", ""},
            {Utility.GetDomainName(Domains.Staff), Utility.GetDomainName(Domains.ExInfoItems), Utility.GetDomainName(Domains.ExInfoOptions),
             Utility.GetDomainName(Domains.ExInfoValues), Utility.GetDomainName(Domains.JyukyuNo_City), Utility.GetDomainName(Domains.Clinic)})
        ' Japanese names are given for fewer domains: ExInfoItems and Clinic give empty strings.
        Assert.Equal({"スタッフ", "受給者番号マスタ", "", ""},
            {Utility.GetDomainJpName(Domains.Staff), Utility.GetDomainJpName(Domains.JyukyuNo_City), Utility.GetDomainJpName(Domains.ExInfoItems), Utility.GetDomainJpName(Domains.Clinic)})
    End Sub

    <Fact>
    Public Sub DescriptionsComeFromTheDescriptionAttributeElseTheNameOrEmpty()
        Assert.Equal("削除", Utility.GetEnumDescription(Enums.DataState.Deleted))
        ' Without a Description attribute the member name is returned.
        Assert.Equal("Success", Utility.GetEnumDescription(Enums.DataLayerResult.Success))
        ' An undefined value throws NullReferenceException rather than returning empty.
        Assert.Throws(Of NullReferenceException)(Function() Utility.GetEnumDescription(CType(99, Enums.DataState)))

        Dim item As New Models.Item7_15(1, 1, 1, "item", "item")
        Assert.Equal("A1", Utility.GetPropertyDescription(item, "Option2"))
        ' A property without the attribute gives empty; an unknown name throws.
        Assert.Equal("", Utility.GetPropertyDescription(item, "TemplateId"))
        Assert.Throws(Of NullReferenceException)(Function() Utility.GetPropertyDescription(item, "NoSuchOption"))
    End Sub

    <Fact>
    Public Sub ManagerTypeIsTheManagerNamedAfterTheTypeOrTable()
        Assert.Equal(GetType(PointsManager), Utility.ManagerType(GetType(Business.Points)))
        ' Lookup also works by table name as text; an unknown name gives Nothing.
        Assert.Equal(GetType(PatientManager), Utility.ManagerType("Patient"))
        Assert.Null(Utility.ManagerType("NoSuchTable"))
    End Sub

    <Fact>
    Public Sub NumericTextAndABackslashCharConvert()
        ' Text numbers are parsed with thousands separators, and 1.5 comes back as 2.
        Assert.Equal({2, 1000}, {Utility.NullToZero("1.5"), Utility.NullToZero("1,000")})
        ' A single backslash character also round-trips through its SQL literal.
        Dim row As DataRow = DataHandler.GetDataTable("SELECT " & Utility.ToSqlValue("\"c) & "::text AS ch").Rows(0)
        Assert.Equal("\", Utility.NullToString(row("ch")))
        Assert.Equal("腫瘍マーカーの包括項目", Utility.GetEnumDescription(HoukatutaisyoKensa.HoukatutaisyoKensa04))
    End Sub

End Class
