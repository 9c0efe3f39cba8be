Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Tool_ProfFoodMstTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the eight columns. InitClass sets them on construction, and InitVars
    ''' points them again after cloning. The Friend properties below return them, so callers skip a
    ''' name lookup on every access.
    ''' </summary>
    Private m_CODEColumn As DataColumn
    Private m_A_NAMEColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes the table name to the base constructor and then builds the schema, so a new instance
    ''' has all eight columns before any row is created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Tool_ProfFoodMstTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property CODEColumn() As DataColumn
        Get
            Return Me.m_CODEColumn
        End Get
    End Property

    Friend ReadOnly Property A_NAMEColumn() As DataColumn
        Get
            Return Me.m_A_NAMEColumn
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
    ''' Appends the row to Rows; the base class refuses a row that already belongs to a table, so
    ''' pass a row from NewTool_ProfFoodMstRow that has not been added yet.
    ''' </summary>
    Public Sub AddTool_ProfFoodMstRow(ByVal row As Tool_ProfFoodMstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates a blank instance through CreateInstance and copies the schema into
    ''' new column objects. InitVars then binds the cached fields by name to the clone's own
    ''' columns. Without that step, the clone's typed properties would return columns that are not
    ''' in the clone.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Tool_ProfFoodMstTable = CType(MyBase.Clone, Tool_ProfFoodMstTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs an empty table of the same type, as in Clone, so the
    ''' copy stays a Tool_ProfFoodMstTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Tool_ProfFoodMstTable()
    End Function

    ''' <summary>
    ''' Each lookup is by name and gives Nothing when no column has that name, so these strings must
    ''' match the names used in InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_CODEColumn = Me.Columns("CODE")
        Me.m_A_NAMEColumn = Me.Columns("A_NAME")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, so ordinals run from 0 for CODE to 7 for Data_state. A
    ''' Nothing expression makes each one a stored column rather than a computed one. Element writes
    ''' it as an XML element when serialized. No key, uniqueness or null rule is set, so duplicate
    ''' CODE values and DBNull cells are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_CODEColumn = New DataColumn("CODE", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CODEColumn)
        Me.m_A_NAMEColumn = New DataColumn("A_NAME", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_A_NAMEColumn)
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
        ' The data type is an enum, so values stored here must be of that enum type or DBNull.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds its row through NewRowFromBuilder below, which is why this cast succeeds. The
    ''' row has this table's schema but stays outside Rows until AddTool_ProfFoodMstRow is called.
    ''' </summary>
    Public Function NewTool_ProfFoodMstRow() As Tool_ProfFoodMstRow
        Return CType(Me.NewRow, Tool_ProfFoodMstRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Tool_ProfFoodMstRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Tool_ProfFoodMstRow)
    End Function
End Class
End Namespace
