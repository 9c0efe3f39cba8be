' Defines a typed DataTable for list records with file name, start and import dates, audit columns
' and a data state. InitClass creates the nine columns and stores references in instance fields,
' and InitVars recovers those references by name on tables whose columns came from elsewhere, as
' in Clone. Rows come from NewRowFromBuilder as Mhlw_listRow objects, so the typed indexer,
' NewMhlw_listRow and FindByPrimaryKey can cast what the base collection returns. The
' parameterless constructor builds columns immediately, while the copy constructor copies only
' table settings.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the code of this class instead of into it.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Mhlw_listTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Neither constructor reads this constant; the table's name comes from the argument passed to
    ''' the base constructor.
    ''' </summary>
    Public Const TABLE_NAME As String = "mhlw_list"

    ''' <summary>
    ''' Instance fields, so each Mhlw_listTable reads its own column references. InitClass and
    ''' InitVars set them.
    ''' </summary>
    Private m_Mhlw_list_idColumn As Global.System.Data.DataColumn
    Private m_File_nameColumn As Global.System.Data.DataColumn
    Private m_Start_dateColumn As Global.System.Data.DataColumn
    Private m_Import_dateColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn


    ''' <summary>
    ''' Calls InitClass so the column fields are set as soon as the table exists, which
    ''' CreateInstance also relies on.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Mhlw_listTable")
        Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies table settings from an existing table without adding columns, so the column fields
    ''' stay Nothing; the source must belong to a DataSet because the comparisons read
    ''' table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source table differs from
        ' its DataSet; Locale is compared by culture name through ToString.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings are copied whatever their values.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub


    ''' <summary>
    ''' Browsable(False) hides Count from designer property grids; rows in the Deleted state stay in
    ''' Rows and are counted until changes are accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Positional access into Rows; an index outside 0 to Count - 1 throws
    ''' IndexOutOfRangeException, and the cast relies on NewRowFromBuilder producing Mhlw_listRow
    ''' objects.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Mhlw_listRow
        Get
            Return CType(Me.Rows(index), Mhlw_listRow)
        End Get
    End Property

    ''' <summary>
    ''' Friend accessors return the fields InitClass or InitVars set, and give Nothing on a table
    ''' from the copy constructor until InitVars finds the columns.
    ''' </summary>
    Friend ReadOnly Property Mhlw_list_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mhlw_list_idColumn
        End Get
    End Property

    Friend ReadOnly Property File_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_File_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Import_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Import_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws if the row is already in a table or violates a constraint such as a
    ''' non-nullable column left DBNull.
    ''' </summary>
    Public Sub AddMhlw_listRow(ByVal row As Mhlw_listRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find requires the table's PrimaryKey to be set, otherwise it throws
    ''' MissingPrimaryKeyException; with a key set it returns Nothing when no row matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal mhlw_list_id As Integer) As Mhlw_listRow
        Return CType(Me.Rows.Find(New Object() {mhlw_list_id}), Mhlw_listRow)
    End Function

    ''' <summary>
    ''' Yields rows typed as Object, so callers cast each one; adding or removing rows while
    ''' enumerating invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars runs after the base Clone, so the clone's fields refer to its columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Mhlw_listTable = CType(MyBase.Clone(), Mhlw_listTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base Clone to create the new table, which makes the cast in Clone valid.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Mhlw_listTable()
    End Function

    ''' <summary>
    ''' Name lookups must match the names in InitClass; an unknown name returns Nothing and leaves
    ''' that field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Mhlw_list_idColumn = Me.Columns("Mhlw_list_id")
        m_File_nameColumn = Me.Columns("File_name")
        m_Start_dateColumn = Me.Columns("Start_date")
        m_Import_dateColumn = Me.Columns("Import_date")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order fixes ordinals, with Mhlw_list_id at 0, which AddMhlw_listRow sets. File_name
    ''' and Start_date accept DBNull; Mhlw_list_id, Import_date, the four create and update columns
    ''' and Data_state do not.
    ''' </summary>
    Friend Sub InitClass()
        m_Mhlw_list_idColumn = New Global.System.Data.DataColumn("Mhlw_list_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mhlw_list_idColumn)
        m_Mhlw_list_idColumn.AllowDBNull = False
        m_Mhlw_list_idColumn.Caption = "Mhlw_list_id"
        m_File_nameColumn = New Global.System.Data.DataColumn("File_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_File_nameColumn)
        m_File_nameColumn.AllowDBNull = True
        m_File_nameColumn.Caption = "File_name"
        m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = True
        m_Start_dateColumn.Caption = "Start_date"
        m_Import_dateColumn = New Global.System.Data.DataColumn("Import_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Import_dateColumn)
        m_Import_dateColumn.AllowDBNull = False
        m_Import_dateColumn.Caption = "Import_date"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' The column type is the Common.Enums.DataState enum, so values are stored as that enum.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row is detached and joins Rows only through AddMhlw_listRow or Rows.Add.
    ''' </summary>
    Public Function NewMhlw_listRow() As Mhlw_listRow
        Return CType(Me.NewRow(), Mhlw_listRow)
    End Function

    ''' <summary>
    ''' NewRow routes through here, so rows of this table are Mhlw_listRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Mhlw_listRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type it uses when building arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Mhlw_listRow)
    End Function

    ''' <summary>
    ''' These overrides only forward to the base, so the row change and delete events fire as usual.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub


    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Remove amounts to Delete followed by AcceptChanges, so the row is dropped rather than kept
    ''' as a pending delete for an adapter.
    ''' </summary>
    Public Sub RemoveMhlw_listRow(ByVal row As Mhlw_listRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates, attaches and returns a row in one call.
    ''' </summary>
    Public Function AddMhlw_listRow() As Mhlw_listRow
        Dim rowMhlw_listRow As Mhlw_listRow = CType(Me.NewRow(), Mhlw_listRow)
        ' The one-element ItemArray sets only column 0, Mhlw_list_id, to 0; the other columns keep
        ' the values NewRow gave them.
        rowMhlw_listRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowMhlw_listRow)
        Return rowMhlw_listRow
    End Function
End Class
End Namespace
