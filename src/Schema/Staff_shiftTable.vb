Namespace Schema
''' <summary>
''' DebuggerStepThrough on the class makes the debugger step over all forty column properties and
''' the helper methods instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Staff_shiftTable
    Inherits DataTable

    ''' <summary>
    ''' Month is stored as a String with no format check, so any text is accepted and sorting on
    ''' this column is textual, not by date.
    ''' </summary>
    Private m_MonthColumn As DataColumn
    ''' <summary>
    ''' Data_id and Staff_id are plain Integer columns; no key or uniqueness rule is attached to
    ''' either, so two rows may share the same pair.
    ''' </summary>
    Private m_Data_idColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    ''' <summary>
    ''' Shift_id_1 to Shift_id_31 are thirty-one separate Integer fields, not an array; code that
    ''' walks them by number must build the name as "Shift_id_" followed by the number, so 7 gives
    ''' "Shift_id_7".
    ''' </summary>
    Private m_Shift_id_1Column As DataColumn
    Private m_Shift_id_2Column As DataColumn
    Private m_Shift_id_3Column As DataColumn
    Private m_Shift_id_4Column As DataColumn
    Private m_Shift_id_5Column As DataColumn
    Private m_Shift_id_6Column As DataColumn
    Private m_Shift_id_7Column As DataColumn
    Private m_Shift_id_8Column As DataColumn
    Private m_Shift_id_9Column As DataColumn
    Private m_Shift_id_10Column As DataColumn
    Private m_Shift_id_11Column As DataColumn
    Private m_Shift_id_12Column As DataColumn
    Private m_Shift_id_13Column As DataColumn
    Private m_Shift_id_14Column As DataColumn
    Private m_Shift_id_15Column As DataColumn
    Private m_Shift_id_16Column As DataColumn
    Private m_Shift_id_17Column As DataColumn
    Private m_Shift_id_18Column As DataColumn
    Private m_Shift_id_19Column As DataColumn
    Private m_Shift_id_20Column As DataColumn
    Private m_Shift_id_21Column As DataColumn
    Private m_Shift_id_22Column As DataColumn
    Private m_Shift_id_23Column As DataColumn
    Private m_Shift_id_24Column As DataColumn
    Private m_Shift_id_25Column As DataColumn
    Private m_Shift_id_26Column As DataColumn
    Private m_Shift_id_27Column As DataColumn
    Private m_Shift_id_28Column As DataColumn
    Private m_Shift_id_29Column As DataColumn
    Private m_Shift_id_30Column As DataColumn
    Private m_Shift_id_31Column As DataColumn
    ''' <summary>
    ''' Base_id and the four audit columns follow the thirty-one Shift_id columns; unlike
    ''' ShiftTable, this table has no Ex_base_id or Accounting_unit_id column.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is the only column typed by the DataState enum; all the others are String,
    ''' Integer or Date.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The table name "Staff_shiftTable" is passed to the base, and InitClass then adds all forty
    ''' columns, so the table is fully shaped as soon as it exists.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Staff_shiftTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The property returns the cached field directly, so reading it costs no lookup in Columns; it
    ''' stays valid for the life of the table or clone.
    ''' </summary>
    Friend ReadOnly Property MonthColumn() As DataColumn
        Get
            Return Me.m_MonthColumn
        End Get
    End Property

    ''' <summary>
    ''' Like every column property here, this is Friend, so code outside this assembly reaches the
    ''' column only through Columns("Data_id").
    ''' </summary>
    Friend ReadOnly Property Data_idColumn() As DataColumn
        Get
            Return Me.m_Data_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Staff_id is read through this cached field; renaming the column in InitClass without also
    ''' changing InitVars would leave this property returning Nothing on a clone.
    ''' </summary>
    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Each of the thirty-one Shift_id properties returns one cached column; none of them guards
    ''' against a Nothing field, so they depend on InitClass or InitVars having run.
    ''' </summary>
    Friend ReadOnly Property Shift_id_1Column() As DataColumn
        Get
            Return Me.m_Shift_id_1Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_2Column() As DataColumn
        Get
            Return Me.m_Shift_id_2Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_3Column() As DataColumn
        Get
            Return Me.m_Shift_id_3Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_4Column() As DataColumn
        Get
            Return Me.m_Shift_id_4Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_5Column() As DataColumn
        Get
            Return Me.m_Shift_id_5Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_6Column() As DataColumn
        Get
            Return Me.m_Shift_id_6Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_7Column() As DataColumn
        Get
            Return Me.m_Shift_id_7Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_8Column() As DataColumn
        Get
            Return Me.m_Shift_id_8Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_9Column() As DataColumn
        Get
            Return Me.m_Shift_id_9Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_10Column() As DataColumn
        Get
            Return Me.m_Shift_id_10Column
        End Get
    End Property

    ''' <summary>
    ''' Shift_id_11 through Shift_id_31 follow the same pattern, one property per field with nothing
    ''' shared between them, so adding or dropping one means editing the field, the property,
    ''' InitVars and InitClass together.
    ''' </summary>
    Friend ReadOnly Property Shift_id_11Column() As DataColumn
        Get
            Return Me.m_Shift_id_11Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_12Column() As DataColumn
        Get
            Return Me.m_Shift_id_12Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_13Column() As DataColumn
        Get
            Return Me.m_Shift_id_13Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_14Column() As DataColumn
        Get
            Return Me.m_Shift_id_14Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_15Column() As DataColumn
        Get
            Return Me.m_Shift_id_15Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_16Column() As DataColumn
        Get
            Return Me.m_Shift_id_16Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_17Column() As DataColumn
        Get
            Return Me.m_Shift_id_17Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_18Column() As DataColumn
        Get
            Return Me.m_Shift_id_18Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_19Column() As DataColumn
        Get
            Return Me.m_Shift_id_19Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_20Column() As DataColumn
        Get
            Return Me.m_Shift_id_20Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_21Column() As DataColumn
        Get
            Return Me.m_Shift_id_21Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_22Column() As DataColumn
        Get
            Return Me.m_Shift_id_22Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_23Column() As DataColumn
        Get
            Return Me.m_Shift_id_23Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_24Column() As DataColumn
        Get
            Return Me.m_Shift_id_24Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_25Column() As DataColumn
        Get
            Return Me.m_Shift_id_25Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_26Column() As DataColumn
        Get
            Return Me.m_Shift_id_26Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_27Column() As DataColumn
        Get
            Return Me.m_Shift_id_27Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_28Column() As DataColumn
        Get
            Return Me.m_Shift_id_28Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_29Column() As DataColumn
        Get
            Return Me.m_Shift_id_29Column
        End Get
    End Property

    Friend ReadOnly Property Shift_id_30Column() As DataColumn
        Get
            Return Me.m_Shift_id_30Column
        End Get
    End Property

    ''' <summary>
    ''' Shift_id_31 is the highest numbered column; the table has no thirty-second, so any loop over
    ''' these columns must stop at 31.
    ''' </summary>
    Friend ReadOnly Property Shift_id_31Column() As DataColumn
        Get
            Return Me.m_Shift_id_31Column
        End Get
    End Property

    ''' <summary>
    ''' Base_id is the only column of this group kept beside the audit columns; it is an Integer
    ''' and, like the rest, may hold DBNull.
    ''' </summary>
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Create_date and Update_date are the two Date columns in this table; a value set in either is
    ''' converted to Date, and one that cannot convert raises an exception.
    ''' </summary>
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
    ''' Data_state returns the column typed by the DataState enum, so rows read through it hold enum
    ''' members.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add gives the row the Added state and makes it part of the table; the row must have
    ''' been built by NewStaff_shiftRow on this table, since a row already in a table is rejected.
    ''' </summary>
    Public Sub AddStaff_shiftRow(ByVal row As Staff_shiftRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone copies the forty-column schema without any rows, getting its new object
        ' from CreateInstance, so the cast to Staff_shiftTable always holds.
        Dim cln As Staff_shiftTable = CType(MyBase.Clone, Staff_shiftTable)
        ' This step is needed because the cloned columns are found again only by name; skipping it
        ' could leave the typed properties pointing at columns that are not in the clone.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this to get an empty instance of the same class; running the constructor
    ''' here means the new table also gets its columns from InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Staff_shiftTable()
    End Function

    ''' <summary>
    ''' All forty fields are rebound by name in the same order as in InitClass; any name that does
    ''' not match a column leaves its field as Nothing without raising an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_MonthColumn = Me.Columns("Month")
        Me.m_Data_idColumn = Me.Columns("Data_id")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        ' The thirty-one Shift_id lookups depend on each name matching InitClass exactly; a
        ' mismatch shows up only later, as a Nothing column on a clone.
        Me.m_Shift_id_1Column = Me.Columns("Shift_id_1")
        Me.m_Shift_id_2Column = Me.Columns("Shift_id_2")
        Me.m_Shift_id_3Column = Me.Columns("Shift_id_3")
        Me.m_Shift_id_4Column = Me.Columns("Shift_id_4")
        Me.m_Shift_id_5Column = Me.Columns("Shift_id_5")
        Me.m_Shift_id_6Column = Me.Columns("Shift_id_6")
        Me.m_Shift_id_7Column = Me.Columns("Shift_id_7")
        Me.m_Shift_id_8Column = Me.Columns("Shift_id_8")
        Me.m_Shift_id_9Column = Me.Columns("Shift_id_9")
        Me.m_Shift_id_10Column = Me.Columns("Shift_id_10")
        Me.m_Shift_id_11Column = Me.Columns("Shift_id_11")
        Me.m_Shift_id_12Column = Me.Columns("Shift_id_12")
        Me.m_Shift_id_13Column = Me.Columns("Shift_id_13")
        Me.m_Shift_id_14Column = Me.Columns("Shift_id_14")
        Me.m_Shift_id_15Column = Me.Columns("Shift_id_15")
        Me.m_Shift_id_16Column = Me.Columns("Shift_id_16")
        Me.m_Shift_id_17Column = Me.Columns("Shift_id_17")
        Me.m_Shift_id_18Column = Me.Columns("Shift_id_18")
        Me.m_Shift_id_19Column = Me.Columns("Shift_id_19")
        Me.m_Shift_id_20Column = Me.Columns("Shift_id_20")
        Me.m_Shift_id_21Column = Me.Columns("Shift_id_21")
        Me.m_Shift_id_22Column = Me.Columns("Shift_id_22")
        Me.m_Shift_id_23Column = Me.Columns("Shift_id_23")
        Me.m_Shift_id_24Column = Me.Columns("Shift_id_24")
        Me.m_Shift_id_25Column = Me.Columns("Shift_id_25")
        Me.m_Shift_id_26Column = Me.Columns("Shift_id_26")
        Me.m_Shift_id_27Column = Me.Columns("Shift_id_27")
        Me.m_Shift_id_28Column = Me.Columns("Shift_id_28")
        Me.m_Shift_id_29Column = Me.Columns("Shift_id_29")
        Me.m_Shift_id_30Column = Me.Columns("Shift_id_30")
        Me.m_Shift_id_31Column = Me.Columns("Shift_id_31")
        ' The last six lookups cover Base_id, the four audit columns and Data_state, in the same
        ' order in which InitClass adds them.
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in a fixed order, so their indexes are fixed: Month is 0, Data_id 1,
    ''' Staff_id 2, Shift_id_n is n plus 2 (Shift_id_1 at 3, Shift_id_31 at 33), Base_id 34 and
    ''' Data_state 39, forty columns in all; no primary key or constraint is set.
    ''' </summary>
    Friend Sub InitClass()
        ' A null expression makes the column store values rather than compute them, and
        ' MappingType.Element writes it as a child element when the table is serialized to XML.
        Me.m_MonthColumn = New DataColumn("Month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MonthColumn)
        Me.m_Data_idColumn = New DataColumn("Data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_idColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        ' Every Shift_id column is created the same way, as a stored Integer element column with
        ' no default value, so a new row holds DBNull in all thirty-one until they are set.
        Me.m_Shift_id_1Column = New DataColumn("Shift_id_1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_1Column)
        Me.m_Shift_id_2Column = New DataColumn("Shift_id_2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_2Column)
        Me.m_Shift_id_3Column = New DataColumn("Shift_id_3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_3Column)
        Me.m_Shift_id_4Column = New DataColumn("Shift_id_4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_4Column)
        Me.m_Shift_id_5Column = New DataColumn("Shift_id_5", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_5Column)
        Me.m_Shift_id_6Column = New DataColumn("Shift_id_6", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_6Column)
        Me.m_Shift_id_7Column = New DataColumn("Shift_id_7", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_7Column)
        Me.m_Shift_id_8Column = New DataColumn("Shift_id_8", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_8Column)
        Me.m_Shift_id_9Column = New DataColumn("Shift_id_9", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_9Column)
        Me.m_Shift_id_10Column = New DataColumn("Shift_id_10", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_10Column)
        Me.m_Shift_id_11Column = New DataColumn("Shift_id_11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_11Column)
        Me.m_Shift_id_12Column = New DataColumn("Shift_id_12", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_12Column)
        Me.m_Shift_id_13Column = New DataColumn("Shift_id_13", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_13Column)
        Me.m_Shift_id_14Column = New DataColumn("Shift_id_14", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_14Column)
        Me.m_Shift_id_15Column = New DataColumn("Shift_id_15", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_15Column)
        Me.m_Shift_id_16Column = New DataColumn("Shift_id_16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_16Column)
        Me.m_Shift_id_17Column = New DataColumn("Shift_id_17", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_17Column)
        Me.m_Shift_id_18Column = New DataColumn("Shift_id_18", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_18Column)
        Me.m_Shift_id_19Column = New DataColumn("Shift_id_19", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_19Column)
        Me.m_Shift_id_20Column = New DataColumn("Shift_id_20", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_20Column)
        Me.m_Shift_id_21Column = New DataColumn("Shift_id_21", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_21Column)
        Me.m_Shift_id_22Column = New DataColumn("Shift_id_22", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_22Column)
        Me.m_Shift_id_23Column = New DataColumn("Shift_id_23", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_23Column)
        Me.m_Shift_id_24Column = New DataColumn("Shift_id_24", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_24Column)
        Me.m_Shift_id_25Column = New DataColumn("Shift_id_25", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_25Column)
        Me.m_Shift_id_26Column = New DataColumn("Shift_id_26", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_26Column)
        Me.m_Shift_id_27Column = New DataColumn("Shift_id_27", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_27Column)
        Me.m_Shift_id_28Column = New DataColumn("Shift_id_28", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_28Column)
        Me.m_Shift_id_29Column = New DataColumn("Shift_id_29", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_29Column)
        Me.m_Shift_id_30Column = New DataColumn("Shift_id_30", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_30Column)
        ' Shift_id_31 is the last of the numbered columns and ends up at index 33, just before
        ' Base_id.
        Me.m_Shift_id_31Column = New DataColumn("Shift_id_31", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_id_31Column)
        ' Base_id and the audit columns follow, so code that reads columns by index must allow for
        ' the thirty-one Shift_id columns before them.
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
        ' Data_state is created last, at index 39, with the DataState enum as its type, so values
        ' set in it are held as that enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The new row has all forty columns and stays detached until AddStaff_shiftRow adds it; the
    ''' cast is valid because rows are built by NewRowFromBuilder.
    ''' </summary>
    Public Function NewStaff_shiftRow() As Staff_shiftRow
        Return CType(Me.NewRow, Staff_shiftRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for every row it creates for this table, so each row, whether new or
    ''' loaded, is a Staff_shiftRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Staff_shiftRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates arrays of this table's rows, so those arrays hold
    ''' Staff_shiftRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Staff_shiftRow)
    End Function
End Class
End Namespace
