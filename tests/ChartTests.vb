''' <summary>
''' Specialty charts: cosmetic (hair removal, botox, custom charts), eye (records, glasses) and
''' dental (formula, tooth states): each Manager stores, reads, lists, updates and deletes, and the
''' charts' own queries.
''' </summary>
Public Class ChartTests
    Inherits DbTest

    ''' <summary>
    ''' Records.RoundTrip is given only the Manager's Type, so each chart Manager listed here runs
    ''' through the same generic store, read, list, update and delete checks.
    ''' </summary>
    <Theory>
    <InlineData(GetType(Datsumo_karteManager))>
    <InlineData(GetType(Datsumo_karte_sumManager))>
    <InlineData(GetType(Datsumo_karte_v6Manager))>
    <InlineData(GetType(Datsumo_karte_sum_v6Manager))>
    <InlineData(GetType(Botox_karte_v6Manager))>
    <InlineData(GetType(Cg_layoutManager))>
    <InlineData(GetType(Cg_columnManager))>
    <InlineData(GetType(Cg_optionManager))>
    <InlineData(GetType(Cg_valueManager))>
    <InlineData(GetType(Cg_custom_layoutManager))>
    <InlineData(GetType(Cg_custom_detailManager))>
    <InlineData(GetType(Eyeclinic_recordManager))>
    <InlineData(GetType(Prescription_glassesManager))>
    <InlineData(GetType(Dental_formulaManager))>
    <InlineData(GetType(Tooth_stateManager))>
    Public Sub StoreReadListUpdateDelete(manager As Type)
        Records.RoundTrip(manager)
    End Sub

    <Theory>
    <InlineData(GetType(Cg_layoutManager))>
    <InlineData(GetType(Cg_columnManager))>
    <InlineData(GetType(Cg_custom_layoutManager))>
    <InlineData(GetType(Cg_custom_detailManager))>
    <InlineData(GetType(Tooth_stateManager))>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type)
        ' GetNewSEQ is found by reflection and invoked as a Shared method with no arguments. Every
        ' listed Manager must expose one under exactly that name, since GetMethod matches
        ' case-sensitively.
        Records.AssertNextSeq(manager, Function() CInt(manager.GetMethod("GetNewSEQ").Invoke(Nothing, Nothing)))
    End Sub

    ''' <summary>
    ''' A custom chart: the live columns of a layout by seq, a patient's live values by layout and
    ''' row, the layouts they use, the live values of a column, and the custom layouts based on the
    ''' patient's layouts.
    ''' </summary>
    <Fact>
    Public Sub CustomChartOfAPatient()
        ' Two layouts are created with Seq 1 and 2; a and b hold their ids.
        Dim layouts = Records.Rows(GetType(Cg_layoutManager), Nothing, "Seq", {1}, {2})
        Dim a As Integer = layouts(0).Layout_id, b As Integer = layouts(1).Layout_id
        ' Layout a gets columns with Seq 2 Fixed, Seq 1 Unfixed and Seq 0 Deleted. GetByLayoutID
        ' returns the Seq 1 column then the Seq 2 column: Unfixed counts as live, and the Deleted
        ' one is dropped despite having the lowest Seq.
        Dim columns = Records.Rows(GetType(Cg_columnManager), Nothing, "Layout_id Seq Data_state", {a, 2, Enums.DataState.Fixed}, {a, 1, Enums.DataState.Unfixed}, {a, 0, Enums.DataState.Deleted})
        Assert.Equal(Records.Ids({columns(1), columns(0)}), Records.Ids(Cg_columnManager.GetByLayoutID(a)))

        Dim column As Integer = columns(1).Column_id
        ' The patient gets: b row 1, a row 2, a row 1, a Deleted value, and a Deleted value on
        ' layout id 420099, which has no layout row.
        Dim values = Records.Rows(GetType(Cg_valueManager), "patient_id = 420001", "Patient_id Layout_id Column_id Row_no Data_state",
                          {420001, b, column, 1, Enums.DataState.Fixed}, {420001, a, column, 2, Enums.DataState.Fixed}, {420001, a, column, 1, Enums.DataState.Fixed},
                          {420001, a, column, 0, Enums.DataState.Deleted}, {420001, 420099, column, 0, Enums.DataState.Deleted})
        Dim list = Cg_valueManager.GetByPatientID(420001)
        ' Live values come back as a row 1, a row 2, then b row 1. The two Deleted values are left
        ' out.
        Assert.Equal(Records.Ids({values(2), values(1), values(0)}), Records.Ids(list))
        Records.AssertSameValues(values(2), list(0))
        ' Each layout with a live value is listed once, a before b, even though a has two live
        ' values.
        Dim used = Cg_valueManager.GetCgLayoutByPatientID(420001)
        Assert.Equal(Records.Ids(layouts), Records.Ids(used))
        Records.AssertSameValues(layouts(0), used(0))
        ' The column holds five values, and the count of 3 covers only the live ones.
        Assert.Equal(3, Cg_valueManager.CountByColumnID(column))

        ' Custom layouts are based on b (Seq 1), on a (Seq 2) and on 420099 (Seq 0).
        Dim customs = Records.Rows(GetType(Cg_custom_layoutManager), Nothing, "Basis_sheet_id Seq", {b, 1}, {a, 2}, {420099, 0})
        Dim based = Cg_custom_layoutManager.GetByPatientID(420001)
        ' The custom layout on b comes before the one on a, following Seq. The one on 420099 is
        ' absent, since the patient has only a Deleted value there.
        Assert.Equal(Records.Ids({customs(0), customs(1)}), Records.Ids(based))
        Records.AssertSameValues(customs(0), based(0))
    End Sub

    <Fact>
    Public Sub CustomLayoutDetailsComeBySeqUntilSoftDeleted()
        ' Layout 420011 gets details with Seq 2 and 1, and 420012 gets one detail; the list comes
        ' back by Seq, so d(1) first.
        Dim d = Records.Rows(GetType(Cg_custom_detailManager), "custom_layout_id IN (420011, 420012)", "Custom_layout_id Seq", {420011, 2}, {420011, 1}, {420012, 1})
        Dim details = Cg_custom_detailManager.GetByCustomLayoutID(420011)
        Assert.Equal(Records.Ids({d(1), d(0)}), Records.Ids(details))
        Records.AssertSameValues(d(1), details(0))

        ' The soft delete marks rows Deleted instead of removing them: GetByWhere still finds the
        ' row in Deleted state, while GetByCustomLayoutID leaves it out. The other layout's detail
        ' is untouched.
        Cg_custom_detailManager.SoftDeleteByCgCustomLayoutID(420011)
        Assert.Empty(Cg_custom_detailManager.GetByCustomLayoutID(420011))
        Assert.Equal(Enums.DataState.Deleted, Cg_custom_detailManager.GetByWhere("custom_detail_id = " & d(0).Custom_detail_id).Single().Data_state)
        Assert.Single(Cg_custom_detailManager.GetByCustomLayoutID(420012))
    End Sub

    <Fact>
    Public Sub CustomChartValueSearchViewJoinsThePatient()
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Medical_no = "420021", .Last_name = "美容", .First_name = "花"}
        PatientManager.Insert(patient)
        Dim value As Business.Cg_value = Records.Rows(GetType(Cg_valueManager), Nothing, "Patient_id", {patient.Patient_id})(0)
        Dim where As String = "patient_id = " & patient.Patient_id

        Dim view = Cg_value_search_viewManager.GetByPrimaryKey(value.Value_id)
        Records.AssertSameValues(value, view)
        ' The view adds the patient's medical number and a name joined as last name, space, first
        ' name, on top of the value's own fields.
        Assert.Equal({"420021", "美容 花"}, {view.Medical_no, view.Patient_name})
        ' The same row is checked through GetByWhere, GetTableByWhere as a DataRow, and
        ' CountByWhere.
        Records.AssertSameValues(value, Cg_value_search_viewManager.GetByWhere(where).Single())
        Records.AssertSameValues(value, Cg_value_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Cg_value_search_viewManager.CountByWhere(where))
    End Sub

    ''' <summary>
    ''' A patient's live dental formulas by examination date; the search view names the state of
    ''' every tooth and gum place, the patient, the doctor and the hygienist.
    ''' </summary>
    <Fact>
    Public Sub DentalFormulaAndItsSearchView()
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Last_name = "歯科", .First_name = "一郎"}
        PatientManager.Insert(patient)
        Dim staff = Records.Rows(GetType(StaffManager), Nothing, "Staff_name", {"歯科医"}, {"衛生士"})
        ' The formulas are Fixed on 3/2, Unfixed on 3/1 and Deleted on 3/3.
        Dim f = Records.Rows(GetType(Dental_formulaManager), Nothing, "Patient_id Examination_date Doctor_id Hygienist_id Data_state",
                     {patient.Patient_id, #2026-03-02#, staff(0).Staff_id, staff(1).Staff_id, Enums.DataState.Fixed},
                     {patient.Patient_id, #2026-03-01#, staff(0).Staff_id, staff(1).Staff_id, Enums.DataState.Unfixed},
                     {patient.Patient_id, #2026-03-03#, staff(0).Staff_id, staff(1).Staff_id, Enums.DataState.Deleted})
        ' GetByPatient orders by examination date (3/1, then 3/2) and drops the Deleted formula.
        Assert.Equal(Records.Ids({f(1), f(0)}), Records.Ids(Dental_formulaManager.GetByPatient(patient.Patient_id)))

        ' Each tooth and gum place of the formula gets a tooth state of its own.
        Dim formula As Business.Dental_formula = f(0)
        ' Every Integer property of Models.Dental_formula whose name starts with Tooth_ or Gum_
        ' counts as a place.
        Dim places = GetType(Models.Dental_formula).GetProperties().Where(Function(p) p.PropertyType Is GetType(Integer) AndAlso (p.Name.StartsWith("Tooth_") OrElse p.Name.StartsWith("Gum_"))).Select(Function(p) p.Name).ToList()
        For Each place As String In places
            ' Each place gets its own tooth state with code 歯 followed by the place name, and
            ' CallByName with CallType.Let stores that state's id in the property.
            CallByName(formula, place, CallType.Let, Records.Rows(GetType(Tooth_stateManager), Nothing, "Tooth_state_code", {"歯" & place})(0).Tooth_state_id)
        Next
        Dental_formulaManager.Update(formula)

        Dim view = Dental_formula_search_viewManager.GetByPrimaryKey(formula.Dental_formula_id)
        Records.AssertSameValues(formula, view)
        Assert.Equal({"歯科 一郎", "歯科医", "衛生士"}, {view.Patient_name, view.Doctor_name, view.Hygienist_name})
        ' For each place the view exposes place & "_code". Matching both sequences place by place
        ' shows that every column joins its own tooth state and not a neighbour's.
        Assert.Equal(places.Select(Function(p) "歯" & p), places.Select(Function(p) CStr(CallByName(view, p & "_code", CallType.Get))))
        Dim where As String = "dental_formula_id = " & formula.Dental_formula_id
        Records.AssertSameValues(formula, Dental_formula_search_viewManager.GetByWhere(where).Single())
        Records.AssertSameValues(formula, Dental_formula_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Dental_formula_search_viewManager.CountByWhere(where))
    End Sub

    <Fact>
    Public Sub ToothStatesOfAKindValidOnADayComeBySeq()
        ' All five rows share the name 420031, which the query is filtered on: gum Seq 2 with no
        ' expiry, gum Seq 1 expiring 3/31, gum Seq 0 expiring 3/30, a Deleted gum, and a tooth
        ' kind.
        Dim t = Records.Rows(GetType(Tooth_stateManager), "tooth_state_name = '420031'", "Tooth_state_name Tooth_state_kbn Seq Expire_date Data_state",
                     {"420031", Enums.ToothStateKbn.Gum, 2, Nothing, Enums.DataState.Fixed}, {"420031", Enums.ToothStateKbn.Gum, 1, #2026-03-31#, Enums.DataState.Fixed},
                     {"420031", Enums.ToothStateKbn.Gum, 0, #2026-03-30#, Enums.DataState.Fixed}, {"420031", Enums.ToothStateKbn.Gum, 0, Nothing, Enums.DataState.Deleted},
                     {"420031", Enums.ToothStateKbn.Tooth, 0, Nothing, Enums.DataState.Fixed})

        Dim mine = Tooth_stateManager.GetByValidToothStateKbn(#2026-03-31#, Enums.ToothStateKbn.Gum).Where(Function(x) x.Tooth_state_name = "420031")
        ' On 3/31 only t(1) and t(0) come back, by Seq. Expiry on the day itself is still valid,
        ' 3/30 has expired, and the Deleted row and the other kind are excluded.
        Assert.Equal(Records.Ids({t(1), t(0)}), Records.Ids(mine))
    End Sub

    <Fact>
    Public Sub GlassesSeqCountsPerPatientAndExaminationDate()
        ' Clearing the patient's rows first lets the empty case give 1.
        Prescription_glassesManager.DeleteByWhere("patient_id = 420041")
        Assert.Equal(1, Prescription_glassesManager.GetNewSeq(420041, #2026-03-05#))
        Records.Rows(GetType(Prescription_glassesManager), Nothing, "Patient_id Examination_date Prescription_glasses_seq Data_state",
             {420041, #2026-03-05#, 3, Enums.DataState.Fixed}, {420041, #2026-03-05#, 9, Enums.DataState.Deleted}, {420041, #2026-03-06#, 7, Enums.DataState.Fixed}, {420042, #2026-03-05#, 8, Enums.DataState.Fixed})
        ' The next seq is 3 + 1 = 4. The Deleted 9, the other date's 7 and the other patient's 8
        ' are all ignored.
        Assert.Equal(4, Prescription_glassesManager.GetNewSeq(420041, #2026-03-05#))
    End Sub

    <Fact>
    Public Sub ADeletedCustomLayoutIsNotListedForThePatient()
        Dim layouts = Records.Rows(GetType(Cg_layoutManager), Nothing, "Seq", {1})
        Dim a As Integer = layouts(0).Layout_id
        Records.Rows(GetType(Cg_valueManager), "patient_id = 420002", "Patient_id Layout_id Data_state", {420002, a, Enums.DataState.Fixed})
        ' Of the two custom layouts based on the patient's layout, only the live one is listed.
        Dim customs = Records.Rows(GetType(Cg_custom_layoutManager), Nothing, "Basis_sheet_id Data_state", {a, Enums.DataState.Fixed}, {a, Enums.DataState.Deleted})
        Assert.Equal(Records.Ids({customs(0)}), Records.Ids(Cg_custom_layoutManager.GetByPatientID(420002)))
    End Sub

End Class
