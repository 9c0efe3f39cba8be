''' <summary>
''' Specialty charts: cosmetic (hair removal, botox, custom charts), eye (records, glasses) and
''' dental (formula, tooth states): each Manager stores, reads, lists, updates and deletes, and the
''' charts' own queries.
''' </summary>
Public Class ChartTests
    Inherits DbTest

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
        ManagerRoundTrip.Run(manager)
    End Sub

    <Theory>
    <InlineData(GetType(Cg_layoutManager))>
    <InlineData(GetType(Cg_columnManager))>
    <InlineData(GetType(Cg_custom_layoutManager))>
    <InlineData(GetType(Cg_custom_detailManager))>
    <InlineData(GetType(Tooth_stateManager))>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type)
        ManagerRoundTrip.AssertNextSeq(manager, Function() CInt(manager.GetMethod("GetNewSEQ").Invoke(Nothing, Nothing)))
    End Sub

    Private Function Stored(manager As Type, change As Action(Of Object)) As Object
        Return ManagerRoundTrip.Store(manager, 1, change)
    End Function

    ''' <summary>
    ''' A custom chart: the live columns of a layout by seq, a patient's live values by layout and
    ''' row, the layouts they use, the live values of a column, and the custom layouts based on the
    ''' patient's layouts.
    ''' </summary>
    <Fact>
    Public Sub CustomChartOfAPatient()
        Dim layoutA As Business.Cg_layout = Stored(GetType(Cg_layoutManager), Nothing)
        Dim layoutB As Business.Cg_layout = Stored(GetType(Cg_layoutManager), Nothing)
        Dim column = Function(seq As Integer, state As Enums.DataState) Stored(GetType(Cg_columnManager), Sub(b)
                                                                                                            b.Layout_id = layoutA.Layout_id
                                                                                                            b.Seq = seq
                                                                                                            b.Data_state = state
                                                                                                        End Sub)
        Dim second As Business.Cg_column = column(2, Enums.DataState.Fixed)
        Dim first As Business.Cg_column = column(1, Enums.DataState.Unfixed)
        column(0, Enums.DataState.Deleted)
        Assert.Equal({first.Column_id, second.Column_id}, Cg_columnManager.GetByLayoutID(layoutA.Layout_id).Select(Function(c) c.Column_id))

        Dim value = Function(layout As Integer, row As Integer, state As Enums.DataState) Stored(GetType(Cg_valueManager), Sub(b)
                                                                                                                             b.Patient_id = 420001
                                                                                                                             b.Layout_id = layout
                                                                                                                             b.Column_id = first.Column_id
                                                                                                                             b.Row_no = row
                                                                                                                             b.Data_state = state
                                                                                                                         End Sub)
        Dim b1 As Business.Cg_value = value(layoutB.Layout_id, 1, Enums.DataState.Fixed)
        Dim a2 As Business.Cg_value = value(layoutA.Layout_id, 2, Enums.DataState.Fixed)
        Dim a1 As Business.Cg_value = value(layoutA.Layout_id, 1, Enums.DataState.Fixed)
        value(layoutA.Layout_id, 0, Enums.DataState.Deleted)
        value(layoutA.Layout_id + layoutB.Layout_id, 0, Enums.DataState.Deleted)

        Dim values = Cg_valueManager.GetByPatientID(420001)
        Assert.Equal({a1.Value_id, a2.Value_id, b1.Value_id}, values.Select(Function(v) v.Value_id))
        ManagerRoundTrip.AssertSameValues(a1, values(0))
        Dim layouts = Cg_valueManager.GetCgLayoutByPatientID(420001)
        Assert.Equal({layoutA.Layout_id, layoutB.Layout_id}, layouts.Select(Function(l) l.Layout_id))
        ManagerRoundTrip.AssertSameValues(layoutA, layouts(0))
        Assert.Equal(3, Cg_valueManager.CountByColumnID(first.Column_id))

        Dim custom = Function(basis As Integer, seq As Integer) Stored(GetType(Cg_custom_layoutManager), Sub(b)
                                                                                                            b.Basis_sheet_id = basis
                                                                                                            b.Seq = seq
                                                                                                        End Sub)
        Dim onB As Business.Cg_custom_layout = custom(layoutB.Layout_id, 1)
        Dim onA As Business.Cg_custom_layout = custom(layoutA.Layout_id, 2)
        custom(layoutA.Layout_id + layoutB.Layout_id, 0)
        Dim customs = Cg_custom_layoutManager.GetByPatientID(420001)
        Assert.Equal({onB.Custom_layout_id, onA.Custom_layout_id}, customs.Select(Function(c) c.Custom_layout_id))
        ManagerRoundTrip.AssertSameValues(onB, customs(0))
    End Sub

    <Fact>
    Public Sub CustomLayoutDetailsComeBySeqUntilSoftDeleted()
        Dim detail = Function(layout As Integer, seq As Integer) Stored(GetType(Cg_custom_detailManager), Sub(b)
                                                                                                             b.Custom_layout_id = layout
                                                                                                             b.Seq = seq
                                                                                                         End Sub)
        Dim second As Business.Cg_custom_detail = detail(420011, 2)
        Dim first As Business.Cg_custom_detail = detail(420011, 1)
        Dim other As Business.Cg_custom_detail = detail(420012, 1)
        Dim details = Cg_custom_detailManager.GetByCustomLayoutID(420011)
        Assert.Equal({first.Custom_detail_id, second.Custom_detail_id}, details.Select(Function(d) d.Custom_detail_id))
        ManagerRoundTrip.AssertSameValues(first, details(0))

        Cg_custom_detailManager.SoftDeleteByCgCustomLayoutID(420011)
        Assert.Empty(Cg_custom_detailManager.GetByCustomLayoutID(420011))
        Assert.Equal(Enums.DataState.Deleted, Cg_custom_detailManager.GetByWhere("custom_detail_id = " & first.Custom_detail_id).Single().Data_state)
        Assert.Single(Cg_custom_detailManager.GetByCustomLayoutID(420012))
    End Sub

    <Fact>
    Public Sub CustomChartValueSearchViewJoinsThePatient()
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Medical_no = "420021", .Last_name = "美容", .First_name = "花"}
        PatientManager.Insert(patient)
        Dim value As Business.Cg_value = Stored(GetType(Cg_valueManager), Sub(b) b.Patient_id = patient.Patient_id)
        Dim where As String = "patient_id = " & patient.Patient_id

        Dim view = Cg_value_search_viewManager.GetByPrimaryKey(value.Value_id)
        ManagerRoundTrip.AssertSameValues(value, view)
        Assert.Equal({"420021", "美容 花"}, {view.Medical_no, view.Patient_name})
        ManagerRoundTrip.AssertSameValues(value, Cg_value_search_viewManager.GetByWhere(where).Single())
        ManagerRoundTrip.AssertSameValues(value, Cg_value_search_viewManager.GetTableByWhere(where).Rows(0))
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
        Dim doctor As Business.Staff = Stored(GetType(StaffManager), Nothing)
        Dim hygienist As Business.Staff = Stored(GetType(StaffManager), Nothing)
        Dim places = GetType(Models.Dental_formula).GetProperties().Where(Function(p) p.PropertyType Is GetType(Integer) AndAlso (p.Name.StartsWith("Tooth_") OrElse p.Name.StartsWith("Gum_"))).ToList()
        Dim states = places.ToDictionary(Function(p) p.Name, Function(p) DirectCast(Stored(GetType(Tooth_stateManager), Sub(b) b.Tooth_state_code = "歯" & p.Name), Business.Tooth_state).Tooth_state_id)
        Dim formula = Function(examined As Date, state As Enums.DataState) DirectCast(Stored(GetType(Dental_formulaManager), Sub(b)
                                                                                                                            b.Patient_id = patient.Patient_id
                                                                                                                            b.Examination_date = examined
                                                                                                                            b.Data_state = state
                                                                                                                            b.Doctor_id = doctor.Staff_id
                                                                                                                            b.Hygienist_id = hygienist.Staff_id
                                                                                                                            places.ForEach(Sub(p) p.SetValue(b, states(p.Name)))
                                                                                                                        End Sub), Business.Dental_formula)
        Dim later = formula(#2026-03-02#, Enums.DataState.Fixed)
        Dim earlier = formula(#2026-03-01#, Enums.DataState.Unfixed)
        formula(#2026-03-03#, Enums.DataState.Deleted)
        Assert.Equal({earlier.Dental_formula_id, later.Dental_formula_id}, Dental_formulaManager.GetByPatient(patient.Patient_id).Select(Function(d) d.Dental_formula_id))

        Dim view = Dental_formula_search_viewManager.GetByPrimaryKey(later.Dental_formula_id)
        ManagerRoundTrip.AssertSameValues(later, view)
        Assert.Equal({"歯科 一郎", doctor.Staff_name, hygienist.Staff_name}, {view.Patient_name, view.Doctor_name, view.Hygienist_name})
        Dim wrong = places.Where(Function(p) Not Object.Equals("歯" & p.Name, view.GetType().GetProperty(p.Name & "_code").GetValue(view))).Select(Function(p) p.Name)
        Assert.Empty(wrong)
        Dim where As String = "dental_formula_id = " & later.Dental_formula_id
        ManagerRoundTrip.AssertSameValues(later, Dental_formula_search_viewManager.GetByWhere(where).Single())
        ManagerRoundTrip.AssertSameValues(later, Dental_formula_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Dental_formula_search_viewManager.CountByWhere(where))
    End Sub

    <Fact>
    Public Sub ToothStatesOfAKindValidOnADayComeBySeq()
        Dim state = Function(kind As Enums.ToothStateKbn, seq As Integer, expires As Date, data As Enums.DataState) Stored(GetType(Tooth_stateManager), Sub(b)
                                                                                                                                                         b.Tooth_state_kbn = kind
                                                                                                                                                         b.Tooth_state_name = "420031"
                                                                                                                                                         b.Seq = seq
                                                                                                                                                         b.Expire_date = expires
                                                                                                                                                         b.Data_state = data
                                                                                                                                                     End Sub)
        Dim second As Business.Tooth_state = state(Enums.ToothStateKbn.Gum, 2, Nothing, Enums.DataState.Fixed)
        Dim first As Business.Tooth_state = state(Enums.ToothStateKbn.Gum, 1, #2026-03-31#, Enums.DataState.Fixed)
        state(Enums.ToothStateKbn.Gum, 0, #2026-03-30#, Enums.DataState.Fixed)
        state(Enums.ToothStateKbn.Gum, 0, Nothing, Enums.DataState.Deleted)
        state(Enums.ToothStateKbn.Tooth, 0, Nothing, Enums.DataState.Fixed)

        Dim mine = Tooth_stateManager.GetByValidToothStateKbn(#2026-03-31#, Enums.ToothStateKbn.Gum).Where(Function(t) t.Tooth_state_name = "420031")
        Assert.Equal({first.Tooth_state_id, second.Tooth_state_id}, mine.Select(Function(t) t.Tooth_state_id))
    End Sub

    <Fact>
    Public Sub GlassesSeqCountsPerPatientAndExaminationDate()
        Assert.Equal(1, Prescription_glassesManager.GetNewSeq(420041, #2026-03-05#))
        For Each c As Object() In {New Object() {420041, #2026-03-05#, 3, Enums.DataState.Fixed}, New Object() {420041, #2026-03-05#, 9, Enums.DataState.Deleted},
                                   New Object() {420041, #2026-03-06#, 7, Enums.DataState.Fixed}, New Object() {420042, #2026-03-05#, 8, Enums.DataState.Fixed}}
            Stored(GetType(Prescription_glassesManager), Sub(b)
                                                              b.Patient_id = c(0)
                                                              b.Examination_date = c(1)
                                                              b.Prescription_glasses_seq = c(2)
                                                              b.Data_state = c(3)
                                                          End Sub)
        Next
        Assert.Equal(4, Prescription_glassesManager.GetNewSeq(420041, #2026-03-05#))
    End Sub

End Class
