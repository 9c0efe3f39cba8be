' Defines a typed DataTable for stock history records, with thirteen columns built in a fixed
' order and typed access to their rows. InitClass creates and adds the columns when the
' parameterless constructor runs. InitVars only looks existing columns up by name, and Clone
' relies on it after the base copy. Rows are created through NewRow and NewRowFromBuilder, so
' every row the table builds is a Stock_historyRow. That is what lets Item, FindByPrimaryKey and
' the add methods cast rows directly.
Namespace Schema
''' <summary>
''' The debugger steps over this class's code instead of stopping inside it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Stock_historyTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Each column field is set either by InitClass, which creates the column, or by InitVars,
    ''' which finds an existing column by name; the Friend properties below only hand these fields
    ''' out.
    ''' </summary>
    Private m_Stock_history_idColumn As DataColumn
    Private m_Goods_idColumn As DataColumn
    Private m_Inout_dateColumn As DataColumn
    Private m_Inout_kbnColumn As DataColumn
    Private m_Order_countColumn As DataColumn
    Private m_ReasonColumn As DataColumn
    Private m_Account_line_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Stock_historyTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table settings from an existing table; the table passed in must belong to a DataSet,
    ''' because its DataSet is read for each comparison.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' A table takes CaseSensitive, Locale and Namespace from its DataSet unless they are set
        ' on the table, so only values that differ from the DataSet's are copied, and the rest
        ' keep following the DataSet.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from property grids; it simply reports how many rows the table holds.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The cast holds for rows made by this table, since NewRowFromBuilder builds Stock_historyRow;
    ''' an index outside 0 to Count - 1 makes Rows throw.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Stock_historyRow
        Get
            Return CType(Me.Rows(index), Stock_historyRow)
        End Get
    End Property

    Friend ReadOnly Property Stock_history_idColumn() As DataColumn
        Get
            Return m_Stock_history_idColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_idColumn() As DataColumn
        Get
            Return m_Goods_idColumn
        End Get
    End Property

    Friend ReadOnly Property Inout_dateColumn() As DataColumn
        Get
            Return m_Inout_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Inout_kbnColumn() As DataColumn
        Get
            Return m_Inout_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Order_countColumn() As DataColumn
        Get
            Return m_Order_countColumn
        End Get
    End Property

    Friend ReadOnly Property ReasonColumn() As DataColumn
        Get
            Return m_ReasonColumn
        End Get
    End Property

    Friend ReadOnly Property Account_line_idColumn() As DataColumn
        Get
            Return m_Account_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws if the row already belongs to a table or breaks a column constraint, such as
    ''' a Nothing value in a column that disallows nulls.
    ''' </summary>
    Public Sub AddStock_historyRow(ByVal row As Stock_historyRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find needs the table's PrimaryKey to be the Stock_history_id column, and returns
    ''' Nothing when no row has the given id, so callers must check the result.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal stock_history_id As Integer) As Stock_historyRow
        Return CType(Me.Rows.Find(New Object() {stock_history_id}), Stock_historyRow)
    End Function

    ''' <summary>
    ''' The enumerator yields rows as plain objects, so callers cast each one to Stock_historyRow
    ''' themselves.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance and gives it this table's schema
    ''' without rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Stock_historyTable = CType(MyBase.Clone, Stock_historyTable)
        ' Rebinds the copy's column fields by name to the columns the copy actually holds, so its
        ' typed properties read its own columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets base methods such as Clone produce a Stock_historyTable rather than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Stock_historyTable
    End Function

    ''' <summary>
    ''' Columns(name) gives Nothing for a name the table lacks, so each field is only as good as the
    ''' column names present at the time of the call.
    ''' </summary>
    Friend Sub InitVars()
        m_Stock_history_idColumn = MyBase.Columns("Stock_history_id")
        m_Goods_idColumn = MyBase.Columns("Goods_id")
        m_Inout_dateColumn = MyBase.Columns("Inout_date")
        m_Inout_kbnColumn = MyBase.Columns("Inout_kbn")
        m_Order_countColumn = MyBase.Columns("Order_count")
        m_ReasonColumn = MyBase.Columns("Reason")
        m_Account_line_idColumn = MyBase.Columns("Account_line_id")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Columns are added in this order, and the order is what ItemArray positions map to;
        ' Stock_history_id is position 0.
        m_Stock_history_idColumn = New DataColumn("Stock_history_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Stock_history_idColumn)
        ' AllowDBNull False makes the table reject a row whose value here is Nothing or DBNull
        ' when the row is added or its edit ends.
        m_Stock_history_idColumn.AllowDBNull = False
        m_Stock_history_idColumn.Caption = "Stock_history_id"
        m_Goods_idColumn = New DataColumn("Goods_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Goods_idColumn)
        m_Goods_idColumn.AllowDBNull = True
        m_Goods_idColumn.Caption = "Goods_id"
        m_Inout_dateColumn = New DataColumn("Inout_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Inout_dateColumn)
        m_Inout_dateColumn.AllowDBNull = True
        m_Inout_dateColumn.Caption = "Inout_date"
        ' The column's data type is an enum, so the stored values are enum members rather than raw
        ' integers.
        m_Inout_kbnColumn = New DataColumn("Inout_kbn", GetType(FENDAZA.Common.Enums.InoutKbn), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Inout_kbnColumn)
        m_Inout_kbnColumn.AllowDBNull = True
        m_Inout_kbnColumn.Caption = "Inout_kbn"
        m_Order_countColumn = New DataColumn("Order_count", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Order_countColumn)
        m_Order_countColumn.AllowDBNull = True
        m_Order_countColumn.Caption = "Order_count"
        m_ReasonColumn = New DataColumn("Reason", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_ReasonColumn)
        m_ReasonColumn.AllowDBNull = True
        m_ReasonColumn.Caption = "Reason"
        m_Account_line_idColumn = New DataColumn("Account_line_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Account_line_idColumn)
        m_Account_line_idColumn.AllowDBNull = True
        m_Account_line_idColumn.Caption = "Account_line_id"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        ' Create_date, Create_user_id, Update_date, Update_user_id and Data_state, like
        ' Stock_history_id, may not be null, while Goods_id through Base_id may be left empty.
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds; the row is detached
    ''' until it is added to Rows.
    ''' </summary>
    Public Function NewStock_historyRow() As Stock_historyRow
        Return CType(Me.NewRow, Stock_historyRow)
    End Function

    ''' <summary>
    ''' The single point where row objects are made, which is why every typed cast in this class can
    ''' rely on the row type.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Stock_historyRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base table which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Stock_historyRow)
    End Function

    ''' <summary>
    ''' Each of these four overrides only calls the base method, so the table raises the standard
    ''' row events unchanged.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection at once, unlike DataRow.Delete, which marks
    ''' it Deleted, so no pending delete is left for a later update.
    ''' </summary>
    Public Sub RemoveStock_historyRow(ByVal row As Stock_historyRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddStock_historyRow() As Stock_historyRow
        Dim rowStock_historyRow As Stock_historyRow = CType(Me.NewRow, Stock_historyRow)

        With rowStock_historyRow
            ' An ItemArray with one element sets only the first column, Stock_history_id, to 0,
            ' and leaves every other column at its default.
            .ItemArray = New Object() {0}
        End With

        ' The row is added with the values it holds now, so the checks on columns that disallow
        ' nulls apply here.
        Me.Rows.Add(rowStock_historyRow)

        Return rowStock_historyRow
    End Function

End Class
End Namespace
