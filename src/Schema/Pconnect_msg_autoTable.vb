' A typed DataTable for message rows with twelve columns keyed by an integer Pconnect_msg_auto_id,
' whose rows are Pconnect_msg_autoRow. The parameterless constructor runs InitClass, which creates
' each column and stores it in a private field. Clone instead lets the base class copy the schema
' and then calls InitVars to look those fields up again by column name. NewRow is routed by the
' base class through NewRowFromBuilder, so rows this table creates are of the typed class, and the
' indexer, finder and add helpers can cast them directly. The four row event overrides only
' forward to DataTable.
Imports System.ComponentModel

Namespace Schema

''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of entering them
''' while stepping.
''' </summary>
<DebuggerStepThrough()> _
Public Class Pconnect_msg_autoTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' These column fields belong to this instance, so it reads its own references, set by its
    ''' own InitClass or InitVars.
    ''' </summary>
    Private m_Pconnect_msg_auto_idColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Mail_kbnColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds an empty table with its full column set. CreateInstance also calls this constructor,
    ''' so tables that DataTable creates internally start from the same schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Pconnect_msg_autoTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from another table. It creates no columns and calls neither
    ''' InitClass nor InitVars, so the column fields stay Nothing until InitVars runs on a table
    ''' that has the columns. table.DataSet is read without a check, so table must belong to a
    ''' DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source table differs from
        ' its own DataSet's value; otherwise this table keeps its default.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by culture name through ToString. For example, a table set to ja-JP
        ' inside a DataSet set to en-US differs, so its locale is copied.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied whatever their values.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Browsable(False) keeps Count out of property grids. It equals Rows.Count, so rows marked
    ''' Deleted but not yet accepted are still counted.
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so table(i) returns Rows(i) already cast to the typed row. An index
    ''' outside 0 to Count-1 makes Rows throw.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Pconnect_msg_autoRow
        Get
            Return CType(Me.Rows(index), Pconnect_msg_autoRow)
        End Get
    End Property

    Friend ReadOnly Property Pconnect_msg_auto_idColumn() As DataColumn
        Get
            Return m_Pconnect_msg_auto_idColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_kbnColumn() As DataColumn
        Get
            Return m_Mail_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return m_Reservation_idColumn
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
    ''' The row must come from this table's NewRow or NewPconnect_msg_autoRow, because Rows.Add
    ''' rejects a row that belongs to another table. Columns declared non-null are checked when the
    ''' row is added.
    ''' </summary>
    Public Sub AddPconnect_msg_autoRow(ByVal row As Pconnect_msg_autoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find needs the table's PrimaryKey to hold exactly one column to match the single value,
    ''' and InitClass sets no PrimaryKey. When no row has that id, Find returns Nothing and so does
    ''' this method.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal pconnect_msg_auto_id As Integer) As Pconnect_msg_autoRow
        Return CType(Me.Rows.Find(New Object() {pconnect_msg_auto_id}), Pconnect_msg_autoRow)
    End Function

    ''' <summary>
    ''' Lets For Each run over the table itself. Items come straight from Rows, so they are typed
    ''' rows returned as Object.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and copies the schema without rows.
    ''' InitVars then points the copy's fields at the columns in its own collection, so its
    ''' accessors do not hand back this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Pconnect_msg_autoTable = CType(MyBase.Clone, Pconnect_msg_autoTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a new instance, for example in Clone. Returning the typed
    ''' class here is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Pconnect_msg_autoTable()
    End Function

    ''' <summary>
    ''' Looks up every field by column name among the columns already present. A name that is not in
    ''' Columns leaves its field Nothing instead of raising an error.
    ''' </summary>
    Friend Sub InitVars()
        m_Pconnect_msg_auto_idColumn = MyBase.Columns("Pconnect_msg_auto_id")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_Mail_kbnColumn = MyBase.Columns("Mail_kbn")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Reservation_idColumn = MyBase.Columns("Reservation_id")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order in which columns are added fixes their positions in ItemArray, with
    ''' Pconnect_msg_auto_id at position 0. Each column is added before its AllowDBNull and Caption
    ''' are set, and every caption repeats the column name.
    ''' </summary>
    Friend Sub InitClass()
        m_Pconnect_msg_auto_idColumn = New DataColumn("Pconnect_msg_auto_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_msg_auto_idColumn)
        m_Pconnect_msg_auto_idColumn.AllowDBNull = False
        m_Pconnect_msg_auto_idColumn.Caption = "Pconnect_msg_auto_id"
        ' Start_date, End_date and Mail_kbn are the only columns that accept DBNull; every other
        ' column is declared non-null.
        m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = True
        m_Start_dateColumn.Caption = "Start_date"
        m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"
        m_Mail_kbnColumn = New DataColumn("Mail_kbn", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Mail_kbnColumn)
        m_Mail_kbnColumn.AllowDBNull = True
        m_Mail_kbnColumn.Caption = "Mail_kbn"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Reservation_idColumn)
        m_Reservation_idColumn.AllowDBNull = False
        m_Reservation_idColumn.Caption = "Reservation_id"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state takes the DataState enum as its type, so its cells hold enum values rather
        ' than bare integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached typed row. It joins Rows only after it is passed to
    ''' AddPconnect_msg_autoRow.
    ''' </summary>
    Public Function NewPconnect_msg_autoRow() As Pconnect_msg_autoRow
        Return CType(Me.NewRow, Pconnect_msg_autoRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for each row it builds, which is why the casts in Item,
    ''' FindByPrimaryKey and NewPconnect_msg_autoRow succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Pconnect_msg_autoRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it allocates arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Pconnect_msg_autoRow)
    End Function

    ''' <summary>
    ''' This and the next three overrides only call the base handlers, which raise the matching row
    ''' events; they add no behavior of their own.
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
    ''' Rows.Remove takes the row out at once, like Delete followed by AcceptChanges, so no deleted
    ''' row is left behind to be sent in a later update.
    ''' </summary>
    Public Sub RemovePconnect_msg_autoRow(ByVal row As Pconnect_msg_autoRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Overload with no argument. It sets only ItemArray position 0, Pconnect_msg_auto_id, to 0. An
    ''' ItemArray shorter than the column list leaves the other eleven columns as NewRow created
    ''' them, and the row is then added to Rows and returned.
    ''' </summary>
    Public Function AddPconnect_msg_autoRow() As Pconnect_msg_autoRow
        Dim rowPconnect_msg_autoRow As Pconnect_msg_autoRow = CType(Me.NewRow, Pconnect_msg_autoRow)
        rowPconnect_msg_autoRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPconnect_msg_autoRow)
        Return rowPconnect_msg_autoRow
    End Function

End Class
End Namespace
