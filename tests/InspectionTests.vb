''' <summary>
''' Inspections: orders and order sets with their BML items, inspection results and their views,
''' a patient's inspections, blood inspection results and the infection master, on PostgreSQL.
''' Codes and ids of this file are in 500000-599999.
''' </summary>
Public Class InspectionTests
    Inherits DbTest

    ''' <summary>
    ''' Inserts one BML item under a fresh id. Its name and category name are built from the code
    ''' and the category, so "T5001" gives "item T5001", and the later assertions compare against
    ''' these values. The start and end dates set the validity window that every date-filtered
    ''' lookup below uses.
    ''' </summary>
    Private Shared Sub BmlItem(code As String, category As String, startDate As Date, endDate As Date)
        Dim b As New Business.Bml_inspection_item
        b.Bml_inspection_item_id = Bml_inspection_itemManager.GetNewID()
        b.Item_code = code : b.Item_name = "item " & code : b.Item_category = category : b.Item_category_name = "category " & category
        b.Start_date = startDate : b.End_date = endDate
        Bml_inspection_itemManager.Insert(b)
    End Sub

    ''' <summary>
    ''' Inserts an order set and returns its new id so that callers can chain children. A parentId
    ''' of 0 makes it a top-level set. A Nothing expire date (Date's default value) leaves it
    ''' unexpired in the date-filtered tree.
    ''' </summary>
    Private Shared Function NewSet(name As String, parentId As Integer, seq As Integer, expire As Date) As Integer
        Dim s As New Business.Inspection_order_set
        s.Inspection_order_set_id = Inspection_order_setManager.GetNewID()
        s.Parent_inspection_order_set_id = parentId : s.Inspection_order_set_name = name : s.Seq = seq : s.Expire_date = expire
        Inspection_order_setManager.Insert(s)
        Return s.Inspection_order_set_id
    End Function

    ''' <summary>
    ''' Inserts one inspection result row and returns the object, so a caller can change it (for
    ''' example its Seq) and Update it, or delete it by its id.
    ''' </summary>
    Private Shared Function NewData(patientId As Integer, acceptNo As Integer, acceptDate As Date, inspection As String, result As String) As Business.Inspection_data
        Dim d As New Business.Inspection_data
        d.Inspection_data_id = Inspection_dataManager.GetNewID()
        d.Patient_id = patientId : d.Accept_no = acceptNo : d.Accept_date = acceptDate : d.Inspection = inspection : d.Result = result
        Inspection_dataManager.Insert(d)
        Return d
    End Function

    <Fact>
    Public Sub BmlInspectionItemsAreListedByCategoryAndCodeOnADate()
        ' Clears items left in this test's categories by earlier runs. Stale rows would change the
        ' orders and counts asserted below.
        Bml_inspection_itemManager.DeleteByWhere("item_category IN ('T5C1', 'T5C2')")
        BmlItem("T5002", "T5C1", #1/1/2020#, #1/1/2100#)
        ' T5001 is inserted after T5002, so the ordered listing below shows sorting by code rather
        ' than by insertion.
        BmlItem("T5001", "T5C1", #1/1/2020#, #1/1/2100#)
        ' T5003 ends on 4/1/2021. It is found on 3/31/2021 but not on 4/1/2021 or 6/1/2021, so the
        ' end date is exclusive in these lookups.
        BmlItem("T5003", "T5C2", #1/1/2020#, #4/1/2021#)

        ' On 6/1/2021 the category list holds T5C1 with its name but not T5C2, whose only item has
        ' expired. A category is listed only while it has a valid item.
        Assert.Contains(Bml_inspection_itemManager.GetInspectionCategory(#6/1/2021#), Function(c) c.Item_category = "T5C1" AndAlso c.Item_category_name = "category T5C1")
        Assert.DoesNotContain(Bml_inspection_itemManager.GetInspectionCategory(#6/1/2021#), Function(c) c.Item_category = "T5C2")
        Assert.Equal({"T5001", "T5002"}, Bml_inspection_itemManager.GetByCategory(False, "T5C1", #6/1/2021#).Select(Function(x) x.Item_code))
        ' With True and an empty category the lookup spans all categories. On 3/1/2021 all three
        ' T500x items are valid, giving 3; the prefix filter keeps rows of other tests out of the
        ' count.
        Assert.Equal(3, Bml_inspection_itemManager.GetByCategory(True, "", #3/1/2021#).Where(Function(x) x.Item_code.StartsWith("T500")).Count())
        Assert.Equal("item T5003", Bml_inspection_itemManager.GetByItem_code("T5003", #3/31/2021#).Item_name)
        Assert.Null(Bml_inspection_itemManager.GetByItem_code("T5003", #4/1/2021#))

        Dim item As Business.Bml_inspection_item = Bml_inspection_itemManager.GetByItem_code("T5001", #6/1/2021#)
        item.Item_name = "renamed" : item.Hidden_flag = True
        Bml_inspection_itemManager.Update(item)
        item = Bml_inspection_itemManager.GetByPrimaryKey(item.Bml_inspection_item_id)
        Assert.Equal("renamed", item.Item_name)
        Assert.True(item.Hidden_flag)
        Bml_inspection_itemManager.Delete(item.Bml_inspection_item_id)
        Assert.Null(Bml_inspection_itemManager.GetByPrimaryKey(item.Bml_inspection_item_id))
    End Sub

    <Fact>
    Public Sub InspectionOrderOfAPatientListsItsBmlItems()
        Const patientId As Integer = 500010
        ' Clears this patient's orders from earlier runs so that GetByPatient sees only the two
        ' inserted here.
        Inspection_orderManager.DeleteByWhere("patient_id = " & patientId)
        Bml_inspection_itemManager.DeleteByWhere("item_category = 'T5C3'")
        BmlItem("T5011", "T5C3", #1/1/2020#, #1/1/2100#)
        BmlItem("T5012", "T5C3", #1/1/2020#, #1/1/2100#)
        Dim orders As New List(Of Business.Inspection_order)
        ' The later date is inserted first. GetByPatient is expected to return the reverse of
        ' insertion: the 6/1/2021 order before the 6/2/2021 one.
        For Each extracted In {#6/2/2021#, #6/1/2021#}
            Dim o As New Business.Inspection_order
            o.Inspection_order_id = Inspection_orderManager.GetNewID()
            o.Patient_id = patientId : o.Extract_date = extracted : o.Order_date = extracted
            Inspection_orderManager.Insert(o)
            orders.Add(o)
        Next
        Dim item As New Business.Inspection_order_item
        item.Inspection_order_item_id = Inspection_order_itemManager.GetNewID()
        ' Only T5012 is attached to the first order. The BML lookup for that order therefore
        ' yields this one item, although T5011 exists in the same category.
        item.Inspection_order_id = orders(0).Inspection_order_id : item.Item_code = "T5012"
        Inspection_order_itemManager.Insert(item)

        Assert.Equal(orders.Select(Function(x) x.Inspection_order_id).Reverse(), Inspection_orderManager.GetByPatient(patientId).Select(Function(x) x.Inspection_order_id))
        Assert.Equal("T5012", Assert.Single(Bml_inspection_itemManager.GetByInspectionOrder(orders(0).Inspection_order_id, #6/1/2021#)).Item_code)
        orders(0).Order_state = Enums.InspectionOrderState.Completed
        Inspection_orderManager.Update(orders(0))
        Assert.Equal(Enums.InspectionOrderState.Completed, Inspection_orderManager.GetByPrimaryKey(orders(0).Inspection_order_id).Order_state)
        item.Item_code = "T5011"
        Inspection_order_itemManager.Update(item)
        Assert.Equal("T5011", Inspection_order_itemManager.GetByPrimaryKey(item.Inspection_order_item_id).Item_code)

        ' After the logical delete (a timestamp plus 500001) the order's items no longer show
        ' through the BML lookup. The row still exists, which is why the physical Delete that
        ' follows is still needed.
        Inspection_order_itemManager.LogicalDeleteByInspectionOrderId(orders(0).Inspection_order_id, Now, 500001)
        Assert.Empty(Bml_inspection_itemManager.GetByInspectionOrder(orders(0).Inspection_order_id, #6/1/2021#))
        Inspection_order_itemManager.Delete(item.Inspection_order_item_id)
        Inspection_orderManager.Delete(orders(1).Inspection_order_id)
        Assert.Single(Inspection_orderManager.GetByPatient(patientId))
    End Sub

    <Fact>
    Public Sub InspectionOrderSetsFormATreeNamedThroughTheCache()
        ' The tree is built as follows: root (seq 500020) has the children old (seq 500020,
        ' expired 1/1/2020) and blood (seq 500022), and blood has the child sugar (seq 500021).
        ' The seqs make sibling order differ from insertion order.
        Dim root As Integer = NewSet("T5 root", 0, 500020, Nothing)
        Dim blood As Integer = NewSet("blood", root, 500022, Nothing)
        Dim sugar As Integer = NewSet("sugar", blood, 500021, Nothing)
        Dim old As Integer = NewSet("old", root, 500020, #1/1/2020#)

        ' The undated tree is walked depth first. Siblings are ordered by seq, so old comes before
        ' blood, and each child comes right after its parent. Level counts depth from the given
        ' parent: blood is 1 and sugar is 2.
        Dim tree = Inspection_order_setManager.GetTreeByParentId(root)
        Assert.Equal({"old", "blood", "sugar"}, tree.Select(Function(x) x.Inspection_order_set_name))
        Assert.Equal({1, 1, 2}, tree.Select(Function(x) x.Level))
        ' With the date 6/1/2021 the expired set old drops out, while its unexpired siblings and
        ' their children stay.
        Assert.Equal({"blood", "sugar"}, Inspection_order_setManager.GetTreeByParentId(root, #6/1/2021#).Select(Function(x) x.Inspection_order_set_name))
        Assert.Contains(Inspection_order_setManager.GetParent(), Function(x) x.Inspection_order_set_id = root)
        ' GetNewSEQ must exceed the largest seq inserted here, which is 500022.
        Assert.True(Inspection_order_setManager.GetNewSEQ() > 500022)
        ' The cached name joins the set names from the top set down to the asked set, separated by
        ' single spaces.
        Assert.Equal("T5 root blood sugar", Cache.GetInspection_order_setName(sugar))

        Dim top As Business.Inspection_order_set = Inspection_order_setManager.GetByPrimaryKey(root)
        top.Inspection_order_set_name = "T5 top"
        ' After Update, the cached name of a descendant already shows the new root name, so Update
        ' refreshes what GetInspection_order_setName returns.
        Inspection_order_setManager.Update(top)
        Assert.Equal("T5 top blood sugar", Cache.GetInspection_order_setName(sugar))
        Inspection_order_setManager.Delete(old)
        ' The name of a deleted set comes back as an empty string, not Nothing.
        Assert.Equal("", Cache.GetInspection_order_setName(old))
    End Sub

    <Fact>
    Public Sub InspectionOrderSetItemsListTheirBmlItems()
        Bml_inspection_itemManager.DeleteByWhere("item_category = 'T5C4'")
        BmlItem("T5031", "T5C4", #1/1/2020#, #1/1/2100#)
        Dim s As New Business.Inspection_order_set
        s.Inspection_order_set_id = Inspection_order_setManager.GetNewID()
        s.Inspection_order_set_name = "T5 set"
        Inspection_order_setManager.Insert(s)
        Dim item As New Business.Inspection_order_set_item
        item.Inspection_order_set_item_id = Inspection_order_set_itemManager.GetNewID()
        ' No BML item has the code T5030, so the set's BML lookup stays empty until the code is
        ' changed to T5031, which exists in T5C4.
        item.Inspection_order_set_id = s.Inspection_order_set_id : item.Item_code = "T5030"
        Inspection_order_set_itemManager.Insert(item)

        Assert.Empty(Bml_inspection_itemManager.GetByInspectionOrderSet(s.Inspection_order_set_id, #6/1/2021#))
        item.Item_code = "T5031"
        Inspection_order_set_itemManager.Update(item)
        Assert.Equal("T5031", Inspection_order_set_itemManager.GetByPrimaryKey(item.Inspection_order_set_item_id).Item_code)
        Assert.Equal("item T5031", Assert.Single(Bml_inspection_itemManager.GetByInspectionOrderSet(s.Inspection_order_set_id, #6/1/2021#)).Item_name)
        ' After the logical delete the set's items no longer appear through the BML lookup. The
        ' physical Delete then removes the row.
        Inspection_order_set_itemManager.LogicalDeleteByInspectionOrderSetId(s.Inspection_order_set_id, Now, 500001)
        Assert.Empty(Bml_inspection_itemManager.GetByInspectionOrderSet(s.Inspection_order_set_id, #6/1/2021#))
        Inspection_order_set_itemManager.Delete(item.Inspection_order_set_item_id)
        Assert.Null(Inspection_order_set_itemManager.GetByPrimaryKey(item.Inspection_order_set_item_id))
    End Sub

    <Fact>
    Public Sub InspectionResultsOfAPatientAreListedByDateNameAndOrder()
        Const patientId As Integer = 500040
        ' Clears this patient's rows and every "T5 " inspection of any patient, because the seq
        ' view query below filters on the inspection name only.
        Inspection_dataManager.DeleteByWhere("patient_id = " & patientId)
        Inspection_dataManager.DeleteByWhere("inspection LIKE 'T5 %'")
        ' The rows are: 6/1 accept 2 sugar 98; 6/1 accept 1 sugar 110 (later given Seq "1"); 5/1
        ' accept 1 albumin 4.1; and 5/1 accept 1 calcium 9.5.
        NewData(patientId, 2, #6/1/2021#, "T5 sugar", "98")
        Dim first = NewData(patientId, 1, #6/1/2021#, "T5 sugar", "110")
        first.Seq = "1"
        Inspection_dataManager.Update(first)
        NewData(patientId, 1, #5/1/2021#, "T5 albumin", "4.1")
        NewData(patientId, 1, #5/1/2021#, "T5 calcium", "9.5")

        ' Patient, accept number, date and inspection name together pick only the accept 1 sugar
        ' row, whose result is 110.
        Assert.Equal("110", Assert.Single(Inspection_dataManager.GetInspectionData(patientId, 1, #6/1/2021#, "T5 sugar")).Result)
        Dim byPatient = Inspection_dataManager.GetByPatient(patientId).Select(Function(x) x.Result).ToList()
        ' The 5/1 rows come first, and their order between themselves is not pinned, hence the
        ' OrderBy. The 6/1 rows follow by accept number: 110 (accept 1) before 98 (accept 2).
        Assert.Equal({"4.1", "9.5"}, byPatient.Take(2).OrderBy(Function(x) x))
        Assert.Equal({"110", "98"}, byPatient.Skip(2))
        ' Two sugar rows exist, and the lookup by name is expected to give the accept 2 row (98).
        ' An unknown name gives Nothing.
        Assert.Equal("98", Inspection_dataManager.GetByInspection(patientId, "T5 sugar").Result)
        Assert.Null(Inspection_dataManager.GetByInspection(patientId, "T5 none"))
        ' Each accept date comes back once, in ascending order.
        Assert.Equal({#5/1/2021#, #6/1/2021#}, Inspection_dataManager.GetAcceptDateListByPatient(patientId))
        ' Distinct is applied because the returned list can name an inspection more than once.
        Assert.Equal({"T5 sugar", "T5 albumin", "T5 calcium"}, Inspection_dataManager.GetInspectionListByPatient(patientId).Distinct())
        ' Only the row whose Seq was set has a non-empty seq in the seq view.
        Assert.Equal("1", Assert.Single(Inspection_data_seq_viewManager.GetByWhere("inspection = 'T5 sugar' AND seq <> ''")).Seq)

        ' The logical delete by accept date removes both 5/1 rows from the date list. Once the 110
        ' row is also deleted physically, only the 98 row remains for GetByPatient.
        Inspection_dataManager.LogicalDeleteByAccept_date(patientId, #5/1/2021#, Now, 500001)
        Assert.Equal({#6/1/2021#}, Inspection_dataManager.GetAcceptDateListByPatient(patientId))
        Inspection_dataManager.Delete(first.Inspection_data_id)
        Assert.Null(Inspection_dataManager.GetByPrimaryKey(first.Inspection_data_id))
        Assert.Single(Inspection_dataManager.GetByPatient(patientId))
    End Sub

    <Fact>
    Public Sub InspectionResultSearchJoinsThePatientAndExtractGivesTheAge()
        ' A birth date 40 years and one day before today makes the computed age exactly 40 on any
        ' run day, since the birthday fell yesterday.
        Dim patientId As Integer = NewPatient("InspectionData", "Taro", Today.AddYears(-40).AddDays(-1))
        Dim d = NewData(patientId, 1, #6/1/2021#, "T5 iron", "80")

        Dim v As Business.Inspection_data_search_view = Inspection_data_search_viewManager.GetByPrimaryKey(d.Inspection_data_id)
        ' The search view joins the patient. It is expected to expose the medical number as "T"
        ' followed by the patient id, and a name containing the family name given to NewPatient.
        Assert.Equal("T" & patientId, v.Medical_no)
        Assert.Contains("InspectionData", v.Patient_name)
        Assert.Equal(1, Inspection_data_search_viewManager.CountByWhere("patient_id = " & patientId))
        Dim e As New DataExtractEventArgs
        e.WhereSQL = "patient_id = " & patientId
        ' Extract with a WHERE clause returns rows with Age filled in (40 here) alongside the
        ' result.
        Dim extracted As Business.Inspection_data_search_view = Assert.Single(New Inspection_data_search_viewManager().Extract(e))
        Assert.Equal(40, extracted.Age)
        Assert.Equal("80", extracted.Result)
    End Sub

    <Fact>
    Public Sub InspectionsOfAPatientAreListedByRecordAndDueDate()
        Dim patientId As Integer = NewPatient("Inspection", "Taro", Today.AddYears(-40).AddDays(-1))
        ' This gpcode row supplies the inspection name that the search view shows.
        Dim g As New Business.Gpcode
        g.Gpcode_id = GpcodeManager.GetNewID()
        g.Gpcode_name = "T5 eye pressure"
        GpcodeManager.Insert(g)
        Dim list As New List(Of Business.Patient_inspection)
        ' The inspections are dated 6/1 and 5/1 (open) and 4/1 (completed), all on medical record
        ' 500050.
        For Each pair In {Tuple.Create(#6/1/2021#, False), Tuple.Create(#5/1/2021#, False), Tuple.Create(#4/1/2021#, True)}
            Dim i As New Business.Patient_inspection
            i.Patient_inspection_id = Patient_inspectionManager.GetNewID()
            i.Patient_id = patientId : i.Medicalrecord_id = 500050 : i.Inspection_id = g.Gpcode_id
            i.Inspection_date = pair.Item1 : i.Completion_flag = pair.Item2 : i.Remarks = "T5"
            Patient_inspectionManager.Insert(i)
            list.Add(i)
        Next

        ' GetByDate(6/1/2021) returns the uncompleted inspections dated up to that day, in
        ' ascending order: 5/1 and 6/1. The completed 4/1 inspection is left out.
        Dim due = Patient_inspectionManager.GetByDate(#6/1/2021#).Where(Function(x) x.Patient_id = patientId)
        Assert.Equal({#5/1/2021#, #6/1/2021#}, due.Select(Function(x) x.Inspection_date))
        ' By patient and medical record, every inspection is listed in ascending date order,
        ' completed or not. Another record id gives none.
        Assert.Equal({#4/1/2021#, #5/1/2021#, #6/1/2021#}, Patient_inspectionManager.GetByPatientId(patientId, 500050).Select(Function(x) x.Inspection_date))
        Assert.Empty(Patient_inspectionManager.GetByPatientId(patientId, 500051))
        ' Completing the 5/1 inspection leaves only the 6/1 one due.
        list(1).Completion_flag = True
        Patient_inspectionManager.Update(list(1))
        Assert.True(Patient_inspectionManager.GetByPrimaryKey(list(1).Patient_inspection_id).Completion_flag)
        Assert.Single(Patient_inspectionManager.GetByDate(#6/1/2021#).Where(Function(x) x.Patient_id = patientId))

        Dim v As Business.Patient_inspection_search_view = Patient_inspection_search_viewManager.GetByPrimaryKey(list(0).Patient_inspection_id)
        Assert.Equal("T5 eye pressure", v.Inspection_name)
        Dim e As New DataExtractEventArgs
        e.WhereSQL = "patient_id = " & patientId
        ' Extract returns loosely typed rows, hence the DirectCast. Each age is 40 for the same
        ' birth-date reason as above.
        Assert.All(New Patient_inspection_search_viewManager().Extract(e), Sub(x) Assert.Equal(40, DirectCast(x, Business.Patient_inspection_search_view).Age))
        Patient_inspectionManager.Delete(list(0).Patient_inspection_id)
        Assert.Null(Patient_inspectionManager.GetByPrimaryKey(list(0).Patient_inspection_id))
    End Sub

    <Fact>
    Public Sub BloodInspectionResultsAreNumberedPerPatient()
        Const patientId As Integer = 500060
        ' GetMaxSeq gives 0 for a patient without rows.
        Bloodinspection_tManager.DeleteByWhere("patient_id = " & patientId)
        Assert.Equal(0, Bloodinspection_tManager.GetMaxSeq(patientId))
        Dim results As New List(Of Business.Bloodinspection_t)
        ' Three results on one date with seq 1 to 3; two of them are T5HB.
        For Each entry In {Tuple.Create(1, "T5HB", "14.2"), Tuple.Create(2, "T5WBC", "6500"), Tuple.Create(3, "T5HB", "13.9")}
            Dim b As New Business.Bloodinspection_t
            b.Bloodinspection_id = Bloodinspection_tManager.GetNewID()
            b.Patient_id = patientId : b.Examination_date = #6/1/2021# : b.Seq = entry.Item1
            b.Inspection_code = entry.Item2 : b.Inspection_result = entry.Item3
            Bloodinspection_tManager.Insert(b)
            results.Add(b)
        Next

        ' The order from GetInspectionData is not pinned, so the results are sorted before
        ' comparing.
        Assert.Equal({"14.2", "13.9"}, Bloodinspection_tManager.GetInspectionData(patientId, #6/1/2021#, "T5HB").Select(Function(x) x.Inspection_result).OrderByDescending(Function(x) x))
        Assert.Equal(3, Bloodinspection_tManager.GetMaxSeq(patientId))
        ' This lookup takes the date as a "yyyy/MM/dd" string and returns seq in descending order.
        ' Given a code, it keeps only that code's rows, here seq 3 and 1.
        Assert.Equal({3, 2, 1}, Bloodinspection_tManager.GetInspectionDataSeq(patientId, "2021/06/01").Select(Function(x) x.Seq))
        Assert.Equal({3, 1}, Bloodinspection_tManager.GetInspectionDataSeq(patientId, "2021/06/01", "T5HB").Select(Function(x) x.Seq))

        results(2).Inspection_result = "12.0"
        Bloodinspection_tManager.Update(results(2))
        Assert.Equal("12.0", Bloodinspection_tManager.GetByPrimaryKey(results(2).Bloodinspection_id).Inspection_result)
        ' Deleting the seq 3 row drops the maximum to 2, so GetMaxSeq follows the rows that
        ' remain.
        Bloodinspection_tManager.Delete(results(2).Bloodinspection_id)
        Assert.Equal(2, Bloodinspection_tManager.GetMaxSeq(patientId))
    End Sub

    <Fact>
    Public Sub InfectionsAreListedByCategoryAndValidityAndNamedThroughTheCache()
        Dim ids As New List(Of Integer)
        ' CType(Nothing, Date) is Date's default value. Stored as the expire date, it leaves
        ' hepatitis B valid on any date, while syphilis expired on 1/1/2020.
        For Each entry In {Tuple.Create("T5 hepatitis B", 500072, CType(Nothing, Date)), Tuple.Create("T5 syphilis", 500071, #1/1/2020#)}
            Dim i As New Business.Infection
            i.Infection_id = InfectionManager.GetNewID()
            i.Infection_name = entry.Item1 : i.Infection_category = Enums.InfectionCategory.Infection
            i.Seq = entry.Item2 : i.Expire_date = entry.Item3
            InfectionManager.Insert(i)
            ids.Add(i.Infection_id)
        Next

        ' Keeps only this test's two infections so that rows from other runs cannot change the
        ' asserted lists.
        Dim mine As Func(Of List(Of Business.Infection), IEnumerable(Of String)) = Function(l) l.Where(Function(x) ids.Contains(x.Infection_id)).Select(Function(x) x.Infection_name)
        ' Infections are listed by seq: syphilis (500071) comes before hepatitis B (500072),
        ' although it was inserted second.
        Assert.Equal({"T5 syphilis", "T5 hepatitis B"}, mine(InfectionManager.GetByInfectionCategory(Enums.InfectionCategory.Infection)))
        Assert.Empty(mine(InfectionManager.GetByInfectionCategory(Enums.InfectionCategory.Allergy)))
        ' On 6/1/2021 only hepatitis B is still valid.
        Assert.Equal({"T5 hepatitis B"}, mine(InfectionManager.GetByValidInfectionCategory(#6/1/2021#, Enums.InfectionCategory.Infection)))
        Assert.True(InfectionManager.GetNewSEQ() > 500072)
        Assert.Equal("T5 syphilis", Cache.GetInfectionName(ids(1)))

        Dim renamed As Business.Infection = InfectionManager.GetByPrimaryKey(ids(1))
        renamed.Infection_name = "T5 lues"
        InfectionManager.Update(renamed)
        ' Update refreshes the cached name. After Delete, the cache gives an empty string and the
        ' key lookup gives Nothing.
        Assert.Equal("T5 lues", Cache.GetInfectionName(ids(1)))
        InfectionManager.Delete(ids(1))
        Assert.Equal("", Cache.GetInfectionName(ids(1)))
        Assert.Null(InfectionManager.GetByPrimaryKey(ids(1)))
    End Sub

End Class
