Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class TodoTable
    Inherits DataTable

    Private m_Todo_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Todo_dateColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_ContentColumn As DataColumn
    Private m_Content_textColumn As DataColumn
    Private m_Priority_kbnColumn As DataColumn
    Private m_Completion_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("TodoTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Todo_idColumn() As DataColumn
        Get
            Return Me.m_Todo_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Todo_dateColumn() As DataColumn
        Get
            Return Me.m_Todo_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property ContentColumn() As DataColumn
        Get
            Return Me.m_ContentColumn
        End Get
    End Property

    Friend ReadOnly Property Content_textColumn() As DataColumn
        Get
            Return Me.m_Content_textColumn
        End Get
    End Property

    ''' <summary>
    ''' Priority_kbn holds values of the Priority enum rather than a bare number.
    ''' </summary>
    Friend ReadOnly Property Priority_kbnColumn() As DataColumn
        Get
            Return Me.m_Priority_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Completion_flag is Boolean, but nulls are allowed, so a new row reads DBNull here, not
    ''' False, until a value is assigned.
    ''' </summary>
    Friend ReadOnly Property Completion_flagColumn() As DataColumn
        Get
            Return Me.m_Completion_flagColumn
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
    ''' Adds a row made by NewTodoRow; the base Rows.Add refuses a row that is already in a table.
    ''' </summary>
    Public Sub AddTodoRow(ByVal row As TodoRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As TodoTable = CType(MyBase.Clone, TodoTable)
        ' Without this step the copy's accessors could return columns that are not in the copy's
        ' Columns collection; InitVars rebinds them by name.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New TodoTable()
    End Function

    ''' <summary>
    ''' Looks up each of the fourteen names; a name absent from Columns leaves its field Nothing, so
    ''' the names here and in InitClass must match.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Todo_idColumn = Me.Columns("Todo_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Todo_dateColumn = Me.Columns("Todo_date")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_ContentColumn = Me.Columns("Content")
        Me.m_Content_textColumn = Me.Columns("Content_text")
        Me.m_Priority_kbnColumn = Me.Columns("Priority_kbn")
        Me.m_Completion_flagColumn = Me.Columns("Completion_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        Me.m_Todo_idColumn = New DataColumn("Todo_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Todo_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Todo_dateColumn = New DataColumn("Todo_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Todo_dateColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        ' Content and Content_text are both plain strings. The table keeps no link between them,
        ' and MaxLength is left at its default, so their length is not limited here.
        Me.m_ContentColumn = New DataColumn("Content", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ContentColumn)
        Me.m_Content_textColumn = New DataColumn("Content_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Content_textColumn)
        Me.m_Priority_kbnColumn = New DataColumn("Priority_kbn", GetType(Global.FENDAZA.Common.Enums.Priority), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Priority_kbnColumn)
        Me.m_Completion_flagColumn = New DataColumn("Completion_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Completion_flagColumn)
        ' The last six columns, Base_id through Data_state, repeat the last six of Tmp_priceTable
        ' in name, type and order.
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
    ''' The cast holds because NewRow obtains its row from NewRowFromBuilder; the new row is
    ''' detached and holds DBNull in each column.
    ''' </summary>
    Public Function NewTodoRow() As TodoRow
        Return CType(Me.NewRow, TodoRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New TodoRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(TodoRow)
    End Function
End Class
End Namespace
