''' <summary>
''' The treatment menu (a tree kept in order by seq) and the clinic's masters, stored and read
''' through their Managers.
''' </summary>
Public Class MasterTests
    Inherits DbTest

    ''' <summary>
    ''' AddTreatment inserts a treatment with Data_state Fixed under the given parent; the tests
    ''' pass 0 as the parent for top-level menus, and an omitted expire leaves the default Date.
    ''' </summary>
    Private Shared Function AddTreatment(ByVal parent As Integer, ByVal name As String, ByVal seq As Integer, Optional ByVal expire As Date = Nothing, Optional ByVal category As Integer = 0) As Business.Treatment
        Dim t As New Business.Treatment
        t.Treatment_id = TreatmentManager.GetNewID()
        t.Parent_treatment_id = parent
        t.Treatment_name = name
        t.Seq = seq
        t.Expire_date = expire
        t.Treatment_category_id = category
        t.Data_state = Enums.DataState.Fixed
        TreatmentManager.Insert(t)
        Return t
    End Function

    ''' <summary>
    ''' Ids filters a shared list down to this test's own treatments while keeping the list's order,
    ''' so rows from other tests do not affect the order comparisons.
    ''' </summary>
    Private Shared Function Ids(ByVal list As List(Of Business.Treatment), ByVal mine As Business.Treatment()) As Integer()
        Dim wanted = mine.Select(Function(t) t.Treatment_id).ToList()
        Return list.Where(Function(t) wanted.Contains(t.Treatment_id)).Select(Function(t) t.Treatment_id).ToArray()
    End Function

    <Fact>
    Public Sub TreatmentInsertRenumbersSiblingsAndTreeListsDepthFirst()
        ' The root is built without AddTreatment so that Price and Treatment_type can be set; the
        ' decimal 1080.5 must round-trip exactly.
        Dim root As New Business.Treatment
        root.Treatment_id = TreatmentManager.GetNewID()
        root.Treatment_name = "T3 root"
        root.Price = 1080.5D
        root.Treatment_type = TreatmentType.TypeVideo
        TreatmentManager.Insert(root)
        Dim stored = TreatmentManager.GetByPrimaryKey(root.Treatment_id)
        Assert.Equal("T3 root", stored.Treatment_name)
        Assert.Equal(1080.5D, stored.Price)
        Assert.Equal(TreatmentType.TypeVideo, stored.Treatment_type)
        Dim a = AddTreatment(root.Treatment_id, "A", 1)
        Dim b = AddTreatment(root.Treatment_id, "B", 2)
        Dim c = AddTreatment(root.Treatment_id, "C", 9)
        ' D is added last but with seq 0, so the sibling seqs 0, 1, 2 and 9 sort to D, A, B, C and
        ' become 1, 2, 3, 4.
        Dim d = AddTreatment(root.Treatment_id, "D", 0)
        ' G is the only child of A, so it forms its own sibling set and keeps seq 1.
        Dim g = AddTreatment(a.Treatment_id, "G", 1)

        ' Insert renumbers the siblings 1..n in seq order.
        Assert.Equal({1, 2, 3, 4}, {d, a, b, c}.Select(Function(t) TreatmentManager.GetByPrimaryKey(t.Treatment_id).Seq).ToArray())

        ' Update keeps seq as given; seq 10 sorts after 4 (not as text).
        b.Seq = 10
        TreatmentManager.Update(b)

        ' After the update the siblings are D 1, A 2, C 4, B 10. The subtree lists only root's
        ' descendants, depth first, with each node followed by its children: D, A, G, C, B, with
        ' root's children at Level 1.
        Dim under = TreatmentManager.GetTreeAllByTreatment(root.Treatment_id)
        Assert.Equal({d, a, g, c, b}.Select(Function(t) t.Treatment_id).ToArray(), under.Select(Function(t) t.Treatment_id).ToArray())
        Assert.Equal({1, 1, 2, 1, 1}, under.Select(Function(t) t.Level).ToArray())

        ' In the full tree the root itself is at Level 1, so G, two levels below it, is at Level
        ' 3, one more than in the subtree listing.
        Dim all = TreatmentManager.GetTreeAll()
        Dim mine = {root, a, b, c, d, g}
        Assert.Equal({root, d, a, g, c, b}.Select(Function(t) t.Treatment_id).ToArray(), Ids(all, mine))
        Assert.Equal(3, all.First(Function(t) t.Treatment_id = g.Treatment_id).Level)
    End Sub

    <Fact>
    Public Sub TreeQueriesDropExpiredSubtreesFilterRootsByCategoryAndTrimToTwoLevels()
        ' The two roots get different category ids, so the effect of the category filter can be
        ' seen.
        Dim category = 300101
        Dim today = Date.Today
        Dim root = AddTreatment(0, "T3 menu", 1, category:=category)
        ' "old" expired yesterday and "last day" expires today; the filtered queries drop the
        ' expired node together with its child but keep the node that expires today.
        Dim expired = AddTreatment(root.Treatment_id, "old", 1, today.AddDays(-1))
        Dim underExpired = AddTreatment(expired.Treatment_id, "old child", 1)
        Dim live = AddTreatment(root.Treatment_id, "last day", 2, today)
        Dim child = AddTreatment(live.Treatment_id, "child", 1)
        Dim grandchild = AddTreatment(child.Treatment_id, "grandchild", 1)
        Dim other = AddTreatment(0, "T3 other menu", 1, category:=category + 1)
        Dim mine = {root, expired, underExpired, live, child, grandchild, other}

        ' Without arguments, GetTreeAll ignores expiry and lists all seven rows.
        Assert.Equal(mine.Length, Ids(TreatmentManager.GetTreeAll(), mine).Length)
        ' With a date and a category, roots of any other category are removed and expired subtrees
        ' are removed whole, which leaves root, live, child and grandchild in depth-first order.
        Assert.Equal({root, live, child, grandchild}.Select(Function(t) t.Treatment_id).ToArray(), Ids(TreatmentManager.GetTreeAll(today, category), mine))
        ' GetTreeAll_M applies the same filters but keeps only two levels, so child and grandchild
        ' drop out.
        Assert.Equal({root, live}.Select(Function(t) t.Treatment_id).ToArray(), Ids(TreatmentManager.GetTreeAll_M(today, category), mine))
        ' With only a date given, there is no category filter, so other, a root of category+1, is
        ' still listed.
        Assert.Contains(other.Treatment_id, Ids(TreatmentManager.GetTreeAll(today), mine))

        ' Only other is updated with the value, yet the result is other followed by the child
        ' added after the update, so the tree's descendants come with it; category 0 filters
        ' nothing here.
        TreatmentManager.UpdateAccounting(other.Treatment_id, 300001 + other.Treatment_id)
        Dim other2 = AddTreatment(other.Treatment_id, "in unit", 1)
        Assert.Equal({other.Treatment_id, other2.Treatment_id}, TreatmentManager.GetTreeAll(Nothing, 0, 300001 + other.Treatment_id).Select(Function(t) t.Treatment_id).ToArray())
    End Sub

    <Fact>
    Public Sub MovingATreatmentClosesTheOldGapAndOpensOneUnderTheNewParent()
        Dim p1 = AddTreatment(0, "T3 P1", 1)
        Dim a = AddTreatment(p1.Treatment_id, "A", 1)
        Dim b = AddTreatment(p1.Treatment_id, "B", 2)
        Dim c = AddTreatment(p1.Treatment_id, "C", 3)
        Dim p2 = AddTreatment(0, "T3 P2", 1)
        Dim x = AddTreatment(p2.Treatment_id, "X", 1)
        Dim y = AddTreatment(p2.Treatment_id, "Y", 2)
        ' Before the move, the cached name is the parent's name and the treatment's name joined by
        ' a space.
        Assert.Equal("T3 P1 B", Cache.GetTreatmentName(b.Treatment_id))

        ' The move is passed as a dictionary whose keys are the parameter names the three
        ' UpdateUse calls read.
        Dim move As New Dictionary(Of String, Object)
        move("oldParent") = p1.Treatment_id
        move("oldSeq") = 2
        move("newParent") = p2.Treatment_id
        move("newSeq") = 2
        move("treament_id") = b.Treatment_id
        move("Update_date") = Date.Now
        move("Update_user_id") = 300001
        ' All three calls run before anything is read back. Together they leave P1 as A 1, C 2 and
        ' P2 as X 1, B 2, Y 3: the gap at B's old seq is closed, and a slot is opened at newSeq
        ' for B.
        TreatmentManager.UpdateUse_old(move)
        TreatmentManager.UpdateUse_new(move)
        TreatmentManager.UpdateUse_self(move)

        Dim left = TreatmentManager.GetTreeAllByTreatment(p1.Treatment_id)
        Assert.Equal({a.Treatment_id, c.Treatment_id}, left.Select(Function(t) t.Treatment_id).ToArray())
        Assert.Equal({1, 2}, left.Select(Function(t) t.Seq).ToArray())
        Dim right = TreatmentManager.GetTreeAllByTreatment(p2.Treatment_id)
        Assert.Equal({x.Treatment_id, b.Treatment_id, y.Treatment_id}, right.Select(Function(t) t.Treatment_id).ToArray())
        Assert.Equal({1, 2, 3}, right.Select(Function(t) t.Seq).ToArray())
        ' The cached name follows B's new parent after the three updates.
        Assert.Equal("T3 P2 B", Cache.GetTreatmentName(b.Treatment_id))
    End Sub

    <Fact>
    Public Sub TreatmentNewSeqIsOnePastTheHighestLiveSeq()
        Dim root = AddTreatment(0, "T3 seq", 1)
        Dim t = AddTreatment(root.Treatment_id, "last", 1)
        ' Seq is pushed 1000 past the next value so that this row is the highest. If the next
        ' value is 57, for example, seq becomes 1057 and GetNewSEQ then returns 1058.
        t.Seq = TreatmentManager.GetNewSEQ() + 1000
        TreatmentManager.Update(t)
        Assert.Equal(t.Seq + 1, TreatmentManager.GetNewSEQ())
        ' Once the row is deleted logically, it no longer counts toward GetNewSEQ, and
        ' GetByPrimaryKey returns Nothing for it.
        t.Data_state = Enums.DataState.Deleted
        TreatmentManager.Update(t)
        Assert.True(TreatmentManager.GetNewSEQ() <= t.Seq)
        Assert.Null(TreatmentManager.GetByPrimaryKey(t.Treatment_id))
    End Sub

    <Fact>
    Public Sub TheFirstEntryOfAMasterWithNoLiveRowsIsNumberedOne()
        ' Every row whose data_state is not 9 is removed, and GetNewSEQ over what is left then
        ' starts at 1.
        SalerManager.DeleteByWhere("data_state <> 9")
        Assert.Equal(1, SalerManager.GetNewSEQ())
    End Sub

    <Fact>
    Public Sub TreatmentRoomsListJoinGpcodeNamesAndAreDroppedTogether()
        Dim treatment = AddTreatment(0, "T3 rooms", 1)
        Dim names As New List(Of String)
        ' Each name becomes an exam-room Gpcode plus a Treatment_room link to the one treatment.
        For Each name As String In {"T3room1", "T3room2"}
            Dim room As New Business.Gpcode
            room.Gpcode_id = GpcodeManager.GetNewID()
            room.Gpcode_name = name
            room.Category_id = Enums.GPCodeCategory.ExamRoom
            GpcodeManager.Insert(room)
            Dim link As New Business.Treatment_room
            link.Treatment_room_id = Treatment_roomManager.GetNewID()
            link.Treatment_id = treatment.Treatment_id
            link.Room_id = room.Gpcode_id
            Treatment_roomManager.Insert(link)
            names.Add(name)
        Next

        Assert.Equal(2, Treatment_roomManager.GetByTreatmentId(treatment.Treatment_id).Count)
        ' GetHashRoomName is keyed by the treatment id as a string and holds the room names joined
        ' by spaces; the names are sorted before the comparison, so the test does not depend on
        ' their order.
        Dim joined = CStr(Treatment_roomManager.GetHashRoomName()(treatment.Treatment_id.ToString()))
        Assert.Equal(names, joined.Split(" "c).OrderBy(Function(n) n).ToList())

        ' After the logical delete, GetByTreatmentId is empty and the hash has no entry at all for
        ' the treatment.
        Treatment_roomManager.LogicalDeleteByTreatmentId(treatment.Treatment_id, Date.Now, 300001)
        Assert.Empty(Treatment_roomManager.GetByTreatmentId(treatment.Treatment_id))
        Assert.False(Treatment_roomManager.GetHashRoomName().ContainsKey(treatment.Treatment_id.ToString()))
    End Sub

    <Fact>
    Public Sub MastersStoreReadAndUpdate()
        Dim category As New Business.Treatment_category
        category.Treatment_category_id = Treatment_categoryManager.GetNewID()
        category.Treatment_category_name = "T3 category"
        ' Seq comes from GetNewSEQ before the insert, so the new category is placed one past the
        ' highest seq.
        category.Seq = Treatment_categoryManager.GetNewSEQ()
        Treatment_categoryManager.Insert(category)
        category.Treatment_category_name = "T3 category 2"
        Treatment_categoryManager.Update(category)
        Assert.Equal("T3 category 2", Treatment_categoryManager.GetByPrimaryKey(category.Treatment_category_id).Treatment_category_name)

        Dim kbn As New Business.Introduce_kbn
        kbn.Introduce_kbn_id = Introduce_kbnManager.GetNewID()
        kbn.Introduce_kbn_name = "T3 friend"
        kbn.Point_rate_source = 5
        Introduce_kbnManager.Insert(kbn)
        ' Point_rate_destination is set only after the insert, and reading back all three values
        ' shows that Update wrote it while keeping Point_rate_source at 5.
        kbn.Point_rate_destination = 3
        Introduce_kbnManager.Update(kbn)
        Dim readKbn = Introduce_kbnManager.GetByPrimaryKey(kbn.Introduce_kbn_id)
        Assert.Equal({"T3 friend", "5", "3"}, {readKbn.Introduce_kbn_name, CStr(readKbn.Point_rate_source), CStr(readKbn.Point_rate_destination)})

        Dim unit As New Business.Treatment_unit
        ' Treatment_unit is keyed by a string code with no generated id, so deleting by that code
        ' first lets the insert run again.
        unit.Treatment_unit_code = "300001"
        Treatment_unitManager.Delete(unit.Treatment_unit_code)
        unit.Treatment_unit_name = "T3 unit"
        unit.Start_date = New Date(2024, 4, 1)
        Treatment_unitManager.Insert(unit)
        unit.End_date = New Date(2026, 3, 31)
        Treatment_unitManager.Update(unit)
        Dim readUnit = Treatment_unitManager.GetByPrimaryKey(unit.Treatment_unit_code)
        Assert.Equal({"T3 unit", "2024/04/01", "2026/03/31"}, {readUnit.Treatment_unit_name, readUnit.Start_date.ToString("yyyy/MM/dd"), readUnit.End_date.ToString("yyyy/MM/dd")})
        Assert.Contains(Treatment_unitManager.GetAll(), Function(u) u.Treatment_unit_code = "300001")

        Dim clinic As New Business.Clinic
        clinic.Clinic_id = ClinicManager.GetNewID()
        ' Base_id is derived from the new clinic id (id 12 gives 300012), so the read by Base_id
        ' finds this row.
        clinic.Base_id = 300000 + clinic.Clinic_id
        clinic.Clinic_name = "T3 clinic"
        ClinicManager.Insert(clinic)
        clinic.Phone = "03-3000-0001"
        ClinicManager.Update(clinic)
        Dim readClinic = ClinicManager.GetByBaseId(clinic.Base_id)
        Assert.Equal({clinic.Clinic_id.ToString(), "T3 clinic", "03-3000-0001"}, {readClinic.Clinic_id.ToString(), readClinic.Clinic_name, readClinic.Phone})
    End Sub

    <Fact>
    Public Sub ValidListsKeepTheLastDayAndDropExpiredOrDeletedMasters()
        Dim today = Date.Today
        Dim kept As New List(Of Integer), dropped As New List(Of Integer)
        ' Each master gets one row that expires today and one that expired yesterday; kept and
        ' dropped hold their ids in the order category, action, discount, gpcode.
        For Each expire As Date In {today, today.AddDays(-1)}
            Dim category As New Business.Treatment_category
            category.Treatment_category_id = Treatment_categoryManager.GetNewID()
            category.Expire_date = expire
            Treatment_categoryManager.Insert(category)
            Dim action As New Business.Actions
            action.Actions_id = ActionsManager.GetNewID()
            action.Expire_date = expire
            ActionsManager.Insert(action)
            Dim discount As New Business.Discount
            discount.Discount_id = DiscountManager.GetNewID()
            discount.Expire_date = expire
            DiscountManager.Insert(discount)
            Dim gpcode As New Business.Gpcode
            gpcode.Gpcode_id = GpcodeManager.GetNewID()
            gpcode.Category_id = Enums.GPCodeCategory.Advertisement
            gpcode.Expire_date = expire
            GpcodeManager.Insert(gpcode)
            Dim ids = {category.Treatment_category_id, action.Actions_id, discount.Discount_id, gpcode.Gpcode_id}
            If expire = today Then kept.AddRange(ids) Else dropped.AddRange(ids)
        Next
        ' kept(2) is the discount that expires today; deleting it logically shows that GetValidAll
        ' also drops deleted rows that have not expired.
        Dim deleted = DiscountManager.GetByPrimaryKey(kept(2))
        deleted.Data_state = Enums.DataState.Deleted
        DiscountManager.Update(deleted)

        Dim valid = {Treatment_categoryManager.GetValidAll(today).Select(Function(m) m.Treatment_category_id),
                     ActionsManager.GetValidAll(today).Select(Function(m) m.Actions_id),
                     DiscountManager.GetValidAll(today).Select(Function(m) m.Discount_id),
                     GpcodeManager.GetByValidCategoryId(today, Enums.GPCodeCategory.Advertisement).Select(Function(m) m.Gpcode_id)}
        For i As Integer = 0 To 3
            ' i <> 2 is true for every master except the deleted discount, so each valid list must
            ' hold its row that expires today, except the discount's, and no list may hold an
            ' expired row.
            Assert.Equal(i <> 2, valid(i).Contains(kept(i)))
            Assert.DoesNotContain(dropped(i), valid(i))
        Next
        ' GetByCategoryId does not filter by expiry, so the expired advertisement code is still
        ' listed.
        Assert.Contains(dropped(3), GpcodeManager.GetByCategoryId(Enums.GPCodeCategory.Advertisement).Select(Function(m) m.Gpcode_id))
    End Sub

    <Fact>
    Public Sub EquipmentIsValidWithinItsTermAndTransitionalDate()
        Dim today = Date.Today
        ' Both codes share the term from 2020-04-01 to 2099-12-31; 300001 has Keika_date
        ' "00000000", and 300002 has yesterday's date as yyyyMMdd.
        Dim codes = {"300001", "300002"}
        For Each code As String In codes
            Dim e As New Business.Equipment
            e.Equipment_code = code
            e.Equipment_name = "T3 equipment " & code
            e.Start_date = New Date(2020, 4, 1)
            e.End_date = New Date(2099, 12, 31)
            e.Haishi_date = "99999999"
            e.Keika_date = If(code = "300001", "00000000", today.AddDays(-1).ToString("yyyyMMdd"))
            ' Deleting by code and start date first lets the insert run again on every run.
            EquipmentManager.Delete(code, e.Start_date)
            EquipmentManager.Insert(e)
        Next

        ' Today, GetByValidCode returns 300001 but nothing for 300002, whose Keika_date has
        ' passed, while GetByValidCodeMs still returns 300002; only GetByValidCode applies that
        ' date.
        Assert.Equal("T3 equipment 300001", EquipmentManager.GetByValidCode("300001", today).Equipment_name)
        Assert.Null(EquipmentManager.GetByValidCode("300002", today))
        Assert.NotNull(EquipmentManager.GetByValidCodeMs("300002", today))
        ' A date one day before Start_date falls outside the term, so nothing is returned.
        Assert.Null(EquipmentManager.GetByValidCode("300001", New Date(2020, 3, 31)))

        ' The flag is set by code, and reading the equipment again for today shows Hidden_flag as
        ' True.
        EquipmentManager.UpdateHiddenFlag(True, "300001", Date.Now, 300001)
        Assert.True(EquipmentManager.GetByEquipmentData("300001", today).Hidden_flag)
    End Sub

End Class
