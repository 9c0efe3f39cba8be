Imports FENDAZA.Common.Enums
Namespace Schema

    ''' <summary>
    ''' Typed row over Bml_inspection_itemTable. Each column has three members: a property that
    ''' reads and writes the value, an IsXColumnNull function and a SetXColumnNull sub. The
    ''' properties do no null handling. Reading a column that holds DBNull throws
    ''' InvalidCastException, and this is as true for String columns as for Integer, Date and
    ''' Boolean ones. Callers that may meet an empty column check IsXColumnNull first.
    ''' DebuggerStepThrough makes the debugger step over these accessors rather than into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Bml_inspection_itemRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor and read by every accessor. It is the same object as
        ''' Me.Table, held in its typed form. Accessors reach columns through its column properties
        ''' rather than by name, so renaming a column property in the table class breaks these
        ''' accessors at compile time rather than at run time.
        ''' </summary>
        Private m_Bml_inspection_itemTable As Bml_inspection_itemTable

        ''' <summary>
        ''' Friend, so only code in this assembly can build a row. The DataRowBuilder comes from the
        ''' table's row-creation path, which ties the row to the table's column layout before any
        ''' accessor runs.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table in its typed form so every accessor can reach its column
            ' objects without casting again. If the row's table is not a Bml_inspection_itemTable,
            ' this cast throws and the row is never built.
            Me.m_Bml_inspection_itemTable = CType(Me.Table, Bml_inspection_itemTable)
        End Sub

        ''' <summary>
        ''' Integer-typed. Reading it throws on DBNull, and whether
        ''' SetBml_inspection_item_idColumnNull succeeds depends on the column's AllowDBNull
        ''' setting, not on this class.
        ''' </summary>
        Public Property Bml_inspection_item_id() As Integer
            Get
                ' Throws InvalidCastException whenever the column holds DBNull, like every getter
                ' in this class.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Bml_inspection_item_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the indexer applies the column's own checks (data type,
                ' read-only, constraints). It raises the table's ColumnChanging and ColumnChanged
                ' events. Between BeginEdit and EndEdit the value is only proposed; outside an
                ' edit an unchanged attached row becomes Modified.
                Me(Me.m_Bml_inspection_itemTable.Bml_inspection_item_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String getters return the stored text as it is, with no trimming or padding. Any padding
        ''' the store adds stays in the value that callers compare.
        ''' </summary>
        Public Property Lank() As String
            Get
                ' Indexing by the DataColumn object skips the name lookup that Me("Lank") would
                ' do. The indexer still checks that the column belongs to this row's table, and it
                ' throws ArgumentException if it does not.
                Return CType(Me(Me.m_Bml_inspection_itemTable.LankColumn), String)
            End Get
            Set(ByVal value As String)
                ' If the column has a MaxLength set, a longer string throws ArgumentException at
                ' this assignment. Nothing in this setter trims or shortens the text first, so
                ' callers that take free input must cut it to length themselves.
                Me(Me.m_Bml_inspection_itemTable.LankColumn) = value
            End Set
        End Property

        Public Property Guide_page() As String
            Get
                ' On a deleted row this default-version read throws
                ' DeletedRowInaccessibleException. The last accepted value can still be read
                ' through Me(column, DataRowVersion.Original), which this class does not wrap. A
                ' row that is still Added has no Original version at all.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Guide_pageColumn), String)
            End Get
            Set(ByVal value As String)
                ' Outside BeginEdit each setter call is its own short edit. Setting Guide_page and
                ' then Guide_name therefore raises two separate RowChanging and RowChanged pairs,
                ' while wrapping both in BeginEdit and EndEdit raises one pair for the whole
                ' change.
                Me(Me.m_Bml_inspection_itemTable.Guide_pageColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Parent_item_code, Item_code and Child_rrn are plain strings. Nothing in this row links a
        ''' parent code to an existing Item_code.
        ''' </summary>
        Public Property Parent_item_code() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Parent_item_codeColumn), String)
            End Get
            Set(ByVal value As String)
                ' When the dataset enforces constraints, a value that breaks a unique or
                ' foreign-key constraint on this column throws here. Inside an open BeginEdit the
                ' check waits until EndEdit.
                Me(Me.m_Bml_inspection_itemTable.Parent_item_codeColumn) = value
            End Set
        End Property

        Public Property Item_code() As String
            Get
                ' A row from NewRow that has not been added yet can still be read here. It returns
                ' the column's DefaultValue until a value is set, and if that default is DBNull
                ' the read throws like any other empty column.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_codeColumn), String)
            End Get
            Set(ByVal value As String)
                ' Assigning to a row that has been deleted throws DeletedRowInaccessibleException.
                ' The value is not stored, and the row stays Deleted.
                Me(Me.m_Bml_inspection_itemTable.Item_codeColumn) = value
            End Set
        End Property

        Public Property Child_rrn() As String
            Get
                ' An empty string is a real value. It reads back as "" and IsChild_rrnColumnNull
                ' reports False. Only DBNull makes this read throw, so "" and "not set" stay two
                ' distinct states.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Child_rrnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Child_rrnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Item_name, Item_name_half, Item_name_full and Item_name_kanji are separate columns.
        ''' Setting one never fills or updates the others.
        ''' </summary>
        Public Property Item_name() As String
            Get
                ' After the row is taken out of its table with Remove, it holds no data and this
                ' read throws RowNotInTableException. A Deleted row instead keeps its Original
                ' values until AcceptChanges.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_nameColumn), String)
            End Get
            Set(ByVal value As String)
                ' A ColumnChanging handler on the table may replace the proposed value, and the
                ' row stores the handler's value rather than the one passed in. Item_name can
                ' therefore read back different text from what was just assigned.
                Me(Me.m_Bml_inspection_itemTable.Item_nameColumn) = value
            End Set
        End Property

        Public Property Item_name_half() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_name_halfColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Item_name_halfColumn) = value
            End Set
        End Property

        Public Property Item_name_full() As String
            Get
                ' Inside an open BeginEdit this getter returns the proposed value just written,
                ' not the Current one. After CancelEdit it returns the earlier value again, and
                ' after EndEdit the proposed value becomes Current.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_name_fullColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Item_name_fullColumn) = value
            End Set
        End Property

        Public Property Item_name_kanji() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_name_kanjiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Item_name_kanjiColumn) = value
            End Set
        End Property

        Public Property Guide_name() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Guide_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Guide_nameColumn) = value
            End Set
        End Property

        Public Property Fuka_kbn() As String
            Get
                ' Under VB's default Option Compare Binary, comparing this text with = is
                ' case-sensitive, so "a" and "A" differ. A calling file with Option Compare Text
                ' compares them as equal.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Fuka_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Fuka_kbnColumn) = value
            End Set
        End Property

        Public Property Item_category() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_categoryColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Item_categoryColumn) = value
            End Set
        End Property

        Public Property Item_category_name() As String
            Get
                ' Item_category_name, Bumon_name and Material_name are stored text in their own
                ' columns, not looked up from Item_category, Bumon_code or Material_code. Changing
                ' a code leaves the matching name exactly as it was, so a row can hold a code and
                ' a name that no longer belong together.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Item_category_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Item_category_nameColumn) = value
            End Set
        End Property

        Public Property Bumon_code() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Bumon_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Bumon_codeColumn) = value
            End Set
        End Property

        Public Property Bumon_name() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Bumon_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Bumon_nameColumn) = value
            End Set
        End Property

        Public Property Gakkai_code() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Gakkai_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Gakkai_codeColumn) = value
            End Set
        End Property

        Public Property Requirement() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.RequirementColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.RequirementColumn) = value
            End Set
        End Property

        Public Property Extract_container() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Extract_containerColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Extract_containerColumn) = value
            End Set
        End Property

        Public Property Submit_container() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Submit_containerColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Submit_containerColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Despite the name, Save only reads and writes a String column; it persists nothing.
        ''' </summary>
        Public Property Save() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.SaveColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.SaveColumn) = value
            End Set
        End Property

        Public Property Zettai_touketsu() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Zettai_touketsuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Zettai_touketsuColumn) = value
            End Set
        End Property

        Public Property Besshi_item() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Besshi_itemColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Besshi_itemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Held as String, so arithmetic needs parsing first. Receipt_tensu, Receipt_tensu1 and
        ''' Receipt_tensu2 are three independent columns, and setting one never changes the others.
        ''' </summary>
        Public Property Receipt_tensu() As String
            Get
                ' Integer.TryParse with its default integer style accepts " 12 " as 12, because
                ' surrounding white space is allowed. It rejects "1,200" and "", so text that
                ' looks numeric to a reader can still fail the parse.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_tensuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_tensuColumn) = value
            End Set
        End Property

        Public Property Sokuteihou() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.SokuteihouColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.SokuteihouColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Held as String, not Integer. Text such as "2" has to be parsed before it can serve as a
        ''' count. Text that is not a number fails at that parse, not here.
        ''' </summary>
        Public Property Number_of_decimals() As String
            Get
                ' As worked numbers, Integer.Parse("02") gives 2, but Integer.Parse("2.0") throws
                ' FormatException, because an integer parse accepts no decimal point.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Number_of_decimalsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Number_of_decimalsColumn) = value
            End Set
        End Property

        Public Property Material_code() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Material_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Material_codeColumn) = value
            End Set
        End Property

        Public Property Material_name() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Material_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Material_nameColumn) = value
            End Set
        End Property

        Public Property Tani() As String
            Get
                ' IIf(row.IsTaniColumnNull(), "", row.Tani) still throws on an empty column,
                ' because IIf is a function and evaluates both arguments. The If operator
                ' evaluates only the branch it picks, so If(row.IsTaniColumnNull(), "", row.Tani)
                ' reads Tani only when it holds a value.
                Return CType(Me(Me.m_Bml_inspection_itemTable.TaniColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.TaniColumn) = value
            End Set
        End Property

        Public Property Tani_kanji() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Tani_kanjiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Tani_kanjiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The reference bounds are strings. Compared as text they sort by character, not by value:
        ''' "10.0" comes before "9.5" because '1' is less than '9'. A range check must parse both
        ''' sides to numbers first. Man_standard_range and Man_standard_range_kanji are separate
        ''' columns and are not rebuilt when lower or high changes.
        ''' </summary>
        Public Property Man_standard_lower() As String
            Get
                ' Double.Parse uses the current culture. Under a culture that writes decimals with
                ' a comma and groups digits with a dot, "9.5" parses as 95. Passing
                ' CultureInfo.InvariantCulture reads the same text as 9.5.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_lowerColumn), String)
            End Get
            Set(ByVal value As String)
                ' Turning a Double into text with ToString also uses the current culture, so 9.5
                ' becomes "9,5" under a comma-decimal culture. An invariant parse then treats the
                ' comma as a group separator and reads 95.
                Me(Me.m_Bml_inspection_itemTable.Man_standard_lowerColumn) = value
            End Set
        End Property

        Public Property Man_standard_high() As String
            Get
                ' Lower and high are stored and cleared independently. With lower DBNull and high
                ' "5.0", a range check has to skip the lower side, because reading
                ' Man_standard_lower would throw.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_highColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_highColumn) = value
            End Set
        End Property

        Public Property Man_standard_range() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_rangeColumn), String)
            End Get
            Set(ByVal value As String)
                ' Setting the range text leaves Man_standard_lower and Man_standard_high as they
                ' were. The text and the two bounds can therefore disagree after either one is
                ' edited.
                Me(Me.m_Bml_inspection_itemTable.Man_standard_rangeColumn) = value
            End Set
        End Property

        Public Property Man_standard_range_kanji() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanjiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanjiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same text rules as the man columns. The two sexes never share or fall back to each
        ''' other's values in this class.
        ''' </summary>
        Public Property Woman_standard_lower() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_lowerColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_lowerColumn) = value
            End Set
        End Property

        Public Property Woman_standard_high() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_highColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_highColumn) = value
            End Set
        End Property

        Public Property Woman_standard_range() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_rangeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_rangeColumn) = value
            End Set
        End Property

        Public Property Woman_standard_range_kanji() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanjiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanjiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The columns ending in 2 repeat the material, Tani and reference-range columns as a
        ''' second set. Nothing here copies values or checks consistency between the first set and
        ''' the second.
        ''' </summary>
        Public Property Material_code2() As String
            Get
                ' The second set has its own ...2ColumnNull members, and clearing Material_code
                ' leaves Material_code2 untouched. A row may hold a filled second set while the
                ' first set is empty, so code that reads the second set cannot assume the first is
                ' present.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Material_code2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Material_code2Column) = value
            End Set
        End Property

        Public Property Material_name2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Material_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Material_name2Column) = value
            End Set
        End Property

        Public Property Tani2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Tani2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Tani2Column) = value
            End Set
        End Property

        Public Property Tani_kanji2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Tani_kanji2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Tani_kanji2Column) = value
            End Set
        End Property

        Public Property Man_standard_lower2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_lower2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_lower2Column) = value
            End Set
        End Property

        Public Property Man_standard_high2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_high2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_high2Column) = value
            End Set
        End Property

        Public Property Man_standard_range2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_range2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_range2Column) = value
            End Set
        End Property

        Public Property Man_standard_range_kanji2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanji2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanji2Column) = value
            End Set
        End Property

        Public Property Woman_standard_lower2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_lower2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_lower2Column) = value
            End Set
        End Property

        Public Property Woman_standard_high2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_high2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_high2Column) = value
            End Set
        End Property

        Public Property Woman_standard_range2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_range2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_range2Column) = value
            End Set
        End Property

        Public Property Woman_standard_range_kanji2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanji2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanji2Column) = value
            End Set
        End Property

        Public Property Group_type_kbn() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Group_type_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Group_type_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Held as String like the other numeric-looking columns. Sums and comparisons on it need
        ''' parsing first, for the same text-ordering reason as the reference bounds.
        ''' </summary>
        Public Property Tanka() As String
            Get
                ' With two String operands, VB's + joins the text rather than adding: "100" + "50"
                ' gives "10050". Converting each side to a number first gives 150.
                Return CType(Me(Me.m_Bml_inspection_itemTable.TankaColumn), String)
            End Get
            Set(ByVal value As String)
                ' Assigning a number here needs a conversion to String. With Option Strict On,
                ' row.Tanka = 150 does not compile. With Option Strict Off, VB converts it
                ' implicitly and stores "150".
                Me(Me.m_Bml_inspection_itemTable.TankaColumn) = value
            End Set
        End Property

        Public Property Handan_flag() As String
            Get
                ' Handan_flag is text, not Boolean. A test such as Handan_flag = "1" is a string
                ' comparison, so a stored "01" or "1 " does not match.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Handan_flagColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Handan_flagColumn) = value
            End Set
        End Property

        Public Property New_price_kbn() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.New_price_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                ' New_price_kbn and Price_kbn are separate columns, and writing one never updates
                ' the other.
                Me(Me.m_Bml_inspection_itemTable.New_price_kbnColumn) = value
            End Set
        End Property

        Public Property Price_kbn() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Price_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Price_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Medical_code1, Receipt_name1, Receipt_kbn1 and Receipt_tensu1 are set and cleared one
        ''' column at a time. Clearing Medical_code1 leaves the other three as they were, and the
        ''' same holds for the group ending in 2.
        ''' </summary>
        Public Property Medical_code1() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Medical_code1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Medical_code1Column) = value
            End Set
        End Property

        Public Property Receipt_name1() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_name1Column) = value
            End Set
        End Property

        Public Property Receipt_kbn1() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_kbn1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_kbn1Column) = value
            End Set
        End Property

        Public Property Receipt_tensu1() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_tensu1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_tensu1Column) = value
            End Set
        End Property

        Public Property Kasan() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.KasanColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.KasanColumn) = value
            End Set
        End Property

        Public Property Medical_code2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Medical_code2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Medical_code2Column) = value
            End Set
        End Property

        Public Property Receipt_name2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_name2Column) = value
            End Set
        End Property

        Public Property Receipt_kbn2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_kbn2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_kbn2Column) = value
            End Set
        End Property

        Public Property Receipt_tensu2() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Receipt_tensu2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Receipt_tensu2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Held as String. A day count read from here must be parsed before it is added to a date.
        ''' </summary>
        Public Property Report_days() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Report_daysColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Report_daysColumn) = value
            End Set
        End Property

        Public Property Standard() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.StandardColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.StandardColumn) = value
            End Set
        End Property

        Public Property Tani_annai() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Tani_annaiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Tani_annaiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Kit, Kit_maker and Kit_approval_no are independent columns, so one may be set while the
        ''' others stay DBNull.
        ''' </summary>
        Public Property Kit() As String
            Get
                ' A combined test has to short-circuit. Not row.IsKitColumnNull() AndAlso row.Kit
                ' = "x" never reads an empty Kit. With And, both sides run, so Kit is read even
                ' when it is DBNull and the read throws.
                Return CType(Me(Me.m_Bml_inspection_itemTable.KitColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.KitColumn) = value
            End Set
        End Property

        Public Property Kit_maker() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Kit_makerColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Kit_makerColumn) = value
            End Set
        End Property

        Public Property Kit_approval_no() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Kit_approval_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Kit_approval_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The three Sokuteikiki columns are independent strings. Reading any one of them while
        ''' empty throws, just like the kit columns.
        ''' </summary>
        Public Property Sokuteikiki_name() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_nameColumn) = value
            End Set
        End Property

        Public Property Sokuteikiki_katashiki() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_katashikiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_katashikiColumn) = value
            End Set
        End Property

        Public Property Sokuteikiki_maker() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_makerColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_makerColumn) = value
            End Set
        End Property

        Public Property Report_range() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Report_rangeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Report_rangeColumn) = value
            End Set
        End Property

        Public Property Minimum_requirement() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Minimum_requirementColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.Minimum_requirementColumn) = value
            End Set
        End Property

        Public Property Subcontracting() As String
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.SubcontractingColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bml_inspection_itemTable.SubcontractingColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Start_date and End_date are separate Date columns, and this row checks no ordering
        ''' between them. Reading either one while it holds DBNull throws. A row without one of
        ''' these dates must be recognised with IsStart_dateColumnNull or IsEnd_dateColumnNull, not
        ''' by reading the property. Assigning Nothing stores Date.MinValue as a real value, not
        ''' DBNull.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bml_inspection_itemTable.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                ' The whole DateTime comes back, time of day included. If End_date holds day D at
                ' 00:00, then at 09:00 on day D the test Now <= End_date is already False.
                ' Comparing Now.Date <= End_date.Date keeps day D inside the range.
                Return CType(Me(Me.m_Bml_inspection_itemTable.End_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bml_inspection_itemTable.End_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull flag throws on read rather than reading as False. Assigning Nothing stores
        ''' False, not DBNull. To tell "not set" from False, use IsHidden_flagColumnNull.
        ''' </summary>
        Public Property Hidden_flag() As Boolean
            Get
                ' If the column stores a number instead of a Boolean, VB's conversion applies. 0
                ' reads as False, and any other number, such as 2 or -1, reads as True. The texts
                ' "True" and "False" convert by name.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Hidden_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Bml_inspection_itemTable.Hidden_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing to an Integer property stores 0, not DBNull. Clearing Base_id
        ''' therefore needs SetBase_idColumnNull, and a stored 0 cannot be told apart from a
        ''' deliberate 0 once written.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                ' CType here is VB's runtime conversion, not a plain unbox. A stored Long 7 reads
                ' back as 7, while a stored Long above Integer.MaxValue throws OverflowException.
                Return CType(Me(Me.m_Bml_inspection_itemTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bml_inspection_itemTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The audit columns are plain read/write values. Nothing in this class fills Create_date,
        ''' Create_user_id, Update_date or Update_user_id on its own.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bml_inspection_itemTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bml_inspection_itemTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' Writing an audit column is a change like any other. An Unchanged row becomes
                ' Modified, and the DataSet's HasChanges then reports True even if no other column
                ' was touched.
                Me(Me.m_Bml_inspection_itemTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Bml_inspection_itemTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bml_inspection_itemTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Maps the column onto the DataState enum from FENDAZA.Common.Enums. It is the only
        ''' property here whose type differs from a plain CType of the stored value.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                ' Reads the stored value as Integer first, then turns it into DataState. The
                ' column must hold something CType can convert to Integer. The enum step does not
                ' check that the number is a defined DataState member, so an unknown number comes
                ' back as an undefined enum value rather than an error. A DBNull here throws
                ' InvalidCastException at the Integer step, before the enum is reached.
                Return CType(CType(Me(Me.m_Bml_inspection_itemTable.Data_stateColumn), Integer), DataState)
            End Get
            Set(ByVal value As DataState)
                ' Stores the enum value itself. The getter reads it back through Integer, so
                ' whatever the column keeps must stay convertible to Integer, or every later read
                ' of Data_state fails.
                Me(Me.m_Bml_inspection_itemTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsBml_inspection_item_idColumnNull() As Boolean
            ' Uses DataRow.IsNull, which reads the row's default version. On a deleted row this
            ' throws, because a deleted row has no current values. Call this before a property
            ' getter whenever the column may be empty, since the getters throw on DBNull instead
            ' of returning a default.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Bml_inspection_item_idColumn)
        End Function

        Public Function IsLankColumnNull() As Boolean
            ' IsNull only looks at the value. It raises no column events and leaves RowState as it
            ' was, so it can be called before any read without side effects.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.LankColumn)
        End Function

        Public Function IsGuide_pageColumnNull() As Boolean
            ' While the row is inside BeginEdit, this checks the proposed value. After
            ' SetGuide_pageColumnNull in an open edit it already returns True, before EndEdit is
            ' called.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Guide_pageColumn)
        End Function

        Public Function IsParent_item_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Parent_item_codeColumn)
        End Function

        Public Function IsItem_codeColumnNull() As Boolean
            ' The check and the later read are two separate calls, and nothing here locks the row
            ' between them. If another thread writes the row in between, the read can still throw.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_codeColumn)
        End Function

        Public Function IsChild_rrnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Child_rrnColumn)
        End Function

        Public Function IsItem_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_nameColumn)
        End Function

        Public Function IsItem_name_halfColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_name_halfColumn)
        End Function

        Public Function IsItem_name_fullColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_name_fullColumn)
        End Function

        Public Function IsItem_name_kanjiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_name_kanjiColumn)
        End Function

        Public Function IsGuide_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Guide_nameColumn)
        End Function

        Public Function IsFuka_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Fuka_kbnColumn)
        End Function

        Public Function IsItem_categoryColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_categoryColumn)
        End Function

        Public Function IsItem_category_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Item_category_nameColumn)
        End Function

        Public Function IsBumon_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Bumon_codeColumn)
        End Function

        Public Function IsBumon_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Bumon_nameColumn)
        End Function

        Public Function IsGakkai_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Gakkai_codeColumn)
        End Function

        Public Function IsRequirementColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.RequirementColumn)
        End Function

        Public Function IsExtract_containerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Extract_containerColumn)
        End Function

        Public Function IsSubmit_containerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Submit_containerColumn)
        End Function

        Public Function IsSaveColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.SaveColumn)
        End Function

        Public Function IsZettai_touketsuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Zettai_touketsuColumn)
        End Function

        Public Function IsBesshi_itemColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Besshi_itemColumn)
        End Function

        Public Function IsReceipt_tensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_tensuColumn)
        End Function

        Public Function IsSokuteihouColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.SokuteihouColumn)
        End Function

        Public Function IsNumber_of_decimalsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Number_of_decimalsColumn)
        End Function

        Public Function IsMaterial_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Material_codeColumn)
        End Function

        Public Function IsMaterial_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Material_nameColumn)
        End Function

        Public Function IsTaniColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.TaniColumn)
        End Function

        Public Function IsTani_kanjiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Tani_kanjiColumn)
        End Function

        Public Function IsMan_standard_lowerColumnNull() As Boolean
            ' This returns True only for DBNull. A stored "" is not null here, yet it still fails
            ' a numeric parse, so a range check has to handle both cases.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_lowerColumn)
        End Function

        Public Function IsMan_standard_highColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_highColumn)
        End Function

        Public Function IsMan_standard_rangeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_rangeColumn)
        End Function

        Public Function IsMan_standard_range_kanjiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_range_kanjiColumn)
        End Function

        Public Function IsWoman_standard_lowerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_lowerColumn)
        End Function

        Public Function IsWoman_standard_highColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_highColumn)
        End Function

        Public Function IsWoman_standard_rangeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_rangeColumn)
        End Function

        Public Function IsWoman_standard_range_kanjiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanjiColumn)
        End Function

        Public Function IsMaterial_code2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Material_code2Column)
        End Function

        Public Function IsMaterial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Material_name2Column)
        End Function

        Public Function IsTani2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Tani2Column)
        End Function

        Public Function IsTani_kanji2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Tani_kanji2Column)
        End Function

        Public Function IsMan_standard_lower2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_lower2Column)
        End Function

        Public Function IsMan_standard_high2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_high2Column)
        End Function

        Public Function IsMan_standard_range2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_range2Column)
        End Function

        Public Function IsMan_standard_range_kanji2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Man_standard_range_kanji2Column)
        End Function

        Public Function IsWoman_standard_lower2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_lower2Column)
        End Function

        Public Function IsWoman_standard_high2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_high2Column)
        End Function

        Public Function IsWoman_standard_range2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_range2Column)
        End Function

        Public Function IsWoman_standard_range_kanji2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanji2Column)
        End Function

        Public Function IsGroup_type_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Group_type_kbnColumn)
        End Function

        Public Function IsTankaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.TankaColumn)
        End Function

        Public Function IsHandan_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Handan_flagColumn)
        End Function

        Public Function IsNew_price_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.New_price_kbnColumn)
        End Function

        Public Function IsPrice_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Price_kbnColumn)
        End Function

        Public Function IsMedical_code1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Medical_code1Column)
        End Function

        Public Function IsReceipt_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_name1Column)
        End Function

        Public Function IsReceipt_kbn1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_kbn1Column)
        End Function

        Public Function IsReceipt_tensu1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_tensu1Column)
        End Function

        Public Function IsKasanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.KasanColumn)
        End Function

        Public Function IsMedical_code2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Medical_code2Column)
        End Function

        Public Function IsReceipt_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_name2Column)
        End Function

        Public Function IsReceipt_kbn2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_kbn2Column)
        End Function

        Public Function IsReceipt_tensu2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Receipt_tensu2Column)
        End Function

        Public Function IsReport_daysColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Report_daysColumn)
        End Function

        Public Function IsStandardColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.StandardColumn)
        End Function

        Public Function IsTani_annaiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Tani_annaiColumn)
        End Function

        Public Function IsKitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.KitColumn)
        End Function

        Public Function IsKit_makerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Kit_makerColumn)
        End Function

        Public Function IsKit_approval_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Kit_approval_noColumn)
        End Function

        Public Function IsSokuteikiki_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Sokuteikiki_nameColumn)
        End Function

        Public Function IsSokuteikiki_katashikiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Sokuteikiki_katashikiColumn)
        End Function

        Public Function IsSokuteikiki_makerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Sokuteikiki_makerColumn)
        End Function

        Public Function IsReport_rangeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Report_rangeColumn)
        End Function

        Public Function IsMinimum_requirementColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Minimum_requirementColumn)
        End Function

        Public Function IsSubcontractingColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.SubcontractingColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            ' A range test over Start_date and End_date has to call both Is...ColumnNull members
            ' first, because either date may be DBNull while the other holds a value.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.End_dateColumn)
        End Function

        Public Function IsHidden_flagColumnNull() As Boolean
            ' Needed to tell an empty flag from False, since the getter cannot return "not set".
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Hidden_flagColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            ' Guard for the Data_state getter, which throws on DBNull before any enum conversion.
            Return Me.IsNull(Me.m_Bml_inspection_itemTable.Data_stateColumn)
        End Function

        Public Sub SetBml_inspection_item_idColumnNull()
            ' Writes DBNull through the same indexer the setters use. The same column events fire
            ' and the row is marked changed, just as for a normal value. If the column has
            ' AllowDBNull set to False, this throws NoNullAllowedException instead.
            Me(Me.m_Bml_inspection_itemTable.Bml_inspection_item_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLankColumnNull()
            ' RejectChanges brings back the value from the last AcceptChanges, so a DBNull written
            ' here can be undone until then. On a row added since that point, RejectChanges
            ' removes the row instead.
            Me(Me.m_Bml_inspection_itemTable.LankColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetGuide_pageColumnNull()
            ' On a Detached row (from NewRow, not yet added) this changes the stored value, but
            ' RowState stays Detached and no Modified state is recorded.
            Me(Me.m_Bml_inspection_itemTable.Guide_pageColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetParent_item_codeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Parent_item_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_codeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetChild_rrnColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Child_rrnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_name_halfColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_name_halfColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_name_fullColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_name_fullColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_name_kanjiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_name_kanjiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetGuide_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Guide_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFuka_kbnColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Fuka_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_categoryColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_categoryColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetItem_category_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Item_category_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBumon_codeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Bumon_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBumon_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Bumon_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetGakkai_codeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Gakkai_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRequirementColumnNull()
            Me(Me.m_Bml_inspection_itemTable.RequirementColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExtract_containerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Extract_containerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSubmit_containerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Submit_containerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSaveColumnNull()
            Me(Me.m_Bml_inspection_itemTable.SaveColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZettai_touketsuColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Zettai_touketsuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBesshi_itemColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Besshi_itemColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_tensuColumnNull()
            ' A cleared column and "0" are different states. "0" is a stored value that reads back
            ' and parses to 0, while after this call IsReceipt_tensuColumnNull returns True and
            ' the getter throws.
            Me(Me.m_Bml_inspection_itemTable.Receipt_tensuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSokuteihouColumnNull()
            Me(Me.m_Bml_inspection_itemTable.SokuteihouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNumber_of_decimalsColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Number_of_decimalsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaterial_codeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Material_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaterial_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Material_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTaniColumnNull()
            Me(Me.m_Bml_inspection_itemTable.TaniColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTani_kanjiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Tani_kanjiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_lowerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_lowerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_highColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_highColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_rangeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_rangeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_range_kanjiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanjiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_lowerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_lowerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_highColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_highColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_rangeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_rangeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_range_kanjiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanjiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaterial_code2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Material_code2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMaterial_name2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Material_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetTani2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Tani2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetTani_kanji2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Tani_kanji2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_lower2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_lower2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_high2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_high2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_range2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_range2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMan_standard_range_kanji2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Man_standard_range_kanji2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_lower2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_lower2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_high2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_high2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_range2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_range2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetWoman_standard_range_kanji2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Woman_standard_range_kanji2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetGroup_type_kbnColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Group_type_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTankaColumnNull()
            Me(Me.m_Bml_inspection_itemTable.TankaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHandan_flagColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Handan_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNew_price_kbnColumnNull()
            Me(Me.m_Bml_inspection_itemTable.New_price_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrice_kbnColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Price_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_code1ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Medical_code1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_name1ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_kbn1ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_kbn1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_tensu1ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_tensu1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetKasanColumnNull()
            Me(Me.m_Bml_inspection_itemTable.KasanColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_code2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Medical_code2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_name2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_kbn2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_kbn2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_tensu2ColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Receipt_tensu2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReport_daysColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Report_daysColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStandardColumnNull()
            Me(Me.m_Bml_inspection_itemTable.StandardColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTani_annaiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Tani_annaiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKitColumnNull()
            Me(Me.m_Bml_inspection_itemTable.KitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKit_makerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Kit_makerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKit_approval_noColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Kit_approval_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSokuteikiki_nameColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSokuteikiki_katashikiColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_katashikiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSokuteikiki_makerColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Sokuteikiki_makerColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReport_rangeColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Report_rangeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMinimum_requirementColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Minimum_requirementColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSubcontractingColumnNull()
            Me(Me.m_Bml_inspection_itemTable.SubcontractingColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            ' Clearing a date is only visible through IsStart_dateColumnNull; the property throws
            ' afterwards rather than returning a default date.
            Me(Me.m_Bml_inspection_itemTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Bml_inspection_itemTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHidden_flagColumnNull()
            ' After this call the flag is neither True nor False. The getter throws and
            ' IsHidden_flagColumnNull returns True, a third state that assigning False through the
            ' property cannot produce.
            Me(Me.m_Bml_inspection_itemTable.Hidden_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            ' Leaves DBNull, which IsBase_idColumnNull reports, unlike assigning 0 through the
            ' property.
            Me(Me.m_Bml_inspection_itemTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            ' Clearing an audit column is still a change. An Unchanged row becomes Modified, and
            ' the earlier date stays readable as the Original version until AcceptChanges.
            Me(Me.m_Bml_inspection_itemTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Bml_inspection_itemTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' After this call the Data_state getter throws until a value is stored again.
            Me(Me.m_Bml_inspection_itemTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

End Namespace
