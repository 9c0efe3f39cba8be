' Defines two typed ADO.NET tables, YJBunshoNoTable and YJReceLinkTable, each a DataTable subclass
' with a fixed set of named columns and a matching typed row class. Columns are built once by
' InitClass during construction, and a reference to each is cached in a field. Clone rebinds those
' fields through InitVars so that the copy's accessors point at the copy's own columns. Rows come
' into being only through NewRowFromBuilder, which is why every cast to the typed row in the
' indexer and helpers holds. The imported namespace supplies the Enums.DataState type stored in
' each table's Data_state column.
Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' Typed table of eight columns: two string codes, an optional integer Base_id, four audit columns
''' and a Data_state enum; DebuggerStepThrough keeps the debugger from stepping into its members.
''' </summary>
<DebuggerStepThrough()> _
Public Class YJBunshoNoTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Cached column references, filled by InitClass for a new table or by InitVars after cloning;
    ''' the Friend accessors below return them without a name lookup.
    ''' </summary>
    Private m_Yb_toroku_codeColumn As DataColumn
    Private m_Yb_bunsho_noColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Names the table and builds its full column set; CreateInstance relies on this so that a
    ''' copied table starts with the typed schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("YJBunshoNoTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table, but builds no columns, so the cached column
    ''' fields stay Nothing until something fills them.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' The source table must belong to a DataSet, because that DataSet's settings are read.
        ' Each setting is copied only when it differs from the DataSet's value, so a table that
        ' inherits from its DataSet keeps inheriting.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then CaseSensitive = table.CaseSensitive
        ' Locales are compared by culture name through ToString. For example, a table in ja-JP
        ' inside a DataSet in en-US gets ja-JP set explicitly.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then [Namespace] = table.Namespace
        Prefix = table.Prefix
        MinimumCapacity = table.MinimumCapacity
        DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids; gives the same number as Rows.Count,
    ''' deleted-but-unaccepted rows included.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) gives a typed row. An index outside 0 to Count-1 throws from
    ''' Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As YJBunshoNoRow
        Get
            Return CType(Rows(index), YJBunshoNoRow)
        End Get
    End Property

    ''' <summary>
    ''' Friend-scope accessors for the cached columns, readable only inside this assembly; each
    ''' returns the field that InitClass or InitVars last set.
    ''' </summary>
    Friend ReadOnly Property Yb_toroku_codeColumn() As DataColumn
        Get
            Return m_Yb_toroku_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yb_bunsho_noColumn() As DataColumn
        Get
            Return m_Yb_bunsho_noColumn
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
    ''' Appends a row made by NewYJBunshoNoRow. DataRowCollection.Add rejects a row that already
    ''' belongs to this or another table.
    ''' </summary>
    Public Sub AddYJBunshoNoRow(ByVal row As YJBunshoNoRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As YJBunshoNoRow
        Return CType(Me.Rows.Find(New Object() {}), YJBunshoNoRow)
    End Function

    ''' <summary>
    ''' Enumerates Rows in position order. Items come out as DataRow typed as Object, so For Each
    ''' callers cast to YJBunshoNoRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone copies the schema into an instance from CreateInstance. InitVars then
    ''' re-reads each field by name so the clone's accessors return its own columns and not this
    ''' table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As YJBunshoNoTable = CType(MyBase.Clone, YJBunshoNoTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class make copies of the typed subclass, which is why the CType in Clone
    ''' succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New YJBunshoNoTable()
    End Function

    ''' <summary>
    ''' Looks columns up by the exact names InitClass gives them. A name that is not present leaves
    ''' its field Nothing, because the string indexer of DataColumnCollection returns Nothing for a
    ''' missing name.
    ''' </summary>
    Friend Sub InitVars()
        m_Yb_toroku_codeColumn = MyBase.Columns("Yb_toroku_code")
        m_Yb_bunsho_noColumn = MyBase.Columns("Yb_bunsho_no")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of Add calls fixes column ordinals: Yb_toroku_code is ordinal 0, Data_state is
    ''' ordinal 7. Positional assignment such as ItemArray depends on this order. Only Yb_bunsho_no
    ''' and Base_id accept DBNull.
    ''' </summary>
    Friend Sub InitClass()
        ' MappingType.Element makes the column serialize as a child XML element of the row, not as
        ' an attribute.
        m_Yb_toroku_codeColumn = New DataColumn("Yb_toroku_code", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yb_toroku_codeColumn)
        m_Yb_toroku_codeColumn.AllowDBNull = False
        m_Yb_toroku_codeColumn.Caption = "Yb_toroku_code"
        m_Yb_bunsho_noColumn = New DataColumn("Yb_bunsho_no", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yb_bunsho_noColumn)
        m_Yb_bunsho_noColumn.AllowDBNull = True
        m_Yb_bunsho_noColumn.Caption = "Yb_bunsho_no"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Stores values of the imported enum type directly, so readers get a DataState and not a
        ' raw integer.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row stays detached until it is added. With no DefaultValue set on any column, each
    ''' field starts as DBNull.
    ''' </summary>
    Public Function NewYJBunshoNoRow() As YJBunshoNoRow
        Return CType(Me.NewRow, YJBunshoNoRow)
    End Function

    ''' <summary>
    ''' Every row the base creates passes through here, which guarantees the typed casts in Item,
    ''' NewYJBunshoNoRow and the add helpers.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New YJBunshoNoRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds typed row arrays, for example from
    ''' Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(YJBunshoNoRow)
    End Function

    ''' <summary>
    ''' This override and the three after it only forward to the base, so the RowChanging,
    ''' RowChanged, RowDeleting and RowDeleted events fire as they would on a plain DataTable.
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
    ''' DataRowCollection.Remove drops the row from the collection as if it were deleted and then
    ''' accepted, so no Deleted row is left for an adapter update.
    ''' </summary>
    Public Sub RemoveYJBunshoNoRow(ByVal row As YJBunshoNoRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' A one-element ItemArray sets only ordinal 0, Yb_toroku_code. The Integer 0 is converted to
    ''' the string "0", and the other seven columns keep their starting values.
    ''' </summary>
    Public Function AddYJBunshoNoRow() As YJBunshoNoRow
        Dim row As YJBunshoNoRow = CType(Me.NewRow, YJBunshoNoRow)
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

End Class

''' <summary>
''' Second typed table, same pattern, eleven columns: a required string code, four optional strings,
''' an optional Base_id, and the same audit and Data_state columns as YJBunshoNoTable.
''' </summary>
<DebuggerStepThrough()> _
Public Class YJReceLinkTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' Column cache for this table, set by InitClass or rebuilt by InitVars after Clone, just like
    ''' YJBunshoNoTable.
    ''' </summary>
    Private m_Yrl_toroku_codeColumn As DataColumn
    Private m_Yrl_rece_codeColumn As DataColumn
    Private m_Yrl_ippanColumn As DataColumn
    Private m_Yrl_shohinColumn As DataColumn
    Private m_Yrl_kikakuColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("YJReceLinkTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies only the settings that differ from the source's DataSet and adds no columns, so the
    ''' column fields stay Nothing after this constructor.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then CaseSensitive = table.CaseSensitive
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then Locale = table.Locale
        If table.Namespace <> table.DataSet.Namespace Then [Namespace] = table.Namespace
        Prefix = table.Prefix
        MinimumCapacity = table.MinimumCapacity
        DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Typed indexer; the cast holds because NewRowFromBuilder makes only YJReceLinkRow instances.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As YJReceLinkRow
        Get
            Return CType(Rows(index), YJReceLinkRow)
        End Get
    End Property

    Friend ReadOnly Property Yrl_toroku_codeColumn() As DataColumn
        Get
            Return m_Yrl_toroku_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yrl_rece_codeColumn() As DataColumn
        Get
            Return m_Yrl_rece_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yrl_ippanColumn() As DataColumn
        Get
            Return m_Yrl_ippanColumn
        End Get
    End Property

    Friend ReadOnly Property Yrl_shohinColumn() As DataColumn
        Get
            Return m_Yrl_shohinColumn
        End Get
    End Property

    Friend ReadOnly Property Yrl_kikakuColumn() As DataColumn
        Get
            Return m_Yrl_kikakuColumn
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

    Public Sub AddYJReceLinkRow(ByVal row As YJReceLinkRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As YJReceLinkRow
        Return CType(Me.Rows.Find(New Object() {}), YJReceLinkRow)
    End Function

    ''' <summary>
    ''' For Each over this table yields its rows as Object in Rows order.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' Rebinds the eleven cached fields to the clone's columns. Without this step, the clone's
    ''' accessors would return columns owned by this table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As YJReceLinkTable = CType(MyBase.Clone, YJReceLinkTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New YJReceLinkTable()
    End Function

    ''' <summary>
    ''' Every name here must match a name in InitClass exactly, or the field is left Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Yrl_toroku_codeColumn = MyBase.Columns("Yrl_toroku_code")
        m_Yrl_rece_codeColumn = MyBase.Columns("Yrl_rece_code")
        m_Yrl_ippanColumn = MyBase.Columns("Yrl_ippan")
        m_Yrl_shohinColumn = MyBase.Columns("Yrl_shohin")
        m_Yrl_kikakuColumn = MyBase.Columns("Yrl_kikaku")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinal 0 is Yrl_toroku_code, the only string column that rejects DBNull. Ordinals 1 to 4
    ''' are the optional strings, then Base_id, and then the required audit and state columns at 6
    ''' to 10.
    ''' </summary>
    Friend Sub InitClass()
        m_Yrl_toroku_codeColumn = New DataColumn("Yrl_toroku_code", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yrl_toroku_codeColumn)
        m_Yrl_toroku_codeColumn.AllowDBNull = False
        m_Yrl_toroku_codeColumn.Caption = "Yrl_toroku_code"
        m_Yrl_rece_codeColumn = New DataColumn("Yrl_rece_code", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yrl_rece_codeColumn)
        m_Yrl_rece_codeColumn.AllowDBNull = True
        m_Yrl_rece_codeColumn.Caption = "Yrl_rece_code"
        m_Yrl_ippanColumn = New DataColumn("Yrl_ippan", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yrl_ippanColumn)
        m_Yrl_ippanColumn.AllowDBNull = True
        m_Yrl_ippanColumn.Caption = "Yrl_ippan"
        m_Yrl_shohinColumn = New DataColumn("Yrl_shohin", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yrl_shohinColumn)
        m_Yrl_shohinColumn.AllowDBNull = True
        m_Yrl_shohinColumn.Caption = "Yrl_shohin"
        m_Yrl_kikakuColumn = New DataColumn("Yrl_kikaku", GetType(String), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Yrl_kikakuColumn)
        m_Yrl_kikakuColumn.AllowDBNull = True
        m_Yrl_kikakuColumn.Caption = "Yrl_kikaku"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state holds the imported enum type and rejects DBNull, as in the other table.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Detached row with every field DBNull until it is filled and added with AddYJReceLinkRow.
    ''' </summary>
    Public Function NewYJReceLinkRow() As YJReceLinkRow
        Return CType(Me.NewRow, YJReceLinkRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New YJReceLinkRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(YJReceLinkRow)
    End Function

    ''' <summary>
    ''' These four handlers only pass to the base, so row events fire unchanged for subscribers.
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
    ''' Takes the row out of Rows entirely, not just marks it Deleted, so no pending change remains
    ''' for it.
    ''' </summary>
    Public Sub RemoveYJReceLinkRow(ByVal row As YJReceLinkRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Positional fill of ordinal 0 only: Yrl_toroku_code becomes "0" after conversion from Integer
    ''' 0, and the other ten columns keep their starting DBNull.
    ''' </summary>
    Public Function AddYJReceLinkRow() As YJReceLinkRow
        Dim row As YJReceLinkRow = CType(Me.NewRow, YJReceLinkRow)
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

End Class
End Namespace
