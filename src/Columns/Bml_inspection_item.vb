Namespace Columns
''' <summary>
''' Column names of the Bml_inspection_item table, the widest class here. Each property returns its
''' own name as a string, so adding a column means adding both a field and a property with matching
''' text. Nothing here lists the columns as a set; a caller that needs all of them must name each
''' property.
''' </summary>
Public NotInheritable Class Bml_inspection_item
    ''' <summary>
    ''' The private constructor means the class is never instantiated. Every member is Shared, so
    ''' callers write Columns.Bml_inspection_item.Item_code and get "Item_code", with no object to
    ''' create first.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each field holds its own column name and is read only by the property of the same name. No
    ''' code in the class assigns it after the initializer, so the value stays fixed for the whole
    ''' run.
    ''' </summary>
    Private Shared m_Bml_inspection_item_id As String = "Bml_inspection_item_id"
    ''' <summary>
    ''' The string must match the database column exactly, including its spelling.
    ''' </summary>
    Private Shared m_Lank As String = "Lank"
    Private Shared m_Guide_page As String = "Guide_page"
    ''' <summary>
    ''' Parent_item_code and Item_code are separate columns of this one table. A query that reads
    ''' two rows of this table together needs table aliases to tell their columns apart.
    ''' </summary>
    Private Shared m_Parent_item_code As String = "Parent_item_code"
    Private Shared m_Item_code As String = "Item_code"
    ''' <summary>
    ''' Child_rrn sits between Item_code and Item_name. The field order here matches the property
    ''' order below, which keeps the two lists aligned when a column is inserted.
    ''' </summary>
    Private Shared m_Child_rrn As String = "Child_rrn"
    Private Shared m_Item_name As String = "Item_name"
    ''' <summary>
    ''' Item_name, Item_name_half, Item_name_full and Item_name_kanji are four separate columns.
    ''' Writing one does not fill the others.
    ''' </summary>
    Private Shared m_Item_name_half As String = "Item_name_half"
    ''' <summary>
    ''' Item_name_full and Item_name_half differ only in their last word. Their properties return
    ''' these names exactly, and the class converts no value between them.
    ''' </summary>
    Private Shared m_Item_name_full As String = "Item_name_full"
    Private Shared m_Item_name_kanji As String = "Item_name_kanji"
    Private Shared m_Guide_name As String = "Guide_name"
    ''' <summary>
    ''' Fuka_kbn, Group_type_kbn, New_price_kbn, Price_kbn, Receipt_kbn1 and Receipt_kbn2 all end in
    ''' "_kbn". Each one is a separate column, and this class attaches no set of allowed values to
    ''' any of them.
    ''' </summary>
    Private Shared m_Fuka_kbn As String = "Fuka_kbn"
    ''' <summary>
    ''' "Item_category" is the leading part of "Item_category_name". A plain text replace of the
    ''' first name inside query text built from these names therefore also alters the second. The
    ''' same holds for "Item_name" within its three longer variants.
    ''' </summary>
    Private Shared m_Item_category As String = "Item_category"
    Private Shared m_Item_category_name As String = "Item_category_name"
    ''' <summary>
    ''' Bumon_code and Bumon_name are independent columns. The class keeps no link between a code
    ''' and its name, so writing one does not update the other.
    ''' </summary>
    Private Shared m_Bumon_code As String = "Bumon_code"
    Private Shared m_Bumon_name As String = "Bumon_name"
    ''' <summary>
    ''' Gakkai_code has no matching _name column in this class. Bumon_code and Item_category each do
    ''' have one.
    ''' </summary>
    Private Shared m_Gakkai_code As String = "Gakkai_code"
    ''' <summary>
    ''' "Requirement" also appears, in lower case, at the end of "Minimum_requirement". A
    ''' case-insensitive search or replace on query text therefore matches both columns.
    ''' </summary>
    Private Shared m_Requirement As String = "Requirement"
    Private Shared m_Extract_container As String = "Extract_container"
    Private Shared m_Submit_container As String = "Submit_container"
    ''' <summary>
    ''' Save is a column name returned as text. Being a shared read-only property, it takes no
    ''' action and writes nothing.
    ''' </summary>
    Private Shared m_Save As String = "Save"
    Private Shared m_Zettai_touketsu As String = "Zettai_touketsu"
    Private Shared m_Besshi_item As String = "Besshi_item"
    ''' <summary>
    ''' Receipt_tensu, Receipt_tensu1 and Receipt_tensu2 are three different columns. Adding or
    ''' dropping the digit selects another one.
    ''' </summary>
    Private Shared m_Receipt_tensu As String = "Receipt_tensu"
    ''' <summary>
    ''' Sokuteihou sits apart from Sokuteikiki_name, Sokuteikiki_katashiki and Sokuteikiki_maker
    ''' further down. The shared "Sokutei" start does not make them one group here, and the class
    ''' links none of them.
    ''' </summary>
    Private Shared m_Sokuteihou As String = "Sokuteihou"
    ''' <summary>
    ''' Number_of_decimals names a column. This class stores no number and rounds nothing.
    ''' </summary>
    Private Shared m_Number_of_decimals As String = "Number_of_decimals"
    ''' <summary>
    ''' Material_code through Woman_standard_range_kanji form a block of twelve columns that repeats
    ''' below with a "2" suffix. This first block has no "1" suffix.
    ''' </summary>
    Private Shared m_Material_code As String = "Material_code"
    Private Shared m_Material_name As String = "Material_name"
    ''' <summary>
    ''' "Tani" is the start of "Tani_kanji", "Tani2", "Tani_kanji2" and "Tani_annai". Appending a
    ''' block suffix works for the block members, since "Tani" &amp; "2" gives "Tani2", but
    ''' "Tani_annai" has no "2" form in this class.
    ''' </summary>
    Private Shared m_Tani As String = "Tani"
    Private Shared m_Tani_kanji As String = "Tani_kanji"
    Private Shared m_Man_standard_lower As String = "Man_standard_lower"
    Private Shared m_Man_standard_high As String = "Man_standard_high"
    ''' <summary>
    ''' Man_standard_lower, Man_standard_high and Man_standard_range are three independent columns.
    ''' Nothing in this class ties the range to the lower and high values, and the same holds for
    ''' the Woman_ columns.
    ''' </summary>
    Private Shared m_Man_standard_range As String = "Man_standard_range"
    ''' <summary>
    ''' "Man_standard_range" is a prefix of "Man_standard_range_kanji". A StartsWith test on the
    ''' first name therefore also matches the second, and the same is true for the Woman_ pair and
    ''' for both "2" forms.
    ''' </summary>
    Private Shared m_Man_standard_range_kanji As String = "Man_standard_range_kanji"
    ''' <summary>
    ''' The Woman_ four mirror the Man_ four one for one. Replacing a leading "Man_" with "Woman_"
    ''' turns "Man_standard_high" into "Woman_standard_high". A case-insensitive replace anywhere in
    ''' the string would also hit the "man_" inside "Woman_".
    ''' </summary>
    Private Shared m_Woman_standard_lower As String = "Woman_standard_lower"
    Private Shared m_Woman_standard_high As String = "Woman_standard_high"
    Private Shared m_Woman_standard_range As String = "Woman_standard_range"
    Private Shared m_Woman_standard_range_kanji As String = "Woman_standard_range_kanji"
    ''' <summary>
    ''' Each name in this block is the matching first-block name plus "2", e.g. "Tani_kanji" &amp;
    ''' "2" gives "Tani_kanji2". A caller choosing a block by number can build the name that way,
    ''' using "" for the first block.
    ''' </summary>
    Private Shared m_Material_code2 As String = "Material_code2"
    Private Shared m_Material_name2 As String = "Material_name2"
    Private Shared m_Tani2 As String = "Tani2"
    Private Shared m_Tani_kanji2 As String = "Tani_kanji2"
    Private Shared m_Man_standard_lower2 As String = "Man_standard_lower2"
    Private Shared m_Man_standard_high2 As String = "Man_standard_high2"
    Private Shared m_Man_standard_range2 As String = "Man_standard_range2"
    Private Shared m_Man_standard_range_kanji2 As String = "Man_standard_range_kanji2"
    Private Shared m_Woman_standard_lower2 As String = "Woman_standard_lower2"
    Private Shared m_Woman_standard_high2 As String = "Woman_standard_high2"
    Private Shared m_Woman_standard_range2 As String = "Woman_standard_range2"
    Private Shared m_Woman_standard_range_kanji2 As String = "Woman_standard_range_kanji2"
    ''' <summary>
    ''' Group_type_kbn begins the columns that follow the second Material block. None of the names
    ''' from here through Price_kbn carries a block suffix.
    ''' </summary>
    Private Shared m_Group_type_kbn As String = "Group_type_kbn"
    Private Shared m_Tanka As String = "Tanka"
    Private Shared m_Handan_flag As String = "Handan_flag"
    ''' <summary>
    ''' "New_price_kbn" ends in "price_kbn". A case-insensitive EndsWith("Price_kbn") test on a
    ''' column name therefore matches both this column and Price_kbn.
    ''' </summary>
    Private Shared m_New_price_kbn As String = "New_price_kbn"
    Private Shared m_Price_kbn As String = "Price_kbn"
    ''' <summary>
    ''' Medical_code1 to Receipt_tensu1 and Medical_code2 to Receipt_tensu2 are parallel sets of
    ''' four, with Kasan between them. Unlike the Material block, the first set here does carry a
    ''' "1" suffix.
    ''' </summary>
    Private Shared m_Medical_code1 As String = "Medical_code1"
    Private Shared m_Receipt_name1 As String = "Receipt_name1"
    Private Shared m_Receipt_kbn1 As String = "Receipt_kbn1"
    Private Shared m_Receipt_tensu1 As String = "Receipt_tensu1"
    ''' <summary>
    ''' Kasan has no digit and lies between the two sets. A loop that builds names from
    ''' "Medical_code", "Receipt_name", "Receipt_kbn" and "Receipt_tensu" with the suffixes "1" and
    ''' "2" never reaches it, so it must be named directly.
    ''' </summary>
    Private Shared m_Kasan As String = "Kasan"
    ''' <summary>
    ''' For example, "Receipt_kbn" &amp; "2" gives "Receipt_kbn2", the second set. "Receipt_tensu"
    ''' &amp; "" gives the standalone Receipt_tensu rather than the first set's "Receipt_tensu1".
    ''' </summary>
    Private Shared m_Medical_code2 As String = "Medical_code2"
    Private Shared m_Receipt_name2 As String = "Receipt_name2"
    Private Shared m_Receipt_kbn2 As String = "Receipt_kbn2"
    Private Shared m_Receipt_tensu2 As String = "Receipt_tensu2"
    Private Shared m_Report_days As String = "Report_days"
    ''' <summary>
    ''' Same text as Bloodinspection_t.Standard. A query joining the two tables must qualify it with
    ''' its table.
    ''' </summary>
    Private Shared m_Standard As String = "Standard"
    Private Shared m_Tani_annai As String = "Tani_annai"
    ''' <summary>
    ''' "Kit" is a prefix of "Kit_maker" and "Kit_approval_no". Matching column names with
    ''' StartsWith("Kit") therefore catches all three.
    ''' </summary>
    Private Shared m_Kit As String = "Kit"
    Private Shared m_Kit_maker As String = "Kit_maker"
    Private Shared m_Kit_approval_no As String = "Kit_approval_no"
    Private Shared m_Sokuteikiki_name As String = "Sokuteikiki_name"
    Private Shared m_Sokuteikiki_katashiki As String = "Sokuteikiki_katashiki"
    Private Shared m_Sokuteikiki_maker As String = "Sokuteikiki_maker"
    ''' <summary>
    ''' Report_range, Man_standard_range and Woman_standard_range all end in "_range". This class
    ''' relates none of them to the others, and Report_range is not part of either Material block.
    ''' </summary>
    Private Shared m_Report_range As String = "Report_range"
    Private Shared m_Minimum_requirement As String = "Minimum_requirement"
    Private Shared m_Subcontracting As String = "Subcontracting"
    ''' <summary>
    ''' Start_date and End_date are plain column names. Any check that a row lies between them is
    ''' left to the code that builds the query.
    ''' </summary>
    Private Shared m_Start_date As String = "Start_date"
    Private Shared m_End_date As String = "End_date"
    ''' <summary>
    ''' Hidden_flag is separate from Data_state below. Filtering on one does not exclude rows marked
    ''' only by the other.
    ''' </summary>
    Private Shared m_Hidden_flag As String = "Hidden_flag"
    ''' <summary>
    ''' These six shared columns are Base_id through Data_state. They are also declared in
    ''' Auto_update with identical strings, but each class has its own private copies, so a rename
    ''' in one class leaves the other unchanged.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Every property below only returns the field of the same name, in the same order as the
    ''' fields above. None takes an argument or changes any state, so calling one any number of
    ''' times gives the same string.
    ''' </summary>
    Public Shared ReadOnly Property Bml_inspection_item_id() As String
        Get
            Return m_Bml_inspection_item_id
        End Get
    End Property
    Public Shared ReadOnly Property Lank() As String
        Get
            Return m_Lank
        End Get
    End Property
    Public Shared ReadOnly Property Guide_page() As String
        Get
            Return m_Guide_page
        End Get
    End Property
    Public Shared ReadOnly Property Parent_item_code() As String
        Get
            Return m_Parent_item_code
        End Get
    End Property
    Public Shared ReadOnly Property Item_code() As String
        Get
            Return m_Item_code
        End Get
    End Property
    Public Shared ReadOnly Property Child_rrn() As String
        Get
            Return m_Child_rrn
        End Get
    End Property
    Public Shared ReadOnly Property Item_name() As String
        Get
            Return m_Item_name
        End Get
    End Property
    Public Shared ReadOnly Property Item_name_half() As String
        Get
            Return m_Item_name_half
        End Get
    End Property
    Public Shared ReadOnly Property Item_name_full() As String
        Get
            Return m_Item_name_full
        End Get
    End Property
    Public Shared ReadOnly Property Item_name_kanji() As String
        Get
            Return m_Item_name_kanji
        End Get
    End Property
    Public Shared ReadOnly Property Guide_name() As String
        Get
            Return m_Guide_name
        End Get
    End Property
    Public Shared ReadOnly Property Fuka_kbn() As String
        Get
            Return m_Fuka_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Item_category() As String
        Get
            Return m_Item_category
        End Get
    End Property
    Public Shared ReadOnly Property Item_category_name() As String
        Get
            Return m_Item_category_name
        End Get
    End Property
    Public Shared ReadOnly Property Bumon_code() As String
        Get
            Return m_Bumon_code
        End Get
    End Property
    Public Shared ReadOnly Property Bumon_name() As String
        Get
            Return m_Bumon_name
        End Get
    End Property
    Public Shared ReadOnly Property Gakkai_code() As String
        Get
            Return m_Gakkai_code
        End Get
    End Property
    Public Shared ReadOnly Property Requirement() As String
        Get
            Return m_Requirement
        End Get
    End Property
    Public Shared ReadOnly Property Extract_container() As String
        Get
            Return m_Extract_container
        End Get
    End Property
    Public Shared ReadOnly Property Submit_container() As String
        Get
            Return m_Submit_container
        End Get
    End Property
    Public Shared ReadOnly Property Save() As String
        Get
            Return m_Save
        End Get
    End Property
    Public Shared ReadOnly Property Zettai_touketsu() As String
        Get
            Return m_Zettai_touketsu
        End Get
    End Property
    Public Shared ReadOnly Property Besshi_item() As String
        Get
            Return m_Besshi_item
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_tensu() As String
        Get
            Return m_Receipt_tensu
        End Get
    End Property
    Public Shared ReadOnly Property Sokuteihou() As String
        Get
            Return m_Sokuteihou
        End Get
    End Property
    Public Shared ReadOnly Property Number_of_decimals() As String
        Get
            Return m_Number_of_decimals
        End Get
    End Property
    ''' <summary>
    ''' The first-block properties run from Material_code to Woman_standard_range_kanji, twelve in
    ''' all, and return names with no suffix. The twelve after them return the same names with "2"
    ''' appended.
    ''' </summary>
    Public Shared ReadOnly Property Material_code() As String
        Get
            Return m_Material_code
        End Get
    End Property
    Public Shared ReadOnly Property Material_name() As String
        Get
            Return m_Material_name
        End Get
    End Property
    Public Shared ReadOnly Property Tani() As String
        Get
            Return m_Tani
        End Get
    End Property
    Public Shared ReadOnly Property Tani_kanji() As String
        Get
            Return m_Tani_kanji
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_lower() As String
        Get
            Return m_Man_standard_lower
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_high() As String
        Get
            Return m_Man_standard_high
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_range() As String
        Get
            Return m_Man_standard_range
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_range_kanji() As String
        Get
            Return m_Man_standard_range_kanji
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_lower() As String
        Get
            Return m_Woman_standard_lower
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_high() As String
        Get
            Return m_Woman_standard_high
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_range() As String
        Get
            Return m_Woman_standard_range
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_range_kanji() As String
        Get
            Return m_Woman_standard_range_kanji
        End Get
    End Property
    ''' <summary>
    ''' Material_code2 returns "Material_code2". No Material_code1 property exists, so code that
    ''' asks for block 1 with the suffix "1" finds no member, and block 1 needs the suffix "".
    ''' </summary>
    Public Shared ReadOnly Property Material_code2() As String
        Get
            Return m_Material_code2
        End Get
    End Property
    Public Shared ReadOnly Property Material_name2() As String
        Get
            Return m_Material_name2
        End Get
    End Property
    Public Shared ReadOnly Property Tani2() As String
        Get
            Return m_Tani2
        End Get
    End Property
    Public Shared ReadOnly Property Tani_kanji2() As String
        Get
            Return m_Tani_kanji2
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_lower2() As String
        Get
            Return m_Man_standard_lower2
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_high2() As String
        Get
            Return m_Man_standard_high2
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_range2() As String
        Get
            Return m_Man_standard_range2
        End Get
    End Property
    Public Shared ReadOnly Property Man_standard_range_kanji2() As String
        Get
            Return m_Man_standard_range_kanji2
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_lower2() As String
        Get
            Return m_Woman_standard_lower2
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_high2() As String
        Get
            Return m_Woman_standard_high2
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_range2() As String
        Get
            Return m_Woman_standard_range2
        End Get
    End Property
    Public Shared ReadOnly Property Woman_standard_range_kanji2() As String
        Get
            Return m_Woman_standard_range_kanji2
        End Get
    End Property
    Public Shared ReadOnly Property Group_type_kbn() As String
        Get
            Return m_Group_type_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Tanka() As String
        Get
            Return m_Tanka
        End Get
    End Property
    Public Shared ReadOnly Property Handan_flag() As String
        Get
            Return m_Handan_flag
        End Get
    End Property
    Public Shared ReadOnly Property New_price_kbn() As String
        Get
            Return m_New_price_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Price_kbn() As String
        Get
            Return m_Price_kbn
        End Get
    End Property
    ''' <summary>
    ''' Medical_code1, Receipt_name1 and Receipt_kbn1 have no unsuffixed partner here. Unlike the
    ''' Material block, asking for "Medical_code" finds no member. Receipt_tensu is the only name of
    ''' this set that also exists without a digit.
    ''' </summary>
    Public Shared ReadOnly Property Medical_code1() As String
        Get
            Return m_Medical_code1
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_name1() As String
        Get
            Return m_Receipt_name1
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_kbn1() As String
        Get
            Return m_Receipt_kbn1
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_tensu1() As String
        Get
            Return m_Receipt_tensu1
        End Get
    End Property
    Public Shared ReadOnly Property Kasan() As String
        Get
            Return m_Kasan
        End Get
    End Property
    Public Shared ReadOnly Property Medical_code2() As String
        Get
            Return m_Medical_code2
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_name2() As String
        Get
            Return m_Receipt_name2
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_kbn2() As String
        Get
            Return m_Receipt_kbn2
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_tensu2() As String
        Get
            Return m_Receipt_tensu2
        End Get
    End Property
    Public Shared ReadOnly Property Report_days() As String
        Get
            Return m_Report_days
        End Get
    End Property
    ''' <summary>
    ''' Standard returns the bare word "Standard" with no table qualifier. Any alias or prefix must
    ''' be added by the code that places it in a query.
    ''' </summary>
    Public Shared ReadOnly Property Standard() As String
        Get
            Return m_Standard
        End Get
    End Property
    Public Shared ReadOnly Property Tani_annai() As String
        Get
            Return m_Tani_annai
        End Get
    End Property
    Public Shared ReadOnly Property Kit() As String
        Get
            Return m_Kit
        End Get
    End Property
    Public Shared ReadOnly Property Kit_maker() As String
        Get
            Return m_Kit_maker
        End Get
    End Property
    Public Shared ReadOnly Property Kit_approval_no() As String
        Get
            Return m_Kit_approval_no
        End Get
    End Property
    Public Shared ReadOnly Property Sokuteikiki_name() As String
        Get
            Return m_Sokuteikiki_name
        End Get
    End Property
    Public Shared ReadOnly Property Sokuteikiki_katashiki() As String
        Get
            Return m_Sokuteikiki_katashiki
        End Get
    End Property
    Public Shared ReadOnly Property Sokuteikiki_maker() As String
        Get
            Return m_Sokuteikiki_maker
        End Get
    End Property
    Public Shared ReadOnly Property Report_range() As String
        Get
            Return m_Report_range
        End Get
    End Property
    Public Shared ReadOnly Property Minimum_requirement() As String
        Get
            Return m_Minimum_requirement
        End Get
    End Property
    Public Shared ReadOnly Property Subcontracting() As String
        Get
            Return m_Subcontracting
        End Get
    End Property
    ''' <summary>
    ''' Start_date and End_date are separate columns from Create_date and Update_date further down,
    ''' even though all four end in "_date".
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    Public Shared ReadOnly Property Hidden_flag() As String
        Get
            Return m_Hidden_flag
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    ''' <summary>
    ''' This class has no Update_flag column. Update_date and Update_user_id are its only names that
    ''' start with "Update_".
    ''' </summary>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
