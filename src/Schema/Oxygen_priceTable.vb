Namespace Schema
''' <summary>
''' When stepping through calling code, the debugger steps over this class's members instead of into
''' them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Oxygen_priceTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one of the eleven DataColumns. InitClass fills them at construction, and
    ''' InitVars fills them again after Clone.
    ''' </summary>
    Private m_Oxygen_price_idColumn As DataColumn
    Private m_Equipment_codeColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Passes "Oxygen_priceTable" to DataTable as the table's name, which is how a DataSet's Tables
    ''' collection finds it, and then creates the columns. The Friend constructor limits direct
    ''' creation to this assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Oxygen_priceTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These accessors hand out the cached columns, which lets callers in this assembly index rows
    ''' without looking columns up by name.
    ''' </summary>
    Friend ReadOnly Property Oxygen_price_idColumn() As DataColumn
        Get
            Return Me.m_Oxygen_price_idColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_codeColumn() As DataColumn
        Get
            Return Me.m_Equipment_codeColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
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
    ''' Rows.Add throws if the row already belongs to a table. No key is declared, so repeated
    ''' Oxygen_price_id values are not rejected.
    ''' </summary>
    Public Sub AddOxygen_priceRow(ByVal row As Oxygen_priceRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone builds the copy through CreateInstance, which is why the cast succeeds. The
        ' copy has the schema and no rows.
        Dim cln As Oxygen_priceTable = CType(MyBase.Clone, Oxygen_priceTable)
        ' Without this step, the clone's fields might not be the column objects in its own
        ' collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this to get a fresh table of the same type, for example inside Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Oxygen_priceTable()
    End Function

    ''' <summary>
    ''' A name missing from the collection yields Nothing, so every string here must match a name
    ''' used in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Oxygen_price_idColumn = Me.Columns("Oxygen_price_id")
        Me.m_Equipment_codeColumn = Me.Columns("Equipment_code")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' This order sets the ordinals: Oxygen_price_id is 0 and Data_state is 10. No expression, no
    ''' AllowDBNull restriction and no default value is set, so each column of a new row holds
    ''' DBNull until it is assigned.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Oxygen_price_idColumn = New DataColumn("Oxygen_price_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Oxygen_price_idColumn)
        Me.m_Equipment_codeColumn = New DataColumn("Equipment_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Equipment_codeColumn)
        ' Amount is Decimal, so it keeps fractional values exactly, unlike the Integer Price in
        ' Own_expense_itemTable.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        ' The table does not check that End_date falls on or after Start_date. Either date may
        ' also be left as DBNull.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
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
        ' Global anchors the lookup at the root namespace, so a nested FENDAZA namespace cannot
        ' redirect it. The column's values are of that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast cannot fail. The row is not in
    ''' the table until AddOxygen_priceRow is called.
    ''' </summary>
    Public Function NewOxygen_priceRow() As Oxygen_priceRow
        Return CType(Me.NewRow, Oxygen_priceRow)
    End Function

    ''' <summary>
    ''' All rows this table creates, including those created while loading data, become
    ''' Oxygen_priceRow instances here.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Oxygen_priceRow(builder)
    End Function

    ''' <summary>
    ''' Gives the DataTable base the row class it needs when it makes arrays of this table's rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Oxygen_priceRow)
    End Function
End Class
End Namespace
