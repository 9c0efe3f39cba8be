' Defines a strongly typed ADO.NET DataTable whose rows are Disease_modifier_setRow objects and
' whose eleven columns InitClass builds in a fixed order. The parameterless constructor runs
' InitClass. DataTable's own NewRow and Clone calls come back through the overrides here, so
' NewRowFromBuilder makes each row typed and Clone refreshes the cached column fields through
' InitVars. Those m_...Column fields are the state every member shares, and they must point at
' columns in this instance's own Columns collection. The lookup, add and remove members are thin
' wrappers over Rows.
Imports FENDAZA.Util
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Schema


''' <summary>
''' Implementing IEnumerable lets callers use For Each on the table itself and receive rows in Rows
''' order. DebuggerStepThrough makes the debugger step over this class's code.
''' </summary>
<DebuggerStepThrough()> _
Public Class Disease_modifier_setTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' These are cached references to this instance's own columns. InitClass sets them when it
    ''' creates the columns, and InitVars sets them when columns with these names already exist.
    ''' Each Friend ...Column property returns its field, so a field left Nothing makes that
    ''' property return Nothing.
    ''' </summary>
    Private m_Disease_modifier_set_idColumn As DataColumn
    Private m_Disease_set_idColumn As DataColumn
    Private m_Disease_code_kbnColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Disease_codeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

#Region " Constructor "
    ' ----------------------------------------------------------------------
    Friend Sub New()
        ' Every instance that DataTable builds for itself comes through here via CreateInstance,
        ' so each one starts with the full column set from InitClass.
        MyBase.New("Disease_modifier_setTable")
        Me.InitClass()
    End Sub
    Friend Sub New(ByVal table As DataTable)
        ' Only table-level settings are copied from the existing table, not its columns or rows,
        ' and InitClass is not run. The column fields therefore stay Nothing unless InitVars is
        ' called once columns with the expected names exist. The source table must belong to a
        ' DataSet, because its DataSet's settings are read below; if table.DataSet is Nothing,
        ' these comparisons throw NullReferenceException.
        MyBase.New(table.TableName)
        ' Case sensitivity, locale and namespace are copied only when they differ from the
        ' DataSet's, so a value merely inherited from the DataSet is not pinned on the new table.
        ' Locales are compared by culture name: en-US against ja-JP is copied, while two cultures
        ' with the same name are not.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub
    ' ----------------------------------------------------------------------
#End Region

#Region " Properties "
    ' ----------------------------------------------------------------------
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ' ----------------------------------------------------------------------
    Public Default ReadOnly Property Item(ByVal index As Integer) As Disease_modifier_setRow
        Get
            ' Rows is indexed by position, so an index outside 0 to Count - 1 makes the Rows
            ' collection throw. The cast holds because NewRowFromBuilder builds this table's rows
            ' as Disease_modifier_setRow.
            Return CType(Me.Rows(index), Disease_modifier_setRow)
        End Get
    End Property

    ' ----------------------------------------------------------------------
    Friend ReadOnly Property Disease_modifier_set_idColumn() As DataColumn
        Get
            Return m_Disease_modifier_set_idColumn
        End Get
    End Property
    Friend ReadOnly Property Disease_set_idColumn() As DataColumn
        Get
            Return m_Disease_set_idColumn
        End Get
    End Property
    Friend ReadOnly Property Disease_code_kbnColumn() As DataColumn
        Get
            Return m_Disease_code_kbnColumn
        End Get
    End Property
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property
    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return m_Disease_codeColumn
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
    ' ----------------------------------------------------------------------
#End Region

