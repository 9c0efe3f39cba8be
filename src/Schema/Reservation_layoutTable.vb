' A strongly typed DataTable for reservation layout records, giving each row as a
' Reservation_layoutRow and each column through a cached field. The parameterless constructor
' builds the eleven-column schema in InitClass and stores every DataColumn in a field. Clone and
' the copy constructor do not run InitClass on their own result, so InitVars must re-read those
' fields by column name before the Friend column properties are used. NewRowFromBuilder makes the
' base class create Reservation_layoutRow objects, and the casts in Item, FindByPrimaryKey and the
' row factory methods depend on that.
Imports System
Imports System.Data
Imports System.Collections
Imports FENDAZA.Common

Namespace Schema

#Region "Reservation_layoutTable"
    ''' <summary>
    ''' The debugger steps over every member of this class instead of stepping into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_layoutTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These hold the column objects. InitClass or InitVars sets them, and they stay Nothing
        ''' after the copy constructor until InitVars is called.
        ''' </summary>
        Private m_Reservation_layout_idColumn As DataColumn
        Private m_Reservation_layout_nameColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Expire_dateColumn As DataColumn
        Private m_Fixed_layoutColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        Friend Sub New()
            MyBase.New("Reservation_layoutTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings, not columns or rows, and needs table.DataSet to be
        ''' non-null because it is read without a check.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Each setting is copied only when it differs from the owning DataSet, so a value that
            ' matches is left to follow the DataSet default rather than being pinned.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
            If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from designers and property grids. It returns the same number as Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' An index outside 0 to Count - 1 fails in the Rows indexer before the cast runs.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Reservation_layoutRow
            Get
                Return CType(Me.Rows(index), Reservation_layoutRow)
            End Get
        End Property

        Friend ReadOnly Property Reservation_layout_idColumn() As DataColumn
            Get
                Return m_Reservation_layout_idColumn
            End Get
        End Property

        Friend ReadOnly Property Reservation_layout_nameColumn() As DataColumn
            Get
                Return m_Reservation_layout_nameColumn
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

        Friend ReadOnly Property Fixed_layoutColumn() As DataColumn
            Get
                Return m_Fixed_layoutColumn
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
        ''' The row should come from NewReservation_layoutRow on this table, because
        ''' DataRowCollection.Add rejects a row that belongs to another table.
        ''' </summary>
        Public Sub AddReservation_layoutRow(ByVal row As Reservation_layoutRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' DataRowCollection.Find needs the table's PrimaryKey to be set, and InitClass sets none,
        ''' so it must be assigned first. It returns Nothing when no row has that id.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal reservation_layout_id As Integer) As Reservation_layoutRow
            Return CType(Me.Rows.Find(New Object() {reservation_layout_id}), Reservation_layoutRow)
        End Function

        ''' <summary>
        ''' Enumerates the rows in collection order as plain objects, including any row still marked
        ''' Deleted until changes are accepted.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone builds its copy through CreateInstance. InitVars then points the cached
        ''' fields at the clone's own columns, so they do not stay unset or refer to this table's
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Reservation_layoutTable = CType(MyBase.Clone, Reservation_layoutTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Reservation_layoutTable
        End Function

        ''' <summary>
        ''' Each lookup is by column name, so a field is Nothing when the table has no column of
        ''' that name.
        ''' </summary>
        Friend Sub InitVars()
            m_Reservation_layout_idColumn = MyBase.Columns("Reservation_layout_id")
            m_Reservation_layout_nameColumn = MyBase.Columns("Reservation_layout_name")
            m_SeqColumn = MyBase.Columns("Seq")
            m_Expire_dateColumn = MyBase.Columns("Expire_date")
            m_Fixed_layoutColumn = MyBase.Columns("Fixed_layout")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of the Columns.Add calls fixes the column ordinals. Reservation_layout_id
        ''' comes first, which is the column AddReservation_layoutRow() fills.
        ''' </summary>
        Friend Sub InitClass()
            ' Reservation_layout_id, Seq, Create_date, Create_user_id, Update_date, Update_user_id
            ' and Data_state do not allow DBNull. Name, Expire_date, Fixed_layout and Base_id do.
            m_Reservation_layout_idColumn = New DataColumn("Reservation_layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Reservation_layout_idColumn)
            m_Reservation_layout_idColumn.AllowDBNull = False
            m_Reservation_layout_idColumn.Caption = "Reservation_layout_id"
            m_Reservation_layout_nameColumn = New DataColumn("Reservation_layout_name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Reservation_layout_nameColumn)
            m_Reservation_layout_nameColumn.AllowDBNull = True
            m_Reservation_layout_nameColumn.Caption = "Reservation_layout_name"
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"
            m_Fixed_layoutColumn = New DataColumn("Fixed_layout", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Fixed_layoutColumn)
            m_Fixed_layoutColumn.AllowDBNull = True
            m_Fixed_layoutColumn.Caption = "Fixed_layout"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' The column is typed to the enum Enums.DataState, so values stored in it are held as
            ' that enum type.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow makes a detached row with the table's schema. It must still be added before it
        ''' shows up in Rows.
        ''' </summary>
        Public Function NewReservation_layoutRow() As Reservation_layoutRow
            Return CType(Me.NewRow, Reservation_layoutRow)
        End Function

        ''' <summary>
        ''' Every row the base class creates goes through here, which is why the CType casts to
        ''' Reservation_layoutRow in this class succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Reservation_layoutRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row class this table produces.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Reservation_layoutRow)
        End Function

        ''' <summary>
        ''' The row event overrides only forward to the base class, so the events are raised
        ''' unchanged.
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
        ''' Rows.Remove takes the row out of the collection instead of marking it Deleted, so no
        ''' pending deletion is kept for it.
        ''' </summary>
        Public Sub RemoveReservation_layoutRow(ByVal row As Reservation_layoutRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddReservation_layoutRow() As Reservation_layoutRow
            Dim rowReservation_layoutRow As Reservation_layoutRow = CType(Me.NewRow, Reservation_layoutRow)
            ' An ItemArray shorter than the column list fills only the leading columns. The
            ' one-element array {0} sets Reservation_layout_id to 0 and leaves the other ten
            ' columns at their defaults.
            rowReservation_layoutRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowReservation_layoutRow)
            Return rowReservation_layoutRow
        End Function
    End Class
#End Region

End Namespace
