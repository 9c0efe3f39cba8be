' Two typed DataTable classes hold disease-set line rows and disease-set rows. Each table has
' audit columns (create and update date and user) and a Data_state enum column. The parameterless
' constructor builds the columns in InitClass and keeps one field per column, so callers reach
' columns without name lookups. After Clone, InitVars re-points those fields by name. Rows are
' built through NewRowFromBuilder, which lets NewRow, the indexer and FindByPrimaryKey cast to the
' typed row classes, and the parameterless Add overloads create a row, put 0 in its first column
' and append it.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_disease_set_lineTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    '<summary>DataTableの初期化</summary>
    '<remarks>テーブル項目(カラム)の初期化を行う</remarks>
    Friend Sub New()
        ' This is the name DataSet lookups and XML output see for the table, and InitClass must
        ' follow the base constructor so Columns already exists.
        MyBase.New("Division_disease_set_lineTable")

        ' Columns get ordinals in the order InitClass adds them, and the parameterless
        ' AddDivision_disease_set_lineRow relies on Division_disease_set_line_id being ordinal 0.
        Call Me.InitClass()

        Return
    End Sub

    '<summary>コピーコンストラクタ</summary>
    '<param name="table">コピー元のテーブル</param>
    Friend Sub New(ByVal table As System.Data.DataTable)
        ' Only the name and table-level settings are copied here: no columns or rows, and
        ' InitClass is not called, so the column fields stay Nothing unless InitVars later runs on
        ' a table that has the columns.
        MyBase.New(table.TableName)

        ' table.DataSet is read without a check, so the source table must belong to a DataSet;
        ' each setting is copied only when it differs from the DataSet's, otherwise this table
        ' keeps its own value.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Locales are compared by culture name, e.g. "ja-JP" against "en-US" differs and is
        ' copied, while two CultureInfo objects named "ja-JP" count as equal.
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Me.Locale = table.Locale
        End If

        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If

        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression

        Return
    End Sub

    ''' <summary>
    ''' Browsable(False) hides Count from property grids and designers; like Rows.Count it includes
    ''' rows marked Deleted that have not yet been accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' An index outside Rows throws IndexOutOfRangeException; the cast holds because rows this
    ''' table creates come from NewRowFromBuilder as Division_disease_set_lineRow.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Division_disease_set_lineRow
        Get
            Return CType(Me.Rows(index), Division_disease_set_lineRow)
        End Get
    End Property

    ''' <summary>
    ''' These column fields belong to this instance. A property returns the column its own
    ''' InitClass or InitVars set.
    ''' </summary>
    Private m_Division_disease_set_line_idColumn As DataColumn
    ''' <summary>
    ''' Returns Nothing until InitClass or InitVars has set the field, for example on a table made
    ''' by the copy constructor.
    ''' </summary>
    Friend ReadOnly Property Division_disease_set_line_idColumn() As DataColumn
        Get
            Return Me.m_Division_disease_set_line_idColumn
        End Get
    End Property

    Private m_Division_disease_set_idColumn As DataColumn
    Friend ReadOnly Property Division_disease_set_idColumn() As DataColumn
        Get
            Return Me.m_Division_disease_set_idColumn
        End Get
    End Property

    Private m_Disease_codeColumn As DataColumn
    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return Me.m_Disease_codeColumn
        End Get
    End Property

    Private m_Disease_nameColumn As DataColumn
    Friend ReadOnly Property Disease_nameColumn() As DataColumn
        Get
            Return Me.m_Disease_nameColumn
        End Get
    End Property

    Private m_Set_flgColumn As DataColumn
    Friend ReadOnly Property Set_flgColumn() As DataColumn
        Get
            Return Me.m_Set_flgColumn
        End Get
    End Property

    Private m_Disease_set_idColumn As DataColumn
    Friend ReadOnly Property Disease_set_idColumn() As DataColumn
        Get
            Return Me.m_Disease_set_idColumn
        End Get
    End Property

    Private m_Base_idColumn As DataColumn
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Private m_Create_dateColumn As DataColumn
    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Private m_Create_user_idColumn As DataColumn
    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Private m_Update_dateColumn As DataColumn
    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Private m_Update_user_idColumn As DataColumn
    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Private m_Data_stateColumn As DataColumn
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add accepts only a detached row created by this table, checks AllowDBNull and any
    ''' constraints, and raises the row-change events routed through the overrides below.
    ''' </summary>
    Public Overloads Sub AddDivision_disease_set_lineRow(ByVal row As Division_disease_set_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find searches the table's PrimaryKey and throws MissingPrimaryKeyException when none is
    ''' set, and InitClass here sets none; when no row has the id, Find returns Nothing and
    ''' DirectCast passes it through.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal division_disease_set_line_id As Integer) As Division_disease_set_lineRow
        Return DirectCast(Me.Rows.Find(New [Object]() {division_disease_set_line_id}), Division_disease_set_lineRow)
    End Function

    ''' <summary>
    ''' Enumerates the DataRow objects in Rows, so items come out as Object and need a cast; adding
    ''' or removing rows during the loop invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    '----------------------------------------------------------------------
    ' PROTECTED
    '----------------------------------------------------------------------
    Public Overloads Overrides Function Clone() As System.Data.DataTable
        ' The clone gets the schema but no rows.
        Dim cln As Division_disease_set_lineTable
        ' MyBase.Clone returns the instance made by CreateInstance below, which is why the cast to
        ' this class succeeds.
        cln = CType(MyBase.Clone(), Division_disease_set_lineTable)
        ' MyBase.Clone builds the new table through CreateInstance and copies the schema. InitVars
        ' then points the column fields at the clone's columns, found by name.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this class instead of a plain DataTable is what lets Clone cast its result, and
    ''' the new instance already has its columns from InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Division_disease_set_lineTable()
    End Function

    ''' <summary>
    ''' Each field is looked up by column name, and Columns returns Nothing for a missing name, so a
    ''' column renamed in InitClass must be renamed here too or its field ends up Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_disease_set_line_idColumn = MyBase.Columns("Division_disease_set_line_id")
        Me.m_Division_disease_set_idColumn = MyBase.Columns("Division_disease_set_id")
        Me.m_Disease_codeColumn = MyBase.Columns("Disease_code")
        Me.m_Disease_nameColumn = MyBase.Columns("Disease_name")
        Me.m_Set_flgColumn = MyBase.Columns("Set_flg")
        Me.m_Disease_set_idColumn = MyBase.Columns("Disease_set_id")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Each column is created, added, then marked nullable or not. A non-nullable column must hold
    ''' a value before Rows.Add or the add throws NoNullAllowedException, and running InitClass
    ''' twice on one table fails on duplicate column names.
    ''' </summary>
    Friend Sub InitClass()
        ' A Nothing expression makes a plain stored column, and MappingType.Element writes its
        ' value as a child element in XML.
        Me.m_Division_disease_set_line_idColumn = New DataColumn("Division_disease_set_line_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Division_disease_set_line_idColumn)
        Me.m_Division_disease_set_line_idColumn.AllowDBNull = False
        Me.m_Division_disease_set_line_idColumn.Caption = "Division_disease_set_line_id"

        Me.m_Division_disease_set_idColumn = New DataColumn("Division_disease_set_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Division_disease_set_idColumn)
        Me.m_Division_disease_set_idColumn.AllowDBNull = False
        Me.m_Division_disease_set_idColumn.Caption = "Division_disease_set_id"

        Me.m_Disease_codeColumn = New DataColumn("Disease_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Disease_codeColumn)
        ' Disease_code and Disease_name are the only columns of this table that accept DBNull;
        ' every other column rejects it.
        Me.m_Disease_codeColumn.AllowDBNull = True
        Me.m_Disease_codeColumn.Caption = "Disease_code"

        Me.m_Disease_nameColumn = New DataColumn("Disease_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Disease_nameColumn)
        Me.m_Disease_nameColumn.AllowDBNull = True
        Me.m_Disease_nameColumn.Caption = "Disease_name"

        ' Set_flg is a non-nullable Boolean, so a row needs True or False here before it can be
        ' added.
        Me.m_Set_flgColumn = New DataColumn("Set_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Set_flgColumn)
        Me.m_Set_flgColumn.AllowDBNull = False
        Me.m_Set_flgColumn.Caption = "Set_flg"

        Me.m_Disease_set_idColumn = New DataColumn("Disease_set_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Disease_set_idColumn)
        Me.m_Disease_set_idColumn.AllowDBNull = False
        Me.m_Disease_set_idColumn.Caption = "Disease_set_id"

        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = False
        Me.m_Base_idColumn.Caption = "Base_id"

        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"

        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"

        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"

        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"

        ' The DataState enum is this column's DataType, so values are stored as that enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"

        Return
    End Sub

    ''' <summary>
    ''' NewRow builds a detached row through NewRowFromBuilder with each column at its DefaultValue,
    ''' which is DBNull since InitClass sets none; the row is not in Rows until added.
    ''' </summary>
    Public Function NewDivision_disease_set_lineRow() As Division_disease_set_lineRow
        Return DirectCast(Me.NewRow(), Division_disease_set_lineRow)
    End Function

    ''' <summary>
    ''' The DataTable calls this whenever it creates a row, which is what makes its rows
    ''' Division_disease_set_lineRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Division_disease_set_lineRow(builder)
    End Function

    ''' <summary>
    ''' Tells the DataTable which element type to use for the row arrays it builds, such as the
    ''' result of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_disease_set_lineRow)
    End Function

    '--------------------------------------------------------------------------------
    ' DATA CHANGE EVENT
    '--------------------------------------------------------------------------------
    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        ' These four overrides only forward to the base; the base calls raise RowChanged,
        ' RowChanging, RowDeleted and RowDeleting, so dropping one would stop that event reaching
        ' its handlers.
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out at once and detaches it instead of marking it Deleted, so no
    ''' pending delete is left in the table's changes.
    ''' </summary>
    Public Sub RemoveDivision_disease_set_lineRow(ByVal row As Division_disease_set_lineRow)
        Me.Rows.Remove(row)
    End Sub

    '----------------------------------------------------------------------
    ' ADD
    '----------------------------------------------------------------------
    '  内部で値変更通知機能を利用してデフォルト値を設定するため、
    '  専用のAdd処理を用意する。これによって行を追加するだけで
    '  主キーや必須項目にデフォルト値が設定される。
    Public Overloads Function AddDivision_disease_set_lineRow() As Division_disease_set_lineRow
        Dim rowDivision_disease_set_lineRow As Division_disease_set_lineRow
        rowDivision_disease_set_lineRow = DirectCast(Me.NewRow(), Division_disease_set_lineRow)
        With rowDivision_disease_set_lineRow
            ' A one-element ItemArray sets only ordinal 0, Division_disease_set_line_id, to 0 and
            ' leaves the other columns as NewRow made them.
            .ItemArray = New Object() {0}
        End With
        ' Rows.Add enforces AllowDBNull, so non-nullable columns such as Set_flg, Base_id and
        ' Create_date must hold values by now or the add throws; if the table has a primary key on
        ' the id, a second call while a row with id 0 remains fails with a ConstraintException.
        Me.Rows.Add(rowDivision_disease_set_lineRow)

        ' The returned row is already in Rows with RowState Added, so later edits stay part of
        ' that added row.
        Return rowDivision_disease_set_lineRow
    End Function

End Class

'<summary>テーブルインターフェイス</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Division_disease_setTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    '<summary>DataTableの初期化</summary>
    '<remarks>テーブル項目(カラム)の初期化を行う</remarks>
    Friend Sub New()
        ' The table name given here is the one DataSet lookups and XML output see, and InitClass
        ' adds the ten columns in the order they get their ordinals.
        MyBase.New("Division_disease_setTable")

        Call Me.InitClass()

        Return
    End Sub

    '<summary>コピーコンストラクタ</summary>
    '<param name="table">コピー元のテーブル</param>
    Friend Sub New(ByVal table As System.Data.DataTable)
        ' As in the line table, table.DataSet must not be Nothing, and only table-level settings
        ' are copied, so the column fields stay Nothing.
        MyBase.New(table.TableName)

        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Me.Locale = table.Locale
        End If

        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If

        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression

        Return
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Throws IndexOutOfRangeException outside Rows, and the cast holds because rows come from
    ''' NewRowFromBuilder as Division_disease_setRow.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Division_disease_setRow
        Get
            Return CType(Me.Rows(index), Division_disease_setRow)
        End Get
    End Property

    ''' <summary>
    ''' This column has the same name and Int32 type as the line table's Division_disease_set_id,
    ''' but no DataRelation between the two tables is created here.
    ''' </summary>
    Private m_Division_disease_set_idColumn As DataColumn
    Friend ReadOnly Property Division_disease_set_idColumn() As DataColumn
        Get
            Return Me.m_Division_disease_set_idColumn
        End Get
    End Property

    Private m_Master_codeColumn As DataColumn
    Friend ReadOnly Property Master_codeColumn() As DataColumn
        Get
            Return Me.m_Master_codeColumn
        End Get
    End Property

    Private m_Master_kindColumn As DataColumn
    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    Private m_Division_codeColumn As DataColumn
    Friend ReadOnly Property Division_codeColumn() As DataColumn
        Get
            Return Me.m_Division_codeColumn
        End Get
    End Property

    Private m_Base_idColumn As DataColumn
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Private m_Create_dateColumn As DataColumn
    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Private m_Create_user_idColumn As DataColumn
    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Private m_Update_dateColumn As DataColumn
    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Private m_Update_user_idColumn As DataColumn
    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Private m_Data_stateColumn As DataColumn
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    Public Overloads Sub AddDivision_disease_setRow(ByVal row As Division_disease_setRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Needs a PrimaryKey on the table, which InitClass does not set, or Find throws
    ''' MissingPrimaryKeyException; returns Nothing when no row matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal division_disease_set_id As Integer) As Division_disease_setRow
        Return DirectCast(Me.Rows.Find(New [Object]() {division_disease_set_id}), Division_disease_setRow)
    End Function

    ''' <summary>
    ''' Yields the DataRow objects of Rows as Object, and the collection must not change during the
    ''' loop.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    '----------------------------------------------------------------------
    ' PROTECTED
    '----------------------------------------------------------------------
    Public Overloads Overrides Function Clone() As System.Data.DataTable
        Dim cln As Division_disease_setTable
        cln = CType(MyBase.Clone(), Division_disease_setTable)
        ' MyBase.Clone built the clone through CreateInstance, and InitVars points its fields at
        ' the clone's own columns, not this table's.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Division_disease_setTable()
    End Function

    ''' <summary>
    ''' Lookups are by name and a missing name yields Nothing, so these names must match those in
    ''' InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_disease_set_idColumn = MyBase.Columns("Division_disease_set_id")
        Me.m_Master_codeColumn = MyBase.Columns("Master_code")
        Me.m_Master_kindColumn = MyBase.Columns("Master_kind")
        Me.m_Division_codeColumn = MyBase.Columns("Division_code")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' In this table only Master_code, Master_kind and Division_code accept DBNull; the key,
    ''' Base_id, the four audit columns and Data_state must be filled before a row is added.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Division_disease_set_idColumn = New DataColumn("Division_disease_set_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Division_disease_set_idColumn)
        Me.m_Division_disease_set_idColumn.AllowDBNull = False
        Me.m_Division_disease_set_idColumn.Caption = "Division_disease_set_id"

        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_codeColumn.AllowDBNull = True
        Me.m_Master_codeColumn.Caption = "Master_code"

        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Master_kindColumn)
        Me.m_Master_kindColumn.AllowDBNull = True
        Me.m_Master_kindColumn.Caption = "Master_kind"

        Me.m_Division_codeColumn = New DataColumn("Division_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Division_codeColumn)
        Me.m_Division_codeColumn.AllowDBNull = True
        Me.m_Division_codeColumn.Caption = "Division_code"

        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = False
        Me.m_Base_idColumn.Caption = "Base_id"

        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"

        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"

        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"

        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"

        ' Values in Data_state are stored as the DataState enum, the same DataType the line table
        ' uses.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"

        Return
    End Sub

    ''' <summary>
    ''' Returns a detached row with every column DBNull, and it joins Rows only when added.
    ''' </summary>
    Public Function NewDivision_disease_setRow() As Division_disease_setRow
        Return DirectCast(Me.NewRow(), Division_disease_setRow)
    End Function

    ''' <summary>
    ''' Every row this table creates is built here, which keeps the indexer and FindByPrimaryKey
    ''' casts valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Division_disease_setRow(builder)
    End Function

    ''' <summary>
    ''' Sets the element type of row arrays this table builds, such as those from Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Division_disease_setRow)
    End Function

    '--------------------------------------------------------------------------------
    ' DATA CHANGE EVENT
    '--------------------------------------------------------------------------------
    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        ' Forwarding keeps the RowChanged event raised for handlers, and the three overrides below
        ' do the same for their events.
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Detaches the row at once instead of marking it Deleted, so the table records no pending
    ''' delete.
    ''' </summary>
    Public Sub RemoveDivision_disease_setRow(ByVal row As Division_disease_setRow)
        Me.Rows.Remove(row)
    End Sub

    '----------------------------------------------------------------------
    ' ADD
    '----------------------------------------------------------------------
    '  内部で値変更通知機能を利用してデフォルト値を設定するため、
    '  専用のAdd処理を用意する。これによって行を追加するだけで
    '  主キーや必須項目にデフォルト値が設定される。
    Public Overloads Function AddDivision_disease_setRow() As Division_disease_setRow
        Dim rowDivision_disease_setRow As Division_disease_setRow
        rowDivision_disease_setRow = DirectCast(Me.NewRow(), Division_disease_setRow)
        With rowDivision_disease_setRow
            ' Only ordinal 0, Division_disease_set_id, is set, to 0; the other columns keep their
            ' DBNull defaults.
            .ItemArray = New Object() {0}
        End With
        ' Rows.Add rejects the row unless every non-nullable column, such as Base_id and
        ' Create_date, holds a value by now.
        Me.Rows.Add(rowDivision_disease_setRow)

        ' The row is already in Rows with RowState Added when returned.
        Return rowDivision_disease_setRow
    End Function

End Class

End Namespace
