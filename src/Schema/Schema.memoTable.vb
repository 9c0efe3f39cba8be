' Defines a typed DataTable for memo records. InitClass builds ten typed columns and keeps a
' reference to each in an instance field, and InitVars re-reads those references by column name
' when the columns already exist, as after Clone. NewRow goes through NewRowFromBuilder, so rows
' the table creates are MemoRow objects, which is what lets the typed indexer, FindByPrimaryKey
' and NewMemoRow cast their results. The parameterless constructor calls InitClass at once; the
' copy constructor adds no columns, so its fields stay Nothing until InitVars runs against columns
' added later.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the code of this class instead of into it.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class MemoTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Neither constructor reads this constant; the table's name comes from the argument passed to
    ''' the base constructor.
    ''' </summary>
    Public Const TABLE_NAME As String = "memo"

    ''' <summary>
    ''' The column fields belong to this instance, so each MemoTable has its own set. Its InitClass
    ''' and InitVars set them.
    ''' </summary>
    Private m_Memo_idColumn As Global.System.Data.DataColumn
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    Private m_MemoColumn As Global.System.Data.DataColumn
    Private m_Memo_textColumn As Global.System.Data.DataColumn
    Private m_Base_idColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn


    ''' <summary>
    ''' Builds all ten columns through InitClass immediately, so the column properties are set for
    ''' tables made here, including those CreateInstance returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("MemoTable")
        Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies table settings from an existing table but adds no columns and leaves the
    ''' column fields untouched. The table must belong to a DataSet, or the DataSet comparisons
    ''' below throw NullReferenceException.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' Each of the three settings is copied only when it differs from the source DataSet's
        ' value; Locale is compared by culture name through ToString.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub


    ''' <summary>
    ''' Browsable(False) hides Count from designer property grids; the count comes from Rows, so
    ''' rows in the Deleted state still count until changes are accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Indexes Rows by position, so an index outside 0 to Count - 1 makes DataRowCollection throw
    ''' IndexOutOfRangeException; the cast holds because NewRowFromBuilder creates each row as a
    ''' MemoRow.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As MemoRow
        Get
            Return CType(Me.Rows(index), MemoRow)
        End Get
    End Property

    ''' <summary>
    ''' These Friend properties return the fields set by InitClass or InitVars, and give Nothing
    ''' when neither has found the column, as on a table from the copy constructor.
    ''' </summary>
    Friend ReadOnly Property Memo_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Memo_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property MemoColumn() As Global.System.Data.DataColumn
        Get
            Return m_MemoColumn
        End Get
    End Property

    Friend ReadOnly Property Memo_textColumn() As Global.System.Data.DataColumn
        Get
            Return m_Memo_textColumn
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
    ''' Attaches a row made by NewMemoRow; DataRowCollection.Add throws if the row already belongs
    ''' to a table or breaks a constraint such as AllowDBNull = False.
    ''' </summary>
    Public Sub AddMemoRow(ByVal row As MemoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches against the table's PrimaryKey columns, which must be set before calling
    ''' or Find throws MissingPrimaryKeyException; it returns Nothing when no row has this key.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal memo_id As Integer) As MemoRow
        Return CType(Me.Rows.Find(New Object() {memo_id}), MemoRow)
    End Function

    ''' <summary>
    ''' Enumerates Rows as plain objects, so For Each over the table yields each row typed as Object
    ''' for the caller to cast; changing Rows during the loop invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone creates the new table through CreateInstance. InitVars then points the
    ''' column fields at the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As MemoTable = CType(MyBase.Clone(), MemoTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base Clone calls this to obtain a new table of this type, which is why the CType in
    ''' Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New MemoTable()
    End Function

    ''' <summary>
    ''' Looks columns up by name, so these strings must match those in InitClass;
    ''' DataColumnCollection returns Nothing for an unknown name, leaving that field Nothing rather
    ''' than throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Memo_idColumn = Me.Columns("Memo_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_MemoColumn = Me.Columns("Memo")
        m_Memo_textColumn = Me.Columns("Memo_text")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds columns in a fixed order that sets their ordinals, so Memo_id is column 0, the index
    ''' AddMemoRow writes. Memo_id, Create_date, Create_user_id, Update_date, Update_user_id and
    ''' Data_state refuse DBNull; Patient_id, Memo, Memo_text and Base_id accept it.
    ''' </summary>
    Friend Sub InitClass()
        m_Memo_idColumn = New Global.System.Data.DataColumn("Memo_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Memo_idColumn)
        m_Memo_idColumn.AllowDBNull = False
        m_Memo_idColumn.Caption = "Memo_id"
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"
        m_MemoColumn = New Global.System.Data.DataColumn("Memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_MemoColumn)
        m_MemoColumn.AllowDBNull = True
        m_MemoColumn.Caption = "Memo"
        m_Memo_textColumn = New Global.System.Data.DataColumn("Memo_text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Memo_textColumn)
        m_Memo_textColumn.AllowDBNull = True
        m_Memo_textColumn.Caption = "Memo_text"
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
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
        ' Data_state is typed as the Common.Enums.DataState enum, so the column stores enum values
        ' rather than plain integers.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached MemoRow with this table's schema; it is not in Rows until AddMemoRow or
    ''' Rows.Add receives it.
    ''' </summary>
    Public Function NewMemoRow() As MemoRow
        Return CType(Me.NewRow(), MemoRow)
    End Function

    ''' <summary>
    ''' NewRow calls this, which is what makes rows of this table MemoRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New MemoRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which type to use when it builds arrays of rows, such as Select
    ''' results.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(MemoRow)
    End Function

    ''' <summary>
    ''' The four event overrides only call the base, so RowChanging, RowChanged, RowDeleting and
    ''' RowDeleted still fire unchanged.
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
    ''' DataRowCollection.Remove deletes the row and accepts the change, so the row leaves the table
    ''' outright and a data adapter will not see it as a pending delete.
    ''' </summary>
    Public Sub RemoveMemoRow(ByVal row As MemoRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates, attaches and returns a row in a single call.
    ''' </summary>
    Public Function AddMemoRow() As MemoRow
        Dim rowMemoRow As MemoRow = CType(Me.NewRow(), MemoRow)
        ' An ItemArray shorter than the column count assigns only the leading columns, so this
        ' sets Memo_id to 0 and leaves the other nine as NewRow made them.
        rowMemoRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowMemoRow)
        Return rowMemoRow
    End Function
End Class
End Namespace
