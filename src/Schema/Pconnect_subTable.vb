' Defines a typed ADO.NET DataTable of seventeen columns whose rows are Pconnect_subRow objects:
' ids, a location name and coordinates, contact strings, and audit columns. InitClass creates the
' schema and stores each column in a private field. InitVars re-binds those fields by name after
' Clone, so the column properties never point at another table's columns. Rows come from NewRow
' through NewRowFromBuilder as the typed class, and are attached to Rows only by the Add methods.
Option Strict On
Option Explicit On

Imports FENDAZA.Common.Enums

Namespace Schema
'''<summary>
'''Represents the strongly named DataTable class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Pconnect_subTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Each field holds one column object, set when InitClass builds the schema or when InitVars
    ''' re-binds it by name after cloning. A field is Nothing before either has run.
    ''' </summary>
    Private m_Pconnect_sub_idColumn As Global.System.Data.DataColumn

    Private m_Pconnect_idColumn As Global.System.Data.DataColumn

    Private m_Location_idColumn As Global.System.Data.DataColumn

    Private m_Location_nameColumn As Global.System.Data.DataColumn

    Private m_LatitudeColumn As Global.System.Data.DataColumn

    Private m_LongitudeColumn As Global.System.Data.DataColumn

    Private m_Mail_addressColumn As Global.System.Data.DataColumn

    Private m_ZipcodeColumn As Global.System.Data.DataColumn

    Private m_Address1Column As Global.System.Data.DataColumn

    Private m_Address2Column As Global.System.Data.DataColumn

    Private m_PhoneColumn As Global.System.Data.DataColumn

    Private m_Base_idColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Holds the column whose values are the imported DataState enum.
    ''' </summary>
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Names the table and creates its columns immediately, so the instance CreateInstance returns
    ''' has the complete schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Pconnect_subTable")

        Me.InitClass()

    End Sub

    ''' <summary>
    ''' Copies settings, not columns, from a source table, so the column fields remain Nothing until
    ''' columns exist and InitVars runs. The source table's DataSet is read, so that table must
    ''' belong to one.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)

        ' A setting is copied only where the source table differs from its DataSet. Matching
        ' settings are left unset, so they can follow the DataSet this table joins.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Compared through the culture names, so equal cultures held in separate CultureInfo
        ' instances are treated as the same.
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
    ''' Kept out of designer property browsers. It counts every entry in Rows, including rows marked
    ''' deleted but not yet accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Zero-based access to Rows, cast to the typed row. An index of Count or higher throws from
    ''' the row collection.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Pconnect_subRow
        Get
            Return CType(Me.Rows(index), Pconnect_subRow)
        End Get
    End Property

    ''' <summary>
    ''' Friend accessors let code in this assembly work with column objects directly instead of by
    ''' name.
    ''' </summary>
    Friend ReadOnly Property Pconnect_sub_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pconnect_sub_idColumn
        End Get
    End Property

    Friend ReadOnly Property Pconnect_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pconnect_idColumn
        End Get
    End Property

    Friend ReadOnly Property Location_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Location_idColumn
        End Get
    End Property

    Friend ReadOnly Property Location_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Location_nameColumn
        End Get
    End Property

    Friend ReadOnly Property LatitudeColumn() As Global.System.Data.DataColumn
        Get
            Return m_LatitudeColumn
        End Get
    End Property

    Friend ReadOnly Property LongitudeColumn() As Global.System.Data.DataColumn
        Get
            Return m_LongitudeColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_addressColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_addressColumn
        End Get
    End Property

    Friend ReadOnly Property ZipcodeColumn() As Global.System.Data.DataColumn
        Get
            Return m_ZipcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column() As Global.System.Data.DataColumn
        Get
            Return m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column() As Global.System.Data.DataColumn
        Get
            Return m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
        Get
            Return m_PhoneColumn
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
    ''' Attaches a detached typed row. A row that already belongs to a table is rejected, and column
    ''' constraints are checked as the row is added.
    ''' </summary>
    Public Sub AddPconnect_subRow(ByVal row As Pconnect_subRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Passes the id to Rows.Find as a single-value key. Find requires a PrimaryKey on the table,
    ''' which InitClass never sets, so without one it throws MissingPrimaryKeyException. With a key
    ''' on Pconnect_sub_id, FindByPrimaryKey(12) returns that row, or Nothing when no row has id 12.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal pconnect_sub_id As Integer) As Pconnect_subRow
        Return CType(Me.Rows.Find(New Object() {pconnect_sub_id}), Pconnect_subRow)
    End Function

    ''' <summary>
    ''' Lets For Each run over the table's Rows. Items are typed as Object and need a cast to
    ''' Pconnect_subRow.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' The base Clone produces a rowless copy through CreateInstance. InitVars then points the
    ''' copy's fields at the copy's own columns rather than at this table's.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Pconnect_subTable = CType(MyBase.Clone, Pconnect_subTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base Clone and Copy so that copies are Pconnect_subTable instances.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Pconnect_subTable()
    End Function

    ''' <summary>
    ''' Looks each field up by its exact column name. A missing name makes that field Nothing, with
    ''' no exception.
    ''' </summary>
    Friend Sub InitVars()
        m_Pconnect_sub_idColumn = MyBase.Columns("Pconnect_sub_id")
        m_Pconnect_idColumn = MyBase.Columns("Pconnect_id")
        m_Location_idColumn = MyBase.Columns("Location_id")
        m_Location_nameColumn = MyBase.Columns("Location_name")
        m_LatitudeColumn = MyBase.Columns("Latitude")
        m_LongitudeColumn = MyBase.Columns("Longitude")
        m_Mail_addressColumn = MyBase.Columns("Mail_address")
        m_ZipcodeColumn = MyBase.Columns("Zipcode")
        m_Address1Column = MyBase.Columns("Address1")
        m_Address2Column = MyBase.Columns("Address2")
        m_PhoneColumn = MyBase.Columns("Phone")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in this order, and that order sets the ItemArray positions, so
    ''' Pconnect_sub_id sits at position 0. Each column maps to an XML element when serialized.
    ''' </summary>
    Friend Sub InitClass()
        m_Pconnect_sub_idColumn = New Global.System.Data.DataColumn("Pconnect_sub_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_sub_idColumn)
        ' Non-null but neither unique nor a primary key, so duplicate ids are not prevented here.
        m_Pconnect_sub_idColumn.AllowDBNull = False
        m_Pconnect_sub_idColumn.Caption = "Pconnect_sub_id"

        ' Pconnect_id and Location_id are plain nullable integers; no DataRelation or foreign-key
        ' constraint is declared on them here.
        m_Pconnect_idColumn = New Global.System.Data.DataColumn("Pconnect_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_idColumn)
        m_Pconnect_idColumn.AllowDBNull = True
        m_Pconnect_idColumn.Caption = "Pconnect_id"

        m_Location_idColumn = New Global.System.Data.DataColumn("Location_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Location_idColumn)
        m_Location_idColumn.AllowDBNull = True
        m_Location_idColumn.Caption = "Location_id"

        m_Location_nameColumn = New Global.System.Data.DataColumn("Location_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Location_nameColumn)
        m_Location_nameColumn.AllowDBNull = True
        m_Location_nameColumn.Caption = "Location_name"

        ' Latitude and Longitude use Decimal, so a value such as 35.681236 is stored exactly
        ' rather than approximated as a binary double.
        m_LatitudeColumn = New Global.System.Data.DataColumn("Latitude", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_LatitudeColumn)
        m_LatitudeColumn.AllowDBNull = True
        m_LatitudeColumn.Caption = "Latitude"

        m_LongitudeColumn = New Global.System.Data.DataColumn("Longitude", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_LongitudeColumn)
        m_LongitudeColumn.AllowDBNull = True
        m_LongitudeColumn.Caption = "Longitude"

        m_Mail_addressColumn = New Global.System.Data.DataColumn("Mail_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_addressColumn)
        m_Mail_addressColumn.AllowDBNull = True
        m_Mail_addressColumn.Caption = "Mail_address"

        ' Zipcode and Phone are strings, so a value such as "0123" keeps its leading zero, which
        ' an integer column would drop.
        m_ZipcodeColumn = New Global.System.Data.DataColumn("Zipcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_ZipcodeColumn)
        m_ZipcodeColumn.AllowDBNull = True
        m_ZipcodeColumn.Caption = "Zipcode"

        m_Address1Column = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address1Column)
        m_Address1Column.AllowDBNull = True
        m_Address1Column.Caption = "Address1"

        m_Address2Column = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address2Column)
        m_Address2Column.AllowDBNull = True
        m_Address2Column.Caption = "Address2"

        m_PhoneColumn = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PhoneColumn)
        m_PhoneColumn.AllowDBNull = True
        m_PhoneColumn.Caption = "Phone"

        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        ' Base_id accepts DBNull here, whereas Pconnect_msgTable requires it.
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        ' The creation and update date and user columns reject DBNull, so all four must be filled
        ' before the row is added.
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

        ' Stores DataState enum values, so assigning an unrelated type is rejected when the value
        ' is converted.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with this schema. It stays outside Rows until AddPconnect_subRow
    ''' attaches it.
    ''' </summary>
    Public Function NewPconnect_subRow() As Pconnect_subRow
        Return CType(Me.NewRow, Pconnect_subRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, which makes every row this table creates a Pconnect_subRow and
    ''' lets the typed casts in this class succeed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Pconnect_subRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type to use when it creates typed arrays of rows.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Pconnect_subRow)
    End Function

    ''' <summary>
    ''' These event overrides only call the base implementation, which raises the matching row
    ''' event. They add no extra handling.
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
    ''' Removes the row from Rows directly, leaving it detached instead of marked Deleted.
    ''' </summary>
    Public Sub RemovePconnect_subRow(ByVal row As Pconnect_subRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Builds a row, sets its first column, attaches it, and returns it for the caller to fill in.
    ''' </summary>
    Public Function AddPconnect_subRow() As Pconnect_subRow
        Dim rowPconnect_subRow As Pconnect_subRow = CType(Me.NewRow, Pconnect_subRow)
        ' A one-item ItemArray assigns only position 0, Pconnect_sub_id, which becomes 0. Every
        ' other column keeps its DBNull default, because no DefaultValue is set.
        rowPconnect_subRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPconnect_subRow)
        Return rowPconnect_subRow
    End Function
End Class

End Namespace
