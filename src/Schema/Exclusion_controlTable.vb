Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Exclusion_controlTable
    Inherits DataTable

    ''' <summary>
    ''' Nine cached column objects, set by InitClass on construction and rebound by InitVars after a
    ''' clone.
    ''' </summary>
    Private m_Exclusion_control_idColumn As DataColumn
    Private m_Exclusion_data_kbnColumn As DataColumn
    Private m_Exclusion_data_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Building the columns in the constructor guarantees a row never exists without them.
    ''' CreateInstance also goes through here.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Exclusion_controlTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Exclusion_control_idColumn() As DataColumn
        Get
            Return Me.m_Exclusion_control_idColumn
        End Get
    End Property

    Friend ReadOnly Property Exclusion_data_kbnColumn() As DataColumn
        Get
            Return Me.m_Exclusion_data_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Exclusion_data_idColumn() As DataColumn
        Get
            Return Me.m_Exclusion_data_idColumn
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
    ''' Attaches a detached row from NewExclusion_controlRow. No unique constraint is defined, so
    ''' the same pair of Exclusion_data_kbn and Exclusion_data_id can appear in more than one row.
    ''' </summary>
    Public Sub AddExclusion_controlRow(ByVal row As Exclusion_controlRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Exclusion_controlTable = CType(MyBase.Clone, Exclusion_controlTable)
        ' After the base copies the schema, this call points each field at the column in the
        ' copy's own collection, so accessors on the clone address the clone's columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets base operations that build a new table, such as Clone, return an
    ''' Exclusion_controlTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Exclusion_controlTable()
    End Function

    ''' <summary>
    ''' Each lookup must use the exact name from InitClass. A name that is not found sets its field
    ''' to Nothing silently here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Exclusion_control_idColumn = Me.Columns("Exclusion_control_id")
        Me.m_Exclusion_data_kbnColumn = Me.Columns("Exclusion_data_kbn")
        Me.m_Exclusion_data_idColumn = Me.Columns("Exclusion_data_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add order fixes the ordinals, 0 for Exclusion_control_id through 8 for Data_state. No
    ''' key, default value or AllowDBNull change is made, so a new row holds DBNull in all nine
    ''' columns.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Exclusion_control_idColumn = New DataColumn("Exclusion_control_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exclusion_control_idColumn)
        ' Typed by its enum, so values read from this column come back as ExclusionDataKbn, while
        ' Exclusion_data_id beside it is a plain Integer.
        Me.m_Exclusion_data_kbnColumn = New DataColumn("Exclusion_data_kbn", GetType(Global.FENDAZA.Common.Enums.ExclusionDataKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exclusion_data_kbnColumn)
        Me.m_Exclusion_data_idColumn = New DataColumn("Exclusion_data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exclusion_data_idColumn)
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
        ' Data_state uses the same enum type here as in the other two tables shown.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row is not in Rows
    ''' until it is passed to AddExclusion_controlRow.
    ''' </summary>
    Public Function NewExclusion_controlRow() As Exclusion_controlRow
        Return CType(Me.NewRow, Exclusion_controlRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Exclusion_controlRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base create rows and row arrays of Exclusion_controlRow type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Exclusion_controlRow)
    End Function
End Class
End Namespace
