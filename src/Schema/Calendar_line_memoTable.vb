' Defines a typed DataTable for line memos with fourteen typed columns, each held in a field so
' that other code can reach it by property instead of by name. The parameterless constructor
' builds the whole schema through InitClass. Clone goes the other way: it rebinds the fields by
' name through InitVars. Rows enter through NewRow, which the base class routes to
' NewRowFromBuilder, so each row in Rows is a Calendar_line_memoRow. Add, Remove, Find and the
' indexer are thin wrappers over Rows that cast to that row type.
Namespace Schema
  <System.Diagnostics.DebuggerStepThrough>
  Public Class Calendar_line_memoTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These fields belong to this instance, like those in Calendar_memoTable, so only its own
    ''' InitClass or InitVars call decides what its accessors return.
    ''' </summary>
    Private m_Memo_idColumn As DataColumn
    Private m_Memo_dateColumn As DataColumn
    Private m_Start_room_idColumn As DataColumn
    Private m_End_room_idColumn As DataColumn
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    Private m_Memo_textColumn As DataColumn
    Private m_Parent_memo_idColumn As DataColumn

    ''' <summary>
    ''' Base_id through Data_state are the same six columns, with the same names and types, that
    ''' Calendar_memoTable defines; the eight fields above are specific to this table.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' This is the only constructor that calls InitClass, so only a table made this way starts with
    ''' its columns and its fields filled. CreateInstance also relies on it.
    ''' </summary>
    Friend Sub New()
      MyBase.New("Calendar_line_memoTable")
      InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table but adds no columns and sets no column
    ''' fields. Every accessor returns Nothing until InitVars runs against columns that have been
    ''' added by name.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      ' The table passed in must belong to a DataSet, because table.DataSet is read here without a
      ' check. A setting is copied only when it differs from the DataSet's, so a value the source
      ' inherited from its DataSet is not pinned on this table.
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by culture name, so two CultureInfo objects with the same name count
      ' as equal and nothing is copied.
      If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
        Me.Locale = table.Locale
      End If
      If (table.Namespace <> table.DataSet.Namespace) Then
        Me.Namespace = table.Namespace
      End If
      ' These three settings have no DataSet-level counterpart to compare against, so they are
      ' copied unconditionally.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
      Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from designer property grids; the value is just the row count of Rows.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Casts the row at a zero-based position to the typed row. An index outside 0 to Count minus 1
    ''' fails inside Rows before the cast.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Calendar_line_memoRow
      Get
        Return CType(Me.Rows(index), Calendar_line_memoRow)
      End Get
    End Property

    ''' <summary>
    ''' These accessors only return the field. They do not look the column up, so they reflect
    ''' whichever of InitClass or InitVars last ran on this instance.
    ''' </summary>
    Friend ReadOnly Property Memo_idColumn() As DataColumn
      Get
        Return m_Memo_idColumn
      End Get
    End Property

    Friend ReadOnly Property Memo_dateColumn() As DataColumn
      Get
        Return m_Memo_dateColumn
      End Get
    End Property

    Friend ReadOnly Property Start_room_idColumn() As DataColumn
      Get
        Return m_Start_room_idColumn
      End Get
    End Property

    Friend ReadOnly Property End_room_idColumn() As DataColumn
      Get
        Return m_End_room_idColumn
      End Get
    End Property

    Friend ReadOnly Property Start_timeColumn() As DataColumn
      Get
        Return m_Start_timeColumn
      End Get
    End Property

    Friend ReadOnly Property End_timeColumn() As DataColumn
      Get
        Return m_End_timeColumn
      End Get
    End Property

    Friend ReadOnly Property Memo_textColumn() As DataColumn
      Get
        Return m_Memo_textColumn
      End Get
    End Property

    Friend ReadOnly Property Parent_memo_idColumn() As DataColumn
      Get
        Return m_Parent_memo_idColumn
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
    ''' The row must have come from this table's NewRow and not yet be attached. Rows.Add then
    ''' checks it against the column and table constraints.
    ''' </summary>
    Public Sub AddCalendar_line_memoRow(ByVal row As Calendar_line_memoRow)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Wraps the id in a one-element key, so it matches only a single-column primary key. Rows.Find
    ''' needs PrimaryKey to be set on this table, which InitClass does not do. It returns Nothing
    ''' when no row has that key.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal memo_id As Integer) As Calendar_line_memoRow
      Return CType(Me.Rows.Find(New Object() {memo_id}), Calendar_line_memoRow)
    End Function

    ''' <summary>
    ''' Yields the rows as DataRow objects in Rows order, so a For Each over the table needs a cast
    ''' to reach typed members.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As Calendar_line_memoTable = CType(MyBase.Clone(), Calendar_line_memoTable)
      ' The base Clone produces the copy through CreateInstance. InitVars then points the copy's
      ' fields at the columns found by name in its own Columns collection.
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a blank table of the same type, for example in
    ''' Clone, so the result runs InitClass and carries the full schema.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
      Return New Calendar_line_memoTable()
    End Function

    ''' <summary>
    ''' Each lookup is by column name and gives Nothing for a name that is absent, so a renamed
    ''' column leaves its accessor Nothing rather than failing here.
    ''' </summary>
    Friend Sub InitVars()
      m_Memo_idColumn = Me.Columns("Memo_id")
      m_Memo_dateColumn = Me.Columns("Memo_date")
      m_Start_room_idColumn = Me.Columns("Start_room_id")
      m_End_room_idColumn = Me.Columns("End_room_id")
      m_Start_timeColumn = Me.Columns("Start_time")
      m_End_timeColumn = Me.Columns("End_time")
      m_Memo_textColumn = Me.Columns("Memo_text")
      m_Parent_memo_idColumn = Me.Columns("Parent_memo_id")
      m_Base_idColumn = Me.Columns("Base_id")
      m_Create_dateColumn = Me.Columns("Create_date")
      m_Create_user_idColumn = Me.Columns("Create_user_id")
      m_Update_dateColumn = Me.Columns("Update_date")
      m_Update_user_idColumn = Me.Columns("Update_user_id")
      m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order here fixes each column's ItemArray position. For example, Memo_id is position 0
    ''' and Data_state is position 13. Calling this a second time on the same table fails with a
    ''' duplicate column name, because Columns.Add rejects repeated names.
    ''' </summary>
    Friend Sub InitClass()
      m_Memo_idColumn = New DataColumn("Memo_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_idColumn)
      ' Every column in this table is set to disallow nulls, so a row attached with any column
      ' left as DBNull is rejected by the constraint checks.
      m_Memo_idColumn.AllowDBNull = False
      m_Memo_idColumn.Caption = "Memo_id"
      m_Memo_dateColumn = New DataColumn("Memo_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_dateColumn)
      m_Memo_dateColumn.AllowDBNull = False
      m_Memo_dateColumn.Caption = "Memo_date"
      m_Start_room_idColumn = New DataColumn("Start_room_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Start_room_idColumn)
      m_Start_room_idColumn.AllowDBNull = False
      m_Start_room_idColumn.Caption = "Start_room_id"
      m_End_room_idColumn = New DataColumn("End_room_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_End_room_idColumn)
      m_End_room_idColumn.AllowDBNull = False
      m_End_room_idColumn.Caption = "End_room_id"
      m_Start_timeColumn = New DataColumn("Start_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Start_timeColumn)
      m_Start_timeColumn.AllowDBNull = False
      m_Start_timeColumn.Caption = "Start_time"
      m_End_timeColumn = New DataColumn("End_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_End_timeColumn)
      m_End_timeColumn.AllowDBNull = False
      m_End_timeColumn.Caption = "End_time"
      m_Memo_textColumn = New DataColumn("Memo_text", GetType(System.String), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_textColumn)
      m_Memo_textColumn.AllowDBNull = False
      m_Memo_textColumn.Caption = "Memo_text"
      m_Parent_memo_idColumn = New DataColumn("Parent_memo_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Parent_memo_idColumn)
      m_Parent_memo_idColumn.AllowDBNull = False
      m_Parent_memo_idColumn.Caption = "Parent_memo_id"
      m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = False
      m_Base_idColumn.Caption = "Base_id"
      m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"
      m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"
      m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"
      m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"
      ' Data_state is typed by an enum, so assigned values must be of that enum type or
      ' convertible to it.
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The row comes from NewRowFromBuilder, so the cast always holds. The row stays detached until
    ''' it is passed to an Add method.
    ''' </summary>
    Public Function NewCalendar_line_memoRow() As Calendar_line_memoRow
      Return CType(Me.NewRow(), Calendar_line_memoRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, which is how every row created by this table gets the typed
    ''' class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New Calendar_line_memoRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(Calendar_line_memoRow)
    End Function

    ''' <summary>
    ''' This and the next three overrides only forward to the base class, which raises the matching
    ''' row events. Handlers attached to those events still run.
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
    ''' Removes the row outright rather than marking it Deleted, so no pending deletion is left for
    ''' a later update to send.
    ''' </summary>
    Public Sub RemoveCalendar_line_memoRow(ByVal row As Calendar_line_memoRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddCalendar_line_memoRow() As Calendar_line_memoRow
      Dim rowCalendar_line_memoRow As Calendar_line_memoRow = CType(Me.NewRow(), Calendar_line_memoRow)
      ' A one-element ItemArray sets only position 0, Memo_id, to 0, and the other thirteen
      ' columns keep their default values. The row is attached and returned.
      rowCalendar_line_memoRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowCalendar_line_memoRow)
      Return rowCalendar_line_memoRow
    End Function

  End Class

End Namespace
