' Defines three typed wrappers over System.Data.DataTable, each holding its column objects in
' private fields and handing out strongly typed rows. A table made with the parameterless
' constructor builds its columns in InitClass. A clone gets its schema copied by the base class
' and then repoints its fields by name in InitVars. Rows come from NewRow, which routes through
' NewRowFromBuilder to the matching typed row class, so the DirectCast calls in Item, the
' New...Row functions and the Add...Row functions succeed for rows the table made itself. Option
' Strict On rules out implicit narrowing, which is why each row is cast explicitly.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Diagnostics

Namespace Schema

''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
''' </summary>
<DebuggerStepThrough()> _
Public Class Soap_expressionTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These column references belong to this instance, and its own InitClass or InitVars call
    ''' points them at its columns.
    ''' </summary>
    Private m_Expression_idColumn As DataColumn
    Private m_Soap_kbnColumn As DataColumn
    Private m_ExpressionColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass runs here, so a table built this way has all ten columns in a fixed order. That
    ''' order sets the ItemArray positions: Expression_id is position 0 and Data_state is position
    ''' 9.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Soap_expressionTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table but adds no columns and calls neither
    ''' InitClass nor InitVars, so the column fields stay Nothing until InitVars runs against real
    ''' columns. table.DataSet is dereferenced, so the table passed in must belong to a DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source table's value
        ' differs from its DataSet's; when they match, this table keeps its own value.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their ToString names, not as objects, so two distinct
        ' CultureInfo instances for the same culture count as equal.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, with no
        ' comparison against the DataSet.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' BrowsableAttribute(False) hides this from designer property browsers; the value is just
    ''' Rows.Count, so an empty table gives 0.
    ''' </summary>
    <BrowsableAttribute(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count()
        End Get
    End Property

    ''' <summary>
    ''' As the Default property, table(i) returns row i already typed. An index outside 0 to Count-1
    ''' fails inside Rows, and a row not of the typed class fails the DirectCast.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Soap_expressionRow
        Get
            Return DirectCast(Me.Rows(index), Soap_expressionRow)
        End Get
    End Property

    ''' <summary>
    ''' Each of these Friend accessors returns its field as last set by InitClass or InitVars, and
    ''' returns Nothing before either has run.
    ''' </summary>
    Friend ReadOnly Property Expression_idColumn() As DataColumn
        Get
            Return m_Expression_idColumn
        End Get
    End Property


    Friend ReadOnly Property Soap_kbnColumn() As DataColumn
        Get
            Return m_Soap_kbnColumn
        End Get
    End Property


    Friend ReadOnly Property ExpressionColumn() As DataColumn
        Get
            Return m_ExpressionColumn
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
    ''' Rows.Add refuses a row that already belongs to a table and checks the AllowDBNull settings
    ''' made in InitClass when the row goes in.
    ''' </summary>
    Public Overloads Sub AddSoap_expressionRow(ByVal row As Soap_expressionRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches against the table's PrimaryKey columns, and InitClass sets no PrimaryKey,
    ''' so one must be assigned before this is called. The single key value is wrapped in an object
    ''' array, and a key with no matching row gives Nothing.
    ''' </summary>
    Public Overloads Function FindByPrimaryKey(ByVal expression_id As Integer) As Soap_expressionRow
        Return DirectCast(Me.Rows.Find(New Object() {expression_id}), Soap_expressionRow)
    End Function

    ''' <summary>
    ''' Lets For Each run directly over the table. Items come from the DataRowCollection as Object
    ''' and must be cast to Soap_expressionRow.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' MyBase.Clone creates the new table through CreateInstance and copies this table's schema
    ''' into it, without rows. InitVars then looks each column up by name in the clone's own
    ''' Columns, so the clone's accessors return the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Soap_expressionTable = CType(MyBase.Clone(), Soap_expressionTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a new empty instance of the same type. Returning
    ''' this type keeps clones typed, which the CType in Clone relies on.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Soap_expressionTable()
    End Function

    ''' <summary>
    ''' Looks each column up by name. The string indexer gives Nothing for an unknown name, so a
    ''' field becomes Nothing rather than raising if that column is absent. The names must match
    ''' those given in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        m_Expression_idColumn = MyBase.Columns("Expression_id")
        m_Soap_kbnColumn = MyBase.Columns("Soap_kbn")
        m_ExpressionColumn = MyBase.Columns("Expression")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema: each column is created with its type, added to Columns, then marked
    ''' nullable or not. Base_id is the only column here that accepts DBNull. Adding the columns in
    ''' this order fixes their ItemArray positions 0 to 9.
    ''' </summary>
    Friend Sub InitClass()
        m_Expression_idColumn = New DataColumn("Expression_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Expression_idColumn)
        m_Expression_idColumn.AllowDBNull = False
        m_Expression_idColumn.Caption = "Expression_id"
        ' The column type is an enum, so values are stored as SoapExpression members rather than
        ' raw integers; Data_state below works the same way with DataState.
        m_Soap_kbnColumn = New DataColumn("Soap_kbn", GetType(FENDAZA.Common.Enums.SoapExpression), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Soap_kbnColumn)
        m_Soap_kbnColumn.AllowDBNull = False
        m_Soap_kbnColumn.Caption = "Soap_kbn"
        m_ExpressionColumn = New DataColumn("Expression", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_ExpressionColumn)
        m_ExpressionColumn.AllowDBNull = False
        m_ExpressionColumn.Caption = "Expression"
        m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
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

    ''' <summary>
    ''' NewRow builds a detached row through NewRowFromBuilder, so the DirectCast sees a
    ''' Soap_expressionRow. The row is not in Rows until it is added.
    ''' </summary>
    Public Function NewSoap_expressionRow() As Soap_expressionRow
        Return DirectCast(Me.NewRow(), Soap_expressionRow)
    End Function

    ''' <summary>
    ''' This is the factory the base NewRow uses, which makes every row this table creates a
    ''' Soap_expressionRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Soap_expressionRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Soap_expressionRow)
    End Function

    ''' <summary>
    ''' These four overrides only forward to the base class. The MyBase calls must stay, because the
    ''' base methods raise the RowChanged, RowChanging, RowDeleted and RowDeleting events.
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
    ''' Rows.Remove takes the row out of the collection outright instead of marking it Deleted, so
    ''' no pending deletion is left for a later update to find.
    ''' </summary>
    Public Sub RemoveSoap_expressionRow(ByVal row As Soap_expressionRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates and adds a row in one step. The one-element ItemArray sets only position 0,
    ''' Expression_id, to 0; the other nine columns keep whatever NewRow gave them before Rows.Add
    ''' applies the AllowDBNull checks.
    ''' </summary>
    Public Overloads Function AddSoap_expressionRow() As Soap_expressionRow
        Dim rowSoap_expressionRow As Soap_expressionRow = DirectCast(Me.NewRow(), Soap_expressionRow)
        rowSoap_expressionRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowSoap_expressionRow)
        Return rowSoap_expressionRow
    End Function

End Class

''' <summary>
''' Typed table whose five columns are all nullable Strings. It is built, cloned and given typed
''' rows the same way as Soap_expressionTable.
''' </summary>
<DebuggerStepThrough()> _
Public Class Sougo_sayou_check_viewTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Private m_Yrl_toroku_code_oyaColumn As DataColumn
    Private m_Yrl_shohin_oyaColumn As DataColumn
    Private m_Yrl_toroku_code_koColumn As DataColumn
    Private m_Yrl_shohin_koColumn As DataColumn
    Private m_Ri_prm_codeColumn As DataColumn

    ''' <summary>
    ''' InitClass adds the five columns in order, so ItemArray position 0 is Yrl_toroku_code_oya and
    ''' position 4 is Ri_prm_code.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Sougo_sayou_check_viewTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Follows the same copying rules as the other copy constructors: table.DataSet must exist,
    ''' three settings are copied only when they differ from the DataSet's, and no columns or fields
    ''' are set.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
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

    <BrowsableAttribute(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count()
        End Get
    End Property

    ''' <summary>
    ''' Indexes Rows and casts each row to Sougo_sayou_check_viewRow. The same range and cast rules
    ''' apply as for the other tables' Item.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Sougo_sayou_check_viewRow
        Get
            Return DirectCast(Me.Rows(index), Sougo_sayou_check_viewRow)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing until InitClass or InitVars has filled the field; the four accessors below
    ''' behave the same way.
    ''' </summary>
    Friend ReadOnly Property Yrl_toroku_code_oyaColumn() As DataColumn
        Get
            Return m_Yrl_toroku_code_oyaColumn
        End Get
    End Property


    Friend ReadOnly Property Yrl_shohin_oyaColumn() As DataColumn
        Get
            Return m_Yrl_shohin_oyaColumn
        End Get
    End Property


    Friend ReadOnly Property Yrl_toroku_code_koColumn() As DataColumn
        Get
            Return m_Yrl_toroku_code_koColumn
        End Get
    End Property


    Friend ReadOnly Property Yrl_shohin_koColumn() As DataColumn
        Get
            Return m_Yrl_shohin_koColumn
        End Get
    End Property


    Friend ReadOnly Property Ri_prm_codeColumn() As DataColumn
        Get
            Return m_Ri_prm_codeColumn
        End Get
    End Property


    ''' <summary>
    ''' Rows.Add rejects a row that is already in a table. Because every column allows DBNull, no
    ''' null check can stop the add.
    ''' </summary>
    Public Overloads Sub AddSougo_sayou_check_viewRow(ByVal row As Sougo_sayou_check_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Passes an empty key array. Rows.Find needs a PrimaryKey on the table and one key value for
    ''' each key column, and InitClass sets no PrimaryKey.
    ''' </summary>
    Public Overloads Function FindByPrimaryKey() As Sougo_sayou_check_viewRow
        Return DirectCast(Me.Rows.Find(New Object() {}), Sougo_sayou_check_viewRow)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The clone's fields are repointed by InitVars so they refer to the clone's own copied
    ''' columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Sougo_sayou_check_viewTable = CType(MyBase.Clone(), Sougo_sayou_check_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Sougo_sayou_check_viewTable()
    End Function

    ''' <summary>
    ''' Repoints the five fields by name. A name not found among the columns leaves its field
    ''' Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Yrl_toroku_code_oyaColumn = MyBase.Columns("Yrl_toroku_code_oya")
        m_Yrl_shohin_oyaColumn = MyBase.Columns("Yrl_shohin_oya")
        m_Yrl_toroku_code_koColumn = MyBase.Columns("Yrl_toroku_code_ko")
        m_Yrl_shohin_koColumn = MyBase.Columns("Yrl_shohin_ko")
        m_Ri_prm_codeColumn = MyBase.Columns("Ri_prm_code")
    End Sub

    ''' <summary>
    ''' Every column here allows DBNull, so a row can be added with all five values left null.
    ''' </summary>
    Friend Sub InitClass()
        m_Yrl_toroku_code_oyaColumn = New DataColumn("Yrl_toroku_code_oya", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yrl_toroku_code_oyaColumn)
        m_Yrl_toroku_code_oyaColumn.AllowDBNull = True
        m_Yrl_toroku_code_oyaColumn.Caption = "Yrl_toroku_code_oya"
        m_Yrl_shohin_oyaColumn = New DataColumn("Yrl_shohin_oya", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yrl_shohin_oyaColumn)
        m_Yrl_shohin_oyaColumn.AllowDBNull = True
        m_Yrl_shohin_oyaColumn.Caption = "Yrl_shohin_oya"
        m_Yrl_toroku_code_koColumn = New DataColumn("Yrl_toroku_code_ko", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yrl_toroku_code_koColumn)
        m_Yrl_toroku_code_koColumn.AllowDBNull = True
        m_Yrl_toroku_code_koColumn.Caption = "Yrl_toroku_code_ko"
        m_Yrl_shohin_koColumn = New DataColumn("Yrl_shohin_ko", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yrl_shohin_koColumn)
        m_Yrl_shohin_koColumn.AllowDBNull = True
        m_Yrl_shohin_koColumn.Caption = "Yrl_shohin_ko"
        m_Ri_prm_codeColumn = New DataColumn("Ri_prm_code", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Ri_prm_codeColumn)
        m_Ri_prm_codeColumn.AllowDBNull = True
        m_Ri_prm_codeColumn.Caption = "Ri_prm_code"
    End Sub

    ''' <summary>
    ''' The DirectCast holds because NewRow goes through NewRowFromBuilder below.
    ''' </summary>
    Public Function NewSougo_sayou_check_viewRow() As Sougo_sayou_check_viewRow
        Return DirectCast(Me.NewRow(), Sougo_sayou_check_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Sougo_sayou_check_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Sougo_sayou_check_viewRow)
    End Function

    ''' <summary>
    ''' These overrides only pass each event on to the base class. Removing the MyBase calls would
    ''' stop the row events from being raised.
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
    ''' Takes the row out of Rows directly, with no Deleted state left behind.
    ''' </summary>
    Public Sub RemoveSougo_sayou_check_viewRow(ByVal row As Sougo_sayou_check_viewRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' The single value 0 goes to position 0, the String column Yrl_toroku_code_oya, which stores
    ''' it converted to "0". Positions 1 to 4 keep what NewRow set.
    ''' </summary>
    Public Overloads Function AddSougo_sayou_check_viewRow() As Sougo_sayou_check_viewRow
        Dim rowSougo_sayou_check_viewRow As Sougo_sayou_check_viewRow = DirectCast(Me.NewRow(), Sougo_sayou_check_viewRow)
        rowSougo_sayou_check_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowSougo_sayou_check_viewRow)
        Return rowSougo_sayou_check_viewRow
    End Function

End Class

''' <summary>
''' Typed table with thirteen columns that follows the same construction, cloning and row-factory
''' pattern as the other two tables.
''' </summary>
<DebuggerStepThrough()> _
Public Class Special_noteTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These belong to this instance like the other tables' column fields, so its own InitClass or
    ''' InitVars call decides which columns these point to.
    ''' </summary>
    Private m_Special_note_idColumn As DataColumn
    Private m_Special_note_nameColumn As DataColumn
    Private m_SymbolColumn As DataColumn
    Private m_Reservation_show_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Back_colorColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass places Special_note_id at ItemArray position 0 and Data_state at position 12.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Special_noteTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' table.DataSet must not be Nothing. CaseSensitive, Locale and Namespace are copied only when
    ''' they differ from the DataSet's, and columns are left for InitVars or a schema copy to
    ''' supply.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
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

    <BrowsableAttribute(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count()
        End Get
    End Property

    ''' <summary>
    ''' Casts row index to Special_noteRow. Rows the table creates itself always pass the cast
    ''' because of NewRowFromBuilder.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Special_noteRow
        Get
            Return DirectCast(Me.Rows(index), Special_noteRow)
        End Get
    End Property

    Friend ReadOnly Property Special_note_idColumn() As DataColumn
        Get
            Return m_Special_note_idColumn
        End Get
    End Property


    Friend ReadOnly Property Special_note_nameColumn() As DataColumn
        Get
            Return m_Special_note_nameColumn
        End Get
    End Property


    Friend ReadOnly Property SymbolColumn() As DataColumn
        Get
            Return m_SymbolColumn
        End Get
    End Property


    Friend ReadOnly Property Reservation_show_flagColumn() As DataColumn
        Get
            Return m_Reservation_show_flagColumn
        End Get
    End Property


    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property


    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return m_Expire_dateColumn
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
    ''' Rows.Add checks the seven non-nullable columns set in InitClass, so each must hold a value
    ''' before the row is added.
    ''' </summary>
    Public Overloads Sub AddSpecial_noteRow(ByVal row As Special_noteRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Looks a row up by one Integer key. This needs a single-column PrimaryKey on the table and
    ''' returns Nothing when no row matches.
    ''' </summary>
    Public Overloads Function FindByPrimaryKey(ByVal special_note_id As Integer) As Special_noteRow
        Return DirectCast(Me.Rows.Find(New Object() {special_note_id}), Special_noteRow)
    End Function

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' InitVars runs after the schema copy so all thirteen fields refer to the clone's columns and
    ''' not to another table's.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Special_noteTable = CType(MyBase.Clone(), Special_noteTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this type lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Special_noteTable()
    End Function

    ''' <summary>
    ''' Each name is looked up in Columns. A column missing from the schema leaves its field Nothing
    ''' instead of raising an error.
    ''' </summary>
    Friend Sub InitVars()
        m_Special_note_idColumn = MyBase.Columns("Special_note_id")
        m_Special_note_nameColumn = MyBase.Columns("Special_note_name")
        m_SymbolColumn = MyBase.Columns("Symbol")
        m_Reservation_show_flagColumn = MyBase.Columns("Reservation_show_flag")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Expire_dateColumn = MyBase.Columns("Expire_date")
        m_Back_colorColumn = MyBase.Columns("Back_color")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Six of the thirteen columns allow DBNull: Special_note_name, Symbol, Reservation_show_flag,
    ''' Expire_date, Back_color and Base_id. Special_note_id, Seq, the two dates, the two user ids
    ''' and Data_state must hold values when a row is added.
    ''' </summary>
    Friend Sub InitClass()
        m_Special_note_idColumn = New DataColumn("Special_note_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_note_idColumn)
        m_Special_note_idColumn.AllowDBNull = False
        m_Special_note_idColumn.Caption = "Special_note_id"
        m_Special_note_nameColumn = New DataColumn("Special_note_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_note_nameColumn)
        m_Special_note_nameColumn.AllowDBNull = True
        m_Special_note_nameColumn.Caption = "Special_note_name"
        m_SymbolColumn = New DataColumn("Symbol", GetType(System.String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SymbolColumn)
        m_SymbolColumn.AllowDBNull = True
        m_SymbolColumn.Caption = "Symbol"
        ' A nullable Boolean, so a row can hold True, False or DBNull here.
        m_Reservation_show_flagColumn = New DataColumn("Reservation_show_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Reservation_show_flagColumn)
        m_Reservation_show_flagColumn.AllowDBNull = True
        m_Reservation_show_flagColumn.Caption = "Reservation_show_flag"
        m_SeqColumn = New DataColumn("Seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Expire_dateColumn = New DataColumn("Expire_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Expire_dateColumn)
        m_Expire_dateColumn.AllowDBNull = True
        m_Expire_dateColumn.Caption = "Expire_date"
        ' Back_color is stored as a plain Int32, not as a color type.
        m_Back_colorColumn = New DataColumn("Back_color", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Back_colorColumn)
        m_Back_colorColumn.AllowDBNull = True
        m_Back_colorColumn.Caption = "Back_color"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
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

    ''' <summary>
    ''' NewRow routes through NewRowFromBuilder, so the cast holds. The returned row is detached
    ''' until it is added.
    ''' </summary>
    Public Function NewSpecial_noteRow() As Special_noteRow
        Return DirectCast(Me.NewRow(), Special_noteRow)
    End Function

    ''' <summary>
    ''' Makes every row created by this table's NewRow a Special_noteRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Special_noteRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type to use for typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Special_noteRow)
    End Function

    ''' <summary>
    ''' These overrides forward to the base methods, which raise the table's row events. Keep the
    ''' MyBase calls so that handlers still run.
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
    ''' Removes the row from Rows outright rather than marking it Deleted.
    ''' </summary>
    Public Sub RemoveSpecial_noteRow(ByVal row As Special_noteRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' The one-element ItemArray sets only position 0, Special_note_id, to 0. The other twelve
    ''' columns keep what NewRow gave them when Rows.Add runs its null checks.
    ''' </summary>
    Public Overloads Function AddSpecial_noteRow() As Special_noteRow
        Dim rowSpecial_noteRow As Special_noteRow = DirectCast(Me.NewRow(), Special_noteRow)
        rowSpecial_noteRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowSpecial_noteRow)
        Return rowSpecial_noteRow
    End Function

End Class

End Namespace
