' Defines two typed ADO.NET tables, NenreikubunTable and Online_reservation_mail_logTable, built
' on DataTable. Each one declares its columns once in InitClass, keeps a field for each column,
' and exposes those fields through Friend accessors. It hands out rows of its own row type by
' overriding NewRowFromBuilder. Clone and CreateInstance work with InitVars so that a copied table
' re-binds its column fields by name. Both tables end with the same audit columns: Base_id,
' creation and update date and user, and Data_state.
Namespace Schema
''' <summary>
''' A DataTable whose rows are NenreikubunRow. It can also be enumerated directly, so For Each over
''' the table walks its Rows collection.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class NenreikubunTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable
    ''' <summary>
    ''' The cached column objects. InitClass sets them when the table is built, and InitVars sets
    ''' them again on clones. They stay Nothing on an instance made by the copy constructor, because
    ''' that constructor adds no columns.
    ''' </summary>
    Private m_Nenrei_kubun_codeColumn As Global.System.Data.DataColumn
    Private m_Nenrei_kubun_meiColumn As Global.System.Data.DataColumn
    Private m_Nenrei_kubun_nenrei_kansan_saishoColumn As Global.System.Data.DataColumn
    Private m_Nenrei_kubun_nenrei_kansan_saidaiColumn As Global.System.Data.DataColumn
    Private m_Nenrei_kubun_nissu_kansan_saishoColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' The column name here is spelled "kansa_saidai", not "kansan". InitClass and InitVars must
    ''' use this exact spelling, because InitVars finds the column by name and gets Nothing on any
    ''' mismatch.
    ''' </summary>
    Private m_Nenrei_kubun_nissu_kansa_saidaiColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' From here on are the audit columns. They use the same names and types as the audit columns
    ''' of Online_reservation_mail_logTable.
    ''' </summary>
    Private m_Base_idColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Builds an empty table under the fixed name "NenreikubunTable", and creates its full column
    ''' set through InitClass.
    ''' </summary>
    Friend Sub New()
        MyBase.New("NenreikubunTable")
        Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies only table-level settings from an existing table. It does not copy columns or rows,
    ''' and it does not call InitClass. The table passed in must belong to a DataSet, because each
    ''' setting is compared with table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' Case sensitivity is copied only when it differs from the DataSet's setting, so a table
        ' that simply follows its DataSet keeps following it.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their string names. For example, "ja-JP" against "ja-JP" copies
        ' nothing, while "en-US" against "ja-JP" copies the table's locale.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied every time, whatever the
        ' DataSet holds.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub
    ''' <summary>
    ''' Browsable(False) hides this from designer property grids. The value is just Rows.Count.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property
    ''' <summary>
    ''' The default property, so table(i) returns a typed row. An index outside 0 to Count - 1
    ''' throws from the Rows indexer. The cast works because NewRowFromBuilder creates every row as
    ''' a NenreikubunRow.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As NenreikubunRow
        Get
            Return CType(Me.Rows(index), NenreikubunRow)
        End Get
    End Property
    ''' <summary>
    ''' The Friend accessors below let the row class and other code in the assembly reach the cached
    ''' columns without looking them up by name. Each one returns Nothing until InitClass or
    ''' InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Nenrei_kubun_codeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_codeColumn
        End Get
    End Property
    Friend ReadOnly Property Nenrei_kubun_meiColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_meiColumn
        End Get
    End Property
    Friend ReadOnly Property Nenrei_kubun_nenrei_kansan_saishoColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn
        End Get
    End Property
    Friend ReadOnly Property Nenrei_kubun_nenrei_kansan_saidaiColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn
        End Get
    End Property
    Friend ReadOnly Property Nenrei_kubun_nissu_kansan_saishoColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_nissu_kansan_saishoColumn
        End Get
    End Property
    Friend ReadOnly Property Nenrei_kubun_nissu_kansa_saidaiColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn
        End Get
    End Property
    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property
    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property
    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property
    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property
    ''' <summary>
    ''' Attaches a row made by NewNenreikubunRow. A row that belongs to another table, or one
    ''' already added, makes Rows.Add throw.
    ''' </summary>
    Public Sub AddNenreikubunRow(ByVal row As NenreikubunRow)
        Me.Rows.Add(row)
    End Sub
    Public Function FindByPrimaryKey() As NenreikubunRow
        Return CType(Me.Rows.Find(New Object() {}), NenreikubunRow)
    End Function
    ''' <summary>
    ''' Implements IEnumerable by handing back the Rows enumerator, so each item comes out as an
    ''' Object to cast to NenreikubunRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function
    ''' <summary>
    ''' The base Clone makes the new table through CreateInstance and copies the schema into it.
    ''' InitVars then points this clone's column fields at the columns it actually holds, so the
    ''' typed accessors do not refer to columns of another table.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As NenreikubunTable = CType(MyBase.Clone, NenreikubunTable)
        cln.InitVars()
        Return cln
    End Function
    ''' <summary>
    ''' Called by the base Clone and Copy, so that they produce a NenreikubunTable and not a plain
    ''' DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New NenreikubunTable
    End Function
    ''' <summary>
    ''' Re-reads each column field from Columns by its name. A name that is missing leaves that
    ''' field Nothing instead of throwing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Nenrei_kubun_codeColumn = MyBase.Columns("Nenrei_kubun_code")
        Me.m_Nenrei_kubun_meiColumn = MyBase.Columns("Nenrei_kubun_mei")
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn = MyBase.Columns("Nenrei_kubun_nenrei_kansan_saisho")
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn = MyBase.Columns("Nenrei_kubun_nenrei_kansan_saidai")
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn = MyBase.Columns("Nenrei_kubun_nissu_kansan_saisho")
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn = MyBase.Columns("Nenrei_kubun_nissu_kansa_saidai")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ''' <summary>
    ''' Builds the schema. The order of the Add calls sets each column's ordinal, and ItemArray
    ''' writes values by that ordinal. Nenrei_kubun_code and the five audit columns from Create_date
    ''' to Data_state reject DBNull; every other column accepts it.
    ''' </summary>
    Friend Sub InitClass()
        ' The code column is a String that may not be null. Each new row needs a value here before
        ' Rows.Add accepts it.
        Me.m_Nenrei_kubun_codeColumn = New Global.System.Data.DataColumn("Nenrei_kubun_code", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_codeColumn)
        Me.m_Nenrei_kubun_codeColumn.AllowDBNull = False
        Me.m_Nenrei_kubun_codeColumn.Caption = "Nenrei_kubun_code"
        Me.m_Nenrei_kubun_meiColumn = New Global.System.Data.DataColumn("Nenrei_kubun_mei", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_meiColumn)
        Me.m_Nenrei_kubun_meiColumn.AllowDBNull = True
        Me.m_Nenrei_kubun_meiColumn.Caption = "Nenrei_kubun_mei"
        ' Both the nenrei and nissu saisho/saidai columns are typed String. Sorting or filtering
        ' on them therefore compares text, so "10" sorts before "9".
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn = New Global.System.Data.DataColumn("Nenrei_kubun_nenrei_kansan_saisho", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn)
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn.AllowDBNull = True
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn.Caption = "Nenrei_kubun_nenrei_kansan_saisho"
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn = New Global.System.Data.DataColumn("Nenrei_kubun_nenrei_kansan_saidai", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn)
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn.AllowDBNull = True
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn.Caption = "Nenrei_kubun_nenrei_kansan_saidai"
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn = New Global.System.Data.DataColumn("Nenrei_kubun_nissu_kansan_saisho", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_nissu_kansan_saishoColumn)
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn.AllowDBNull = True
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn.Caption = "Nenrei_kubun_nissu_kansan_saisho"
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn = New Global.System.Data.DataColumn("Nenrei_kubun_nissu_kansa_saidai", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn)
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn.AllowDBNull = True
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn.Caption = "Nenrei_kubun_nissu_kansa_saidai"
        ' Base_id is a nullable Int32 here, while the create and update user ids that follow are
        ' required.
        Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = True
        Me.m_Base_idColumn.Caption = "Base_id"
        ' These audit dates and user ids may not be null. A row cannot be added until each of them
        ' is filled in.
        Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state holds the shared DataState enum type, not an Integer. Values stored here
        ' should be of that enum.
        Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub
    ''' <summary>
    ''' Returns a detached row carrying this table's schema. It joins Rows only when
    ''' AddNenreikubunRow(row) is called.
    ''' </summary>
    Public Function NewNenreikubunRow() As NenreikubunRow
        Return CType(Me.NewRow, NenreikubunRow)
    End Function
    ''' <summary>
    ''' This override is why NewRow, and with it every row the table creates, is a NenreikubunRow.
    ''' The casts in Item and NewNenreikubunRow depend on it.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New NenreikubunRow(builder)
    End Function
    ''' <summary>
    ''' Tells the base class which row type this table uses.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(NenreikubunRow)
    End Function
    ''' <summary>
    ''' These four overrides only call the base class, and the base class raises the matching
    ''' RowChanged, RowChanging, RowDeleted and RowDeleting events. Removing a base call would stop
    ''' that event from firing.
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
    ''' Rows.Remove drops the row outright, in the same way as Delete followed by AcceptChanges. No
    ''' Deleted state is left for a later update to act on.
    ''' </summary>
    Public Sub RemoveNenreikubunRow(ByVal row As NenreikubunRow)
        Me.Rows.Remove(row)
    End Sub
    Public Function AddNenreikubunRow() As NenreikubunRow
        Dim rowNenreikubunRow As NenreikubunRow = CType(Me.NewRow, NenreikubunRow)
        ' Setting ItemArray to a one-value array writes only the column at ordinal 0 and leaves
        ' every other column as it was.
        rowNenreikubunRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowNenreikubunRow)
        Return rowNenreikubunRow
    End Function
End Class
''' <summary>
''' A DataTable whose rows are Online_reservation_mail_logRow. It follows the same pattern as
''' NenreikubunTable: columns from InitClass, re-binding in InitVars, and direct enumeration over
''' Rows.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Online_reservation_mail_logTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable
    ''' <summary>
    ''' The column fields. InitClass fills them, InitVars re-fills them on clones, and they stay
    ''' Nothing after the copy constructor.
    ''' </summary>
    Private m_Online_reservation_mail_log_idColumn As Global.System.Data.DataColumn
    Private m_Online_reservation_kbnColumn As Global.System.Data.DataColumn
    Private m_Send_dateColumn As Global.System.Data.DataColumn
    Private m_Reservation_idColumn As Global.System.Data.DataColumn
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    Private m_Reservation_dateColumn As Global.System.Data.DataColumn
    Private m_Reservation_start_dateColumn As Global.System.Data.DataColumn
    Private m_Announce_mail_log_idColumn As Global.System.Data.DataColumn
    Private m_Announce_timeColumn As Global.System.Data.DataColumn
    Private m_Send_bodyColumn As Global.System.Data.DataColumn
    Private m_Send_stateColumn As Global.System.Data.DataColumn
    Private m_Base_idColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn
    ''' <summary>
    ''' Builds an empty table named "Online_reservation_mail_logTable" and creates all its columns
    ''' through InitClass.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Online_reservation_mail_logTable")
        Me.InitClass()
    End Sub
    ''' <summary>
    ''' Copies only table-level settings, exactly as NenreikubunTable's copy constructor does. The
    ''' table passed in must belong to a DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared through their string names, and the locale is copied only when the
        ' names differ.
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
    ''' <summary>
    ''' Hidden from designers; returns the number of rows in Rows.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property
    ''' <summary>
    ''' The default indexer casts the row at the given position. It throws when the index is outside
    ''' the rows.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Online_reservation_mail_logRow
        Get
            Return CType(Me.Rows(index), Online_reservation_mail_logRow)
        End Get
    End Property
    ''' <summary>
    ''' The Friend accessors give typed access to each cached column. Each returns Nothing before
    ''' InitClass or InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Online_reservation_mail_log_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Online_reservation_mail_log_idColumn
        End Get
    End Property
    Friend ReadOnly Property Online_reservation_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Online_reservation_kbnColumn
        End Get
    End Property
    Friend ReadOnly Property Send_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Send_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Reservation_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Reservation_idColumn
        End Get
    End Property
    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property
    Friend ReadOnly Property Reservation_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Reservation_start_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Reservation_start_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Announce_mail_log_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Announce_mail_log_idColumn
        End Get
    End Property
    Friend ReadOnly Property Announce_timeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Announce_timeColumn
        End Get
    End Property
    Friend ReadOnly Property Send_bodyColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Send_bodyColumn
        End Get
    End Property
    Friend ReadOnly Property Send_stateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Send_stateColumn
        End Get
    End Property
    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property
    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property
    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property
    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property
    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property
    ''' <summary>
    ''' Adds a row created by NewOnline_reservation_mail_logRow. Rows.Add rejects a row that already
    ''' belongs to a table.
    ''' </summary>
    Public Sub AddOnline_reservation_mail_logRow(ByVal row As Online_reservation_mail_logRow)
        Me.Rows.Add(row)
    End Sub
    ''' <summary>
    ''' Looks up a row through Rows.Find, using the id as a one-part key. Rows.Find needs the
    ''' table's PrimaryKey to be set, and returns Nothing when no row has that id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal online_reservation_mail_log_id As Integer) As Online_reservation_mail_logRow
        Return CType(Me.Rows.Find(New Object() {online_reservation_mail_log_id}), Online_reservation_mail_logRow)
    End Function
    ''' <summary>
    ''' Lets For Each run over the table itself, giving each row as an Object.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function
    ''' <summary>
    ''' After the base Clone, InitVars re-binds the column fields to the clone's own columns by
    ''' name.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Online_reservation_mail_logTable = CType(MyBase.Clone, Online_reservation_mail_logTable)
        cln.InitVars()
        Return cln
    End Function
    ''' <summary>
    ''' Used by the base Clone and Copy to create a table of this type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Online_reservation_mail_logTable
    End Function
    ''' <summary>
    ''' Fetches each column by name. Any name that does not match leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Online_reservation_mail_log_idColumn = MyBase.Columns("Online_reservation_mail_log_id")
        Me.m_Online_reservation_kbnColumn = MyBase.Columns("Online_reservation_kbn")
        Me.m_Send_dateColumn = MyBase.Columns("Send_date")
        Me.m_Reservation_idColumn = MyBase.Columns("Reservation_id")
        Me.m_Patient_idColumn = MyBase.Columns("Patient_id")
        Me.m_Reservation_dateColumn = MyBase.Columns("Reservation_date")
        Me.m_Reservation_start_dateColumn = MyBase.Columns("Reservation_start_date")
        Me.m_Announce_mail_log_idColumn = MyBase.Columns("Announce_mail_log_id")
        Me.m_Announce_timeColumn = MyBase.Columns("Announce_time")
        Me.m_Send_bodyColumn = MyBase.Columns("Send_body")
        Me.m_Send_stateColumn = MyBase.Columns("Send_state")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    ''' <summary>
    ''' Adds the columns in ordinal order. The id, Online_reservation_kbn, Send_date and the audit
    ''' columns from Create_date on reject DBNull. The reservation, patient, announce, body and
    ''' send-state columns accept it.
    ''' </summary>
    Friend Sub InitClass()
        ' The Int32 id is required. It is the value FindByPrimaryKey matches against.
        Me.m_Online_reservation_mail_log_idColumn = New Global.System.Data.DataColumn("Online_reservation_mail_log_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Online_reservation_mail_log_idColumn)
        Me.m_Online_reservation_mail_log_idColumn.AllowDBNull = False
        Me.m_Online_reservation_mail_log_idColumn.Caption = "Online_reservation_mail_log_id"
        ' Stores the shared OnlineReservationKbn enum type, and a value is required.
        Me.m_Online_reservation_kbnColumn = New Global.System.Data.DataColumn("Online_reservation_kbn", GetType(FENDAZA.Common.Enums.OnlineReservationKbn), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Online_reservation_kbnColumn)
        Me.m_Online_reservation_kbnColumn.AllowDBNull = False
        Me.m_Online_reservation_kbnColumn.Caption = "Online_reservation_kbn"
        Me.m_Send_dateColumn = New Global.System.Data.DataColumn("Send_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Send_dateColumn)
        Me.m_Send_dateColumn.AllowDBNull = False
        Me.m_Send_dateColumn.Caption = "Send_date"
        ' Reservation_id, Patient_id and both reservation dates may be DBNull, so a log row can
        ' exist without any of them.
        Me.m_Reservation_idColumn = New Global.System.Data.DataColumn("Reservation_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Reservation_idColumn)
        Me.m_Reservation_idColumn.AllowDBNull = True
        Me.m_Reservation_idColumn.Caption = "Reservation_id"
        Me.m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Patient_idColumn.AllowDBNull = True
        Me.m_Patient_idColumn.Caption = "Patient_id"
        Me.m_Reservation_dateColumn = New Global.System.Data.DataColumn("Reservation_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Reservation_dateColumn)
        Me.m_Reservation_dateColumn.AllowDBNull = True
        Me.m_Reservation_dateColumn.Caption = "Reservation_date"
        Me.m_Reservation_start_dateColumn = New Global.System.Data.DataColumn("Reservation_start_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Reservation_start_dateColumn)
        Me.m_Reservation_start_dateColumn.AllowDBNull = True
        Me.m_Reservation_start_dateColumn.Caption = "Reservation_start_date"
        Me.m_Announce_mail_log_idColumn = New Global.System.Data.DataColumn("Announce_mail_log_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Announce_mail_log_idColumn)
        Me.m_Announce_mail_log_idColumn.AllowDBNull = True
        Me.m_Announce_mail_log_idColumn.Caption = "Announce_mail_log_id"
        ' Announce_time is a nullable Int32, not a DateTime, unlike the date columns around it.
        Me.m_Announce_timeColumn = New Global.System.Data.DataColumn("Announce_time", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Announce_timeColumn)
        Me.m_Announce_timeColumn.AllowDBNull = True
        Me.m_Announce_timeColumn.Caption = "Announce_time"
        ' The message body is a nullable String with no length limit set here.
        Me.m_Send_bodyColumn = New Global.System.Data.DataColumn("Send_body", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Send_bodyColumn)
        Me.m_Send_bodyColumn.AllowDBNull = True
        Me.m_Send_bodyColumn.Caption = "Send_body"
        ' Send_state uses the SendState enum and, unlike Data_state, accepts DBNull.
        Me.m_Send_stateColumn = New Global.System.Data.DataColumn("Send_state", GetType(FENDAZA.Common.Enums.SendState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Send_stateColumn)
        Me.m_Send_stateColumn.AllowDBNull = True
        Me.m_Send_stateColumn.Caption = "Send_state"
        ' Base_id may be null. The creation and update columns after it may not.
        Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = True
        Me.m_Base_idColumn.Caption = "Base_id"
        Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = False
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = False
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = False
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = False
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state holds the DataState enum type, and a value is required.
        Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = False
        Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub
    ''' <summary>
    ''' Returns a new detached typed row. It stays outside Rows until it is added.
    ''' </summary>
    Public Function NewOnline_reservation_mail_logRow() As Online_reservation_mail_logRow
        Return CType(Me.NewRow, Online_reservation_mail_logRow)
    End Function
    ''' <summary>
    ''' Makes every row this table creates an Online_reservation_mail_logRow, which the casts in
    ''' Item and NewOnline_reservation_mail_logRow rely on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Online_reservation_mail_logRow(builder)
    End Function
    ''' <summary>
    ''' Reports the row type to the base class.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Online_reservation_mail_logRow)
    End Function
    ''' <summary>
    ''' The four row-event overrides only hand off to the base class, and the base class raises the
    ''' events. Keep the MyBase calls if code is added here.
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
    ''' Removes the row completely, without leaving it in the Deleted state.
    ''' </summary>
    Public Sub RemoveOnline_reservation_mail_logRow(ByVal row As Online_reservation_mail_logRow)
        Me.Rows.Remove(row)
    End Sub
    Public Function AddOnline_reservation_mail_logRow() As Online_reservation_mail_logRow
        Dim rowOnline_reservation_mail_logRow As Online_reservation_mail_logRow = CType(Me.NewRow, Online_reservation_mail_logRow)
        ' The one-value ItemArray writes only ordinal 0, the Online_reservation_mail_log_id
        ' column, and leaves the rest as they were.
        rowOnline_reservation_mail_logRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowOnline_reservation_mail_logRow)
        Return rowOnline_reservation_mail_logRow
    End Function
End Class
End Namespace
