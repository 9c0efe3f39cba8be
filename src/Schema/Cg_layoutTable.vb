' Defines a typed ADO.NET table for layouts, keyed by Layout_id, with nine required columns
' including a string name. Its shape matches the custom layout table except that it has no sheet
' id column. InitClass creates the columns when the table is built with the parameterless
' constructor, and InitVars reattaches the fields by name after Clone. Because rows come from
' NewRowFromBuilder, each is a Cg_layoutRow, so the typed accessors and factory methods can cast
' directly.
Namespace Schema
''' <summary>
''' Tells the debugger to step over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_layoutTable
    Inherits DataTable
    Implements System.Collections.IEnumerable


    ''' <summary>
    ''' These belong to this instance; its own InitClass or InitVars sets them.
    ''' </summary>
    Private m_Layout_idColumn As DataColumn
    Private m_Layout_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Calls InitClass, so the nine columns exist once construction returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_layoutTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies the source table's settings, but takes CaseSensitive, Locale and Namespace only when
    ''' they differ from its DataSet's values. The source must sit in a DataSet, or these checks
    ''' throw NullReferenceException. The column fields stay Nothing until InitVars runs.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
        ' The locales are compared as culture-name strings.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Includes rows marked Deleted until their changes are accepted, because it reads Rows.Count.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property


    ''' <summary>
    ''' Zero-based. Positions outside 0 to Count - 1 throw from Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Cg_layoutRow
        Get
            Return CType(Me.Rows(index), Cg_layoutRow)
        End Get
    End Property

    Friend ReadOnly Property Layout_idColumn() As DataColumn
        Get
            Return m_Layout_idColumn
        End Get
    End Property

    Friend ReadOnly Property Layout_nameColumn() As DataColumn
        Get
            Return m_Layout_nameColumn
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
    ''' Rejects a row that is already attached to a table.
    ''' </summary>
    Public Sub AddCg_layoutRow(ByVal row As Cg_layoutRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find works only once PrimaryKey is set to the Layout_id column, and it returns Nothing
    ''' when no row matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal layout_id As Integer) As Cg_layoutRow
        Return CType(Me.Rows.Find(New Object() {layout_id}), Cg_layoutRow)
    End Function

    ''' <summary>
    ''' Enumerates the Rows collection. Items are Object and must be cast to Cg_layoutRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The clone's fields are bound again by name, so they point at the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_layoutTable = CType(MyBase.Clone, Cg_layoutTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Gives the base Clone an instance of this type to fill.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_layoutTable
    End Function

    ''' <summary>
    ''' Lookups are by name, and a missing name sets its field to Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Layout_idColumn = MyBase.Columns("Layout_id")
        m_Layout_nameColumn = MyBase.Columns("Layout_name")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls gives ordinals 0 for Layout_id, 1 for Layout_name and 8 for
    ''' Data_state, which ItemArray relies on. Every column is non-null and captioned with its own
    ''' name.
    ''' </summary>
    Friend Sub InitClass()
        m_Layout_idColumn = New DataColumn("Layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Layout_idColumn)
        m_Layout_idColumn.AllowDBNull = False
        m_Layout_idColumn.Caption = "Layout_id"
        m_Layout_nameColumn = New DataColumn("Layout_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Layout_nameColumn)
        m_Layout_nameColumn.AllowDBNull = False
        m_Layout_nameColumn.Caption = "Layout_name"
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
        ' Data_state values are the DataState enum rather than raw integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so this cast always holds. The row is not in the
    ''' table until it is added.
    ''' </summary>
    Public Function NewCg_layoutRow() As Cg_layoutRow
        Return CType(Me.NewRow, Cg_layoutRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_layoutRow(builder)
    End Function

    ''' <summary>
    ''' Lets DataTable create Cg_layoutRow arrays, for example for Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_layoutRow)
    End Function

    ''' <summary>
    ''' These overrides pass each event straight to the base, so handlers still receive them.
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
    ''' The row leaves Rows at once instead of being marked Deleted.
    ''' </summary>
    Public Sub RemoveCg_layoutRow(ByVal row As Cg_layoutRow)
        Me.Rows.Remove(row)
    End Sub


    ''' <summary>
    ''' A single-call way to create, add and return a row.
    ''' </summary>
    Public Function AddCg_layoutRow() As Cg_layoutRow
        Dim row As Cg_layoutRow = CType(Me.NewRow, Cg_layoutRow)

        ' Sets only Layout_id to 0. The other eight columns keep the values NewRow gave them.
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

End Class
End Namespace
