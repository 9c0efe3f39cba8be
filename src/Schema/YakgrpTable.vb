' Builds a typed DataTable of eight columns whose rows are YakgrpRow objects. It pairs a group
' code with a registration code plus the shared Base_id, create and update stamps and Data_state
' columns. InitClass creates the schema when the parameterless constructor runs. InitVars
' reattaches the column fields by name after Clone. NewRowFromBuilder and GetRowType make NewRow
' and the Rows collection hand out YakgrpRow, which the casts in Item and NewYakgrpRow depend on.
Option Strict Off
Option Explicit On

Namespace Schema

  ''' <summary>
  ''' The debugger steps over this class's members rather than into them.
  ''' </summary>
  <Global.System.Diagnostics.DebuggerStepThrough()> _
  Public Class YakgrpTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable


    ''' <summary>
    ''' These column fields are written by InitClass, or by InitVars through name lookups. A field
    ''' can be Nothing if its column is missing from Columns.
    ''' </summary>
    Private m_Yak_grp_codeColumn As Global.System.Data.DataColumn

    Private m_Yak_toroku_codeColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Friend Sub New()
      ' Names the table and immediately builds its eight columns, so rows can be created right
      ' after construction.
      MyBase.New("YakgrpTable")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' Takes only table-level settings from a source table that must sit in a DataSet, because
    ''' table.DataSet is read without a check. Columns are not created here, so the column fields
    ''' remain Nothing until InitVars is called.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
      MyBase.New(table.TableName)
      ' Each of these three settings is copied only when the source differs from its DataSet,
      ' leaving values the source merely inherited at this table's defaults.
      If table.CaseSensitive <> table.DataSet.CaseSensitive Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      ' The comparison uses culture names, so distinct CultureInfo instances with the same name
      ' are treated as equal and nothing is copied.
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
    ''' Mirrors Rows.Count, counting rows marked Deleted but not yet accepted. Browsable(False)
    ''' keeps it out of designer property lists.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Casts Rows(index) to YakgrpRow. An index outside 0 to Count - 1 fails in the Rows indexer.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As YakgrpRow
      Get
        Return CType(Me.Rows(index), YakgrpRow)
      End Get
    End Property

    ''' <summary>
    ''' The Friend accessors hand out the stored column objects to code in the same assembly.
    ''' </summary>
    Friend ReadOnly Property Yak_grp_codeColumn() As Global.System.Data.DataColumn
      Get
        Return m_Yak_grp_codeColumn
      End Get
    End Property

    Friend ReadOnly Property Yak_toroku_codeColumn() As Global.System.Data.DataColumn
      Get
        Return m_Yak_toroku_codeColumn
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
    ''' Rows.Add attaches a detached YakgrpRow and checks the AllowDBNull rules from InitClass as it
    ''' does so.
    ''' </summary>
    Public Sub AddYakgrpRow(ByVal row As YakgrpRow)
      Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As YakgrpRow
      Return CType(Me.Rows.Find(New Object(-1) {}), YakgrpRow)
    End Function

    ''' <summary>
    ''' Returns the Rows enumerator, so For Each over the table yields DataRow items that need a
    ''' cast to YakgrpRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone creates the copy via CreateInstance and copies the schema. InitVars then
    ''' points the clone's fields at the clone's own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
      Dim cln As YakgrpTable = CType(MyBase.Clone, YakgrpTable)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' Gives the base class a new YakgrpTable whenever it needs a blank instance, so clones stay
    ''' typed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
      Return New YakgrpTable
    End Function

    ''' <summary>
    ''' Each field is re-read from Columns by name. An absent name yields Nothing instead of an
    ''' error.
    ''' </summary>
    Friend Sub InitVars()
      m_Yak_grp_codeColumn = MyBase.Columns("Yak_grp_code")
      m_Yak_toroku_codeColumn = MyBase.Columns("Yak_toroku_code")
      m_Base_idColumn = MyBase.Columns("Base_id")
      m_Create_dateColumn = MyBase.Columns("Create_date")
      m_Create_user_idColumn = MyBase.Columns("Create_user_id")
      m_Update_dateColumn = MyBase.Columns("Update_date")
      m_Update_user_idColumn = MyBase.Columns("Update_user_id")
      m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order here sets ordinal positions, so ItemArray index 0 is Yak_grp_code and index 7
    ''' is Data_state. Yak_grp_code, Yak_toroku_code, the create and update stamps and Data_state
    ''' reject DBNull, and Base_id is the only column that accepts it.
    ''' </summary>
    Friend Sub InitClass()
      Me.m_Yak_grp_codeColumn = New Global.System.Data.DataColumn("Yak_grp_code", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Yak_grp_codeColumn)
      Me.m_Yak_grp_codeColumn.AllowDBNull = False
      Me.m_Yak_grp_codeColumn.Caption = "Yak_grp_code"
      Me.m_Yak_toroku_codeColumn = New Global.System.Data.DataColumn("Yak_toroku_code", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Yak_toroku_codeColumn)
      Me.m_Yak_toroku_codeColumn.AllowDBNull = False
      Me.m_Yak_toroku_codeColumn.Caption = "Yak_toroku_code"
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
      ' Data_state is typed by the DataState enum, so stored values can be cast directly to that
      ' enum.
      Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.m_Data_stateColumn)
      Me.m_Data_stateColumn.AllowDBNull = False
      Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the result is a detached YakgrpRow. Pass it to
    ''' AddYakgrpRow to put it in the table.
    ''' </summary>
    Public Function NewYakgrpRow() As YakgrpRow
      Return CType(Me.NewRow, YakgrpRow)
    End Function

    ''' <summary>
    ''' This is where every row of the table is created, which guarantees the YakgrpRow type seen by
    ''' Item and the enumerator's items.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
      Return New YakgrpRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base table which row class NewRowFromBuilder produces.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
      Return GetType(YakgrpRow)
    End Function

    ''' <summary>
    ''' These overrides forward to the base class unchanged, so handlers of the four row events keep
    ''' receiving them.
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
    ''' Removal is immediate and leaves no Deleted row behind for AcceptChanges or an adapter update
    ''' to act on.
    ''' </summary>
    Public Sub RemoveYakgrpRow(ByVal row As YakgrpRow)
      Me.Rows.Remove(row)
    End Sub

    Public Function AddYakgrpRow() As YakgrpRow
      Dim row As YakgrpRow = CType(Me.NewRow, YakgrpRow)
      ' ItemArray assigns by position, so the single 0 lands in Yak_grp_code while the remaining
      ' seven columns keep NewRow's values.
      Dim columnValuesArray() As Object = New Object() {0}
      row.ItemArray = columnValuesArray
      Me.Rows.Add(row)
      Return row
    End Function
  End Class
End Namespace
