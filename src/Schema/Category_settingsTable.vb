Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over the members of this class rather
''' than into them. Stepping through column setup or row creation lands back in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Category_settingsTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_…Column field caches one DataColumn object, so the typed accessors can return it
    ''' without a lookup by name. InitClass fills these fields on construction and InitVars fills
    ''' them again on a clone. A field that is not refreshed would keep pointing at a column owned
    ''' by another table.
    ''' </summary>
    Private m_Category_settings_idColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    Private m_Medical_record_category_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend limits construction to this assembly. The name passed to the base becomes the table's
    ''' TableName. InitClass must run here so that all nine columns exist before the first row is
    ''' built.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Category_settingsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors are ReadOnly and Friend and only return the cached object. If InitVars
    ''' found no column of that name, the accessor returns Nothing.
    ''' </summary>
    Friend ReadOnly Property Category_settings_idColumn() As DataColumn
        Get
            Return Me.m_Category_settings_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_record_category_idColumn() As DataColumn
        Get
            Return Me.m_Medical_record_category_idColumn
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
    ''' Rows.Add throws if the row already belongs to a table, so pass a detached row from
    ''' NewCategory_settingsRow. No primary key or unique constraint is declared, so two rows with
    ''' the same Category_settings_id are both accepted.
    ''' </summary>
    Public Sub AddCategory_settingsRow(ByVal row As Category_settingsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance, so the cast back to
    ''' Category_settingsTable holds. The clone carries the structure but none of the rows. InitVars
    ''' then rebinds the clone's cached fields by name to its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Category_settingsTable = CType(MyBase.Clone, Category_settingsTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Category_settingsTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact names written in InitClass. The collection's indexer returns
    ''' Nothing for an unknown name, so renaming a column in only one of the two methods leaves its
    ''' field Nothing without raising an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Category_settings_idColumn = Me.Columns("Category_settings_id")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Medical_record_category_idColumn = Me.Columns("Medical_record_category_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The order of the Add calls fixes the column ordinals: Category_settings_id is 0 and
        ' Data_state is 8, and ItemArray follows the same order. A Nothing expression makes each a
        ' stored column rather than a computed one. MappingType.Element writes it as an XML
        ' element. No AllowDBNull or DefaultValue is set, so a column never assigned reads as
        ' DBNull.
        Me.m_Category_settings_idColumn = New DataColumn("Category_settings_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Category_settings_idColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Medical_record_category_idColumn = New DataColumn("Medical_record_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_record_category_idColumn)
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
        ' Data_state holds values of the DataState enum type rather than a bare Integer, so
        ' assignments must be of that enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls the NewRowFromBuilder override below, so the CType cast always succeeds. The
    ''' row stays detached until AddCategory_settingsRow is called.
    ''' </summary>
    Public Function NewCategory_settingsRow() As Category_settingsRow
        Return CType(Me.NewRow, Category_settingsRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Category_settingsRow(builder)
    End Function

    ''' <summary>
    ''' The framework uses this type when it allocates typed row arrays. It must name the same class
    ''' that NewRowFromBuilder constructs.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Category_settingsRow)
    End Function
End Class
End Namespace
