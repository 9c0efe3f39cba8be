Namespace Schema
''' <summary>
''' Defines a strongly typed DataTable whose schema is built in code: the constructor names the
''' table and calls InitClass, which creates each DataColumn, caches it in a private field and adds
''' it to Columns, and the Friend properties hand those same objects back. Rows come from NewRow
''' through NewRowFromBuilder as Account_layoutRow objects and stay detached until
''' AddAccount_layoutRow puts them in Rows. Clone and CreateInstance let the base class copy the
''' table as this subclass, and InitVars then rebinds the cached fields to the copy's columns by
''' name. DebuggerStepThrough makes the debugger step over all of it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_layoutTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn that InitClass created or InitVars looked up, so typed
    ''' access needs no name lookup; a field and its entry in Columns must be the same object, which
    ''' is why InitClass and InitVars both assign every field.
    ''' </summary>
    Private m_Account_layout_idColumn As DataColumn
    ''' <summary>
    ''' Cached column whose DataType is the AccountLayoutKbn enum rather than a primitive type.
    ''' </summary>
    Private m_Layout_kbnColumn As DataColumn
    ''' <summary>
    ''' First of thirty Boolean flag fields numbered 1 to 30; the number in each field name matches
    ''' the number in its column name, and InitClass adds them in ascending order.
    ''' </summary>
    Private m_Item_show_flag1Column As DataColumn
    Private m_Item_show_flag2Column As DataColumn
    Private m_Item_show_flag3Column As DataColumn
    Private m_Item_show_flag4Column As DataColumn
    Private m_Item_show_flag5Column As DataColumn
    Private m_Item_show_flag6Column As DataColumn
    Private m_Item_show_flag7Column As DataColumn
    Private m_Item_show_flag8Column As DataColumn
    Private m_Item_show_flag9Column As DataColumn
    Private m_Item_show_flag10Column As DataColumn
    Private m_Item_show_flag11Column As DataColumn
    Private m_Item_show_flag12Column As DataColumn
    Private m_Item_show_flag13Column As DataColumn
    Private m_Item_show_flag14Column As DataColumn
    Private m_Item_show_flag15Column As DataColumn
    Private m_Item_show_flag16Column As DataColumn
    Private m_Item_show_flag17Column As DataColumn
    Private m_Item_show_flag18Column As DataColumn
    Private m_Item_show_flag19Column As DataColumn
    Private m_Item_show_flag20Column As DataColumn
    Private m_Item_show_flag21Column As DataColumn
    Private m_Item_show_flag22Column As DataColumn
    Private m_Item_show_flag23Column As DataColumn
    Private m_Item_show_flag24Column As DataColumn
    Private m_Item_show_flag25Column As DataColumn
    Private m_Item_show_flag26Column As DataColumn
    Private m_Item_show_flag27Column As DataColumn
    Private m_Item_show_flag28Column As DataColumn
    Private m_Item_show_flag29Column As DataColumn
    Private m_Item_show_flag30Column As DataColumn
    ''' <summary>
    ''' The six fields from Base_id to Data_state close the schema in this order, and the
    ''' Account_lineTable class in this namespace ends with the same six column names and types.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Cached column typed as the DataState enum, filled like the others by InitClass or InitVars.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table directly; because InitClass
    ''' runs here, every column field is set before any property is read, and CreateInstance depends
    ''' on this constructor to give each copy the full schema.
    ''' </summary>
    Friend Sub New()
        ' Passes the TableName, which identifies the table inside a DataSet and is used as the
        ' element name when the table is written as XML.
        MyBase.New("Account_layoutTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each Friend read-only accessor returns the cached column object, so callers compare or index
    ''' by the same DataColumn the table holds; it returns Nothing only when InitVars ran on a table
    ''' lacking that column name.
    ''' </summary>
    Friend ReadOnly Property Account_layout_idColumn() As DataColumn
        Get
            Return Me.m_Account_layout_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the enum-typed column; code reading it through the row gets values of the
    ''' AccountLayoutKbn type.
    ''' </summary>
    Friend ReadOnly Property Layout_kbnColumn() As DataColumn
        Get
            Return Me.m_Layout_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Item_show_flag1Column through Item_show_flag30Column all follow this one pattern; code that
    ''' picks a flag by number has to stay within 1 to 30, since no property exists outside that
    ''' range.
    ''' </summary>
    Friend ReadOnly Property Item_show_flag1Column() As DataColumn
        Get
            Return Me.m_Item_show_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag2Column() As DataColumn
        Get
            Return Me.m_Item_show_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag3Column() As DataColumn
        Get
            Return Me.m_Item_show_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag4Column() As DataColumn
        Get
            Return Me.m_Item_show_flag4Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag5Column() As DataColumn
        Get
            Return Me.m_Item_show_flag5Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag6Column() As DataColumn
        Get
            Return Me.m_Item_show_flag6Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag7Column() As DataColumn
        Get
            Return Me.m_Item_show_flag7Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag8Column() As DataColumn
        Get
            Return Me.m_Item_show_flag8Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag9Column() As DataColumn
        Get
            Return Me.m_Item_show_flag9Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag10Column() As DataColumn
        Get
            Return Me.m_Item_show_flag10Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag11Column() As DataColumn
        Get
            Return Me.m_Item_show_flag11Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag12Column() As DataColumn
        Get
            Return Me.m_Item_show_flag12Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag13Column() As DataColumn
        Get
            Return Me.m_Item_show_flag13Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag14Column() As DataColumn
        Get
            Return Me.m_Item_show_flag14Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag15Column() As DataColumn
        Get
            Return Me.m_Item_show_flag15Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag16Column() As DataColumn
        Get
            Return Me.m_Item_show_flag16Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag17Column() As DataColumn
        Get
            Return Me.m_Item_show_flag17Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag18Column() As DataColumn
        Get
            Return Me.m_Item_show_flag18Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag19Column() As DataColumn
        Get
            Return Me.m_Item_show_flag19Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag20Column() As DataColumn
        Get
            Return Me.m_Item_show_flag20Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag21Column() As DataColumn
        Get
            Return Me.m_Item_show_flag21Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag22Column() As DataColumn
        Get
            Return Me.m_Item_show_flag22Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag23Column() As DataColumn
        Get
            Return Me.m_Item_show_flag23Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag24Column() As DataColumn
        Get
            Return Me.m_Item_show_flag24Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag25Column() As DataColumn
        Get
            Return Me.m_Item_show_flag25Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag26Column() As DataColumn
        Get
            Return Me.m_Item_show_flag26Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag27Column() As DataColumn
        Get
            Return Me.m_Item_show_flag27Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag28Column() As DataColumn
        Get
            Return Me.m_Item_show_flag28Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag29Column() As DataColumn
        Get
            Return Me.m_Item_show_flag29Column
        End Get
    End Property

    Friend ReadOnly Property Item_show_flag30Column() As DataColumn
        Get
            Return Me.m_Item_show_flag30Column
        End Get
    End Property

    ''' <summary>
    ''' Returns the first of the six closing columns, which InitClass places at ordinal 32.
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

    ''' <summary>
    ''' Returns the last column, ordinal 37, typed as the DataState enum.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Puts a row made by NewAccount_layoutRow into Rows, where its RowState becomes Added;
    ''' following DataRowCollection rules, Nothing raises ArgumentNullException and a row already in
    ''' this or another table raises ArgumentException.
    ''' </summary>
    Public Sub AddAccount_layoutRow(ByVal row As Account_layoutRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Overrides Clone so callers get the subclass back; the base Clone copies the schema but no
    ''' rows and builds the copy through CreateInstance, so the CType cast succeeds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Account_layoutTable = CType(MyBase.Clone, Account_layoutTable)
        ' Rebinds every cached field to the clone's own Columns by name, so the typed properties
        ' of the copy refer to columns inside the copy and not to columns of this table.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base class whenever it needs a fresh table of this kind, as in Clone;
    ''' returning the subclass keeps the typed row factory, and the constructor's InitClass gives
    ''' the new table its columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_layoutTable()
    End Function

    ''' <summary>
    ''' Looks each column up by name; the DataColumnCollection indexer returns Nothing for a name it
    ''' lacks, so renaming a column in InitClass without the same change here leaves that field, and
    ''' its property, as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Account_layout_idColumn = Me.Columns("Account_layout_id")
        Me.m_Layout_kbnColumn = Me.Columns("Layout_kbn")
        Me.m_Item_show_flag1Column = Me.Columns("Item_show_flag1")
        Me.m_Item_show_flag2Column = Me.Columns("Item_show_flag2")
        Me.m_Item_show_flag3Column = Me.Columns("Item_show_flag3")
        Me.m_Item_show_flag4Column = Me.Columns("Item_show_flag4")
        Me.m_Item_show_flag5Column = Me.Columns("Item_show_flag5")
        Me.m_Item_show_flag6Column = Me.Columns("Item_show_flag6")
        Me.m_Item_show_flag7Column = Me.Columns("Item_show_flag7")
        Me.m_Item_show_flag8Column = Me.Columns("Item_show_flag8")
        Me.m_Item_show_flag9Column = Me.Columns("Item_show_flag9")
        Me.m_Item_show_flag10Column = Me.Columns("Item_show_flag10")
        Me.m_Item_show_flag11Column = Me.Columns("Item_show_flag11")
        Me.m_Item_show_flag12Column = Me.Columns("Item_show_flag12")
        Me.m_Item_show_flag13Column = Me.Columns("Item_show_flag13")
        Me.m_Item_show_flag14Column = Me.Columns("Item_show_flag14")
        Me.m_Item_show_flag15Column = Me.Columns("Item_show_flag15")
        Me.m_Item_show_flag16Column = Me.Columns("Item_show_flag16")
        Me.m_Item_show_flag17Column = Me.Columns("Item_show_flag17")
        Me.m_Item_show_flag18Column = Me.Columns("Item_show_flag18")
        Me.m_Item_show_flag19Column = Me.Columns("Item_show_flag19")
        Me.m_Item_show_flag20Column = Me.Columns("Item_show_flag20")
        Me.m_Item_show_flag21Column = Me.Columns("Item_show_flag21")
        Me.m_Item_show_flag22Column = Me.Columns("Item_show_flag22")
        Me.m_Item_show_flag23Column = Me.Columns("Item_show_flag23")
        Me.m_Item_show_flag24Column = Me.Columns("Item_show_flag24")
        Me.m_Item_show_flag25Column = Me.Columns("Item_show_flag25")
        Me.m_Item_show_flag26Column = Me.Columns("Item_show_flag26")
        Me.m_Item_show_flag27Column = Me.Columns("Item_show_flag27")
        Me.m_Item_show_flag28Column = Me.Columns("Item_show_flag28")
        Me.m_Item_show_flag29Column = Me.Columns("Item_show_flag29")
        Me.m_Item_show_flag30Column = Me.Columns("Item_show_flag30")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema: each column gets no expression, so it stores values rather than computing
    ''' them, and MappingType.Element, so it is written as a child element in XML; the order of the
    ''' Add calls fixes each column's ordinal.
    ''' </summary>
    Friend Sub InitClass()
        ' Ordinal 0. No column here sets AllowDBNull to False or a default value, so every column
        ' of a new row starts as DBNull, and no primary key or unique constraint is set, so
        ' duplicate Account_layout_id values are accepted.
        Me.m_Account_layout_idColumn = New DataColumn("Account_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_layout_idColumn)
        ' Ordinal 1; the DataType is the enum type itself, named through Global so a nearer
        ' namespace or type with a matching name cannot capture the reference.
        Me.m_Layout_kbnColumn = New DataColumn("Layout_kbn", GetType(Global.FENDAZA.Common.Enums.AccountLayoutKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Layout_kbnColumn)
        ' Flag n lands at ordinal n + 1, so Item_show_flag1 is ordinal 2 and Item_show_flag30 is
        ' ordinal 31; inserting a column above this point shifts all of them.
        Me.m_Item_show_flag1Column = New DataColumn("Item_show_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag1Column)
        Me.m_Item_show_flag2Column = New DataColumn("Item_show_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag2Column)
        Me.m_Item_show_flag3Column = New DataColumn("Item_show_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag3Column)
        Me.m_Item_show_flag4Column = New DataColumn("Item_show_flag4", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag4Column)
        Me.m_Item_show_flag5Column = New DataColumn("Item_show_flag5", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag5Column)
        Me.m_Item_show_flag6Column = New DataColumn("Item_show_flag6", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag6Column)
        Me.m_Item_show_flag7Column = New DataColumn("Item_show_flag7", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag7Column)
        Me.m_Item_show_flag8Column = New DataColumn("Item_show_flag8", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag8Column)
        Me.m_Item_show_flag9Column = New DataColumn("Item_show_flag9", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag9Column)
        Me.m_Item_show_flag10Column = New DataColumn("Item_show_flag10", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag10Column)
        Me.m_Item_show_flag11Column = New DataColumn("Item_show_flag11", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag11Column)
        Me.m_Item_show_flag12Column = New DataColumn("Item_show_flag12", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag12Column)
        Me.m_Item_show_flag13Column = New DataColumn("Item_show_flag13", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag13Column)
        Me.m_Item_show_flag14Column = New DataColumn("Item_show_flag14", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag14Column)
        Me.m_Item_show_flag15Column = New DataColumn("Item_show_flag15", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag15Column)
        Me.m_Item_show_flag16Column = New DataColumn("Item_show_flag16", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag16Column)
        Me.m_Item_show_flag17Column = New DataColumn("Item_show_flag17", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag17Column)
        Me.m_Item_show_flag18Column = New DataColumn("Item_show_flag18", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag18Column)
        Me.m_Item_show_flag19Column = New DataColumn("Item_show_flag19", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag19Column)
        Me.m_Item_show_flag20Column = New DataColumn("Item_show_flag20", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag20Column)
        Me.m_Item_show_flag21Column = New DataColumn("Item_show_flag21", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag21Column)
        Me.m_Item_show_flag22Column = New DataColumn("Item_show_flag22", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag22Column)
        Me.m_Item_show_flag23Column = New DataColumn("Item_show_flag23", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag23Column)
        Me.m_Item_show_flag24Column = New DataColumn("Item_show_flag24", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag24Column)
        Me.m_Item_show_flag25Column = New DataColumn("Item_show_flag25", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag25Column)
        Me.m_Item_show_flag26Column = New DataColumn("Item_show_flag26", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag26Column)
        Me.m_Item_show_flag27Column = New DataColumn("Item_show_flag27", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag27Column)
        Me.m_Item_show_flag28Column = New DataColumn("Item_show_flag28", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag28Column)
        Me.m_Item_show_flag29Column = New DataColumn("Item_show_flag29", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag29Column)
        Me.m_Item_show_flag30Column = New DataColumn("Item_show_flag30", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_show_flag30Column)
        ' Base_id is ordinal 32 and Data_state ends at ordinal 37, giving 38 columns; reusing an
        ' existing column name in any of these Add calls would make Columns.Add raise
        ' DuplicateNameException.
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' GetType(Date) is System.DateTime, so this column and Update_date hold full date-and-time
        ' values.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Ordinal 37, the last column; its DataType is the DataState enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds a detached row with this table's schema by calling NewRowFromBuilder, which
    ''' returns Account_layoutRow, so the cast holds; the row is not in Rows until
    ''' AddAccount_layoutRow is called.
    ''' </summary>
    Public Function NewAccount_layoutRow() As Account_layoutRow
        Return CType(Me.NewRow, Account_layoutRow)
    End Function

    ''' <summary>
    ''' Factory the base class calls for every row it creates, including rows filled by loading or
    ''' merging, so each row of this table is an Account_layoutRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_layoutRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row class to use when it builds arrays of rows, such as the
    ''' result of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_layoutRow)
    End Function
End Class
End Namespace
