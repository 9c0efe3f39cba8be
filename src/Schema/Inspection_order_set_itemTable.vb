Namespace Schema
''' <summary>
''' The attribute makes the debugger step over the members of this class, so stepping into a column
''' accessor or a row factory passes straight through unless a breakpoint is set inside it. It does
''' not change runtime behavior.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Inspection_order_set_itemTable
    Inherits DataTable

    ''' <summary>
    ''' These nine fields cache the columns that InitClass builds, so the Friend properties return a
    ''' DataColumn without a name lookup. They must always refer to columns owned by this instance,
    ''' which is why Clone refreshes them through InitVars.
    ''' </summary>
    Private m_Inspection_order_set_item_idColumn As DataColumn
    Private m_Inspection_order_set_idColumn As DataColumn
    Private m_Item_codeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can construct the table. The base call sets TableName, then
    ''' InitClass adds the columns in declaration order: Inspection_order_set_item_id is ordinal 0,
    ''' Item_code is ordinal 2 and Data_state is ordinal 8.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Inspection_order_set_itemTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Inspection_order_set_item_idColumn() As DataColumn
        Get
            Return Me.m_Inspection_order_set_item_idColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_order_set_idColumn() As DataColumn
        Get
            Return Me.m_Inspection_order_set_idColumn
        End Get
    End Property

    Friend ReadOnly Property Item_codeColumn() As DataColumn
        Get
            Return Me.m_Item_codeColumn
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
    ''' Rows.Add attaches the row and raises the table's row-change events. The base collection
    ''' throws for a row that is already in a table or that was created by another table.
    ''' </summary>
    Public Sub AddInspection_order_set_itemRow(ByVal row As Inspection_order_set_itemRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema but no data rows.
    ''' InitVars then re-reads the nine fields from the copy's Columns by name, so the copy's typed
    ''' accessors refer to the columns the copy actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Inspection_order_set_itemTable = CType(MyBase.Clone, Inspection_order_set_itemTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Inspection_order_set_itemTable()
    End Function

    ''' <summary>
    ''' Each lookup uses a name InitClass used. The string indexer returns Nothing for an absent
    ''' name, so renaming a column in InitClass alone would leave its field Nothing after a clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Inspection_order_set_item_idColumn = Me.Columns("Inspection_order_set_item_id")
        Me.m_Inspection_order_set_idColumn = Me.Columns("Inspection_order_set_id")
        Me.m_Item_codeColumn = Me.Columns("Item_code")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Every column follows one pattern. A Nothing expression means the value is stored, not
        ' computed. MappingType.Element writes the column as a child element in XML. AllowDBNull
        ' keeps its default, so the column accepts DBNull. No key or unique constraint is set.
        Me.m_Inspection_order_set_item_idColumn = New DataColumn("Inspection_order_set_item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_order_set_item_idColumn)
        Me.m_Inspection_order_set_idColumn = New DataColumn("Inspection_order_set_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_order_set_idColumn)
        Me.m_Item_codeColumn = New DataColumn("Item_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_codeColumn)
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
    ''' NewRow goes through NewRowFromBuilder, so this CType cannot fail. The returned row is
    ''' detached until AddInspection_order_set_itemRow or Rows.Add attaches it.
    ''' </summary>
    Public Function NewInspection_order_set_itemRow() As Inspection_order_set_itemRow
        Return CType(Me.NewRow, Inspection_order_set_itemRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Inspection_order_set_itemRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Inspection_order_set_itemRow)
    End Function
End Class
End Namespace
