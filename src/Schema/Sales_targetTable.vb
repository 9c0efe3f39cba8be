Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members of this class instead of into them.
''' A maintainer tracing a call through these accessors or the init methods lands back in the
''' caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Sales_targetTable
    Inherits DataTable

    ''' <summary>
    ''' Each column field is set in one of two ways. InitClass sets it when it creates the column on
    ''' a new table, and InitVars sets it by name lookup on a cloned table; after either, it points
    ''' into this table's own Columns collection.
    ''' </summary>
    Private m_Sales_target_idColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_MonthColumn As DataColumn
    Private m_Sales_target_amountColumn As DataColumn
    ''' <summary>
    ''' The reservation fields run from day1 to day31, one per possible day number. The numeric
    ''' suffix in the field, property and column name is the day itself, so day 7 is always reached
    ''' through the name "Reservation_amount_day7".
    ''' </summary>
    Private m_Reservation_amount_day1Column As DataColumn
    Private m_Reservation_amount_day2Column As DataColumn
    Private m_Reservation_amount_day3Column As DataColumn
    Private m_Reservation_amount_day4Column As DataColumn
    Private m_Reservation_amount_day5Column As DataColumn
    Private m_Reservation_amount_day6Column As DataColumn
    Private m_Reservation_amount_day7Column As DataColumn
    Private m_Reservation_amount_day8Column As DataColumn
    Private m_Reservation_amount_day9Column As DataColumn
    Private m_Reservation_amount_day10Column As DataColumn
    Private m_Reservation_amount_day11Column As DataColumn
    Private m_Reservation_amount_day12Column As DataColumn
    Private m_Reservation_amount_day13Column As DataColumn
    Private m_Reservation_amount_day14Column As DataColumn
    Private m_Reservation_amount_day15Column As DataColumn
    Private m_Reservation_amount_day16Column As DataColumn
    Private m_Reservation_amount_day17Column As DataColumn
    Private m_Reservation_amount_day18Column As DataColumn
    Private m_Reservation_amount_day19Column As DataColumn
    Private m_Reservation_amount_day20Column As DataColumn
    Private m_Reservation_amount_day21Column As DataColumn
    Private m_Reservation_amount_day22Column As DataColumn
    Private m_Reservation_amount_day23Column As DataColumn
    Private m_Reservation_amount_day24Column As DataColumn
    Private m_Reservation_amount_day25Column As DataColumn
    Private m_Reservation_amount_day26Column As DataColumn
    Private m_Reservation_amount_day27Column As DataColumn
    Private m_Reservation_amount_day28Column As DataColumn
    Private m_Reservation_amount_day29Column As DataColumn
    Private m_Reservation_amount_day30Column As DataColumn
    Private m_Reservation_amount_day31Column As DataColumn
    ''' <summary>
    ''' Base_id and the five fields after it make up the same closing set of columns that
    ''' Schedule_webTable and Medicalrecord_historyTable also declare, in the same order.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Holds the column whose data type is the DataState enum rather than a plain number or string.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend keeps construction inside this assembly. The name passed to the base constructor
    ''' becomes TableName, so a new instance always carries the name "Sales_targetTable".
    ''' </summary>
    Friend Sub New()
        MyBase.New("Sales_targetTable")
        ' InitClass must run here, before any row exists. Without it the table would have no
        ' columns, NewSales_targetRow would build empty rows, and every column property would
        ' return Nothing.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every accessor below, this returns the cached field with no lookup. It is Nothing only
    ''' if InitVars ran on a table that has no column of the expected name.
    ''' </summary>
    Friend ReadOnly Property Sales_target_idColumn() As DataColumn
        Get
            Return Me.m_Sales_target_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the Month column, which InitClass creates as a String column, so callers read and
    ''' compare month values as text.
    ''' </summary>
    Friend ReadOnly Property MonthColumn() As DataColumn
        Get
            Return Me.m_MonthColumn
        End Get
    End Property

    Friend ReadOnly Property Sales_target_amountColumn() As DataColumn
        Get
            Return Me.m_Sales_target_amountColumn
        End Get
    End Property

    ''' <summary>
    ''' Day accessors map one to one onto day numbers. A caller holding a day number n picks the
    ''' property with suffix n, so n = 1 gives this one, and nothing here maps a number to a
    ''' property automatically.
    ''' </summary>
    Friend ReadOnly Property Reservation_amount_day1Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day1Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day2Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day2Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day3Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day3Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day4Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day4Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day5Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day5Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day6Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day6Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day7Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day7Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day8Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day8Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day9Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day9Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day10Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day10Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day11Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day11Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day12Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day12Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day13Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day13Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day14Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day14Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day15Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day15Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day16Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day16Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day17Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day17Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day18Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day18Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day19Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day19Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day20Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day20Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day21Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day21Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day22Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day22Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day23Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day23Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day24Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day24Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day25Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day25Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day26Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day26Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day27Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day27Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day28Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day28Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day29Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day29Column
        End Get
    End Property

    Friend ReadOnly Property Reservation_amount_day30Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day30Column
        End Get
    End Property

    ''' <summary>
    ''' The last of the fixed set of 31 day columns. The table has no column for a day number above
    ''' 31.
    ''' </summary>
    Friend ReadOnly Property Reservation_amount_day31Column() As DataColumn
        Get
            Return Me.m_Reservation_amount_day31Column
        End Get
    End Property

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

    ''' <summary>
    ''' Returns the enum-typed state column that InitClass adds last, at ordinal 40.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add attaches the row and makes it visible in Rows. The row should come from
    ''' NewSales_targetRow on this same table. A row already attached to a table, this one or
    ''' another, makes DataTable throw instead of being added twice.
    ''' </summary>
    Public Sub AddSales_targetRow(ByVal row As Sales_targetRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Clone copies the structure only, with no rows. The base Clone obtains the new table through
    ''' CreateInstance, so the result is a Sales_targetTable and the cast below holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The cast relies on CreateInstance returning this exact type; if that override returned a
        ' plain DataTable, this line would throw InvalidCastException.
        Dim cln As Sales_targetTable = CType(MyBase.Clone, Sales_targetTable)
        ' The clone's column fields must be re-pointed at the clone's own Columns collection.
        ' InitVars does that by name, so later reads through the properties hit the clone's
        ' columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a fresh table of the same kind, for example inside
    ''' Clone. Returning New Sales_targetTable runs the Friend constructor, including InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Sales_targetTable()
    End Function

    ''' <summary>
    ''' Looks up each column by name in the current Columns collection and caches it. Every string
    ''' here must match the name used in InitClass exactly; the collection's string indexer returns
    ''' Nothing for a missing name, so a mismatch leaves that property returning Nothing rather than
    ''' failing at once.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Sales_target_idColumn = Me.Columns("Sales_target_id")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_MonthColumn = Me.Columns("Month")
        Me.m_Sales_target_amountColumn = Me.Columns("Sales_target_amount")
        ' Day lookups follow the same pattern for every suffix. For example,
        ' "Reservation_amount_day15" is read into the day15 field two lines after day13, in strict
        ' day order.
        Me.m_Reservation_amount_day1Column = Me.Columns("Reservation_amount_day1")
        Me.m_Reservation_amount_day2Column = Me.Columns("Reservation_amount_day2")
        Me.m_Reservation_amount_day3Column = Me.Columns("Reservation_amount_day3")
        Me.m_Reservation_amount_day4Column = Me.Columns("Reservation_amount_day4")
        Me.m_Reservation_amount_day5Column = Me.Columns("Reservation_amount_day5")
        Me.m_Reservation_amount_day6Column = Me.Columns("Reservation_amount_day6")
        Me.m_Reservation_amount_day7Column = Me.Columns("Reservation_amount_day7")
        Me.m_Reservation_amount_day8Column = Me.Columns("Reservation_amount_day8")
        Me.m_Reservation_amount_day9Column = Me.Columns("Reservation_amount_day9")
        Me.m_Reservation_amount_day10Column = Me.Columns("Reservation_amount_day10")
        Me.m_Reservation_amount_day11Column = Me.Columns("Reservation_amount_day11")
        Me.m_Reservation_amount_day12Column = Me.Columns("Reservation_amount_day12")
        Me.m_Reservation_amount_day13Column = Me.Columns("Reservation_amount_day13")
        Me.m_Reservation_amount_day14Column = Me.Columns("Reservation_amount_day14")
        Me.m_Reservation_amount_day15Column = Me.Columns("Reservation_amount_day15")
        Me.m_Reservation_amount_day16Column = Me.Columns("Reservation_amount_day16")
        Me.m_Reservation_amount_day17Column = Me.Columns("Reservation_amount_day17")
        Me.m_Reservation_amount_day18Column = Me.Columns("Reservation_amount_day18")
        Me.m_Reservation_amount_day19Column = Me.Columns("Reservation_amount_day19")
        Me.m_Reservation_amount_day20Column = Me.Columns("Reservation_amount_day20")
        Me.m_Reservation_amount_day21Column = Me.Columns("Reservation_amount_day21")
        Me.m_Reservation_amount_day22Column = Me.Columns("Reservation_amount_day22")
        Me.m_Reservation_amount_day23Column = Me.Columns("Reservation_amount_day23")
        Me.m_Reservation_amount_day24Column = Me.Columns("Reservation_amount_day24")
        Me.m_Reservation_amount_day25Column = Me.Columns("Reservation_amount_day25")
        Me.m_Reservation_amount_day26Column = Me.Columns("Reservation_amount_day26")
        Me.m_Reservation_amount_day27Column = Me.Columns("Reservation_amount_day27")
        Me.m_Reservation_amount_day28Column = Me.Columns("Reservation_amount_day28")
        Me.m_Reservation_amount_day29Column = Me.Columns("Reservation_amount_day29")
        Me.m_Reservation_amount_day30Column = Me.Columns("Reservation_amount_day30")
        ' The last day lookup; after it, lookups continue with the six columns shared with the
        ' other tables.
        Me.m_Reservation_amount_day31Column = Me.Columns("Reservation_amount_day31")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates the 41 columns and adds them in a fixed order, which sets their ordinals.
    ''' Sales_target_id is 0, Accounting_unit_id 1, Month 2 and Sales_target_amount 3; dayN is at
    ''' ordinal N + 3, so day1 is 4, day7 is 10 and day31 is 34. Base_id through Data_state then
    ''' take ordinals 35 to 40. Reordering these pairs shifts every ordinal after the change.
    ''' </summary>
    Friend Sub InitClass()
        ' Each column gets a name, a type, Nothing as its expression (so the value is stored, not
        ' computed) and MappingType.Element (so it is written as an XML element). No primary key,
        ' AutoIncrement or uniqueness is set anywhere here, so duplicate Sales_target_id values
        ' are not rejected by this table.
        Me.m_Sales_target_idColumn = New DataColumn("Sales_target_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Adding a second column with a name already in the collection would throw
        ' DuplicateNameException, so each name in this method must appear once.
        Me.Columns.Add(Me.m_Sales_target_idColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        ' Month is declared as String, not Date, so the table itself enforces no month format or
        ' range.
        Me.m_MonthColumn = New DataColumn("Month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MonthColumn)
        ' No DefaultValue is set on this Decimal column, so a new row holds DBNull here until a
        ' value is assigned.
        Me.m_Sales_target_amountColumn = New DataColumn("Sales_target_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sales_target_amountColumn)
        ' All 31 day columns are Decimal with no default. Each one starts as DBNull in a new row,
        ' and an unset day is DBNull rather than zero.
        Me.m_Reservation_amount_day1Column = New DataColumn("Reservation_amount_day1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day1Column)
        Me.m_Reservation_amount_day2Column = New DataColumn("Reservation_amount_day2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day2Column)
        Me.m_Reservation_amount_day3Column = New DataColumn("Reservation_amount_day3", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day3Column)
        Me.m_Reservation_amount_day4Column = New DataColumn("Reservation_amount_day4", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day4Column)
        Me.m_Reservation_amount_day5Column = New DataColumn("Reservation_amount_day5", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day5Column)
        Me.m_Reservation_amount_day6Column = New DataColumn("Reservation_amount_day6", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day6Column)
        Me.m_Reservation_amount_day7Column = New DataColumn("Reservation_amount_day7", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day7Column)
        Me.m_Reservation_amount_day8Column = New DataColumn("Reservation_amount_day8", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day8Column)
        Me.m_Reservation_amount_day9Column = New DataColumn("Reservation_amount_day9", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day9Column)
        Me.m_Reservation_amount_day10Column = New DataColumn("Reservation_amount_day10", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day10Column)
        Me.m_Reservation_amount_day11Column = New DataColumn("Reservation_amount_day11", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day11Column)
        Me.m_Reservation_amount_day12Column = New DataColumn("Reservation_amount_day12", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day12Column)
        Me.m_Reservation_amount_day13Column = New DataColumn("Reservation_amount_day13", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day13Column)
        Me.m_Reservation_amount_day14Column = New DataColumn("Reservation_amount_day14", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day14Column)
        Me.m_Reservation_amount_day15Column = New DataColumn("Reservation_amount_day15", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day15Column)
        Me.m_Reservation_amount_day16Column = New DataColumn("Reservation_amount_day16", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day16Column)
        Me.m_Reservation_amount_day17Column = New DataColumn("Reservation_amount_day17", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day17Column)
        Me.m_Reservation_amount_day18Column = New DataColumn("Reservation_amount_day18", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day18Column)
        Me.m_Reservation_amount_day19Column = New DataColumn("Reservation_amount_day19", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day19Column)
        Me.m_Reservation_amount_day20Column = New DataColumn("Reservation_amount_day20", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day20Column)
        Me.m_Reservation_amount_day21Column = New DataColumn("Reservation_amount_day21", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day21Column)
        Me.m_Reservation_amount_day22Column = New DataColumn("Reservation_amount_day22", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day22Column)
        Me.m_Reservation_amount_day23Column = New DataColumn("Reservation_amount_day23", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day23Column)
        Me.m_Reservation_amount_day24Column = New DataColumn("Reservation_amount_day24", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day24Column)
        Me.m_Reservation_amount_day25Column = New DataColumn("Reservation_amount_day25", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day25Column)
        Me.m_Reservation_amount_day26Column = New DataColumn("Reservation_amount_day26", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day26Column)
        Me.m_Reservation_amount_day27Column = New DataColumn("Reservation_amount_day27", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day27Column)
        Me.m_Reservation_amount_day28Column = New DataColumn("Reservation_amount_day28", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day28Column)
        Me.m_Reservation_amount_day29Column = New DataColumn("Reservation_amount_day29", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day29Column)
        Me.m_Reservation_amount_day30Column = New DataColumn("Reservation_amount_day30", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day30Column)
        Me.m_Reservation_amount_day31Column = New DataColumn("Reservation_amount_day31", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_amount_day31Column)
        ' Base_id and the user id columns are Integer; the date columns that follow use Date.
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
        ' The column type is the DataState enum from the shared Enums namespace, so row values for
        ' this column are held as that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow returns a detached row that has all 41 columns but is not yet in Rows; it joins the
    ''' table only through AddSales_targetRow. The cast holds because NewRow builds the row through
    ''' NewRowFromBuilder below.
    ''' </summary>
    Public Function NewSales_targetRow() As Sales_targetRow
        Return CType(Me.NewRow, Sales_targetRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for every row it creates, both through NewRow and when rows are loaded.
    ''' Returning a Sales_targetRow here is what makes every row in this table typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Sales_targetRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable the row type it holds, which it uses when it builds arrays of its
    ''' rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Sales_targetRow)
    End Function
End Class
End Namespace
