' Builds a typed DataTable of eleven columns whose rows are Wrdtbl_j1_123Row objects. The
' parameterless constructor creates the schema through InitClass, which adds every column in a
' fixed order and sets its nullability. InitVars instead rebinds the column fields by name to
' columns already present, as Clone needs. NewRowFromBuilder and GetRowType make NewRow and the
' Rows collection hand out the typed row class. The casts in Item and NewWrdtbl_j1_123Row rely on
' that, and the Friend column properties return the objects that InitClass or InitVars stored.
Option Strict Off
Option Explicit On

Namespace Schema

  ''' <summary>
  ''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
  ''' </summary>
  <Global.System.Diagnostics.DebuggerStepThrough()> _
  Public Class Wrdtbl_j1_123Table
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' There is one field per column. InitClass creates and fills them on construction, and
    ''' InitVars refills them by name, so a field is Nothing if no column of that name exists.
    ''' </summary>
    Private m_Wrd_wrd_code1Column As Global.System.Data.DataColumn

    Private m_Wrd_wrd_code2Column As Global.System.Data.DataColumn

    Private m_Wrd_wrd_code3Column As Global.System.Data.DataColumn

    Private m_Wrd_wrd_codeColumn As Global.System.Data.DataColumn

    Private m_Wrd_nameColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Friend Sub New()
      ' Names the table, then InitClass adds all eleven columns, so the column fields are set
      ' before any row is made.
      MyBase.New("Wrdtbl_j1_123Table")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from a table that belongs to a DataSet, so table.DataSet must
    ''' not be Nothing or the comparisons below fail. No columns are added here, and the column
    ''' fields stay Nothing until InitVars runs.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
      MyBase.New(table.TableName)
      ' CaseSensitive, Locale and Namespace are set only where the source overrode its DataSet's
      ' value. Otherwise this table keeps its own default.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' Locales are compared by their ToString names, so two CultureInfo objects for the same
      ' culture name count as equal.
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
    ''' Hidden from design-time property lists. The value is the live Rows.Count, which still
    ''' includes rows marked Deleted until changes are accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Casts the row at that position to the typed row class. An index outside 0 to Count - 1
    ''' raises the Rows indexer's exception.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Wrdtbl_j1_123Row
      Get
        Return CType(Me.Rows(index), Wrdtbl_j1_123Row)
      End Get

    End Property

    ''' <summary>
    ''' The Friend accessors return the column objects stored by InitClass or InitVars, for use by
    ''' code in the same assembly.
    ''' </summary>
    Friend ReadOnly Property Wrd_wrd_code1Column() As Global.System.Data.DataColumn
      Get
        Return m_Wrd_wrd_code1Column
      End Get
    End Property

    Friend ReadOnly Property Wrd_wrd_code2Column() As Global.System.Data.DataColumn
      Get
        Return m_Wrd_wrd_code2Column
      End Get
    End Property

    Friend ReadOnly Property Wrd_wrd_code3Column() As Global.System.Data.DataColumn
      Get
        Return m_Wrd_wrd_code3Column
      End Get
    End Property

    Friend ReadOnly Property Wrd_wrd_codeColumn() As Global.System.Data.DataColumn
      Get
        Return m_Wrd_wrd_codeColumn
      End Get
    End Property

    Friend ReadOnly Property Wrd_nameColumn() As Global.System.Data.DataColumn
      Get
        Return m_Wrd_nameColumn
      End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
      Get
        Return m_Base_idColumn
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
    ''' Adds a detached typed row, such as one from NewWrdtbl_j1_123Row. The AllowDBNull settings
    ''' from InitClass are checked as the row joins the table.
    ''' </summary>
    Public Sub AddWrdtbl_j1_123Row(ByVal row As Wrdtbl_j1_123Row)
      Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As Wrdtbl_j1_123Row
      Return CType(Me.Rows.Find(New Object(-1) {}), Wrdtbl_j1_123Row)
    End Function

    ''' <summary>
    ''' Enumerates Rows directly, which lets For Each run over the table itself. Items come back
    ''' typed as DataRow and need a cast to Wrdtbl_j1_123Row.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' MyBase.Clone makes the copy through CreateInstance and copies the schema. InitVars then
    ''' rebinds the clone's column fields by name to the columns the clone actually holds, so its
    ''' accessors return its own columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
      Dim cln As Wrdtbl_j1_123Table = CType(MyBase.Clone, Wrdtbl_j1_123Table)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a fresh instance, as in Clone. Returning this
    ''' type keeps copies typed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
      Return New Wrdtbl_j1_123Table
    End Function

    ''' <summary>
    ''' Looks each column up by name in Columns. A missing name sets its field to Nothing instead of
    ''' failing, so a renamed column only shows up when its accessor is used.
    ''' </summary>
    Friend Sub InitVars()
      m_Wrd_wrd_code1Column = MyBase.Columns("Wrd_wrd_code1")
      m_Wrd_wrd_code2Column = MyBase.Columns("Wrd_wrd_code2")
      m_Wrd_wrd_code3Column = MyBase.Columns("Wrd_wrd_code3")
      m_Wrd_wrd_codeColumn = MyBase.Columns("Wrd_wrd_code")
      m_Wrd_nameColumn = MyBase.Columns("Wrd_name")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of adding fixes each column's ordinal position, which ItemArray assignment depends
    ''' on. Each caption equals the column name. Wrd_wrd_code1 to 3, the create and update stamps
    ''' and Data_state reject DBNull, while Wrd_wrd_code, Wrd_name and Base_id accept it.
    ''' </summary>
    Friend Sub InitClass()
      Me.m_Wrd_wrd_code1Column = New Global.System.Data.DataColumn("Wrd_wrd_code1", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Wrd_wrd_code1Column)
      Me.m_Wrd_wrd_code1Column.AllowDBNull = False
      Me.m_Wrd_wrd_code1Column.Caption = "Wrd_wrd_code1"
      Me.m_Wrd_wrd_code2Column = New Global.System.Data.DataColumn("Wrd_wrd_code2", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Wrd_wrd_code2Column)
      Me.m_Wrd_wrd_code2Column.AllowDBNull = False
      Me.m_Wrd_wrd_code2Column.Caption = "Wrd_wrd_code2"
      Me.m_Wrd_wrd_code3Column = New Global.System.Data.DataColumn("Wrd_wrd_code3", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Wrd_wrd_code3Column)
      Me.m_Wrd_wrd_code3Column.AllowDBNull = False
      Me.m_Wrd_wrd_code3Column.Caption = "Wrd_wrd_code3"
      Me.m_Wrd_wrd_codeColumn = New Global.System.Data.DataColumn("Wrd_wrd_code", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Wrd_wrd_codeColumn)
      Me.m_Wrd_wrd_codeColumn.AllowDBNull = True
      Me.m_Wrd_wrd_codeColumn.Caption = "Wrd_wrd_code"
      Me.m_Wrd_nameColumn = New Global.System.Data.DataColumn("Wrd_name", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Wrd_nameColumn)
      Me.m_Wrd_nameColumn.AllowDBNull = True
      Me.m_Wrd_nameColumn.Caption = "Wrd_name"
      Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Base_idColumn)
      Me.m_Base_idColumn.AllowDBNull = True
      Me.m_Base_idColumn.Caption = "Base_id"
      Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Create_dateColumn)
      Me.m_Create_dateColumn.AllowDBNull = False
      Me.m_Create_dateColumn.Caption = "Create_date"
      Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Create_user_idColumn)
      Me.m_Create_user_idColumn.AllowDBNull = False
      Me.m_Create_user_idColumn.Caption = "Create_user_id"
      Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Update_dateColumn)
      Me.m_Update_dateColumn.AllowDBNull = False
      Me.m_Update_dateColumn.Caption = "Update_date"
      Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Update_user_idColumn)
      Me.m_Update_user_idColumn.AllowDBNull = False
      Me.m_Update_user_idColumn.Caption = "Update_user_id"
      ' Data_state stores DataState enum values rather than a primitive type, so a value read from
      ' it can be cast straight to that enum.
      Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Data_stateColumn)
      Me.m_Data_stateColumn.AllowDBNull = False
      Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow returns a detached row built by NewRowFromBuilder, so the cast succeeds. The row
    ''' joins the table only once it is passed to AddWrdtbl_j1_123Row.
    ''' </summary>
    Public Function NewWrdtbl_j1_123Row() As Wrdtbl_j1_123Row
      Return CType(Me.NewRow, Wrdtbl_j1_123Row)
    End Function

    ''' <summary>
    ''' NewRow and row-loading code both call this to make each row, which is why every row held
    ''' here is a Wrdtbl_j1_123Row.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
      Return New Wrdtbl_j1_123Row(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class to the base table, matching what NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
      Return GetType(Wrdtbl_j1_123Row)
    End Function

    ''' <summary>
    ''' The four row-event overrides only forward to the base class, so RowChanged, RowChanging,
    ''' RowDeleted and RowDeleting still fire as usual.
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
    ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted, so no
    ''' pending deletion remains for AcceptChanges or an adapter update.
    ''' </summary>
    Public Sub RemoveWrdtbl_j1_123Row(ByVal row As Wrdtbl_j1_123Row)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddWrdtbl_j1_123Row() As Wrdtbl_j1_123Row
      Dim row As Wrdtbl_j1_123Row = CType(Me.NewRow, Wrdtbl_j1_123Row)
      ' ItemArray assigns by column position, so the single 0 goes into Wrd_wrd_code1, the first
      ' column InitClass adds. The other ten columns keep the values NewRow gave them.
      Dim columnValuesArray() As Object = New Object() {0}
      row.ItemArray = columnValuesArray
      Me.Rows.Add(row)
      Return row
    End Function
  End Class
End Namespace
