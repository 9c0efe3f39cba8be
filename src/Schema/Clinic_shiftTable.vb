Namespace Schema
''' <summary>
''' Typed DataTable for clinic shift rows. The constructor builds the fourteen columns and the m_
''' fields keep direct references to them, while the row factory overrides make every row created
''' through NewRow a Clinic_shiftRow. DebuggerStepThrough makes the debugger step over the members
''' of this class instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Clinic_shiftTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_...Column field holds the DataColumn object itself. InitClass sets it for a new table
    ''' and InitVars re-binds it by name after Clone, so the accessors below hand out the column
    ''' without a name lookup on every use.
    ''' </summary>
    Private m_Clinic_shift_idColumn As DataColumn
    Private m_Clinic_idColumn As DataColumn
    Private m_Shift_dateColumn As DataColumn
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    Private m_MemoColumn As DataColumn
    Private m_Dr_dayoff_flgColumn As DataColumn
    Private m_Accounting_unit_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can construct the table. The string
    ''' passed to the base becomes TableName. InitClass must run here because CreateInstance, and
    ''' through it Clone, relies on this constructor to give each new instance its columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Clinic_shiftTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors are read-only and return the cached field. A field is Nothing only if
    ''' InitVars failed to find its name in Columns.
    ''' </summary>
    Friend ReadOnly Property Clinic_shift_idColumn() As DataColumn
        Get
            Return Me.m_Clinic_shift_idColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_idColumn() As DataColumn
        Get
            Return Me.m_Clinic_idColumn
        End Get
    End Property

    Friend ReadOnly Property Shift_dateColumn() As DataColumn
        Get
            Return Me.m_Shift_dateColumn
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

    Friend ReadOnly Property MemoColumn() As DataColumn
        Get
            Return Me.m_MemoColumn
        End Get
    End Property

    Friend ReadOnly Property Dr_dayoff_flgColumn() As DataColumn
        Get
            Return Me.m_Dr_dayoff_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As DataColumn
        Get
            Return Me.m_Accounting_unit_idColumn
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
    ''' Appends a row, normally one made by NewClinic_shiftRow and then filled in. Rows.Add raises
    ''' an exception for a row that already belongs to a table, so each row can be added once.
    ''' </summary>
    Public Sub AddClinic_shiftRow(ByVal row As Clinic_shiftRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone obtains its new table through CreateInstance, so the cast to
    ''' Clinic_shiftTable holds. InitVars then re-reads every field by column name from the clone's
    ''' own collection, so the fields match the columns the clone actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Clinic_shiftTable = CType(MyBase.Clone, Clinic_shiftTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns a fresh instance that already has all fourteen columns. The base class calls this
    ''' whenever it needs an empty table of the same type, as Clone does.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Clinic_shiftTable()
    End Function

    ''' <summary>
    ''' Looks each column up by its exact name. A name not present in Columns leaves that field
    ''' Nothing, so these strings must stay identical to the ones used in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Clinic_shift_idColumn = Me.Columns("Clinic_shift_id")
        Me.m_Clinic_idColumn = Me.Columns("Clinic_id")
        Me.m_Shift_dateColumn = Me.Columns("Shift_date")
        Me.m_Start_timeColumn = Me.Columns("Start_time")
        Me.m_End_timeColumn = Me.Columns("End_time")
        Me.m_MemoColumn = Me.Columns("Memo")
        Me.m_Dr_dayoff_flgColumn = Me.Columns("Dr_dayoff_flg")
        Me.m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates and adds the columns in a fixed order, and that order sets their ordinals:
    ''' Clinic_shift_id is ordinal 0 and Data_state is ordinal 13. Each column has no expression, so
    ''' it holds stored values, and MappingType.Element writes it as an XML element. No primary key
    ''' or unique constraint is declared, so duplicate ids are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Clinic_shift_idColumn = New DataColumn("Clinic_shift_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clinic_shift_idColumn)
        Me.m_Clinic_idColumn = New DataColumn("Clinic_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clinic_idColumn)
        ' Shift_date holds a Date, but Start_time and End_time below are plain String columns. The
        ' column types therefore impose no time format, and sorting on them compares text.
        Me.m_Shift_dateColumn = New DataColumn("Shift_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_dateColumn)
        Me.m_Start_timeColumn = New DataColumn("Start_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_timeColumn)
        Me.m_End_timeColumn = New DataColumn("End_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_timeColumn)
        Me.m_MemoColumn = New DataColumn("Memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MemoColumn)
        ' Dr_dayoff_flg is Boolean. AllowDBNull is left at its default here, so this column, like
        ' the others, can also hold DBNull.
        Me.m_Dr_dayoff_flgColumn = New DataColumn("Dr_dayoff_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dr_dayoff_flgColumn)
        Me.m_Accounting_unit_idColumn = New DataColumn("Accounting_unit_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accounting_unit_idColumn)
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
        ' Data_state is typed by the DataState enum rather than Integer, so values read from it
        ' come back as that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder below, which is why this cast succeeds. The
    ''' row carries this table's schema but stays detached until it is passed to AddClinic_shiftRow
    ''' or Rows.Add.
    ''' </summary>
    Public Function NewClinic_shiftRow() As Clinic_shiftRow
        Return CType(Me.NewRow, Clinic_shiftRow)
    End Function

    ''' <summary>
    ''' Row factory that the base class calls for each row it creates, so every row in this table is
    ''' a Clinic_shiftRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Clinic_shiftRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which DataRow subclass its rows are. This must name the same type that
    ''' NewRowFromBuilder constructs.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Clinic_shiftRow)
    End Function
End Class
End Namespace
