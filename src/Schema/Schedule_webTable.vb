Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Schedule_webTable
    Inherits DataTable

    ''' <summary>
    ''' Set by InitClass on a new table and by InitVars after Clone, like every column field in this
    ''' class.
    ''' </summary>
    Private m_Staff_idColumn As DataColumn
    Private m_Schedule_dateColumn As DataColumn
    Private m_Status_textColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        ' Sets TableName to "Schedule_webTable"; InitClass then adds the columns before any row
        ' can be made.
        MyBase.New("Schedule_webTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Schedule_dateColumn() As DataColumn
        Get
            Return Me.m_Schedule_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Status_textColumn() As DataColumn
        Get
            Return Me.m_Status_textColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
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
    ''' Rows.Add throws if the row already belongs to a table, so pass only rows made by
    ''' NewSchedule_webRow and not yet added.
    ''' </summary>
    Public Sub AddSchedule_webRow(ByVal row As Schedule_webRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies structure only and creates the instance through CreateInstance, so the
    ''' cast holds. InitVars then re-points the cached fields at the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Schedule_webTable = CType(MyBase.Clone, Schedule_webTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Schedule_webTable()
    End Function

    ''' <summary>
    ''' Re-reads every column by name. A name that does not match InitClass leaves its field, and
    ''' the property over it, as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Schedule_dateColumn = Me.Columns("Schedule_date")
        Me.m_Status_textColumn = Me.Columns("Status_text")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds 10 columns in order, with Staff_id at ordinal 0 and Data_state at 9. No primary key or
    ''' uniqueness is set, so repeated Staff_id and Schedule_date pairs are allowed.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Schedule_dateColumn = New DataColumn("Schedule_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Schedule_dateColumn)
        ' Status_text and Remarks are plain String columns with no length limit or default, so
        ' each is DBNull in a new row until set.
        Me.m_Status_textColumn = New DataColumn("Status_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Status_textColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached typed row; the cast holds because NewRow goes through NewRowFromBuilder.
    ''' </summary>
    Public Function NewSchedule_webRow() As Schedule_webRow
        Return CType(Me.NewRow, Schedule_webRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Schedule_webRow(builder)
    End Function

    ''' <summary>
    ''' Reports Schedule_webRow as the row type for arrays the base table builds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Schedule_webRow)
    End Function
End Class
End Namespace
