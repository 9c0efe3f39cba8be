Namespace Schema
''' <summary>
''' Typed DataTable holding Recommend rows, with nine columns: three Integer ids, Base_id, and the
''' Create, Update and Data_state columns. It follows the same pattern as the other tables: the
''' constructor builds the columns, Clone calls InitVars to rebind the cached fields, and the
''' overrides create RecommendRow objects.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class RecommendTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references. They are set by InitClass when the table is built and reset by
    ''' InitVars on a clone.
    ''' </summary>
    Private m_Recommend_idColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Recommend_treatment_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName, then InitClass builds all nine columns before any row
    ''' can be created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("RecommendTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Recommend_idColumn() As DataColumn
        Get
            Return Me.m_Recommend_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Recommend_treatment_idColumn() As DataColumn
        Get
            Return Me.m_Recommend_treatment_idColumn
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

    Public Sub AddRecommendRow(ByVal row As RecommendRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base Clone copies the schema into a new RecommendTable, InitVars points the
    ''' clone's fields at the clone's own columns, so its typed properties match its Columns
    ''' collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As RecommendTable = CType(MyBase.Clone, RecommendTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New RecommendTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact column name from InitClass. A name that does not match leaves
    ''' that field as Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Recommend_idColumn = Me.Columns("Recommend_id")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Recommend_treatment_idColumn = Me.Columns("Recommend_treatment_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column ordinals follow the order of these Adds. No key or uniqueness rule is set, so the
    ''' same Treatment_id and Recommend_treatment_id pair can appear in more than one row.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Recommend_idColumn = New DataColumn("Recommend_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Recommend_idColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Recommend_treatment_idColumn = New DataColumn("Recommend_treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Recommend_treatment_idColumn)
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
        ' Data_state is typed as the DataState enum here, so values are assigned and read as that
        ' enum and not as a raw Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast always succeeds because NewRow goes through NewRowFromBuilder. The row stays
    ''' detached until AddRecommendRow is called.
    ''' </summary>
    Public Function NewRecommendRow() As RecommendRow
        Return CType(Me.NewRow, RecommendRow)
    End Function

    ''' <summary>
    ''' The base class calls this factory for each row it creates internally, so every row in Rows
    ''' is a RecommendRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New RecommendRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(RecommendRow)
    End Function
End Class
End Namespace
