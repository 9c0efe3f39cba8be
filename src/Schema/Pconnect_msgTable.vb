' Defines a typed ADO.NET DataTable of seventeen columns whose rows are Pconnect_msgRow objects.
' InitClass builds the columns in a fixed order and caches each one in a private field. After
' Clone, InitVars re-reads those fields by column name, so the Friend column properties point at
' the table's own columns. The base NewRow goes through NewRowFromBuilder, which is why the typed
' casts in Item, NewPconnect_msgRow and AddPconnect_msgRow succeed. New rows stay detached until
' one of the Add methods puts them into Rows.
Option Strict On
Option Explicit On

Imports FENDAZA.Common.Enums

Namespace Schema
'''<summary>
'''Represents the strongly named DataTable class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Pconnect_msgTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Cached column references, one per column, returned by the Friend properties below. InitClass
    ''' sets them when the table builds its own schema, and InitVars sets them after a clone; until
    ''' one of those runs they are Nothing.
    ''' </summary>
    Private m_Pconnect_msg_idColumn As Global.System.Data.DataColumn

    Private m_Start_dateColumn As Global.System.Data.DataColumn

    Private m_End_dateColumn As Global.System.Data.DataColumn

    Private m_TitleColumn As Global.System.Data.DataColumn

    Private m_Title2Column As Global.System.Data.DataColumn

    Private m_Title3Column As Global.System.Data.DataColumn

    Private m_MessageColumn As Global.System.Data.DataColumn

    Private m_Link_textColumn As Global.System.Data.DataColumn

    Private m_Link_addressColumn As Global.System.Data.DataColumn

    Private m_Individual_flagColumn As Global.System.Data.DataColumn

    Private m_Disp_flagColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Unlike the other fields, this column holds values of the imported DataState enum rather than
    ''' a primitive type.
    ''' </summary>
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Names the table and builds all columns at once. CreateInstance relies on this constructor,
    ''' so the instance it hands back already has the full schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Pconnect_msgTable")

        Me.InitClass()

    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but creates no columns, so every cached
    ''' column field stays Nothing until columns are added and InitVars is called. The source table
    ''' must belong to a DataSet, because that DataSet's settings are read for comparison.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)

        ' CaseSensitive, Locale and Namespace are copied only when the source table overrides its
        ' DataSet's value; otherwise they are left unset, so they can follow whatever DataSet this
        ' table later joins.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Locales are compared by their culture names, so two separate CultureInfo objects for the
        ' same culture count as equal and nothing is copied.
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
    ''' Hidden from designer property browsers. Returns Rows.Count, which includes rows marked
    ''' deleted but not yet accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Returns the row at a zero-based position, cast to the typed row. An index outside 0 to Count
    ''' - 1 throws from the row collection.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Pconnect_msgRow
        Get
            Return CType(Me.Rows(index), Pconnect_msgRow)
        End Get
    End Property

    ''' <summary>
    ''' The column accessors are Friend, so only code in this assembly can reach the columns by
    ''' reference instead of by name.
    ''' </summary>
    Friend ReadOnly Property Pconnect_msg_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pconnect_msg_idColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
        Get
            Return m_TitleColumn
        End Get
    End Property

    Friend ReadOnly Property Title2Column() As Global.System.Data.DataColumn
        Get
            Return m_Title2Column
        End Get
    End Property

    Friend ReadOnly Property Title3Column() As Global.System.Data.DataColumn
        Get
            Return m_Title3Column
        End Get
    End Property

    Friend ReadOnly Property MessageColumn() As Global.System.Data.DataColumn
        Get
            Return m_MessageColumn
        End Get
    End Property

    Friend ReadOnly Property Link_textColumn() As Global.System.Data.DataColumn
        Get
            Return m_Link_textColumn
        End Get
    End Property

    Friend ReadOnly Property Link_addressColumn() As Global.System.Data.DataColumn
        Get
            Return m_Link_addressColumn
        End Get
    End Property

    Friend ReadOnly Property Individual_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Individual_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Disp_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Disp_flagColumn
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
    ''' Attaches a row that is typically created by NewPconnect_msgRow. Adding a row that already
    ''' belongs to a table throws, and column constraints are checked when the row joins Rows.
    ''' </summary>
    Public Sub AddPconnect_msgRow(ByVal row As Pconnect_msgRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Wraps the id in a one-element key array for Rows.Find. Find needs the table's PrimaryKey to
    ''' be set, and InitClass sets none, so a key must be assigned first or Find throws
    ''' MissingPrimaryKeyException. With a key on Pconnect_msg_id, FindByPrimaryKey(5) returns that
    ''' row, or Nothing if no row has id 5.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal pconnect_msg_id As Integer) As Pconnect_msgRow
        Return CType(Me.Rows.Find(New Object() {pconnect_msg_id}), Pconnect_msgRow)
    End Function

    ''' <summary>
    ''' Makes For Each over the table walk its Rows. Each item comes back typed as Object and must
    ''' be cast to Pconnect_msgRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone copies the schema but no rows, building the copy through CreateInstance.
    ''' InitVars then re-binds the copy's cached fields to its own columns by name, so its typed
    ''' column properties never point back at this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Pconnect_msgTable = CType(MyBase.Clone, Pconnect_msgTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base Clone and Copy so that copies come out as this typed table rather than a
    ''' plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Pconnect_msgTable()
    End Function

    ''' <summary>
    ''' Looks each column up by its exact name. If a name is absent from Columns, the indexer
    ''' returns Nothing and that field becomes Nothing rather than throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Pconnect_msg_idColumn = MyBase.Columns("Pconnect_msg_id")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_TitleColumn = MyBase.Columns("Title")
        m_Title2Column = MyBase.Columns("Title2")
        m_Title3Column = MyBase.Columns("Title3")
        m_MessageColumn = MyBase.Columns("Message")
        m_Link_textColumn = MyBase.Columns("Link_text")
        m_Link_addressColumn = MyBase.Columns("Link_address")
        m_Individual_flagColumn = MyBase.Columns("Individual_flag")
        m_Disp_flagColumn = MyBase.Columns("Disp_flag")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order matters: ItemArray positions follow it, so position 0 is Pconnect_msg_id, which
    ''' AddPconnect_msgRow relies on. Each column is created, added, and then configured.
    ''' MappingType.Element makes each column serialize as a child XML element.
    ''' </summary>
    Friend Sub InitClass()
        m_Pconnect_msg_idColumn = New Global.System.Data.DataColumn("Pconnect_msg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_msg_idColumn)
        ' The id column rejects DBNull, but nothing here marks it unique or makes it the primary
        ' key.
        m_Pconnect_msg_idColumn.AllowDBNull = False
        m_Pconnect_msg_idColumn.Caption = "Pconnect_msg_id"

        ' The start and end dates are optional, and nothing here requires End_date to follow
        ' Start_date.
        m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = True
        m_Start_dateColumn.Caption = "Start_date"

        m_End_dateColumn = New Global.System.Data.DataColumn("End_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"

        ' The three title columns, Message and both link columns are optional strings with no
        ' MaxLength limit set.
        m_TitleColumn = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_TitleColumn)
        m_TitleColumn.AllowDBNull = True
        m_TitleColumn.Caption = "Title"

        m_Title2Column = New Global.System.Data.DataColumn("Title2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Title2Column)
        m_Title2Column.AllowDBNull = True
        m_Title2Column.Caption = "Title2"

        m_Title3Column = New Global.System.Data.DataColumn("Title3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Title3Column)
        m_Title3Column.AllowDBNull = True
        m_Title3Column.Caption = "Title3"

        m_MessageColumn = New Global.System.Data.DataColumn("Message", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_MessageColumn)
        m_MessageColumn.AllowDBNull = True
        m_MessageColumn.Caption = "Message"

        m_Link_textColumn = New Global.System.Data.DataColumn("Link_text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Link_textColumn)
        m_Link_textColumn.AllowDBNull = True
        m_Link_textColumn.Caption = "Link_text"

        m_Link_addressColumn = New Global.System.Data.DataColumn("Link_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Link_addressColumn)
        m_Link_addressColumn.AllowDBNull = True
        m_Link_addressColumn.Caption = "Link_address"

        ' Both flags are nullable integers, so a row can hold a null flag as well as any integer
        ' value.
        m_Individual_flagColumn = New Global.System.Data.DataColumn("Individual_flag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Individual_flagColumn)
        m_Individual_flagColumn.AllowDBNull = True
        m_Individual_flagColumn.Caption = "Individual_flag"

        m_Disp_flagColumn = New Global.System.Data.DataColumn("Disp_flag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Disp_flagColumn)
        m_Disp_flagColumn.AllowDBNull = True
        m_Disp_flagColumn.Caption = "Disp_flag"

        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        ' Base_id is required in this table, whereas the matching column in Pconnect_subTable
        ' accepts DBNull.
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"

        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        ' The creation and update columns all reject DBNull, so a row needs all four values set
        ' before it can be added.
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

        ' Typed as the DataState enum, so the column holds enum values rather than raw integers.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with this table's schema. It does not appear in Rows until it is
    ''' passed to AddPconnect_msgRow.
    ''' </summary>
    Public Function NewPconnect_msgRow() As Pconnect_msgRow
        Return CType(Me.NewRow, Pconnect_msgRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, so every row the table creates is a Pconnect_msgRow, which the
    ''' casts elsewhere in the class depend on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Pconnect_msgRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Pconnect_msgRow)
    End Function

    ''' <summary>
    ''' These four overrides only call the base, which raises the RowChanged, RowChanging,
    ''' RowDeleted and RowDeleting events. They add no behaviour of their own.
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
    ''' Removes the row from Rows outright, leaving it detached, rather than marking it Deleted the
    ''' way DataRow.Delete does.
    ''' </summary>
    Public Sub RemovePconnect_msgRow(ByVal row As Pconnect_msgRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates a row, fills only its first column, adds it, and returns it so the caller can set
    ''' the rest.
    ''' </summary>
    Public Function AddPconnect_msgRow() As Pconnect_msgRow
        Dim rowPconnect_msgRow As Pconnect_msgRow = CType(Me.NewRow, Pconnect_msgRow)
        ' A one-element ItemArray sets only position 0, Pconnect_msg_id, to 0. The remaining
        ' columns keep their defaults, which are DBNull because no DefaultValue is set.
        rowPconnect_msgRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPconnect_msgRow)
        Return rowPconnect_msgRow
    End Function
End Class

End Namespace
