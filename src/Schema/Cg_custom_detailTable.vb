' Defines a typed ADO.NET table for custom detail rows. It has ten non-null columns, each cached
' in a field, and helpers that take or return Cg_custom_detailRow instead of a plain DataRow. The
' parameterless constructor builds the schema through InitClass, while Clone relies on InitVars to
' look the columns up again by name. Row creation always passes through NewRowFromBuilder, so each
' row made here is a Cg_custom_detailRow, which is what lets Item, FindByPrimaryKey and the
' factory methods cast without checks.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_custom_detailTable
    Inherits DataTable
    Implements System.Collections.IEnumerable


    ''' <summary>
    ''' These fields belong to this instance, so each table has its own column references.
    ''' InitClass and InitVars set them.
    ''' </summary>
    Private m_Custom_detail_idColumn As DataColumn
    Private m_Custom_layout_idColumn As DataColumn
    Private m_Detail_sheet_idColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds the full schema at once, so the column fields are usable as soon as construction
    ''' returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_custom_detailTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table. CaseSensitive, Locale and Namespace are
    ''' copied only where they differ from the owning DataSet, so matching values keep following the
    ''' DataSet. The source table must belong to a DataSet, or the comparisons throw
    ''' NullReferenceException. No columns are created here, and the column fields stay Nothing
    ''' until InitVars runs.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
        ' Locales are compared by their culture names, through ToString.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Counts every entry in Rows, including rows marked Deleted whose change has not been accepted
    ''' yet. Browsable(False) hides it from property grids.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property


    ''' <summary>
    ''' Casts the row at a zero-based index. An index outside 0 to Count - 1 throws from Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Cg_custom_detailRow
        Get
            Return CType(Me.Rows(index), Cg_custom_detailRow)
        End Get
    End Property

    Friend ReadOnly Property Custom_detail_idColumn() As DataColumn
        Get
            Return m_Custom_detail_idColumn
        End Get
    End Property

    Friend ReadOnly Property Custom_layout_idColumn() As DataColumn
        Get
            Return m_Custom_layout_idColumn
        End Get
    End Property

    Friend ReadOnly Property Detail_sheet_idColumn() As DataColumn
        Get
            Return m_Detail_sheet_idColumn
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
    ''' Adds a row already built, usually by NewCg_custom_detailRow. Rows.Add rejects a row that
    ''' already belongs to a table.
    ''' </summary>
    Public Sub AddCg_custom_detailRow(ByVal row As Cg_custom_detailRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Looks up by a two-part key in the order detail id, then layout id. Rows.Find needs the
    ''' table's PrimaryKey set to matching columns in that same order, and it returns Nothing when
    ''' no row has both values.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal custom_detail_id As Integer, ByVal custom_layout_id As Integer) As Cg_custom_detailRow
        Return CType(Me.Rows.Find(New Object() {custom_detail_id, custom_layout_id}), Cg_custom_detailRow)
    End Function

    ''' <summary>
    ''' Lets For Each run over the table directly. Items come back as Object and must be cast to
    ''' Cg_custom_detailRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' InitVars rebinds the clone's private fields by name, so they refer to columns actually in
    ''' the clone's Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_custom_detailTable = CType(MyBase.Clone, Cg_custom_detailTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this so that it produces this derived type rather than a plain
    ''' DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_custom_detailTable
    End Function

    ''' <summary>
    ''' Each lookup is by column name. A name missing from Columns leaves that field Nothing rather
    ''' than throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Custom_detail_idColumn = MyBase.Columns("Custom_detail_id")
        m_Custom_layout_idColumn = MyBase.Columns("Custom_layout_id")
        m_Detail_sheet_idColumn = MyBase.Columns("Detail_sheet_id")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes each column's ordinal, which ItemArray depends on:
    ''' Custom_detail_id is ordinal 0 and Data_state is ordinal 9. Every column disallows DBNull,
    ''' and each caption equals its column name.
    ''' </summary>
    Friend Sub InitClass()
        m_Custom_detail_idColumn = New DataColumn("Custom_detail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Custom_detail_idColumn)
        m_Custom_detail_idColumn.AllowDBNull = False
        m_Custom_detail_idColumn.Caption = "Custom_detail_id"
        m_Custom_layout_idColumn = New DataColumn("Custom_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Custom_layout_idColumn)
        m_Custom_layout_idColumn.AllowDBNull = False
        m_Custom_layout_idColumn.Caption = "Custom_layout_id"
        m_Detail_sheet_idColumn = New DataColumn("Detail_sheet_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Detail_sheet_idColumn)
        m_Detail_sheet_idColumn.AllowDBNull = False
        m_Detail_sheet_idColumn.Caption = "Detail_sheet_id"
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
        ' Data_state holds values of the DataState enum type rather than plain integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so this cast cannot fail. The row stays detached
    ''' until it is added.
    ''' </summary>
    Public Function NewCg_custom_detailRow() As Cg_custom_detailRow
        Return CType(Me.NewRow, Cg_custom_detailRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_custom_detailRow(builder)
    End Function

    ''' <summary>
    ''' Tells DataTable which row class to use when it builds typed row arrays, such as the results
    ''' of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_custom_detailRow)
    End Function

    ''' <summary>
    ''' These four overrides only forward to the base, so the RowChanged, RowChanging, RowDeleted
    ''' and RowDeleting events still fire. They are the place to add table-specific handling.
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
    ''' Rows.Remove drops the row at once instead of marking it Deleted, so no pending delete
    ''' remains for a later update.
    ''' </summary>
    Public Sub RemoveCg_custom_detailRow(ByVal row As Cg_custom_detailRow)
        Me.Rows.Remove(row)
    End Sub


    ''' <summary>
    ''' Creates a row, adds it and returns it in one call.
    ''' </summary>
    Public Function AddCg_custom_detailRow() As Cg_custom_detailRow
        Dim row As Cg_custom_detailRow = CType(Me.NewRow, Cg_custom_detailRow)

        ' A one-element ItemArray sets only ordinal 0, Custom_detail_id, to 0. The other nine
        ' columns keep the values NewRow gave them.
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

End Class
End Namespace