#Region " Function "
    ' ----------------------------------------------------------------------
    Public Sub AddDisease_modifier_setRow(ByVal row As Disease_modifier_setRow)
        Me.Rows.Add(row)
    End Sub
    ' ----------------------------------------------------------------------
    Public Function FindByPrimaryKey(ByVal disease_modifier_set_id As Integer) As Disease_modifier_setRow
        ' Rows.Find searches the PrimaryKey columns, and InitClass sets no PrimaryKey. The table's
        ' PrimaryKey has to hold one Int32 column before this is called, or Find throws
        ' MissingPrimaryKeyException. When no row matches, Find returns Nothing, and that is
        ' returned as is.
        Return CType(Me.Rows.Find(New Object() {disease_modifier_set_id}), Disease_modifier_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function
    ' ----------------------------------------------------------------------
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone copies the schema, but no rows, into an instance obtained from
        ' CreateInstance, which is why the result casts to Disease_modifier_setTable.
        Dim cln As Disease_modifier_setTable = CType(MyBase.Clone(), Disease_modifier_setTable)
        ' The copy's fields are re-read by name from its own Columns, so typed accessors on the
        ' copy reach its columns and not ones it does not hold.
        cln.InitVars()
        Return cln
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function CreateInstance() As DataTable
        ' DataTable calls this when it needs a new instance of the same class, as in Clone. Going
        ' through New() means InitClass has already built the columns.
        Return New Disease_modifier_setTable()
    End Function
    ' ----------------------------------------------------------------------
    Friend Sub InitVars()
        ' Each column is looked up by name. The DataColumnCollection indexer returns Nothing for a
        ' name it lacks, so a missing or renamed column leaves its field Nothing here instead of
        ' failing.
        m_Disease_modifier_set_idColumn = MyBase.Columns("Disease_modifier_set_id")
        m_Disease_set_idColumn = MyBase.Columns("Disease_set_id")
        m_Disease_code_kbnColumn = MyBase.Columns("Disease_code_kbn")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Disease_codeColumn = MyBase.Columns("Disease_code")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ' ----------------------------------------------------------------------
    Friend Sub InitClass()
        ' The order of the adds sets the column ordinals, and AddDisease_modifier_setRow() relies
        ' on ordinal 0 being Disease_modifier_set_id. Every column except Disease_code rejects
        ' DBNull, so Disease_code is the one value a reader must expect to be DBNull.
        m_Disease_modifier_set_idColumn = New DataColumn("Disease_modifier_set_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_modifier_set_idColumn)
        m_Disease_modifier_set_idColumn.AllowDBNull = False
        m_Disease_modifier_set_idColumn.Caption = "Disease_modifier_set_id"

        m_Disease_set_idColumn = New DataColumn("Disease_set_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_set_idColumn)
        m_Disease_set_idColumn.AllowDBNull = False
        m_Disease_set_idColumn.Caption = "Disease_set_id"

        ' The DataType here is the DiseaseCodeKbn enum rather than an integer type, and Data_state
        ' below is typed the same way with DataState.
        m_Disease_code_kbnColumn = New DataColumn("Disease_code_kbn", GetType(FENDAZA.Common.Enums.DiseaseCodeKbn), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_code_kbnColumn)
        m_Disease_code_kbnColumn.AllowDBNull = False
        m_Disease_code_kbnColumn.Caption = "Disease_code_kbn"

        m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"

        m_Disease_codeColumn = New DataColumn("Disease_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disease_codeColumn)
        m_Disease_codeColumn.AllowDBNull = True
        m_Disease_codeColumn.Caption = "Disease_code"

        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"

        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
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
    ' ----------------------------------------------------------------------
    Public Function NewDisease_modifier_setRow() As Disease_modifier_setRow
        ' The row that NewRow returns is detached: it is not in Rows until it is passed to
        ' AddDisease_modifier_setRow or Rows.Add.
        Return CType(Me.NewRow(), Disease_modifier_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable.NewRow calls this for each new row, which is what makes every row of this
        ' table a Disease_modifier_setRow.
        Return New Disease_modifier_setRow(builder)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Disease_modifier_setRow)
    End Function
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' This override and the other three row-event overrides only call the base, so RowChanged,
        ' RowChanging, RowDeleted and RowDeleting still reach their handlers.
        MyBase.OnRowChanged(e)
    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)

    End Sub
    ' ----------------------------------------------------------------------
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)

    End Sub
    ' ----------------------------------------------------------------------
    Public Sub RemoveDisease_modifier_setRow(ByVal row As Disease_modifier_setRow)
        ' Rows.Remove takes the row out altogether instead of leaving it marked Deleted, so no
        ' deletion remains for a data adapter to send.
        Me.Rows.Remove(row)
    End Sub
    ' ----------------------------------------------------------------------
    Public Function AddDisease_modifier_setRow() As Disease_modifier_setRow
        Dim row As Disease_modifier_setRow = CType(Me.NewRow(), Disease_modifier_setRow)
        ' A one-element array writes 0 into ordinal 0, Disease_modifier_set_id, and leaves every
        ' other column as NewRow left it.
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function
    ' ----------------------------------------------------------------------
#End Region

End Class


End Namespace
