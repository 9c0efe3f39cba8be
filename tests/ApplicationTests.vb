''' <summary>
''' Application control: rights and settings, logs, updates, record locks, print and layout
''' settings, the custom grid sheets and the extra patient information items.
''' </summary>
Public Class ApplicationTests
    Inherits DbTest

    <Fact>
    Public Sub RightsAreFoundByTheirKindsAndDecisionsByPowerLevel()
        ' Power id 700701 is used by no other test, so every row this test checks under that power
        ' is one it inserts itself.
        Const power As Integer = 700701
        App_controlManager.DeleteByWhere("power_id = 700701")
        ' Four rows under one power: this one has a ClinicInfo kind, no detail kind and use on.
        ' Each of the others differs from it in one respect: use off, an Update detail kind, or an
        ' app kind of Nothing.
        Dim allowed As Integer = NewAppControl(power, Enums.AppKbn.ClinicInfo, Enums.AppDetailesKbn.Nothing, True)
        NewAppControl(power, Enums.AppKbn.Master, Enums.AppDetailesKbn.Nothing, False)
        Dim update As Integer = NewAppControl(power, Enums.AppKbn.ClinicInfo, Enums.AppDetailesKbn.Update, True)
        NewAppControl(power, Enums.AppKbn.Nothing, Enums.AppDetailesKbn.Nothing, True)

        ' Of the four rows, the test expects only the first back from the power-level lookup. So a
        ' use flag of False, a detail kind other than Nothing, or an app kind of Nothing each
        ' keeps a row out.
        Assert.Equal({allowed}, App_controlManager.GetDecisionByAppLevel(power).Select(Function(a) a.App_control_id))
        ' The lookup by category, app kind and detail kind is not limited to one power, so rows of
        ' other powers may match. The assertions below filter on power 700701.
        Dim byKinds = App_controlManager.GetAllBy3Kbn(Enums.AppCategoryKbn.Settings, Enums.AppKbn.ClinicInfo, Enums.AppDetailesKbn.Update)
        Assert.Equal({update}, byKinds.Where(Function(a) a.Power_id = power).Select(Function(a) a.App_control_id))
        ' The matched row keeps the use flag it was inserted with.
        Assert.True(byKinds.First(Function(a) a.Power_id = power).Use_flag)
    End Sub

    <Fact>
    Public Sub SavingSettingsDropsTheFixedRowsOnly()
        ' Setting names are cleared by their 't7.' prefix, so GetBySettingName finds exactly the
        ' rows this test writes.
        App_settingsManager.DeleteByWhere("setting_name LIKE 't7.%'")
        ' NewAppControl defaults the state to Fixed, so only the second row here is Unfixed.
        Dim fixedControl As Integer = NewAppControl(700702, Enums.AppKbn.Mask, Enums.AppDetailesKbn.Nothing, True)
        Dim openControl As Integer = NewAppControl(700702, Enums.AppKbn.Mask, Enums.AppDetailesKbn.Update, True, Enums.DataState.Unfixed)
        ' The call takes only a time and a user id and no power. The test expects the Fixed row to
        ' go while the Unfixed row under the same power stays.
        App_controlManager.LogicalDeleteByFixed(Now, 710001)
        ' A logically deleted row is no longer returned by GetByPrimaryKey: the test expects
        ' Nothing, not a row carrying a deleted state.
        Assert.Null(App_controlManager.GetByPrimaryKey(fixedControl))
        Assert.NotNull(App_controlManager.GetByPrimaryKey(openControl))

        Dim enables As New List(Of Integer)
        ' One enable row per state, Fixed first, so enables(0) is the Fixed one and enables(1) the
        ' Unfixed one.
        For Each state As Enums.DataState In {Enums.DataState.Fixed, Enums.DataState.Unfixed}
            Dim enable As New Business.App_enable_control With {.App_enable_control_id = App_enable_controlManager.GetNewID(), .App_enable_control_flag = True, .App_category_kbn = Enums.AppCategoryKbn.Settings, .App_kbn = Enums.AppKbn.Mask, .Enable_flag = True, .Data_state = state}
            App_enable_controlManager.Insert(enable)
            enables.Add(enable.App_enable_control_id)
        Next
        App_enable_controlManager.LogicalDeleteByFixed(Now, 710001)
        Assert.Null(App_enable_controlManager.GetByPrimaryKey(enables(0)))
        ' The Unfixed row survives the drop with its flag unchanged.
        Assert.True(App_enable_controlManager.GetByPrimaryKey(enables(1)).Enable_flag)

        ' The settings go in through NewSetting, which writes built SQL, so the same fixed/unfixed
        ' rule is checked for rows not written by the manager's own Insert.
        Dim fixedSetting As Business.App_settings = NewSetting("t7.fixed", "1", Enums.DataState.Fixed)
        Dim openSetting As Business.App_settings = NewSetting("t7.open", "2", Enums.DataState.Unfixed)
        App_settingsManager.LogicalDeleteByFixed(Now, 710001)
        Assert.Null(App_settingsManager.GetBySettingName("t7.fixed"))
        Assert.Equal("2", App_settingsManager.GetBySettingName("t7.open").Setting_value)
    End Sub

    <Fact>
    Public Sub SettingsAreFoundByNameAndWrittenFromTheBuiltSql()
        App_settingsManager.DeleteByWhere("setting_name = 't7.export.folder'")
        ' The value holds backslashes and single quotes. Reading it back unchanged shows the SQL
        ' built by CreateSqlForInsert carries these characters through.
        Dim setting As Business.App_settings = NewSetting("t7.export.folder", "C:\data\'exp'", Enums.DataState.Unfixed)
        Assert.Equal("C:\data\'exp'", App_settingsManager.GetBySettingName("t7.export.folder").Setting_value)
        setting.Setting_value = "D:\out"
        ' The update is also written from built SQL, here handed to DataHandler.Update. It is read
        ' back by primary key rather than by name.
        DataHandler.Update(App_settingsManager.CreateSqlForUpdate(setting))
        Assert.Equal("D:\out", App_settingsManager.GetByPrimaryKey(setting.App_settings_id).Setting_value)
        ' A name with no row gives Nothing, not an empty setting.
        Assert.Null(App_settingsManager.GetBySettingName("t7.unknown"))
    End Sub

    <Fact>
    Public Sub OperationLogsAreWrittenAndChecksTickedOneByOne()
        ' The Japanese detail text is read back unchanged, checking that non-ASCII text survives
        ' the round trip.
        Dim log As New Business.App_log With {.App_log_id = App_logManager.GetNewID(), .App_kbn = Enums.AppKbn.Master, .App_function_kbn = Enums.AppFunctionKbn.Delete, .Detailes = "治療マスタ削除", .User_name = "t7user"}
        App_logManager.Insert(log)
        Assert.Equal("治療マスタ削除", App_logManager.GetByPrimaryKey(log.App_log_id).Detailes)

        Dim patientId As Integer = NewPatient("連絡", "次郎", #10/10/1990#)
        Dim check As New Business.App_log2 With {.App_log_id = App_log2Manager.GetNewID(), .App_kbn = Enums.AppKbn.Master, .App_function_kbn = Enums.AppFunctionKbn.Update, .Patient_id = patientId, .Check_1 = True, .Check_3 = True, .Update_user_id = 710001}
        ' The test expects Insert_log2 to store no check as ticked, whatever the object holds.
        App_log2Manager.Insert_log2(check)
        Dim fresh As Business.App_log2 = App_log2Manager.GetByPrimaryKey(check.App_log_id)
        Assert.False(fresh.Check_1 Or fresh.Check_3)
        ' Ticking check number 3 sets only that flag. Check_1 stays as stored (False) and Check_9,
        ' never set, stays False.
        App_log2Manager.Update_Check(check, 3)
        ' Single fails unless exactly one log row in the view belongs to this patient.
        Dim viewed As Business.App_log2 = App_log2Manager.GetByWhere_view(String.Format("patient_id = {0}", patientId)).Single()
        Assert.Equal({False, True, False}, {viewed.Check_1, viewed.Check_3, viewed.Check_9})
        Assert.Equal(Enums.AppFunctionKbn.Update, viewed.App_function_kbn)
    End Sub

    <Fact>
    Public Sub ProgramAndMasterUpdatesAreRecorded()
        ' The row is stored with the flag off first, so the True read back can only come from
        ' Update.
        Dim program As New Business.Auto_update With {.Auto_update_id = Auto_updateManager.GetNewID(), .File_name = "t7-client.zip", .Update_flag = False}
        Auto_updateManager.Insert(program)
        program.Update_flag = True
        Auto_updateManager.Update(program)
        Assert.True(Auto_updateManager.GetByPrimaryKey(program.Auto_update_id).Update_flag)

        Dim master As New Business.Master_update_control With {.Master_update_control_id = Master_update_controlManager.GetNewID(), .Update_master_kbn = EnumsReceipt.UpdateMasterKbn.Comment, .File_name = "t7-comment.csv", .Start_date = #4/1/2026#, .Henkou_kbn = "1"}
        Master_update_controlManager.Insert(master)
        Dim back As Business.Master_update_control = Master_update_controlManager.GetByPrimaryKey(master.Master_update_control_id)
        Assert.Equal({"t7-comment.csv", "1"}, {back.File_name, back.Henkou_kbn})
        Assert.Equal(EnumsReceipt.UpdateMasterKbn.Comment, back.Update_master_kbn)
        ' Delete here removes by id, after which the primary-key lookup gives Nothing.
        Master_update_controlManager.Delete(master.Master_update_control_id)
        Assert.Null(Master_update_controlManager.GetByPrimaryKey(master.Master_update_control_id))
    End Sub

    <Fact>
    Public Sub RecordLocksAreReleasedByKindAndId()
        Const recordId As Integer = 700711
        Exclusion_controlManager.DeleteByWhere("exclusion_data_id = 700711")
        ' Two locks on the same record id that differ only in kind.
        Dim patientLock As Integer = NewLock(Enums.ExclusionDataKbn.Patient, recordId)
        Dim contactLock As Integer = NewLock(Enums.ExclusionDataKbn.Contact, recordId)
        Assert.Equal(Enums.ExclusionDataKbn.Patient, Exclusion_controlManager.GetByPrimaryKey(patientLock).Exclusion_data_kbn)

        ' The release matches both kind and record id. Only the Patient lock goes; the Contact
        ' lock on the same id stays.
        Exclusion_controlManager.LogicalDeleteByKey(Enums.ExclusionDataKbn.Patient, recordId, Now, 710001)
        Assert.Null(Exclusion_controlManager.GetByPrimaryKey(patientLock))
        Assert.Equal(recordId, Exclusion_controlManager.GetByPrimaryKey(contactLock).Exclusion_data_id)
        ' Two locks were made and one released, giving 1. The where clause counts rows whose
        ' data_state is not 9, which excludes the released lock.
        Assert.Equal(1, Exclusion_controlManager.CountByWhere(String.Format("exclusion_data_id = {0} AND data_state <> 9", recordId)))
    End Sub

    <Fact>
    Public Sub PrintAndListSettingsAreFoundByTheirKind()
        Print_settingsManager.DeleteByWhere(String.Format("print_app_kbn = {0}", CInt(Enums.PrintAppKbn.Schedule)))
        Account_layoutManager.DeleteByWhere(String.Format("layout_kbn = {0}", CInt(Enums.AccountLayoutKbn.MonthlyReceipt)))
        Search_stringManager.DeleteByWhere("user_id = 700712")
        Dim print As New Business.Print_settings With {.Print_settings_id = Print_settingsManager.GetNewID(), .Print_app_kbn = Enums.PrintAppKbn.Schedule, .Font_size = 11, .All_preview_flag = True}
        Print_settingsManager.Insert(print)
        Dim printBack As Business.Print_settings = Print_settingsManager.GetByPrintAppKbn(Enums.PrintAppKbn.Schedule)
        Assert.Equal(11, printBack.Font_size)
        Assert.True(printBack.All_preview_flag)
        ' Grid_size_is_font_flag was never set and reads back False.
        Assert.False(printBack.Grid_size_is_font_flag)

        Dim layout As New Business.Account_layout With {.Account_layout_id = Account_layoutManager.GetNewID(), .Layout_kbn = Enums.AccountLayoutKbn.MonthlyReceipt, .Item_show_flag2 = True, .Item_show_flag30 = True}
        Account_layoutManager.Insert(layout)
        Dim layoutBack As Business.Account_layout = Account_layoutManager.GetByAccountLayoutKbn(Enums.AccountLayoutKbn.MonthlyReceipt)
        ' Only flags 2 and 30 were set. Flag 1 reads back False, showing unset show flags are
        ' stored as off.
        Assert.Equal({False, True, True}, {layoutBack.Item_show_flag1, layoutBack.Item_show_flag2, layoutBack.Item_show_flag30})

        Dim search As New Business.Search_string With {.Search_string_id = Search_stringManager.GetNewID(), .App_kbn = Enums.AppKbn.Master, .User_id = 700712, .Search_name = "来院なし1年"}
        Search_stringManager.Insert(search)
        Assert.Equal("来院なし1年", Search_stringManager.GetByWhere("user_id = 700712").Single().Search_name)
    End Sub

    <Fact>
    Public Sub RecordCategoriesShownToStaffAreListedAndDropped()
        Const staffId As Integer = 700713
        ' Category rows for this staff id are cleared first, so exactly two remain after the loop.
        Category_settingsManager.DeleteByWhere("staff_id = 700713")
        For Each categoryId As Integer In {700714, 700715}
            Category_settingsManager.Insert(New Business.Category_settings With {.Category_settings_id = Category_settingsManager.GetNewID(), .Staff_id = staffId, .Medical_record_category_id = categoryId})
        Next
        ' GetByStaffV yields category ids rather than rows. They are sorted here because the test
        ' does not rely on the order they come back in.
        Assert.Equal({700714, 700715}, Category_settingsManager.GetByStaffV(staffId).OrderBy(Function(id) id))
        Assert.Equal(2, Category_settingsManager.GetByStaff(staffId).Count)
        ' After the logical delete, GetByStaffV returns nothing, so deleted rows are left out of
        ' it.
        Category_settingsManager.LogicalDeleteByStaffId(staffId, Now, 710001)
        Assert.Empty(Category_settingsManager.GetByStaffV(staffId))
    End Sub

    <Fact>
    Public Sub GridSheetHasColumnsInSeqOrderAndNumbersTheNext()
        ' The test expects GetNewSEQ to give one past the number just used: a layout stored with
        ' seq 5 makes the next call give 6.
        Dim layout As New Business.Cg_layout With {.Layout_id = Cg_layoutManager.GetNewID(), .Layout_name = "脱毛記録", .Seq = Cg_layoutManager.GetNewSEQ()}
        Cg_layoutManager.Insert(layout)
        Assert.Equal(layout.Seq + 1, Cg_layoutManager.GetNewSEQ())

        ' The second column takes the next number plus one, leaving a gap. If GetNewSEQ gives 10,
        ' this column gets 11 and the one below gets 10.
        Dim second As Business.Cg_column = NewColumn(layout.Layout_id, "出力", Cg_columnManager.GetNewSEQ() + 1)
        Dim first As Business.Cg_column = NewColumn(layout.Layout_id, "部位", second.Seq - 1)
        ' GetNewSEQ takes no layout id. After 10 and 11 are stored it is expected to give 12.
        Assert.Equal(second.Seq + 1, Cg_columnManager.GetNewSEQ())
        ' The first column was inserted later but has the lower seq, and it comes back first:
        ' columns are listed by seq, not by insertion.
        Assert.Equal({first.Column_id, second.Column_id}, Cg_columnManager.GetByLayoutID(layout.Layout_id).Select(Function(c) c.Column_id))

        Dim choice As New Business.Cg_option With {.Option_id = Cg_optionManager.GetNewID(), .Option_name = "顔", .Seq = 1, .Column_id = first.Column_id, .Layout_id = layout.Layout_id}
        Cg_optionManager.Insert(choice)
        ' The option is found through its column id.
        Assert.Equal("顔", Cg_optionManager.GetByWhere(String.Format("column_id = {0}", first.Column_id)).Single().Option_name)
    End Sub

    <Fact>
    Public Sub GridValuesOfPatientAreListedBySheetAndDroppedPerSheet()
        Dim patientId As Integer = NewPatient("連絡", "次郎", #10/10/1990#)
        Dim sheetA As Integer = NewSheet("A")
        Dim sheetB As Integer = NewSheet("B")
        Dim b1 As Integer = NewValue(patientId, sheetB, 700721, 1)
        Dim a2 As Integer = NewValue(patientId, sheetA, 700722, 2)
        Dim a1 As Integer = NewValue(patientId, sheetA, 700722, 1)

        ' Sheet A's values come first, row 1 before row 2, then sheet B. NewSheet gives every
        ' sheet seq 1, so that seq does not decide this order.
        Assert.Equal({a1, a2, b1}, Cg_valueManager.GetByPatientID(patientId).Select(Function(v) v.Value_id))
        ' Each sheet the patient has values on is listed once, A before B.
        Assert.Equal({"A", "B"}, Cg_valueManager.GetCgLayoutByPatientID(patientId).Select(Function(l) l.Layout_name))
        ' Column 700722 holds the patient's two sheet-A values, so the count is 2.
        Assert.Equal(2, Cg_valueManager.CountByColumnID(700722))
        ' The search view joins the patient's last and first names with one space.
        Assert.Equal("連絡 次郎", Cg_value_search_viewManager.GetByPrimaryKey(a1).Patient_name)

        ' Although called on the extra-info value manager, this drops the grid values of sheet A
        ' for this patient, leaving only B's value.
        Exinfo_valueManager.LogicalDeleteByPatientLayoutID(patientId, sheetA, Now, 710001)
        Assert.Equal({b1}, Cg_valueManager.GetByPatientID(patientId).Select(Function(v) v.Value_id))
    End Sub

    <Fact>
    Public Sub CustomSheetsOfPatientListTheirDetailSheetsAndDropTogether()
        Dim patientId As Integer = NewPatient("連絡", "次郎", #10/10/1990#)
        Dim basis As Integer = NewSheet("基本")
        Dim detailSheet As Integer = NewSheet("詳細")
        ' The custom sheet names the basis sheet directly; the detail sheet is tied to it through
        ' a detail row.
        Dim custom As New Business.Cg_custom_layout With {.Custom_layout_id = Cg_custom_layoutManager.GetNewID(), .Custom_layout_name = "脱毛セット", .Basis_sheet_id = basis, .Seq = Cg_custom_layoutManager.GetNewSEQ()}
        Cg_custom_layoutManager.Insert(custom)
        Assert.Equal(custom.Seq + 1, Cg_custom_layoutManager.GetNewSEQ())
        Dim later As Business.Cg_custom_detail = NewDetail(custom.Custom_layout_id, detailSheet, 2)
        Dim sooner As Business.Cg_custom_detail = NewDetail(custom.Custom_layout_id, basis, later.Seq - 1)
        Assert.Equal({sooner.Custom_detail_id, later.Custom_detail_id}, Cg_custom_detailManager.GetByCustomLayoutID(custom.Custom_layout_id).Select(Function(d) d.Custom_detail_id))

        ' No custom sheet is found while the patient has no values, so the lookup goes through the
        ' patient's stored values.
        Assert.Empty(Cg_custom_layoutManager.GetByPatientID(patientId))
        NewValue(patientId, basis, 700731, 1)
        NewValue(patientId, detailSheet, 700732, 1)
        ' A value on a sheet outside the custom sheet, kept to show the drop below is limited to
        ' that custom sheet's sheets.
        Dim kept As Integer = NewValue(patientId, NewSheet("他"), 700733, 1)
        ' With values on the basis and detail sheets, the custom sheet is listed once.
        Assert.Equal({custom.Custom_layout_id}, Cg_custom_layoutManager.GetByPatientID(patientId).Select(Function(c) c.Custom_layout_id))

        ' This drops the patient's values on both the basis and detail sheets and keeps the one on
        ' the unrelated sheet.
        Exinfo_valueManager.LogicalDeleteByPatientCustomLayoutID(patientId, custom.Custom_layout_id, Now, 710001)
        Assert.Equal({kept}, Cg_valueManager.GetByPatientID(patientId).Select(Function(v) v.Value_id))
        ' The details are dropped by custom sheet id, in a separate call from the values.
        Cg_custom_detailManager.SoftDeleteByCgCustomLayoutID(custom.Custom_layout_id)
        Assert.Empty(Cg_custom_detailManager.GetByCustomLayoutID(custom.Custom_layout_id))
    End Sub

    <Fact>
    Public Sub ExtraInfoItemsAreNumberedAndTheirOptionsAndValuesDroppedWithThem()
        ' Items and options draw seq numbers the same way as the grid sheets: the next call gives
        ' one past the number stored.
        Dim item As New Business.Exinfo_item With {.Item_id = Exinfo_itemManager.GetNewID(), .Caption = "紹介元", .Seq = Exinfo_itemManager.GetNewSEQ(), .Height = 20}
        Exinfo_itemManager.Insert(item)
        Assert.Equal(item.Seq + 1, Exinfo_itemManager.GetNewSEQ())
        ' Exinfo_optionManager.GetNewSEQ takes no item id, so option numbers are not counted per
        ' item.
        Dim choice As New Business.Exinfo_option With {.Option_id = Exinfo_optionManager.GetNewID(), .Item_id = item.Item_id, .Caption = "知人", .Seq = Exinfo_optionManager.GetNewSEQ()}
        Exinfo_optionManager.Insert(choice)
        Assert.Equal(choice.Seq + 1, Exinfo_optionManager.GetNewSEQ())

        Dim patientId As Integer = NewPatient("連絡", "次郎", #10/10/1990#)
        ' Checked is stored as the number 1, not a Boolean.
        Dim value As New Business.Exinfo_value With {.Value_id = Exinfo_valueManager.GetNewID(), .Item_id = item.Item_id, .Option_id = choice.Option_id, .Checked = 1, .Text_value = "山田様", .Patient_id = patientId}
        Exinfo_valueManager.Insert(value)
        Assert.Equal("山田様", Exinfo_valueManager.GetByPatientID(patientId).Single().Text_value)
        Assert.Equal(1, Exinfo_valueManager.CountByItemId(item.Item_id))

        ' Options and values are dropped by item id in two separate calls. The item row itself is
        ' left in place.
        Exinfo_optionManager.LogicalDeleteByItemID(item.Item_id, Now, 710001)
        Exinfo_valueManager.LogicalDeleteByItemID(item.Item_id, Now, 710001)
        Assert.Null(Exinfo_optionManager.GetByPrimaryKey(choice.Option_id))
        ' Logically deleted values are no longer counted by CountByItemId.
        Assert.Equal(0, Exinfo_valueManager.CountByItemId(item.Item_id))
        Assert.Empty(Exinfo_valueManager.GetByPatientID(patientId))
    End Sub

    ''' <summary>
    ''' Every control made here has the Settings category. The state defaults to Fixed unless a
    ''' caller passes another.
    ''' </summary>
    Private Shared Function NewAppControl(ByVal power As Integer, ByVal app As Enums.AppKbn, ByVal detail As Enums.AppDetailesKbn, ByVal use As Boolean, Optional ByVal state As Enums.DataState = Enums.DataState.Fixed) As Integer
        Dim control As New Business.App_control With {.App_control_id = App_controlManager.GetNewID(), .App_category_kbn = Enums.AppCategoryKbn.Settings, .App_kbn = app, .App_detailes_kbn = detail, .Power_id = power, .Use_flag = use, .Data_state = state}
        App_controlManager.Insert(control)
        Return control.App_control_id
    End Function

    Private Shared Function NewSetting(ByVal name As String, ByVal value As String, ByVal state As Enums.DataState) As Business.App_settings
        ' Unlike the other helpers, this writes through CreateSqlForInsert and DataHandler.Insert
        ' rather than a manager Insert. It returns the object so callers can change and re-save
        ' it.
        Dim setting As New Business.App_settings With {.App_settings_id = App_settingsManager.GetNewID(), .Setting_name = name, .Setting_value = value, .Data_state = state}
        DataHandler.Insert(App_settingsManager.CreateSqlForInsert(setting))
        Return setting
    End Function

    Private Shared Function NewLock(ByVal kind As Enums.ExclusionDataKbn, ByVal recordId As Integer) As Integer
        ' Each lock is created under user id 710001, the same id the tests pass when dropping
        ' rows.
        Dim lock As New Business.Exclusion_control With {.Exclusion_control_id = Exclusion_controlManager.GetNewID(), .Exclusion_data_kbn = kind, .Exclusion_data_id = recordId, .Create_user_id = 710001}
        Exclusion_controlManager.Insert(lock)
        Return lock.Exclusion_control_id
    End Function

    Private Shared Function NewColumn(ByVal layoutId As Integer, ByVal name As String, ByVal seq As Integer) As Business.Cg_column
        ' Every column is 80 wide; only the name, seq and sheet vary.
        Dim column As New Business.Cg_column With {.Column_id = Cg_columnManager.GetNewID(), .Column_name = name, .Column_width = 80, .Seq = seq, .Layout_id = layoutId}
        Cg_columnManager.Insert(column)
        Return column
    End Function

    Private Shared Function NewSheet(ByVal name As String) As Integer
        ' Every sheet made here gets seq 1, so tests that need an order cannot take it from the
        ' sheets' seq.
        Dim sheet As New Business.Cg_layout With {.Layout_id = Cg_layoutManager.GetNewID(), .Layout_name = name, .Seq = 1}
        Cg_layoutManager.Insert(sheet)
        Return sheet.Layout_id
    End Function

    Private Shared Function NewValue(ByVal patientId As Integer, ByVal layoutId As Integer, ByVal columnId As Integer, ByVal rowNo As Integer) As Integer
        ' The stored text is "値" followed by the row number, so row 2 stores "値2".
        Dim value As New Business.Cg_value With {.Value_id = Cg_valueManager.GetNewID(), .Value = "値" & rowNo, .Column_id = columnId, .Layout_id = layoutId, .Patient_id = patientId, .Row_no = rowNo}
        Cg_valueManager.Insert(value)
        Return value.Value_id
    End Function

    Private Shared Function NewDetail(ByVal customId As Integer, ByVal sheetId As Integer, ByVal seq As Integer) As Business.Cg_custom_detail
        Dim detail As New Business.Cg_custom_detail With {.Custom_detail_id = Cg_custom_detailManager.GetNewID(), .Custom_layout_id = customId, .Detail_sheet_id = sheetId, .Seq = seq}
        Cg_custom_detailManager.Insert(detail)
        Return detail
    End Function

    <Fact>
    Public Sub MaskDeletedByConditionLeavesTheCache()
        ' Mask rows of the current base are cleared, so the cache can only reflect the row
        ' inserted next.
        MaskManager.DeleteByWhere(String.Format("base_id = {0}", Cache.CurrentBaseID()))
        ' The key field is filled from MaskManager.GetNewID.
        MaskManager.Insert(New Business.Mask With {.Clinic_id = MaskManager.GetNewID(), .Base_id = Cache.CurrentBaseID(), .Birthday_flag = True})
        ' The cached mask reflects the newly inserted row's birthday flag.
        Assert.True(Cache.Mask.Birthday_flag)
        MaskManager.DeleteByWhere(String.Format("base_id = {0}", Cache.CurrentBaseID()))
        ' After the delete by condition, the cached mask no longer reports the birthday flag as
        ' set.
        Assert.False(Cache.Mask.Birthday_flag)
    End Sub

End Class
