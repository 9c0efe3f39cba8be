' Defines a typed ADO.NET table for custom layouts, keyed by a single layout id. It has ten
' required columns, one of them a string name, each cached in a field. The parameterless
' constructor creates the columns through InitClass, while Clone reattaches the fields through
' InitVars by name. Every row passes through NewRowFromBuilder and so is a Cg_custom_layoutRow,
' which the indexer, FindByPrimaryKey and the Add and New helpers depend on when they cast.
Namespace Schema
''' <summary>
''' The debugger steps over this class's code instead of entering it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_custom_layoutTable
    Inherits DataTable
    Implements System.Collections.IEnumerable


    ''' <summary>
    ''' Instance fields: each table holds its own column references, and InitClass or InitVars
    ''' sets them.
    ''' </summary>
    Private m_Custom_layout_idColumn As DataColumn
    Private m_Custom_layout_nameColumn As DataColumn
    Private m_Basis_sheet_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Runs InitClass at once, so the table has its full schema before any caller sees it.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_custom_layoutTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Takes TableName, Prefix, MinimumCapacity and DisplayExpression from the given table
    ''' unconditionally. It takes CaseSensitive, Locale and Namespace only when they differ from
    ''' that table's DataSet. A table with no DataSet throws NullReferenceException here. No columns
    ''' are added, so the column fields remain Nothing until InitVars is called.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
        ' The comparison uses culture names from ToString, not the CultureInfo objects.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Equal to Rows.Count, so rows marked Deleted but not yet accepted are still counted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property


    ''' <summary>
    ''' Typed access by zero-based position. An index that is negative or not below Count throws
    ''' from Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Cg_custom_layoutRow
        Get
            Return CType(Me.Rows(index), Cg_custom_layoutRow)
        End Get
    End Property

    Friend ReadOnly Property Custom_layout_idColumn() As DataColumn
        Get
            Return m_Custom_layout_idColumn
        End Get
    End Property

    Friend ReadOnly Property Custom_layout_nameColumn() As DataColumn
        Get
            Return m_Custom_layout_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Basis_sheet_idColumn() As DataColumn
        Get
            Return m_Basis_sheet_idColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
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
    ''' Rows.Add fails if the row already belongs to a table.
    ''' </summary>
    Public Sub AddCg_custom_layoutRow(ByVal row As Cg_custom_layoutRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Needs PrimaryKey set to the layout id column before Rows.Find can work. It returns Nothing
    ''' when no row has that id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal custom_layout_id As Integer) As Cg_custom_layoutRow
        Return CType(Me.Rows.Find(New Object() {custom_layout_id}), Cg_custom_layoutRow)
    End Function

    ''' <summary>
    ''' Supports For Each over the table. Each item is typed Object and needs a cast to
    ''' Cg_custom_layoutRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' Calls InitVars on the copy, so its fields are looked up again by name in its own Columns
    ''' collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_custom_layoutTable = CType(MyBase.Clone, Cg_custom_layoutTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone uses this factory, which is why the copy is a Cg_custom_layoutTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_custom_layoutTable
    End Function

    ''' <summary>
    ''' Looks each column up by name. A name that is absent gives Nothing for that field, without an
    ''' exception.
    ''' </summary>
    Friend Sub InitVars()
        m_Custom_layout_idColumn = MyBase.Columns("Custom_layout_id")
        m_Custom_layout_nameColumn = MyBase.Columns("Custom_layout_name")
        m_Basis_sheet_idColumn = MyBase.Columns("Basis_sheet_id")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls sets the ordinals: Custom_layout_id is 0, Custom_layout_name is 1
    ''' and Data_state is 9. Each column is non-null and captioned with its own name.
    ''' </summary>
    Friend Sub InitClass()
        m_Custom_layout_idColumn = New DataColumn("Custom_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Custom_layout_idColumn)
        m_Custom_layout_idColumn.AllowDBNull = False
        m_Custom_layout_idColumn.Caption = "Custom_layout_id"
        ' This is the table's only String column; the rest are Integer, DateTime or the DataState
        ' enum.
        m_Custom_layout_nameColumn = New DataColumn("Custom_layout_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Custom_layout_nameColumn)
        m_Custom_layout_nameColumn.AllowDBNull = False
        m_Custom_layout_nameColumn.Caption = "Custom_layout_name"
        m_Basis_sheet_idColumn = New DataColumn("Basis_sheet_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Basis_sheet_idColumn)
        m_Basis_sheet_idColumn.AllowDBNull = False
        m_Basis_sheet_idColumn.Caption = "Basis_sheet_id"
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The cast holds because NewRow creates rows through NewRowFromBuilder. The new row is
    ''' detached until it is added.
    ''' </summary>
    Public Function NewCg_custom_layoutRow() As Cg_custom_layoutRow
        Return CType(Me.NewRow, Cg_custom_layoutRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_custom_layoutRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses this type when it allocates typed row arrays, for example in Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_custom_layoutRow)
    End Function

    ''' <summary>
    ''' These four overrides only call the base, so the row change and delete events still reach
    ''' subscribers. Table-specific handling would go here.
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
    ''' Removes the row immediately rather than leaving it in the Deleted state, so no pending
    ''' delete remains for a later update.
    ''' </summary>
    Public Sub RemoveCg_custom_layoutRow(ByVal row As Cg_custom_layoutRow)
        Me.Rows.Remove(row)
    End Sub


    ''' <summary>
    ''' Creates, adds and returns a row in a single call.
    ''' </summary>
    Public Function AddCg_custom_layoutRow() As Cg_custom_layoutRow
        Dim row As Cg_custom_layoutRow = CType(Me.NewRow, Cg_custom_layoutRow)

        ' Only ordinal 0, Custom_layout_id, receives the 0. The name and the remaining columns
        ' keep the values NewRow assigned.
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

End Class
End Namespace
