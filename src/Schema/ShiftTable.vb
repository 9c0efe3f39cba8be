Namespace Schema
''' <summary>
''' With DebuggerStepThrough on the class, the debugger passes over all of its members when
''' stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ShiftTable
    Inherits DataTable

    ''' <summary>
    ''' The seventeen fields hold the columns built in InitClass; the matching properties are
    ''' Friend, so code outside this assembly can reach a column only through Columns by name.
    ''' </summary>
    Private m_Shift_idColumn As DataColumn
    Private m_Shift_nameColumn As DataColumn
    Private m_Short_nameColumn As DataColumn
    ''' <summary>
    ''' Start_time and End_time are plain String columns, so comparing or sorting them is textual:
    ''' "9:00" sorts after "10:00" because "9" is greater than "1".
    ''' </summary>
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    ''' <summary>
    ''' Back_color and Fore_color are Integer columns; whatever turns these numbers into colours is
    ''' not part of this table.
    ''' </summary>
    Private m_Back_colorColumn As DataColumn
    Private m_Fore_colorColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Ex_base_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state holds a value of the DataState enum, unlike the Integer, String and Date columns
    ''' around it.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName to "ShiftTable", then InitClass adds all seventeen
    ''' columns, so a new table is fully shaped before it is returned.
    ''' </summary>
    Friend Sub New()
        MyBase.New("ShiftTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every column property returns the cached field without searching Columns; the field is valid
    ''' because the constructor always runs InitClass and Clone always runs InitVars.
    ''' </summary>
    Friend ReadOnly Property Shift_idColumn() As DataColumn
        Get
            Return Me.m_Shift_idColumn
        End Get
    End Property

    Friend ReadOnly Property Shift_nameColumn() As DataColumn
        Get
            Return Me.m_Shift_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Short_nameColumn() As DataColumn
        Get
            Return Me.m_Short_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_timeColumn() As DataColumn
        Get
            Return Me.m_Start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property End_timeColumn() As DataColumn
        Get
            Return Me.m_End_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Back_colorColumn() As DataColumn
        Get
            Return Me.m_Back_colorColumn
        End Get
    End Property

    Friend ReadOnly Property Fore_colorColumn() As DataColumn
        Get
            Return Me.m_Fore_colorColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_base_idColumn() As DataColumn
        Get
            Return Me.m_Ex_base_idColumn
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

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add puts the row into the table and gives it the Added state; the row must have been
    ''' made by NewShiftRow on this table, because DataTable rejects a row that already belongs to a
    ''' table.
    ''' </summary>
    Public Sub AddShiftRow(ByVal row As ShiftRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone copies only the schema, not the rows, and it gets its new object from
        ' CreateInstance, which is why the cast to ShiftTable holds.
        Dim cln As ShiftTable = CType(MyBase.Clone, ShiftTable)
        ' Without this call, the clone's fields could point at columns that are not in the clone's
        ' Columns collection, and typed access would read the wrong column objects.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a new empty table of the same kind, as in Clone;
    ''' returning the typed class keeps clones and copies typed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New ShiftTable()
    End Function

    ''' <summary>
    ''' This rebinds all seventeen fields by name; a name missing from Columns leaves that field
    ''' Nothing, so these names must stay in step with InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Shift_idColumn = Me.Columns("Shift_id")
        Me.m_Shift_nameColumn = Me.Columns("Shift_name")
        Me.m_Short_nameColumn = Me.Columns("Short_name")
        Me.m_Start_timeColumn = Me.Columns("Start_time")
        Me.m_End_timeColumn = Me.Columns("End_time")
        Me.m_Back_colorColumn = Me.Columns("Back_color")
        Me.m_Fore_colorColumn = Me.Columns("Fore_color")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Ex_base_idColumn = Me.Columns("Ex_base_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, so Shift_id has index 0 and Data_state has index 16; no
    ''' primary key, unique constraint or AllowDBNull change is set here, so duplicate Shift_id
    ''' values and nulls in any column are accepted.
    ''' </summary>
    Friend Sub InitClass()
        ' Passing Nothing as the expression makes the column store values rather than compute
        ' them, and MappingType.Element writes it as a child element when the table is serialized
        ' to XML.
        Me.m_Shift_idColumn = New DataColumn("Shift_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_idColumn)
        Me.m_Shift_nameColumn = New DataColumn("Shift_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_nameColumn)
        Me.m_Short_nameColumn = New DataColumn("Short_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Short_nameColumn)
        Me.m_Start_timeColumn = New DataColumn("Start_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_timeColumn)
        Me.m_End_timeColumn = New DataColumn("End_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_timeColumn)
        Me.m_Back_colorColumn = New DataColumn("Back_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Back_colorColumn)
        Me.m_Fore_colorColumn = New DataColumn("Fore_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fore_colorColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date, Create_date and Update_date are the only Date columns; values stored in
        ' them are converted to Date, and a value that cannot be converted raises an exception.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
        Me.m_Ex_base_idColumn = New DataColumn("Ex_base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_base_idColumn)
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
        ' A value set in Data_state is converted to the DataState enum type, so the column holds
        ' enum members rather than raw integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The row comes back detached: it has the table's columns but is not in Rows until AddShiftRow
    ''' is called, and the cast holds because NewRow builds rows through NewRowFromBuilder below.
    ''' </summary>
    Public Function NewShiftRow() As ShiftRow
        Return CType(Me.NewRow, ShiftRow)
    End Function

    ''' <summary>
    ''' DataTable calls this each time it creates a row, so every row of this table, whether new or
    ''' loaded, is a ShiftRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New ShiftRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it creates arrays of this table's rows, so those arrays are
    ''' typed as ShiftRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(ShiftRow)
    End Function
End Class
End Namespace
