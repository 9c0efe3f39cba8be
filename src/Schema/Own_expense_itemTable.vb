Namespace Schema
''' <summary>
''' When stepping through calling code, the debugger steps over this class's members instead of into
''' them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Own_expense_itemTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn for one column. InitClass sets all twelve at construction,
    ''' and InitVars sets them again by name after Clone.
    ''' </summary>
    Private m_Own_expense_item_idColumn As DataColumn
    Private m_Own_expense_item_nameColumn As DataColumn
    Private m_PriceColumn As DataColumn
    Private m_No_tax_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes "Own_expense_itemTable" to DataTable as the table's name, which is how a DataSet's
    ''' Tables collection finds it, and then builds the columns. Because the constructor is Friend,
    ''' code outside this assembly cannot create the table directly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Own_expense_itemTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These Friend accessors return the cached columns, so code in this assembly can read row
    ''' values by DataColumn without a name lookup each time.
    ''' </summary>
    Friend ReadOnly Property Own_expense_item_idColumn() As DataColumn
        Get
            Return Me.m_Own_expense_item_idColumn
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_nameColumn() As DataColumn
        Get
            Return Me.m_Own_expense_item_nameColumn
        End Get
    End Property

    Friend ReadOnly Property PriceColumn() As DataColumn
        Get
            Return Me.m_PriceColumn
        End Get
    End Property

    Friend ReadOnly Property No_tax_flagColumn() As DataColumn
        Get
            Return Me.m_No_tax_flagColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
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
    ''' The row should come from NewOwn_expense_itemRow. Rows.Add throws if the row already belongs
    ''' to a table. InitClass declares no key or unique constraint, so duplicate Own_expense_item_id
    ''' values are accepted.
    ''' </summary>
    Public Sub AddOwn_expense_itemRow(ByVal row As Own_expense_itemRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone gets its new instance from the CreateInstance override below, so this
        ' cast to Own_expense_itemTable holds. The copy gets the schema but no rows.
        Dim cln As Own_expense_itemTable = CType(MyBase.Clone, Own_expense_itemTable)
        ' Re-reads the fields by name so they refer to the column objects the clone itself holds
        ' after the base copy.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The DataTable base calls this whenever it needs a fresh table of the same type, as Clone
    ''' does. Returning the typed class keeps copies typed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Own_expense_itemTable()
    End Function

    ''' <summary>
    ''' DataColumnCollection's string indexer returns Nothing for an unknown name. If a column is
    ''' renamed in InitClass but not here, that field is Nothing in every clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Own_expense_item_idColumn = Me.Columns("Own_expense_item_id")
        Me.m_Own_expense_item_nameColumn = Me.Columns("Own_expense_item_name")
        Me.m_PriceColumn = Me.Columns("Price")
        Me.m_No_tax_flagColumn = Me.Columns("No_tax_flag")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adding the columns in this order fixes their ordinals: Own_expense_item_id is 0 and
    ''' Data_state is 11. Each column passes Nothing as its expression, so values are stored rather
    ''' than computed. MappingType.Element writes each value as a child element in XML. No column
    ''' sets AllowDBNull to False, so every column accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Own_expense_item_idColumn = New DataColumn("Own_expense_item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_item_idColumn)
        Me.m_Own_expense_item_nameColumn = New DataColumn("Own_expense_item_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Own_expense_item_nameColumn)
        ' Price is Integer, so it holds whole amounts only.
        Me.m_PriceColumn = New DataColumn("Price", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PriceColumn)
        Me.m_No_tax_flagColumn = New DataColumn("No_tax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date has no default value, so a new row holds DBNull here until it is set.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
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
        ' The Global prefix resolves FENDAZA from the root namespace, so nothing nested under
        ' Schema can shadow it. The column stores values of that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row stays detached
    ''' until it is passed to AddOwn_expense_itemRow.
    ''' </summary>
    Public Function NewOwn_expense_itemRow() As Own_expense_itemRow
        Return CType(Me.NewRow, Own_expense_itemRow)
    End Function

    ''' <summary>
    ''' Every row the table creates, whether from NewRow or from loading, is built here as an
    ''' Own_expense_itemRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Own_expense_itemRow(builder)
    End Function

    ''' <summary>
    ''' Tells the DataTable base which row class to use when it creates arrays of rows for this
    ''' table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Own_expense_itemRow)
    End Function
End Class
End Namespace
