''' <summary>
''' Cache: master names by id, the treatment tree without expired items, and Invalidate per domain.
''' </summary>
Public Class CacheTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts through TreatmentManager with a fresh id and Seq 1; parent 0 makes a root. With no
    ''' expire argument the expire date stays at its default, which TreatmentsTree(today) treats as
    ''' never expiring.
    ''' </summary>
    Private Shared Function AddTreatment(ByVal parent As Integer, ByVal name As String, Optional ByVal expire As Date = Nothing, Optional ByVal shortName As String = "", Optional ByVal onlineName As String = "") As Business.Treatment
        Dim t As New Business.Treatment
        t.Treatment_id = TreatmentManager.GetNewID()
        t.Parent_treatment_id = parent
        t.Treatment_name = name
        t.Short_name = shortName
        t.Online_reservation_name = onlineName
        t.Seq = 1
        t.Expire_date = expire
        TreatmentManager.Insert(t)
        Return t
    End Function

    Private Shared Function AddStaff(ByVal name As String) As Business.Staff
        Dim s As New Business.Staff
        s.Staff_id = StaffManager.GetNewID()
        ' If the new id matches Cache.Administrator, another id is drawn, so the test's staff is a
        ' different row from the administrator.
        If s.Staff_id = Cache.Administrator Then s.Staff_id = StaffManager.GetNewID()
        s.Staff_name = name
        s.Short_name = "T3"
        s.Staff_name_kana = "ティースリー"
        StaffManager.Insert(s)
        Return s
    End Function

    ''' <summary>
    ''' Treatment users are written with raw SQL, taking the id from the table's sequence and
    ''' escaping the name with Utility.ToSqlValue. No Manager is involved, so the cache is not
    ''' cleared by this insert.
    ''' </summary>
    Private Shared Function AddTreatmentUser(ByVal name As String) As Integer
        Dim id = CInt(DataHandler.GetScalar("SELECT NEXTVAL('treatment_user_treatment_user_id_seq')"))
        DataHandler.Insert(String.Format("INSERT INTO treatment_user (treatment_user_id, treatment_user_name, data_state) VALUES ({0}, {1}, 0)", id, Utility.ToSqlValue(name)))
        Return id
    End Function

    <Fact>
    Public Sub NamesAreLookedUpByIdWithTheTreatmentParentPath()
        Dim staff = AddStaff("T3 Suzuki")
        Dim root = AddTreatment(0, "Face", shortName:="F")
        Dim child = AddTreatment(root.Treatment_id, "Peel", shortName:="P", onlineName:="Peel online")
        Dim gpcode As New Business.Gpcode
        gpcode.Gpcode_id = GpcodeManager.GetNewID()
        gpcode.Gpcode_name = "T3 room"
        GpcodeManager.Insert(gpcode)
        Dim shift As New Business.Shift
        shift.Shift_id = ShiftManager.GetNewID()
        shift.Shift_name = "T3 late"
        ShiftManager.Insert(shift)
        Dim action As New Business.Actions
        action.Actions_id = ActionsManager.GetNewID()
        action.Actions_name = "T3 massage"
        ActionsManager.Insert(action)
        Dim category As New Business.Treatment_category
        category.Treatment_category_id = Treatment_categoryManager.GetNewID()
        category.Treatment_category_name = "T3 skin"
        Treatment_categoryManager.Insert(category)
        ' The domain is invalidated before the user row is added. The first lookup afterwards
        ' reloads the domain and so finds the new user at the assertion below.
        Cache.Invalidate(Domains.Treatment_user)
        Dim user = AddTreatmentUser("T3 dermatology")

        ' Name, short name and kana are all looked up by the same staff id.
        Assert.Equal({"T3 Suzuki", "T3", "ティースリー"}, {Cache.GetStaffName(staff.Staff_id), Cache.GetStaffShortName(staff.Staff_id), Cache.GetStaffNameKana(staff.Staff_id)})
        ' Treatment names join the parent path with spaces: root Face and child Peel give "Face
        ' Peel", and the short names give "F P".
        Assert.Equal("Face Peel", Cache.GetTreatmentName(child.Treatment_id))
        Assert.Equal("F P", Cache.GetTreatmentShortName(child.Treatment_id))
        ' The online name joins the root's name and the child's online name with " - ", giving
        ' "Face - Peel online". A root alone yields just its own name.
        Assert.Equal("Face - Peel online", Cache.GetTreatmentNameOnline(child.Treatment_id))
        Assert.Equal("Face", Cache.GetTreatmentName(root.Treatment_id))
        Assert.Equal("T3 room", Cache.GetGpcodeName(gpcode.Gpcode_id))
        Assert.Equal("T3 late", Cache.GetShiftName(shift.Shift_id))
        Assert.Equal("T3 massage", Cache.GetActionsName(action.Actions_id))
        Assert.Equal("T3 skin", Cache.GetTreatment_categoryName(category.Treatment_category_id))
        Assert.Equal("T3 dermatology", Cache.GetTreatment_userName(user))
        ' Gpcode category definitions come from the cache by enum value, with the name and
        ' User_mente_flag of each kind.
        Assert.Equal("施術室", Cache.GetGpcode_category_definition(Enums.GPCodeCategory.ExamRoom).Gpcode_category_name)
        Assert.Equal({True, False}, {Cache.GetGpcode_category_definition(Enums.GPCodeCategory.保険).User_mente_flag, Cache.GetGpcode_category_definition(Enums.GPCodeCategory.Maker).User_mente_flag})
        ' Unknown ids, 0 or Integer.MaxValue, yield an empty string rather than Nothing or an
        ' exception.
        Assert.Equal("", Cache.GetStaffName(0))
        Assert.Equal("", Cache.GetTreatmentName(Integer.MaxValue))
    End Sub

    <Fact>
    Public Sub TreatmentsTreeDropsExpiredItemsWithTheirChildrenAndHandsOutCopies()
        Dim today = Date.Today
        ' The tree is root, expired child (yesterday), that child's own child (no expiry), lastDay
        ' child (expires today), and a child under lastDay.
        Dim root = AddTreatment(0, "T3 tree")
        Dim expired = AddTreatment(root.Treatment_id, "old", today.AddDays(-1))
        Dim underExpired = AddTreatment(expired.Treatment_id, "old child")
        Dim lastDay = AddTreatment(root.Treatment_id, "last day", today)
        Dim child = AddTreatment(lastDay.Treatment_id, "child")
        Dim mine = {root, expired, underExpired, lastDay, child}.Select(Function(t) t.Treatment_id).ToList()
        ' idsOf keeps only these five ids, sorted, so treatments left in the shared database by
        ' other tests do not disturb the comparison.
        Dim idsOf = Function(list As List(Of Business.Treatment)) list.Where(Function(t) mine.Contains(t.Treatment_id)).Select(Function(t) t.Treatment_id).OrderBy(Function(n) n).ToArray()

        ' Without a date the tree keeps all five, expired ones included.
        Assert.Equal(mine.ToArray(), idsOf(Cache.TreatmentsTree()))
        ' With today, the node that expired yesterday is dropped together with its child, even
        ' though the child has no expiry of its own. An expire date equal to the given day still
        ' counts as valid.
        Assert.Equal({root.Treatment_id, lastDay.Treatment_id, child.Treatment_id}, idsOf(Cache.TreatmentsTree(today)))

        ' Renaming the object returned by one call does not show in the next call, so each call
        ' hands out copies rather than the cached instances.
        Cache.TreatmentsTree().First(Function(t) t.Treatment_id = root.Treatment_id).Treatment_name = "changed"
        Assert.Equal("T3 tree", Cache.TreatmentsTree().First(Function(t) t.Treatment_id = root.Treatment_id).Treatment_name)
    End Sub

    <Fact>
    Public Sub AMasterChangedElsewhereShowsOnlyAfterInvalidateOfItsDomain()
        Dim staff = AddStaff("T3 before")
        Dim root = AddTreatment(0, "T3 old menu")
        Dim child = AddTreatment(root.Treatment_id, "item")
        Assert.Equal("T3 before", Cache.GetStaffName(staff.Staff_id))
        Assert.Equal("T3 old menu item", Cache.GetTreatmentName(child.Treatment_id))
        ' Looking up a missing user also loads the treatment user domain, so the user added below
        ' stays unseen until that domain is invalidated.
        Assert.Equal("", Cache.GetTreatment_userName(Integer.MaxValue))

        ' Direct SQL updates bypass the Managers, so the cached names stay stale after this.
        DataHandler.Update(String.Format("UPDATE staff SET staff_name = 'T3 after' WHERE staff_id = {0}", staff.Staff_id))
        DataHandler.Update(String.Format("UPDATE treatment SET treatment_name = 'T3 new menu' WHERE treatment_id = {0}", root.Treatment_id))
        Dim user = AddTreatmentUser("T3 surgery")
        ' Invalidating an unrelated domain (Gpcode) leaves the staff, treatment and treatment user
        ' entries as they were.
        Cache.Invalidate(Domains.Gpcode)
        Assert.Equal("T3 before", Cache.GetStaffName(staff.Staff_id))
        Assert.Equal("T3 old menu item", Cache.GetTreatmentName(child.Treatment_id))
        Assert.Equal("", Cache.GetTreatment_userName(user))

        Cache.Invalidate(Domains.Staff)
        Cache.Invalidate(Domains.Treatment)
        Cache.Invalidate(Domains.Treatment_user)
        Assert.Equal("T3 after", Cache.GetStaffName(staff.Staff_id))
        ' Once the Treatment domain is reloaded, the child's path name picks up the renamed parent
        ' without the child itself changing.
        Assert.Equal("T3 new menu item", Cache.GetTreatmentName(child.Treatment_id))
        Assert.Equal("T3 new menu", Cache.TreatmentsTree().First(Function(t) t.Treatment_id = root.Treatment_id).Treatment_name)
        Assert.Equal("T3 surgery", Cache.GetTreatment_userName(user))

        ' A Manager's own write clears its domain.
        staff.Staff_name = "T3 renamed"
        StaffManager.Update(staff)
        Assert.Equal("T3 renamed", Cache.GetStaffName(staff.Staff_id))
    End Sub

    ''' <summary>
    ''' Deleting through each Manager removes the entry from the cache, so the lookups return ""
    ''' without an explicit Invalidate.
    ''' </summary>
    <Fact>
    Public Sub DeletedCategoriesActionsAndTreatmentsLeaveTheCache()
        Dim category As New Business.Treatment_category With {.Treatment_category_id = Treatment_categoryManager.GetNewID(), .Treatment_category_name = "T3 gone category"}
        Treatment_categoryManager.Insert(category)
        Dim action As New Business.Actions With {.Actions_id = ActionsManager.GetNewID(), .Actions_name = "T3 gone action"}
        ActionsManager.Insert(action)
        Dim t = AddTreatment(0, "T3 gone menu")
        Assert.Equal({"T3 gone category", "T3 gone action", "T3 gone menu"},
                     {Cache.GetTreatment_categoryName(category.Treatment_category_id), Cache.GetActionsName(action.Actions_id), Cache.GetTreatmentName(t.Treatment_id)})

        Treatment_categoryManager.Delete(category.Treatment_category_id)
        ActionsManager.Delete(action.Actions_id)
        TreatmentManager.Delete(t.Treatment_id)
        Assert.Equal({"", "", ""},
                     {Cache.GetTreatment_categoryName(category.Treatment_category_id), Cache.GetActionsName(action.Actions_id), Cache.GetTreatmentName(t.Treatment_id)})
    End Sub

End Class
