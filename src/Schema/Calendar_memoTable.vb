' Defines a typed DataTable for calendar memos with eleven typed columns, each held in a field so
' that other code can reach it by property instead of by name. The parameterless constructor
' builds the schema through InitClass. Clone rebinds the fields by name through InitVars. Rows
' enter through NewRow, which the base class routes to NewRowFromBuilder, so each row in Rows is a
' Calendar_memoRow. Add, Remove, Find and the indexer are thin wrappers over Rows that cast to
' that row type.
Namespace Schema
  <System.Diagnostics.DebuggerStepThrough>
  Public Class Calendar_memoTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance, so its accessors return the columns its own
    ''' InitClass or InitVars assigned.
    ''' </summary>
    Private m_Memo_idColumn As DataColumn
    Private m_Memo_dateColumn As DataColumn
    Private m_Memo_textColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Back_colorColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' This is the only constructor that calls InitClass, and CreateInstance uses it, so tables
    ''' built by the base class also start with the full schema.
    ''' </summary>
    Friend Sub New()
      MyBase.New("Calendar_memoTable")
      InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table but adds no columns and sets no column
    ''' fields. Accessors return Nothing until InitVars runs against columns that have been added by
    ''' name.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      MyBase.New(table.TableName)
      ' table.DataSet is read without a check, so the source table must belong to a DataSet. Each
      ' of these three settings is copied only when it differs from the DataSet's value.
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Compared by culture name, so cultures with equal names are treated as the same.
      If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
        Me.Locale = table.Locale
      End If
      If (table.Namespace <> table.DataSet.Namespace) Then
        Me.Namespace = table.Namespace
      End If
      ' These three settings are copied unconditionally, since there is no DataSet value to
      ' compare them with.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
      Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Takes a zero-based position in Rows. Out-of-range indexes fail inside Rows before the cast.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Calendar_memoRow
      Get
        Return CType(Me.Rows(index), Calendar_memoRow)
      End Get
    End Property

    ''' <summary>
    ''' These accessors only return the field, so they reflect whichever of InitClass or InitVars
    ''' last ran on this instance.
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

    Friend ReadOnly Property Memo_textColumn() As DataColumn
      Get
        Return m_Memo_textColumn
      End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
      Get
        Return m_SeqColumn
      End Get
    End Property

    Friend ReadOnly Property Back_colorColumn() As DataColumn
      Get
        Return m_Back_colorColumn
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
    ''' The row must come from this table's NewRow and not already be attached. Rows.Add applies the
    ''' column and table constraints.
    ''' </summary>
    Public Sub AddCalendar_memoRow(ByVal row As Calendar_memoRow)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The single id becomes a one-element key, so only a single-column primary key can match.
    ''' Rows.Find needs PrimaryKey to be set on this table, and it returns Nothing when no row
    ''' matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal memo_id As Integer) As Calendar_memoRow
      Return CType(Me.Rows.Find(New Object() {memo_id}), Calendar_memoRow)
    End Function

    ''' <summary>
    ''' Enumerates Rows in order as plain DataRow objects.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
      Dim cln As Calendar_memoTable = CType(MyBase.Clone(), Calendar_memoTable)
      ' The base Clone builds the copy through CreateInstance. InitVars then rebinds the copy's
      ' fields to columns looked up by name in the copy itself.
      cln.InitVars()
      Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
      Return New Calendar_memoTable()
    End Function

    ''' <summary>
    ''' A name that is not in Columns yields Nothing, leaving that accessor empty without an error
    ''' here.
    ''' </summary>
    Friend Sub InitVars()
      m_Memo_idColumn = Me.Columns("Memo_id")
      m_Memo_dateColumn = Me.Columns("Memo_date")
      m_Memo_textColumn = Me.Columns("Memo_text")
      m_SeqColumn = Me.Columns("Seq")
      m_Back_colorColumn = Me.Columns("Back_color")
      m_Base_idColumn = Me.Columns("Base_id")
      m_Create_dateColumn = Me.Columns("Create_date")
      m_Create_user_idColumn = Me.Columns("Create_user_id")
      m_Update_dateColumn = Me.Columns("Update_date")
      m_Update_user_idColumn = Me.Columns("Update_user_id")
      m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in ItemArray order: Memo_id is 0, Seq is 3, Back_color is 4 and Data_state
    ''' is 10. Running this twice on one table fails on the duplicate column names.
    ''' </summary>
    Friend Sub InitClass()
      m_Memo_idColumn = New DataColumn("Memo_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_idColumn)
      m_Memo_idColumn.AllowDBNull = False
      m_Memo_idColumn.Caption = "Memo_id"
      m_Memo_dateColumn = New DataColumn("Memo_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_dateColumn)
      m_Memo_dateColumn.AllowDBNull = False
      m_Memo_dateColumn.Caption = "Memo_date"
      m_Memo_textColumn = New DataColumn("Memo_text", GetType(System.String), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Memo_textColumn)
      m_Memo_textColumn.AllowDBNull = False
      m_Memo_textColumn.Caption = "Memo_text"
      ' Seq is a required integer.
      m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_SeqColumn)
      m_SeqColumn.AllowDBNull = False
      m_SeqColumn.Caption = "Seq"
      m_Back_colorColumn = New DataColumn("Back_color", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Back_colorColumn)
      ' Back_color is the only column in this table that accepts DBNull. Every other column
      ' rejects a row attached with a null there.
      m_Back_colorColumn.AllowDBNull = True
      m_Back_colorColumn.Caption = "Back_color"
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
      ' Values must be of the enum type or convertible to it.
      m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The cast always holds because NewRow goes through NewRowFromBuilder. The row is detached
    ''' until it is added.
    ''' </summary>
    Public Function NewCalendar_memoRow() As Calendar_memoRow
      Return CType(Me.NewRow(), Calendar_memoRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every new row, which gives each row the typed class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New Calendar_memoRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use for typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(Calendar_memoRow)
    End Function

    ''' <summary>
    ''' This and the next three overrides just forward to the base class, which raises the row
    ''' events for any attached handlers.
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
    ''' Removes the row outright instead of marking it Deleted, so no pending deletion remains to be
    ''' sent later.
    ''' </summary>
    Public Sub RemoveCalendar_memoRow(ByVal row As Calendar_memoRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddCalendar_memoRow() As Calendar_memoRow
      Dim rowCalendar_memoRow As Calendar_memoRow = CType(Me.NewRow(), Calendar_memoRow)
      ' Only Memo_id, at position 0, is set to 0. The remaining ten columns keep their default
      ' values before the row is attached and returned.
      rowCalendar_memoRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowCalendar_memoRow)
      Return rowCalendar_memoRow
    End Function

  End Class

End Namespace
