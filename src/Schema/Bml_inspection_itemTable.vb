Namespace Schema
''' <summary>
''' DebuggerStepThrough tells the debugger to step over this class's members. The table has 85
''' columns, all created in InitClass and cached in the fields below. 75 of them are String, four
''' are Integer, four are Date, one is Boolean and one holds the DataState enum.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Bml_inspection_itemTable
    Inherits DataTable

    ''' <summary>
    ''' This is one of only four Integer columns. The table sets no primary key and no unique
    ''' constraint, so rows with the same Bml_inspection_item_id are all accepted, and Rows.Find
    ''' throws MissingPrimaryKeyException.
    ''' </summary>
    Private m_Bml_inspection_item_idColumn As DataColumn
    ''' <summary>
    ''' Every field from Lank to Subcontracting holds a String column. Codes, counts, prices and
    ''' ranges among them are kept as text exactly as they are assigned.
    ''' </summary>
    Private m_LankColumn As DataColumn
    Private m_Guide_pageColumn As DataColumn
    Private m_Parent_item_codeColumn As DataColumn
    Private m_Item_codeColumn As DataColumn
    Private m_Child_rrnColumn As DataColumn
    Private m_Item_nameColumn As DataColumn
    ''' <summary>
    ''' Item_name, Item_name_half, Item_name_full and Item_name_kanji are four independent columns.
    ''' Nothing in this class derives one from another, so each must be filled on its own.
    ''' </summary>
    Private m_Item_name_halfColumn As DataColumn
    Private m_Item_name_fullColumn As DataColumn
    Private m_Item_name_kanjiColumn As DataColumn
    Private m_Guide_nameColumn As DataColumn
    Private m_Fuka_kbnColumn As DataColumn
    Private m_Item_categoryColumn As DataColumn
    Private m_Item_category_nameColumn As DataColumn
    ''' <summary>
    ''' Bumon_code and Bumon_name are separate String columns, and the table does not keep them
    ''' consistent with each other.
    ''' </summary>
    Private m_Bumon_codeColumn As DataColumn
    Private m_Bumon_nameColumn As DataColumn
    Private m_Gakkai_codeColumn As DataColumn
    Private m_RequirementColumn As DataColumn
    Private m_Extract_containerColumn As DataColumn
    Private m_Submit_containerColumn As DataColumn
    Private m_SaveColumn As DataColumn
    Private m_Zettai_touketsuColumn As DataColumn
    Private m_Besshi_itemColumn As DataColumn
    ''' <summary>
    ''' Receipt_tensu has no numeric suffix. It is distinct from Receipt_tensu1 and Receipt_tensu2
    ''' further down, and all three are String.
    ''' </summary>
    Private m_Receipt_tensuColumn As DataColumn
    Private m_SokuteihouColumn As DataColumn
    ''' <summary>
    ''' Number_of_decimals is a String column, so a caller needing the count has to parse it. An
    ''' unset value is DBNull, not "0".
    ''' </summary>
    Private m_Number_of_decimalsColumn As DataColumn
    ''' <summary>
    ''' The twelve fields from Material_code to Woman_standard_range_kanji form one group. The
    ''' twelve from Material_code2 to Woman_standard_range_kanji2 repeat it name for name with a 2
    ''' suffix and the same String type.
    ''' </summary>
    Private m_Material_codeColumn As DataColumn
    Private m_Material_nameColumn As DataColumn
    Private m_TaniColumn As DataColumn
    Private m_Tani_kanjiColumn As DataColumn
    ''' <summary>
    ''' The lower and high bounds are strings and compare as text. "12" orders before "3.5" because
    ''' '1' is less than '3', so numeric range checks need both sides parsed first.
    ''' </summary>
    Private m_Man_standard_lowerColumn As DataColumn
    Private m_Man_standard_highColumn As DataColumn
    Private m_Man_standard_rangeColumn As DataColumn
    Private m_Man_standard_range_kanjiColumn As DataColumn
    ''' <summary>
    ''' The Woman_ fields mirror the Man_ fields one for one: lower, high, range and range_kanji,
    ''' all String.
    ''' </summary>
    Private m_Woman_standard_lowerColumn As DataColumn
    Private m_Woman_standard_highColumn As DataColumn
    Private m_Woman_standard_rangeColumn As DataColumn
    Private m_Woman_standard_range_kanjiColumn As DataColumn
    ''' <summary>
    ''' This is the second group of twelve. The class keeps no link between a column here and its
    ''' unsuffixed partner, so each group is read and written separately.
    ''' </summary>
    Private m_Material_code2Column As DataColumn
    Private m_Material_name2Column As DataColumn
    Private m_Tani2Column As DataColumn
    Private m_Tani_kanji2Column As DataColumn
    Private m_Man_standard_lower2Column As DataColumn
    Private m_Man_standard_high2Column As DataColumn
    Private m_Man_standard_range2Column As DataColumn
    Private m_Man_standard_range_kanji2Column As DataColumn
    Private m_Woman_standard_lower2Column As DataColumn
    Private m_Woman_standard_high2Column As DataColumn
    Private m_Woman_standard_range2Column As DataColumn
    Private m_Woman_standard_range_kanji2Column As DataColumn
    ''' <summary>
    ''' Group_type_kbn, Tanka, Handan_flag, New_price_kbn and Price_kbn are all String. Handan_flag
    ''' is text even though Hidden_flag below is Boolean.
    ''' </summary>
    Private m_Group_type_kbnColumn As DataColumn
    Private m_TankaColumn As DataColumn
    Private m_Handan_flagColumn As DataColumn
    Private m_New_price_kbnColumn As DataColumn
    Private m_Price_kbnColumn As DataColumn
    ''' <summary>
    ''' Medical_code1 to Receipt_tensu1 and Medical_code2 to Receipt_tensu2 are two parallel sets of
    ''' four String columns, with Kasan declared between them.
    ''' </summary>
    Private m_Medical_code1Column As DataColumn
    Private m_Receipt_name1Column As DataColumn
    Private m_Receipt_kbn1Column As DataColumn
    Private m_Receipt_tensu1Column As DataColumn
    Private m_KasanColumn As DataColumn
    Private m_Medical_code2Column As DataColumn
    Private m_Receipt_name2Column As DataColumn
    Private m_Receipt_kbn2Column As DataColumn
    Private m_Receipt_tensu2Column As DataColumn
    ''' <summary>
    ''' Report_days, Standard and Tani_annai are plain String columns. Report_days holds text, not a
    ''' number of days as an Integer.
    ''' </summary>
    Private m_Report_daysColumn As DataColumn
    Private m_StandardColumn As DataColumn
    Private m_Tani_annaiColumn As DataColumn
    ''' <summary>
    ''' Kit, its maker and its approval number, and the three Sokuteikiki columns that follow, are
    ''' all free String columns with no length limit set here.
    ''' </summary>
    Private m_KitColumn As DataColumn
    Private m_Kit_makerColumn As DataColumn
    Private m_Kit_approval_noColumn As DataColumn
    Private m_Sokuteikiki_nameColumn As DataColumn
    Private m_Sokuteikiki_katashikiColumn As DataColumn
    Private m_Sokuteikiki_makerColumn As DataColumn
    ''' <summary>
    ''' Report_range, Minimum_requirement and Subcontracting close the block of String columns. The
    ''' next three fields are the only non-String item columns.
    ''' </summary>
    Private m_Report_rangeColumn As DataColumn
    Private m_Minimum_requirementColumn As DataColumn
    Private m_SubcontractingColumn As DataColumn
    ''' <summary>
    ''' Start_date and End_date are Date columns. The table adds no check between them, so a row
    ''' whose End_date precedes its Start_date is accepted.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    ''' <summary>
    ''' Hidden_flag is the only Boolean column. A new row holds DBNull here, not False, until a
    ''' value is assigned.
    ''' </summary>
    Private m_Hidden_flagColumn As DataColumn
    ''' <summary>
    ''' The last six fields use the same names and types as the matching columns of the other tables
    ''' in this namespace: Integer ids, Date stamps and a DataState enum.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Gives the base DataTable its fixed name and then creates all 85 columns, so rows can be made
    ''' as soon as construction returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Bml_inspection_itemTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each Friend property returns the column object cached by InitClass or InitVars, for use with
    ''' DataRow indexers or Columns methods. It is Nothing only when InitVars found no column of
    ''' that name.
    ''' </summary>
    Friend ReadOnly Property Bml_inspection_item_idColumn() As DataColumn
        Get
            Return Me.m_Bml_inspection_item_idColumn
        End Get
    End Property

    Friend ReadOnly Property LankColumn() As DataColumn
        Get
            Return Me.m_LankColumn
        End Get
    End Property

    Friend ReadOnly Property Guide_pageColumn() As DataColumn
        Get
            Return Me.m_Guide_pageColumn
        End Get
    End Property

    Friend ReadOnly Property Parent_item_codeColumn() As DataColumn
        Get
            Return Me.m_Parent_item_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Item_codeColumn() As DataColumn
        Get
            Return Me.m_Item_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Child_rrnColumn() As DataColumn
        Get
            Return Me.m_Child_rrnColumn
        End Get
    End Property

    ''' <summary>
    ''' These name properties return columns, not values. The stored text is read through a row, for
    ''' example row(table.Item_nameColumn).
    ''' </summary>
    Friend ReadOnly Property Item_nameColumn() As DataColumn
        Get
            Return Me.m_Item_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Item_name_halfColumn() As DataColumn
        Get
            Return Me.m_Item_name_halfColumn
        End Get
    End Property

    Friend ReadOnly Property Item_name_fullColumn() As DataColumn
        Get
            Return Me.m_Item_name_fullColumn
        End Get
    End Property

    Friend ReadOnly Property Item_name_kanjiColumn() As DataColumn
        Get
            Return Me.m_Item_name_kanjiColumn
        End Get
    End Property

    Friend ReadOnly Property Guide_nameColumn() As DataColumn
        Get
            Return Me.m_Guide_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Fuka_kbnColumn() As DataColumn
        Get
            Return Me.m_Fuka_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Item_categoryColumn() As DataColumn
        Get
            Return Me.m_Item_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Item_category_nameColumn() As DataColumn
        Get
            Return Me.m_Item_category_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Bumon_codeColumn() As DataColumn
        Get
            Return Me.m_Bumon_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Bumon_nameColumn() As DataColumn
        Get
            Return Me.m_Bumon_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Gakkai_codeColumn() As DataColumn
        Get
            Return Me.m_Gakkai_codeColumn
        End Get
    End Property

    Friend ReadOnly Property RequirementColumn() As DataColumn
        Get
            Return Me.m_RequirementColumn
        End Get
    End Property

    Friend ReadOnly Property Extract_containerColumn() As DataColumn
        Get
            Return Me.m_Extract_containerColumn
        End Get
    End Property

    Friend ReadOnly Property Submit_containerColumn() As DataColumn
        Get
            Return Me.m_Submit_containerColumn
        End Get
    End Property

    Friend ReadOnly Property SaveColumn() As DataColumn
        Get
            Return Me.m_SaveColumn
        End Get
    End Property

    Friend ReadOnly Property Zettai_touketsuColumn() As DataColumn
        Get
            Return Me.m_Zettai_touketsuColumn
        End Get
    End Property

    Friend ReadOnly Property Besshi_itemColumn() As DataColumn
        Get
            Return Me.m_Besshi_itemColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_tensuColumn() As DataColumn
        Get
            Return Me.m_Receipt_tensuColumn
        End Get
    End Property

    Friend ReadOnly Property SokuteihouColumn() As DataColumn
        Get
            Return Me.m_SokuteihouColumn
        End Get
    End Property

    Friend ReadOnly Property Number_of_decimalsColumn() As DataColumn
        Get
            Return Me.m_Number_of_decimalsColumn
        End Get
    End Property

    ''' <summary>
    ''' The first-group properties return columns distinct from their 2-suffixed partners. Passing
    ''' the wrong one to a row indexer silently reads the other group's data.
    ''' </summary>
    Friend ReadOnly Property Material_codeColumn() As DataColumn
        Get
            Return Me.m_Material_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Material_nameColumn() As DataColumn
        Get
            Return Me.m_Material_nameColumn
        End Get
    End Property

    Friend ReadOnly Property TaniColumn() As DataColumn
        Get
            Return Me.m_TaniColumn
        End Get
    End Property

    Friend ReadOnly Property Tani_kanjiColumn() As DataColumn
        Get
            Return Me.m_Tani_kanjiColumn
        End Get
    End Property

    ''' <summary>
    ''' The range properties expose String columns, so a value read through them has to be converted
    ''' before any arithmetic or numeric comparison.
    ''' </summary>
    Friend ReadOnly Property Man_standard_lowerColumn() As DataColumn
        Get
            Return Me.m_Man_standard_lowerColumn
        End Get
    End Property

    Friend ReadOnly Property Man_standard_highColumn() As DataColumn
        Get
            Return Me.m_Man_standard_highColumn
        End Get
    End Property

    Friend ReadOnly Property Man_standard_rangeColumn() As DataColumn
        Get
            Return Me.m_Man_standard_rangeColumn
        End Get
    End Property

    Friend ReadOnly Property Man_standard_range_kanjiColumn() As DataColumn
        Get
            Return Me.m_Man_standard_range_kanjiColumn
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_lowerColumn() As DataColumn
        Get
            Return Me.m_Woman_standard_lowerColumn
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_highColumn() As DataColumn
        Get
            Return Me.m_Woman_standard_highColumn
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_rangeColumn() As DataColumn
        Get
            Return Me.m_Woman_standard_rangeColumn
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_range_kanjiColumn() As DataColumn
        Get
            Return Me.m_Woman_standard_range_kanjiColumn
        End Get
    End Property

    ''' <summary>
    ''' The second-group properties follow the same order as the first, from Material_code2Column to
    ''' Woman_standard_range_kanji2Column.
    ''' </summary>
    Friend ReadOnly Property Material_code2Column() As DataColumn
        Get
            Return Me.m_Material_code2Column
        End Get
    End Property

    Friend ReadOnly Property Material_name2Column() As DataColumn
        Get
            Return Me.m_Material_name2Column
        End Get
    End Property

    Friend ReadOnly Property Tani2Column() As DataColumn
        Get
            Return Me.m_Tani2Column
        End Get
    End Property

    Friend ReadOnly Property Tani_kanji2Column() As DataColumn
        Get
            Return Me.m_Tani_kanji2Column
        End Get
    End Property

    Friend ReadOnly Property Man_standard_lower2Column() As DataColumn
        Get
            Return Me.m_Man_standard_lower2Column
        End Get
    End Property

    Friend ReadOnly Property Man_standard_high2Column() As DataColumn
        Get
            Return Me.m_Man_standard_high2Column
        End Get
    End Property

    Friend ReadOnly Property Man_standard_range2Column() As DataColumn
        Get
            Return Me.m_Man_standard_range2Column
        End Get
    End Property

    Friend ReadOnly Property Man_standard_range_kanji2Column() As DataColumn
        Get
            Return Me.m_Man_standard_range_kanji2Column
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_lower2Column() As DataColumn
        Get
            Return Me.m_Woman_standard_lower2Column
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_high2Column() As DataColumn
        Get
            Return Me.m_Woman_standard_high2Column
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_range2Column() As DataColumn
        Get
            Return Me.m_Woman_standard_range2Column
        End Get
    End Property

    Friend ReadOnly Property Woman_standard_range_kanji2Column() As DataColumn
        Get
            Return Me.m_Woman_standard_range_kanji2Column
        End Get
    End Property

    Friend ReadOnly Property Group_type_kbnColumn() As DataColumn
        Get
            Return Me.m_Group_type_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property TankaColumn() As DataColumn
        Get
            Return Me.m_TankaColumn
        End Get
    End Property

    Friend ReadOnly Property Handan_flagColumn() As DataColumn
        Get
            Return Me.m_Handan_flagColumn
        End Get
    End Property

    Friend ReadOnly Property New_price_kbnColumn() As DataColumn
        Get
            Return Me.m_New_price_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Price_kbnColumn() As DataColumn
        Get
            Return Me.m_Price_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Each numbered receipt property belongs to set 1 or set 2. KasanColumn sits between the two
    ''' sets and belongs to neither.
    ''' </summary>
    Friend ReadOnly Property Medical_code1Column() As DataColumn
        Get
            Return Me.m_Medical_code1Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_name1Column() As DataColumn
        Get
            Return Me.m_Receipt_name1Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_kbn1Column() As DataColumn
        Get
            Return Me.m_Receipt_kbn1Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_tensu1Column() As DataColumn
        Get
            Return Me.m_Receipt_tensu1Column
        End Get
    End Property

    Friend ReadOnly Property KasanColumn() As DataColumn
        Get
            Return Me.m_KasanColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_code2Column() As DataColumn
        Get
            Return Me.m_Medical_code2Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_name2Column() As DataColumn
        Get
            Return Me.m_Receipt_name2Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_kbn2Column() As DataColumn
        Get
            Return Me.m_Receipt_kbn2Column
        End Get
    End Property

    Friend ReadOnly Property Receipt_tensu2Column() As DataColumn
        Get
            Return Me.m_Receipt_tensu2Column
        End Get
    End Property

    Friend ReadOnly Property Report_daysColumn() As DataColumn
        Get
            Return Me.m_Report_daysColumn
        End Get
    End Property

    Friend ReadOnly Property StandardColumn() As DataColumn
        Get
            Return Me.m_StandardColumn
        End Get
    End Property

    Friend ReadOnly Property Tani_annaiColumn() As DataColumn
        Get
            Return Me.m_Tani_annaiColumn
        End Get
    End Property

    Friend ReadOnly Property KitColumn() As DataColumn
        Get
            Return Me.m_KitColumn
        End Get
    End Property

    Friend ReadOnly Property Kit_makerColumn() As DataColumn
        Get
            Return Me.m_Kit_makerColumn
        End Get
    End Property

    Friend ReadOnly Property Kit_approval_noColumn() As DataColumn
        Get
            Return Me.m_Kit_approval_noColumn
        End Get
    End Property

    Friend ReadOnly Property Sokuteikiki_nameColumn() As DataColumn
        Get
            Return Me.m_Sokuteikiki_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Sokuteikiki_katashikiColumn() As DataColumn
        Get
            Return Me.m_Sokuteikiki_katashikiColumn
        End Get
    End Property

    Friend ReadOnly Property Sokuteikiki_makerColumn() As DataColumn
        Get
            Return Me.m_Sokuteikiki_makerColumn
        End Get
    End Property

    Friend ReadOnly Property Report_rangeColumn() As DataColumn
        Get
            Return Me.m_Report_rangeColumn
        End Get
    End Property

    Friend ReadOnly Property Minimum_requirementColumn() As DataColumn
        Get
            Return Me.m_Minimum_requirementColumn
        End Get
    End Property

    Friend ReadOnly Property SubcontractingColumn() As DataColumn
        Get
            Return Me.m_SubcontractingColumn
        End Get
    End Property

    ''' <summary>
    ''' A value read through Start_dateColumn or End_dateColumn is a Date when set, and DBNull when
    ''' the row never received one.
    ''' </summary>
    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Hidden_flagColumn is the only Boolean column this class exposes.
    ''' </summary>
    Friend ReadOnly Property Hidden_flagColumn() As DataColumn
        Get
            Return Me.m_Hidden_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The Base_id, audit and Data_state properties close the list with the same six columns as the
    ''' other tables.
    ''' </summary>
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add rejects a row that was made by another table or is already attached. Rows should
    ''' therefore come from NewBml_inspection_itemRow on this instance, and duplicates of any column
    ''' are accepted.
    ''' </summary>
    Public Sub AddBml_inspection_itemRow(ByVal row As Bml_inspection_itemRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone produces the copy through CreateInstance, with the schema and no rows. InitVars
    ''' then rebinds all 85 fields by name to the copy's own columns, so the clone does not keep
    ''' references into this table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Bml_inspection_itemTable = CType(MyBase.Clone, Bml_inspection_itemTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this to make new instances during copying, which keeps a clone typed as
    ''' Bml_inspection_itemTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Bml_inspection_itemTable()
    End Function

    ''' <summary>
    ''' There are 85 lookups, one per field, in the same order as InitClass. Columns(name) returns
    ''' Nothing for an unknown name, so a name that differs from InitClass leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Bml_inspection_item_idColumn = Me.Columns("Bml_inspection_item_id")
        Me.m_LankColumn = Me.Columns("Lank")
        Me.m_Guide_pageColumn = Me.Columns("Guide_page")
        Me.m_Parent_item_codeColumn = Me.Columns("Parent_item_code")
        Me.m_Item_codeColumn = Me.Columns("Item_code")
        Me.m_Child_rrnColumn = Me.Columns("Child_rrn")
        Me.m_Item_nameColumn = Me.Columns("Item_name")
        Me.m_Item_name_halfColumn = Me.Columns("Item_name_half")
        Me.m_Item_name_fullColumn = Me.Columns("Item_name_full")
        Me.m_Item_name_kanjiColumn = Me.Columns("Item_name_kanji")
        Me.m_Guide_nameColumn = Me.Columns("Guide_name")
        Me.m_Fuka_kbnColumn = Me.Columns("Fuka_kbn")
        Me.m_Item_categoryColumn = Me.Columns("Item_category")
        Me.m_Item_category_nameColumn = Me.Columns("Item_category_name")
        Me.m_Bumon_codeColumn = Me.Columns("Bumon_code")
        Me.m_Bumon_nameColumn = Me.Columns("Bumon_name")
        Me.m_Gakkai_codeColumn = Me.Columns("Gakkai_code")
        Me.m_RequirementColumn = Me.Columns("Requirement")
        Me.m_Extract_containerColumn = Me.Columns("Extract_container")
        Me.m_Submit_containerColumn = Me.Columns("Submit_container")
        Me.m_SaveColumn = Me.Columns("Save")
        Me.m_Zettai_touketsuColumn = Me.Columns("Zettai_touketsu")
        Me.m_Besshi_itemColumn = Me.Columns("Besshi_item")
        Me.m_Receipt_tensuColumn = Me.Columns("Receipt_tensu")
        Me.m_SokuteihouColumn = Me.Columns("Sokuteihou")
        Me.m_Number_of_decimalsColumn = Me.Columns("Number_of_decimals")
        Me.m_Material_codeColumn = Me.Columns("Material_code")
        Me.m_Material_nameColumn = Me.Columns("Material_name")
        Me.m_TaniColumn = Me.Columns("Tani")
        Me.m_Tani_kanjiColumn = Me.Columns("Tani_kanji")
        Me.m_Man_standard_lowerColumn = Me.Columns("Man_standard_lower")
        Me.m_Man_standard_highColumn = Me.Columns("Man_standard_high")
        Me.m_Man_standard_rangeColumn = Me.Columns("Man_standard_range")
        Me.m_Man_standard_range_kanjiColumn = Me.Columns("Man_standard_range_kanji")
        Me.m_Woman_standard_lowerColumn = Me.Columns("Woman_standard_lower")
        Me.m_Woman_standard_highColumn = Me.Columns("Woman_standard_high")
        Me.m_Woman_standard_rangeColumn = Me.Columns("Woman_standard_range")
        Me.m_Woman_standard_range_kanjiColumn = Me.Columns("Woman_standard_range_kanji")
        ' The lookups for the second group start here and match the first group's names with a 2
        ' suffix.
        Me.m_Material_code2Column = Me.Columns("Material_code2")
        Me.m_Material_name2Column = Me.Columns("Material_name2")
        Me.m_Tani2Column = Me.Columns("Tani2")
        Me.m_Tani_kanji2Column = Me.Columns("Tani_kanji2")
        Me.m_Man_standard_lower2Column = Me.Columns("Man_standard_lower2")
        Me.m_Man_standard_high2Column = Me.Columns("Man_standard_high2")
        Me.m_Man_standard_range2Column = Me.Columns("Man_standard_range2")
        Me.m_Man_standard_range_kanji2Column = Me.Columns("Man_standard_range_kanji2")
        Me.m_Woman_standard_lower2Column = Me.Columns("Woman_standard_lower2")
        Me.m_Woman_standard_high2Column = Me.Columns("Woman_standard_high2")
        Me.m_Woman_standard_range2Column = Me.Columns("Woman_standard_range2")
        Me.m_Woman_standard_range_kanji2Column = Me.Columns("Woman_standard_range_kanji2")
        Me.m_Group_type_kbnColumn = Me.Columns("Group_type_kbn")
        Me.m_TankaColumn = Me.Columns("Tanka")
        Me.m_Handan_flagColumn = Me.Columns("Handan_flag")
        Me.m_New_price_kbnColumn = Me.Columns("New_price_kbn")
        Me.m_Price_kbnColumn = Me.Columns("Price_kbn")
        Me.m_Medical_code1Column = Me.Columns("Medical_code1")
        Me.m_Receipt_name1Column = Me.Columns("Receipt_name1")
        Me.m_Receipt_kbn1Column = Me.Columns("Receipt_kbn1")
        Me.m_Receipt_tensu1Column = Me.Columns("Receipt_tensu1")
        Me.m_KasanColumn = Me.Columns("Kasan")
        Me.m_Medical_code2Column = Me.Columns("Medical_code2")
        Me.m_Receipt_name2Column = Me.Columns("Receipt_name2")
        Me.m_Receipt_kbn2Column = Me.Columns("Receipt_kbn2")
        Me.m_Receipt_tensu2Column = Me.Columns("Receipt_tensu2")
        Me.m_Report_daysColumn = Me.Columns("Report_days")
        Me.m_StandardColumn = Me.Columns("Standard")
        Me.m_Tani_annaiColumn = Me.Columns("Tani_annai")
        Me.m_KitColumn = Me.Columns("Kit")
        Me.m_Kit_makerColumn = Me.Columns("Kit_maker")
        Me.m_Kit_approval_noColumn = Me.Columns("Kit_approval_no")
        Me.m_Sokuteikiki_nameColumn = Me.Columns("Sokuteikiki_name")
        Me.m_Sokuteikiki_katashikiColumn = Me.Columns("Sokuteikiki_katashiki")
        Me.m_Sokuteikiki_makerColumn = Me.Columns("Sokuteikiki_maker")
        Me.m_Report_rangeColumn = Me.Columns("Report_range")
        Me.m_Minimum_requirementColumn = Me.Columns("Minimum_requirement")
        Me.m_SubcontractingColumn = Me.Columns("Subcontracting")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the ordinals. Columns.Add throws DuplicateNameException on
    ''' a repeated name, so this runs once per instance, from the constructor. No column has an
    ''' expression or a default value, and each maps to an XML element.
    ''' </summary>
    Friend Sub InitClass()
        ' Bml_inspection_item_id becomes ordinal 0. Each later pair of lines adds the next
        ' ordinal.
        Me.m_Bml_inspection_item_idColumn = New DataColumn("Bml_inspection_item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bml_inspection_item_idColumn)
        Me.m_LankColumn = New DataColumn("Lank", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LankColumn)
        Me.m_Guide_pageColumn = New DataColumn("Guide_page", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Guide_pageColumn)
        Me.m_Parent_item_codeColumn = New DataColumn("Parent_item_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_item_codeColumn)
        Me.m_Item_codeColumn = New DataColumn("Item_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_codeColumn)
        Me.m_Child_rrnColumn = New DataColumn("Child_rrn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Child_rrnColumn)
        Me.m_Item_nameColumn = New DataColumn("Item_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_nameColumn)
        Me.m_Item_name_halfColumn = New DataColumn("Item_name_half", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_name_halfColumn)
        Me.m_Item_name_fullColumn = New DataColumn("Item_name_full", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_name_fullColumn)
        Me.m_Item_name_kanjiColumn = New DataColumn("Item_name_kanji", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_name_kanjiColumn)
        Me.m_Guide_nameColumn = New DataColumn("Guide_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Guide_nameColumn)
        Me.m_Fuka_kbnColumn = New DataColumn("Fuka_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fuka_kbnColumn)
        Me.m_Item_categoryColumn = New DataColumn("Item_category", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_categoryColumn)
        Me.m_Item_category_nameColumn = New DataColumn("Item_category_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_category_nameColumn)
        Me.m_Bumon_codeColumn = New DataColumn("Bumon_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bumon_codeColumn)
        Me.m_Bumon_nameColumn = New DataColumn("Bumon_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bumon_nameColumn)
        Me.m_Gakkai_codeColumn = New DataColumn("Gakkai_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gakkai_codeColumn)
        Me.m_RequirementColumn = New DataColumn("Requirement", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RequirementColumn)
        Me.m_Extract_containerColumn = New DataColumn("Extract_container", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extract_containerColumn)
        Me.m_Submit_containerColumn = New DataColumn("Submit_container", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Submit_containerColumn)
        Me.m_SaveColumn = New DataColumn("Save", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SaveColumn)
        Me.m_Zettai_touketsuColumn = New DataColumn("Zettai_touketsu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zettai_touketsuColumn)
        Me.m_Besshi_itemColumn = New DataColumn("Besshi_item", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Besshi_itemColumn)
        Me.m_Receipt_tensuColumn = New DataColumn("Receipt_tensu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_tensuColumn)
        Me.m_SokuteihouColumn = New DataColumn("Sokuteihou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SokuteihouColumn)
        ' Number_of_decimals is created as String at ordinal 25, so no numeric conversion happens
        ' when it is stored.
        Me.m_Number_of_decimalsColumn = New DataColumn("Number_of_decimals", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Number_of_decimalsColumn)
        ' Material_code is ordinal 26 and Material_code2 is ordinal 38. Each second-group column
        ' therefore sits exactly 12 positions after its partner.
        Me.m_Material_codeColumn = New DataColumn("Material_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Material_codeColumn)
        Me.m_Material_nameColumn = New DataColumn("Material_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Material_nameColumn)
        Me.m_TaniColumn = New DataColumn("Tani", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TaniColumn)
        Me.m_Tani_kanjiColumn = New DataColumn("Tani_kanji", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_kanjiColumn)
        ' The Man_ and Woman_ bounds, ordinals 30 to 37, are String columns like the rest of this
        ' block.
        Me.m_Man_standard_lowerColumn = New DataColumn("Man_standard_lower", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_lowerColumn)
        Me.m_Man_standard_highColumn = New DataColumn("Man_standard_high", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_highColumn)
        Me.m_Man_standard_rangeColumn = New DataColumn("Man_standard_range", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_rangeColumn)
        Me.m_Man_standard_range_kanjiColumn = New DataColumn("Man_standard_range_kanji", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_range_kanjiColumn)
        Me.m_Woman_standard_lowerColumn = New DataColumn("Woman_standard_lower", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_lowerColumn)
        Me.m_Woman_standard_highColumn = New DataColumn("Woman_standard_high", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_highColumn)
        Me.m_Woman_standard_rangeColumn = New DataColumn("Woman_standard_range", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_rangeColumn)
        Me.m_Woman_standard_range_kanjiColumn = New DataColumn("Woman_standard_range_kanji", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_range_kanjiColumn)
        ' The second group takes ordinals 38 to 49, from Material_code2 to
        ' Woman_standard_range_kanji2.
        Me.m_Material_code2Column = New DataColumn("Material_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Material_code2Column)
        Me.m_Material_name2Column = New DataColumn("Material_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Material_name2Column)
        Me.m_Tani2Column = New DataColumn("Tani2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani2Column)
        Me.m_Tani_kanji2Column = New DataColumn("Tani_kanji2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_kanji2Column)
        Me.m_Man_standard_lower2Column = New DataColumn("Man_standard_lower2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_lower2Column)
        Me.m_Man_standard_high2Column = New DataColumn("Man_standard_high2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_high2Column)
        Me.m_Man_standard_range2Column = New DataColumn("Man_standard_range2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_range2Column)
        Me.m_Man_standard_range_kanji2Column = New DataColumn("Man_standard_range_kanji2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Man_standard_range_kanji2Column)
        Me.m_Woman_standard_lower2Column = New DataColumn("Woman_standard_lower2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_lower2Column)
        Me.m_Woman_standard_high2Column = New DataColumn("Woman_standard_high2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_high2Column)
        Me.m_Woman_standard_range2Column = New DataColumn("Woman_standard_range2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_range2Column)
        Me.m_Woman_standard_range_kanji2Column = New DataColumn("Woman_standard_range_kanji2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Woman_standard_range_kanji2Column)
        Me.m_Group_type_kbnColumn = New DataColumn("Group_type_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Group_type_kbnColumn)
        Me.m_TankaColumn = New DataColumn("Tanka", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TankaColumn)
        Me.m_Handan_flagColumn = New DataColumn("Handan_flag", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Handan_flagColumn)
        Me.m_New_price_kbnColumn = New DataColumn("New_price_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_New_price_kbnColumn)
        Me.m_Price_kbnColumn = New DataColumn("Price_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Price_kbnColumn)
        ' Medical_code1 is ordinal 55 and Medical_code2 is ordinal 60. Kasan at ordinal 59
        ' separates the two receipt sets.
        Me.m_Medical_code1Column = New DataColumn("Medical_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_code1Column)
        Me.m_Receipt_name1Column = New DataColumn("Receipt_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_name1Column)
        Me.m_Receipt_kbn1Column = New DataColumn("Receipt_kbn1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_kbn1Column)
        Me.m_Receipt_tensu1Column = New DataColumn("Receipt_tensu1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_tensu1Column)
        Me.m_KasanColumn = New DataColumn("Kasan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KasanColumn)
        Me.m_Medical_code2Column = New DataColumn("Medical_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_code2Column)
        Me.m_Receipt_name2Column = New DataColumn("Receipt_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_name2Column)
        Me.m_Receipt_kbn2Column = New DataColumn("Receipt_kbn2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_kbn2Column)
        Me.m_Receipt_tensu2Column = New DataColumn("Receipt_tensu2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_tensu2Column)
        Me.m_Report_daysColumn = New DataColumn("Report_days", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Report_daysColumn)
        Me.m_StandardColumn = New DataColumn("Standard", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StandardColumn)
        Me.m_Tani_annaiColumn = New DataColumn("Tani_annai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_annaiColumn)
        Me.m_KitColumn = New DataColumn("Kit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KitColumn)
        Me.m_Kit_makerColumn = New DataColumn("Kit_maker", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kit_makerColumn)
        Me.m_Kit_approval_noColumn = New DataColumn("Kit_approval_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kit_approval_noColumn)
        Me.m_Sokuteikiki_nameColumn = New DataColumn("Sokuteikiki_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sokuteikiki_nameColumn)
        Me.m_Sokuteikiki_katashikiColumn = New DataColumn("Sokuteikiki_katashiki", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sokuteikiki_katashikiColumn)
        Me.m_Sokuteikiki_makerColumn = New DataColumn("Sokuteikiki_maker", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sokuteikiki_makerColumn)
        Me.m_Report_rangeColumn = New DataColumn("Report_range", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Report_rangeColumn)
        Me.m_Minimum_requirementColumn = New DataColumn("Minimum_requirement", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Minimum_requirementColumn)
        Me.m_SubcontractingColumn = New DataColumn("Subcontracting", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SubcontractingColumn)
        ' Start_date and End_date, at ordinals 75 and 76, are the first item columns not typed
        ' String.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Hidden_flag is created as Boolean at ordinal 77.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        ' The audit columns take ordinals 78 to 82, with Integer ids and Date stamps.
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is the last column, at ordinal 84, which gives 85 columns in all. It is typed
        ' as the DataState enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast always succeeds. The row starts
    ''' detached, with DBNull in every column.
    ''' </summary>
    Public Function NewBml_inspection_itemRow() As Bml_inspection_itemRow
        Return CType(Me.NewRow, Bml_inspection_itemRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, making every row of this table a
    ''' Bml_inspection_itemRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Bml_inspection_itemRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class so that DataTable knows which row type this table holds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Bml_inspection_itemRow)
    End Function
End Class
End Namespace
