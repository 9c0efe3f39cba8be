Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_unitTable
    Inherits DataTable

    ''' <summary>
    ''' The fields cache the table's columns. InitClass fills them in the constructor and InitVars
    ''' refills them after Clone. Treatment_unit_code and Treatment_unit_name are String columns,
    ''' and this table has no Base_id column.
    ''' </summary>
    Private m_Treatment_unit_codeColumn As DataColumn
    Private m_Treatment_unit_nameColumn As DataColumn
    ''' <summary>
    ''' Start_date and End_date are DateTime columns. No constraint here ties their order or
    ''' requires either one to be set.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    ''' <summary>
    ''' Create_date and Update_date are DateTime, the user ids are Integer, and Data_state holds the
    ''' DataState enum.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName becomes "Treatment_unitTable". InitClass runs before any caller sees the instance,
    ''' so the nine columns always exist and no rows do.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Treatment_unitTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors return the cached fields and do no lookup. A field reads Nothing only if
    ''' InitVars could not find its column name.
    ''' </summary>
    Friend ReadOnly Property Treatment_unit_codeColumn() As DataColumn
        Get
            Return Me.m_Treatment_unit_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_unit_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_unit_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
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
    ''' Rows.Add rejects a Nothing row or a row already attached to a table. Pass only rows made by
    ''' NewTreatment_unitRow that have not been added yet.
    ''' </summary>
    Public Sub AddTreatment_unitRow(ByVal row As Treatment_unitRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into the instance from CreateInstance, without rows.
    ''' InitVars must follow, so the copy's accessors refer to the columns in the copy's own Columns
    ''' collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Treatment_unitTable = CType(MyBase.Clone, Treatment_unitTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The instance must be a Treatment_unitTable for the cast in Clone to succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Treatment_unitTable()
    End Function

    ''' <summary>
    ''' The column names must match InitClass character for character. A misspelt name makes the
    ''' indexer return Nothing and leaves that accessor Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatment_unit_codeColumn = Me.Columns("Treatment_unit_code")
        Me.m_Treatment_unit_nameColumn = Me.Columns("Treatment_unit_name")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order gives the ordinals, from Treatment_unit_code at 0 to End_date at 3 and
    ''' Data_state at 8. Each column is a plain stored value with no expression and is serialized as
    ''' an XML element. A second call would add duplicate names and throw DuplicateNameException.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatment_unit_codeColumn = New DataColumn("Treatment_unit_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_unit_codeColumn)
        Me.m_Treatment_unit_nameColumn = New DataColumn("Treatment_unit_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_unit_nameColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRowFromBuilder creates every row this table makes. The new row is
    ''' detached until AddTreatment_unitRow adds it.
    ''' </summary>
    Public Function NewTreatment_unitRow() As Treatment_unitRow
        Return CType(Me.NewRow, Treatment_unitRow)
    End Function

    ''' <summary>
    ''' Rows created by the table itself, through NewRow or when data is loaded, come out as
    ''' Treatment_unitRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Treatment_unitRow(builder)
    End Function

    ''' <summary>
    ''' This type is reported to the base class so that row arrays it creates are typed
    ''' Treatment_unitRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Treatment_unitRow)
    End Function
End Class
End Namespace
