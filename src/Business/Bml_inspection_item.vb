' Wraps the Bml_inspection_item model in a Business-layer type that can be built empty, from one
' positional argument per property, or from a Schema.Bml_inspection_itemRow. Both filled
' constructors assign the same properties in the same order. That order is: identifiers and item
' names; category, Bumon and Gakkai codes; container and storage fields; a first and a second
' material block with Man_ and Woman_ standard ranges; pricing and receipt codes in two numbered
' sets; kit and Sokuteikiki fields; then the validity dates, hidden flag and audit fields. No
' value is parsed or checked on the way in.
Namespace Business
Public Class Bml_inspection_item
  Inherits FENDAZA.Models.Bml_inspection_item


#Region " コンストラクタ "

  ''' <summary>
  ''' Leaves each property at the base class default and then runs InitializeClass, which neither
  ''' filled constructor calls.
  ''' </summary>
  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Almost every descriptive value here is a String, including Number_of_decimals, Tanka,
  ''' Receipt_tensu and Report_days, so callers must format and parse them themselves. Only the id,
  ''' Base_id and the audit user ids are Integer; Start_date, End_date and the audit dates are Date;
  ''' and Hidden_flag is Boolean. With this many positional String parameters, an argument shifted
  ''' by one place still compiles and lands in the neighbouring property, so named arguments are the
  ''' safer way to call it.
  ''' </summary>
  Public Sub New(ByVal bml_inspection_item_id As Integer, _
                   ByVal lank As String, _
                   ByVal guide_page As String, _
                   ByVal parent_item_code As String, _
                   ByVal item_code As String, _
                   ByVal child_rrn As String, _
                   ByVal item_name As String, _
                   ByVal item_name_half As String, _
                   ByVal item_name_full As String, _
                   ByVal item_name_kanji As String, _
                   ByVal guide_name As String, _
                   ByVal fuka_kbn As String, _
                   ByVal item_category As String, _
                   ByVal item_category_name As String, _
                   ByVal bumon_code As String, _
                   ByVal bumon_name As String, _
                   ByVal gakkai_code As String, _
                   ByVal requirement As String, _
                   ByVal extract_container As String, _
                   ByVal submit_container As String, _
                   ByVal save As String, _
                   ByVal zettai_touketsu As String, _
                   ByVal besshi_item As String, _
                   ByVal receipt_tensu As String, _
                   ByVal sokuteihou As String, _
                   ByVal number_of_decimals As String, _
                   ByVal material_code As String, _
                   ByVal material_name As String, _
                   ByVal tani As String, _
                   ByVal tani_kanji As String, _
                   ByVal man_standard_lower As String, _
                   ByVal man_standard_high As String, _
                   ByVal man_standard_range As String, _
                   ByVal man_standard_range_kanji As String, _
                   ByVal woman_standard_lower As String, _
                   ByVal woman_standard_high As String, _
                   ByVal woman_standard_range As String, _
                   ByVal woman_standard_range_kanji As String, _
                   ByVal material_code2 As String, _
                   ByVal material_name2 As String, _
                   ByVal tani2 As String, _
                   ByVal tani_kanji2 As String, _
                   ByVal man_standard_lower2 As String, _
                   ByVal man_standard_high2 As String, _
                   ByVal man_standard_range2 As String, _
                   ByVal man_standard_range_kanji2 As String, _
                   ByVal woman_standard_lower2 As String, _
                   ByVal woman_standard_high2 As String, _
                   ByVal woman_standard_range2 As String, _
                   ByVal woman_standard_range_kanji2 As String, _
                   ByVal group_type_kbn As String, _
                   ByVal tanka As String, _
                   ByVal handan_flag As String, _
                   ByVal new_price_kbn As String, _
                   ByVal price_kbn As String, _
                   ByVal medical_code1 As String, _
                   ByVal receipt_name1 As String, _
                   ByVal receipt_kbn1 As String, _
                   ByVal receipt_tensu1 As String, _
                   ByVal kasan As String, _
                   ByVal medical_code2 As String, _
                   ByVal receipt_name2 As String, _
                   ByVal receipt_kbn2 As String, _
                   ByVal receipt_tensu2 As String, _
                   ByVal report_days As String, _
                   ByVal standard As String, _
                   ByVal tani_annai As String, _
                   ByVal kit As String, _
                   ByVal kit_maker As String, _
                   ByVal kit_approval_no As String, _
                   ByVal sokuteikiki_name As String, _
                   ByVal sokuteikiki_katashiki As String, _
                   ByVal sokuteikiki_maker As String, _
                   ByVal report_range As String, _
                   ByVal minimum_requirement As String, _
                   ByVal subcontracting As String, _
                   ByVal start_date As Date, _
                   ByVal end_date As Date, _
                   ByVal hidden_flag As Boolean, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    ' Each Me. prefix is required: the parameters match the property names apart from case, which
    ' Visual Basic ignores, so a bare name would refer to the parameter.
    Me.Bml_inspection_item_id = bml_inspection_item_id
    Me.Lank = lank
    Me.Guide_page = guide_page
    Me.Parent_item_code = parent_item_code
    Me.Item_code = item_code
    Me.Child_rrn = child_rrn
    Me.Item_name = item_name
    Me.Item_name_half = item_name_half
    Me.Item_name_full = item_name_full
    Me.Item_name_kanji = item_name_kanji
    Me.Guide_name = guide_name
    Me.Fuka_kbn = fuka_kbn
    Me.Item_category = item_category
    Me.Item_category_name = item_category_name
    Me.Bumon_code = bumon_code
    Me.Bumon_name = bumon_name
    Me.Gakkai_code = gakkai_code
    Me.Requirement = requirement
    Me.Extract_container = extract_container
    Me.Submit_container = submit_container
    Me.Save = save
    Me.Zettai_touketsu = zettai_touketsu
    Me.Besshi_item = besshi_item
    ' Receipt_tensu is a separate property from the numbered Receipt_tensu1 and Receipt_tensu2
    ' assigned further down; each gets only its own argument.
    Me.Receipt_tensu = receipt_tensu
    Me.Sokuteihou = sokuteihou
    Me.Number_of_decimals = number_of_decimals
    ' First material block: Material_code and Material_name, followed by Tani, Tani_kanji and the
    ' Man_ and Woman_ standard lower, high, range and range-kanji strings, all kept as text
    ' exactly as passed.
    Me.Material_code = material_code
    Me.Material_name = material_name
    Me.Tani = tani
    Me.Tani_kanji = tani_kanji
    Me.Man_standard_lower = man_standard_lower
    Me.Man_standard_high = man_standard_high
    Me.Man_standard_range = man_standard_range
    Me.Man_standard_range_kanji = man_standard_range_kanji
    Me.Woman_standard_lower = woman_standard_lower
    Me.Woman_standard_high = woman_standard_high
    Me.Woman_standard_range = woman_standard_range
    Me.Woman_standard_range_kanji = woman_standard_range_kanji
    ' Second material block with the same layout as the first. The suffix 2 fields are set
    ' independently, so nothing here copies or falls back to the first block when they are empty.
    Me.Material_code2 = material_code2
    Me.Material_name2 = material_name2
    Me.Tani2 = tani2
    Me.Tani_kanji2 = tani_kanji2
    Me.Man_standard_lower2 = man_standard_lower2
    Me.Man_standard_high2 = man_standard_high2
    Me.Man_standard_range2 = man_standard_range2
    Me.Man_standard_range_kanji2 = man_standard_range_kanji2
    Me.Woman_standard_lower2 = woman_standard_lower2
    Me.Woman_standard_high2 = woman_standard_high2
    Me.Woman_standard_range2 = woman_standard_range2
    Me.Woman_standard_range_kanji2 = woman_standard_range_kanji2
    Me.Group_type_kbn = group_type_kbn
    Me.Tanka = tanka
    Me.Handan_flag = handan_flag
    Me.New_price_kbn = new_price_kbn
    Me.Price_kbn = price_kbn
    ' Medical code, receipt name, receipt kbn and receipt tensu come in two numbered sets with
    ' Kasan between them. Swapping the set 1 and set 2 arguments at a call site would still
    ' compile.
    Me.Medical_code1 = medical_code1
    Me.Receipt_name1 = receipt_name1
    Me.Receipt_kbn1 = receipt_kbn1
    Me.Receipt_tensu1 = receipt_tensu1
    Me.Kasan = kasan
    Me.Medical_code2 = medical_code2
    Me.Receipt_name2 = receipt_name2
    Me.Receipt_kbn2 = receipt_kbn2
    Me.Receipt_tensu2 = receipt_tensu2
    Me.Report_days = report_days
    Me.Standard = standard
    Me.Tani_annai = tani_annai
    Me.Kit = kit
    Me.Kit_maker = kit_maker
    Me.Kit_approval_no = kit_approval_no
    Me.Sokuteikiki_name = sokuteikiki_name
    Me.Sokuteikiki_katashiki = sokuteikiki_katashiki
    Me.Sokuteikiki_maker = sokuteikiki_maker
    Me.Report_range = report_range
    Me.Minimum_requirement = minimum_requirement
    Me.Subcontracting = subcontracting
    ' Start_date and End_date are stored as given; no check makes Start_date earlier than
    ' End_date.
    Me.Start_date = start_date
    Me.End_date = end_date
    ' Hidden_flag is the only Boolean attribute; Handan_flag and the other flag-like values stay
    ' Strings.
    Me.Hidden_flag = hidden_flag
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    ' Data_state is taken from the caller, so an object built here carries whatever state the
    ' caller passes rather than one derived from the values.
    Me.Data_state = data_state

  End Sub


  ''' <summary>
  ''' Mirrors the positional constructor property for property, reading each value from the typed
  ''' row column of the same name, including Data_state.
  ''' </summary>
  Public Sub New(ByVal row As Schema.Bml_inspection_itemRow)

    MyBase.New()

    Me.Bml_inspection_item_id = row.Bml_inspection_item_id
    Me.Lank = row.Lank
    Me.Guide_page = row.Guide_page
    Me.Parent_item_code = row.Parent_item_code
    Me.Item_code = row.Item_code
    Me.Child_rrn = row.Child_rrn
    Me.Item_name = row.Item_name
    Me.Item_name_half = row.Item_name_half
    Me.Item_name_full = row.Item_name_full
    Me.Item_name_kanji = row.Item_name_kanji
    Me.Guide_name = row.Guide_name
    Me.Fuka_kbn = row.Fuka_kbn
    Me.Item_category = row.Item_category
    Me.Item_category_name = row.Item_category_name
    Me.Bumon_code = row.Bumon_code
    Me.Bumon_name = row.Bumon_name
    Me.Gakkai_code = row.Gakkai_code
    Me.Requirement = row.Requirement
    Me.Extract_container = row.Extract_container
    Me.Submit_container = row.Submit_container
    Me.Save = row.Save
    Me.Zettai_touketsu = row.Zettai_touketsu
    Me.Besshi_item = row.Besshi_item
    Me.Receipt_tensu = row.Receipt_tensu
    Me.Sokuteihou = row.Sokuteihou
    Me.Number_of_decimals = row.Number_of_decimals
    Me.Material_code = row.Material_code
    Me.Material_name = row.Material_name
    Me.Tani = row.Tani
    Me.Tani_kanji = row.Tani_kanji
    Me.Man_standard_lower = row.Man_standard_lower
    Me.Man_standard_high = row.Man_standard_high
    Me.Man_standard_range = row.Man_standard_range
    Me.Man_standard_range_kanji = row.Man_standard_range_kanji
    Me.Woman_standard_lower = row.Woman_standard_lower
    Me.Woman_standard_high = row.Woman_standard_high
    Me.Woman_standard_range = row.Woman_standard_range
    Me.Woman_standard_range_kanji = row.Woman_standard_range_kanji
    ' The suffix 2 columns are read separately from the first block, so the second block reflects
    ' only the row's own suffix 2 columns.
    Me.Material_code2 = row.Material_code2
    Me.Material_name2 = row.Material_name2
    Me.Tani2 = row.Tani2
    Me.Tani_kanji2 = row.Tani_kanji2
    Me.Man_standard_lower2 = row.Man_standard_lower2
    Me.Man_standard_high2 = row.Man_standard_high2
    Me.Man_standard_range2 = row.Man_standard_range2
    Me.Man_standard_range_kanji2 = row.Man_standard_range_kanji2
    Me.Woman_standard_lower2 = row.Woman_standard_lower2
    Me.Woman_standard_high2 = row.Woman_standard_high2
    Me.Woman_standard_range2 = row.Woman_standard_range2
    Me.Woman_standard_range_kanji2 = row.Woman_standard_range_kanji2
    Me.Group_type_kbn = row.Group_type_kbn
    Me.Tanka = row.Tanka
    Me.Handan_flag = row.Handan_flag
    Me.New_price_kbn = row.New_price_kbn
    Me.Price_kbn = row.Price_kbn
    Me.Medical_code1 = row.Medical_code1
    Me.Receipt_name1 = row.Receipt_name1
    Me.Receipt_kbn1 = row.Receipt_kbn1
    Me.Receipt_tensu1 = row.Receipt_tensu1
    Me.Kasan = row.Kasan
    Me.Medical_code2 = row.Medical_code2
    Me.Receipt_name2 = row.Receipt_name2
    Me.Receipt_kbn2 = row.Receipt_kbn2
    Me.Receipt_tensu2 = row.Receipt_tensu2
    Me.Report_days = row.Report_days
    Me.Standard = row.Standard
    Me.Tani_annai = row.Tani_annai
    Me.Kit = row.Kit
    Me.Kit_maker = row.Kit_maker
    Me.Kit_approval_no = row.Kit_approval_no
    Me.Sokuteikiki_name = row.Sokuteikiki_name
    Me.Sokuteikiki_katashiki = row.Sokuteikiki_katashiki
    Me.Sokuteikiki_maker = row.Sokuteikiki_maker
    Me.Report_range = row.Report_range
    Me.Minimum_requirement = row.Minimum_requirement
    Me.Subcontracting = row.Subcontracting
    Me.Start_date = row.Start_date
    Me.End_date = row.End_date
    Me.Hidden_flag = row.Hidden_flag
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state

  End Sub

#End Region

  ''' <summary>
  ''' Empty body. Only the parameterless constructor calls it, so setup placed here would not run
  ''' for objects built from arguments or rows.
  ''' </summary>
  Private Sub InitializeClass()

  End Sub

End Class
End Namespace
