Namespace Schema
''' <summary>
''' DebuggerStepThrough tells the debugger to step over this class's members when stepping in from
''' calling code, so to watch InitClass or Clone run, break inside them directly.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Visit_history_commonTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn so the properties below need no name lookup. InitClass sets
    ''' all eleven at construction and InitVars sets them again after Clone; a column added to one
    ''' method but not the other leaves its property returning Nothing in some instances.
    ''' </summary>
    Private m_Visit_history_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Visit_dateColumn As DataColumn
    Private m_Visit_timeColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The string passed to the base becomes TableName. InitClass runs inside the constructor so
    ''' every instance has its columns before NewRow can build a row against them. Being Friend, the
    ''' constructor is reachable only from this assembly, including from CreateInstance.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Visit_history_commonTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the column up, so it shows whatever InitClass
    ''' or the last InitVars assigned.
    ''' </summary>
    Friend ReadOnly Property Visit_history_idColumn() As DataColumn
        Get
            Return Me.m_Visit_history_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Visit_dateColumn() As DataColumn
        Get
            Return Me.m_Visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Visit_timeColumn() As DataColumn
        Get
            Return Me.m_Visit_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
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
    ''' Rows.Add attaches a detached row created by this table's NewVisit_history_commonRow. The
    ''' base collection throws if the row already belongs to a table, so each row is added once and
    ''' only to the table that made it.
    ''' </summary>
    Public Sub AddVisit_history_commonRow(ByVal row As Visit_history_commonRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone creates the new object through CreateInstance, which is why the CType to this
    ''' class succeeds, and copies the schema without any rows. The copy can leave the fields set by
    ''' the new instance's constructor pointing at column objects other than those now in its
    ''' Columns. InitVars therefore rebinds each field by name before the clone is returned.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Visit_history_commonTable = CType(MyBase.Clone, Visit_history_commonTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this hook to get an instance of this class instead of a plain
    ''' DataTable. Returning any other type would make the CType in Clone throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Visit_history_commonTable()
    End Function

    ''' <summary>
    ''' Looking a column up by a name that isn't there returns Nothing rather than throwing. Each
    ''' string here must therefore match the name used in InitClass exactly, or that property is
    ''' Nothing on every clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Visit_history_idColumn = Me.Columns("Visit_history_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Visit_dateColumn = Me.Columns("Visit_date")
        Me.m_Visit_timeColumn = Me.Columns("Visit_time")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the ordinals: Visit_history_id is 0, Visit_time is 3 and
    ''' Data_state is 10 of the eleven. A Nothing expression makes each a stored column, and Element
    ''' mapping writes it as an XML element. No key, default or AllowDBNull is set here, so a new
    ''' row starts with DBNull in every column.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Visit_history_idColumn = New DataColumn("Visit_history_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_history_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Visit_dateColumn = New DataColumn("Visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_dateColumn)
        ' Visit_time is plain text while Visit_date is a Date, so the table neither checks time
        ' values nor compares them as times.
        Me.m_Visit_timeColumn = New DataColumn("Visit_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_timeColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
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
        ' The Global prefix resolves FENDAZA from the root namespace instead of relative to
        ' Schema. Values put in this column must convert to the DataState enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow creates the row through NewRowFromBuilder below, so this cast gets a
    ''' Visit_history_commonRow. The row stays detached until it is passed to
    ''' AddVisit_history_commonRow.
    ''' </summary>
    Public Function NewVisit_history_commonRow() As Visit_history_commonRow
        Return CType(Me.NewRow, Visit_history_commonRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this for every row it builds. The class named here must match
    ''' GetRowType, or the cast in NewVisit_history_commonRow fails.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Visit_history_commonRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class this table uses wherever it needs the row type
    ''' rather than a row instance.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Visit_history_commonRow)
    End Function
End Class
End Namespace
