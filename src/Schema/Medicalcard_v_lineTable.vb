Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over this typed table. The table
''' defines 16 columns and keeps one private field per column, so typed rows read and write values
''' without name lookups.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medicalcard_v_lineTable
    Inherits DataTable

    ''' <summary>
    ''' InitClass sets these fields when the table is constructed, and InitVars sets them again by
    ''' name after cloning. Each field must match a column in this table's Columns collection.
    ''' </summary>
    Private m_Medicalcard_v_line_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Register_dateColumn As DataColumn
    Private m_TalkColumn As DataColumn
    Private m_StaffColumn As DataColumn
    Private m_Surgery_dateColumn As DataColumn
    Private m_Surgery_nameColumn As DataColumn
    Private m_DrColumn As DataColumn
    Private m_NsColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can construct the table. It is named
    ''' "Medicalcard_v_lineTable" and builds its whole column set before the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Medicalcard_v_lineTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors are Friend, so outside the assembly the columns are reached only through rows.
    ''' </summary>
    Friend ReadOnly Property Medicalcard_v_line_idColumn() As DataColumn
        Get
            Return Me.m_Medicalcard_v_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Register_dateColumn() As DataColumn
        Get
            Return Me.m_Register_dateColumn
        End Get
    End Property

    Friend ReadOnly Property TalkColumn() As DataColumn
        Get
            Return Me.m_TalkColumn
        End Get
    End Property

    Friend ReadOnly Property StaffColumn() As DataColumn
        Get
            Return Me.m_StaffColumn
        End Get
    End Property

    Friend ReadOnly Property Surgery_dateColumn() As DataColumn
        Get
            Return Me.m_Surgery_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Surgery_nameColumn() As DataColumn
        Get
            Return Me.m_Surgery_nameColumn
        End Get
    End Property

    Friend ReadOnly Property DrColumn() As DataColumn
        Get
            Return Me.m_DrColumn
        End Get
    End Property

    Friend ReadOnly Property NsColumn() As DataColumn
        Get
            Return Me.m_NsColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' Rows.Add throws if the row already belongs to a table, so each row from
    ''' NewMedicalcard_v_lineRow can be added only once. The row enters the Added state.
    ''' </summary>
    Public Sub AddMedicalcard_v_lineRow(ByVal row As Medicalcard_v_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The clone carries the schema but no rows. InitVars points the fields at the clone's own
    ''' columns, so its accessors address what the clone holds rather than the columns of this
    ''' table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Medicalcard_v_lineTable = CType(MyBase.Clone, Medicalcard_v_lineTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone uses this to create the instance it fills, which is why the CType in Clone
    ''' succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Medicalcard_v_lineTable()
    End Function

    ''' <summary>
    ''' The names here must match those in InitClass. The Columns indexer returns Nothing for a name
    ''' it does not find, which would leave that field empty.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medicalcard_v_line_idColumn = Me.Columns("Medicalcard_v_line_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Register_dateColumn = Me.Columns("Register_date")
        Me.m_TalkColumn = Me.Columns("Talk")
        Me.m_StaffColumn = Me.Columns("Staff")
        Me.m_Surgery_dateColumn = Me.Columns("Surgery_date")
        Me.m_Surgery_nameColumn = Me.Columns("Surgery_name")
        Me.m_DrColumn = Me.Columns("Dr")
        Me.m_NsColumn = Me.Columns("Ns")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order sets the ordinals: Medicalcard_v_line_id is 0, Talk is 3, Surgery_name is 6,
    ''' Seq is 9 and Data_state is 15. ItemArray therefore has 16 values in that order. No primary
    ''' key or constraint is set, so the table itself does not stop two rows from sharing an id.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Medicalcard_v_line_idColumn = New DataColumn("Medicalcard_v_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalcard_v_line_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Register_dateColumn = New DataColumn("Register_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Register_dateColumn)
        ' Talk and Surgery_name are the only String columns. No MaxLength is set, so the table
        ' does not limit text length.
        Me.m_TalkColumn = New DataColumn("Talk", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TalkColumn)
        Me.m_StaffColumn = New DataColumn("Staff", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StaffColumn)
        Me.m_Surgery_dateColumn = New DataColumn("Surgery_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Surgery_dateColumn)
        Me.m_Surgery_nameColumn = New DataColumn("Surgery_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Surgery_nameColumn)
        Me.m_DrColumn = New DataColumn("Dr", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DrColumn)
        Me.m_NsColumn = New DataColumn("Ns", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NsColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
        ' Data_state holds DataState enum values rather than plain integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The row comes from NewRowFromBuilder, so the cast always succeeds. The row stays detached
    ''' until AddMedicalcard_v_lineRow adds it.
    ''' </summary>
    Public Function NewMedicalcard_v_lineRow() As Medicalcard_v_lineRow
        Return CType(Me.NewRow, Medicalcard_v_lineRow)
    End Function

    ''' <summary>
    ''' The base table calls this for each row it creates, so all rows here are
    ''' Medicalcard_v_lineRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Medicalcard_v_lineRow(builder)
    End Function

    ''' <summary>
    ''' This gives the base table the row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Medicalcard_v_lineRow)
    End Function
End Class
End Namespace
