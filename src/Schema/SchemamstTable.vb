Namespace Schema
''' <summary>
''' Defines a typed ADO.NET DataTable named "SchemamstTable" whose twelve columns are built in code
''' and whose rows are SchemamstRow objects. The constructor runs InitClass, which creates each
''' column, adds it to Columns and caches it in a field that the matching Friend property returns.
''' Clone rebinds those cached fields through InitVars. CreateInstance, NewRowFromBuilder and
''' GetRowType let the base DataTable produce the typed table and row classes. Rows are made with
''' NewSchemamstRow and become part of the table only when passed to AddSchemamstRow.
''' DebuggerStepThrough makes the debugger step over this code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class SchemamstTable
    Inherits DataTable

    ''' <summary>
    ''' InitClass sets each cached column when the table is constructed, and InitVars sets it again
    ''' after a clone, so the properties below never search Columns by name.
    ''' </summary>
    Private m_Schema_idColumn As DataColumn
    Private m_Thumbnail_idColumn As DataColumn
    Private m_TagColumn As DataColumn
    Private m_LabelColumn As DataColumn
    Private m_Schema_tag_idColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName to "SchemamstTable"; InitClass must run here so the
    ''' column properties hold real columns once construction returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("SchemamstTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Schema_idColumn() As DataColumn
        Get
            Return Me.m_Schema_idColumn
        End Get
    End Property

    Friend ReadOnly Property Thumbnail_idColumn() As DataColumn
        Get
            Return Me.m_Thumbnail_idColumn
        End Get
    End Property

    Friend ReadOnly Property TagColumn() As DataColumn
        Get
            Return Me.m_TagColumn
        End Get
    End Property

    Friend ReadOnly Property LabelColumn() As DataColumn
        Get
            Return Me.m_LabelColumn
        End Get
    End Property

    Friend ReadOnly Property Schema_tag_idColumn() As DataColumn
        Get
            Return Me.m_Schema_tag_idColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return Me.m_Extra_pathColumn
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

    Public Sub AddSchemamstRow(ByVal row As SchemamstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base copies the schema into a new table obtained from CreateInstance, so InitVars
    ''' rebinds the cached fields by name to the clone's own Columns entries; without it the clone's
    ''' properties could return columns that are not in its collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As SchemamstTable = CType(MyBase.Clone, SchemamstTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New SchemamstTable()
    End Function

    ''' <summary>
    ''' Lookup by name returns Nothing for an absent column, so every name here must match InitClass
    ''' exactly; a mismatch leaves that field Nothing with no error until the property is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Schema_idColumn = Me.Columns("Schema_id")
        Me.m_Thumbnail_idColumn = Me.Columns("Thumbnail_id")
        Me.m_TagColumn = Me.Columns("Tag")
        Me.m_LabelColumn = Me.Columns("Label")
        Me.m_Schema_tag_idColumn = Me.Columns("Schema_tag_id")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns get ordinals in Add order, so Schema_id is at index 0, Label at 3 and Data_state at
    ''' 11. No primary key, unique constraint or AllowDBNull setting is applied, so the table itself
    ''' accepts duplicate ids and null values.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Schema_idColumn = New DataColumn("Schema_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Schema_idColumn)
        Me.m_Thumbnail_idColumn = New DataColumn("Thumbnail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Thumbnail_idColumn)
        Me.m_TagColumn = New DataColumn("Tag", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TagColumn)
        Me.m_LabelColumn = New DataColumn("Label", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LabelColumn)
        Me.m_Schema_tag_idColumn = New DataColumn("Schema_tag_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Schema_tag_idColumn)
        Me.m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extra_pathColumn)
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
    ''' The base NewRow calls NewRowFromBuilder, which is why the cast to SchemamstRow holds; the
    ''' row is detached and takes no part in Rows until AddSchemamstRow.
    ''' </summary>
    Public Function NewSchemamstRow() As SchemamstRow
        Return CType(Me.NewRow, SchemamstRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New SchemamstRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(SchemamstRow)
    End Function
End Class
End Namespace
