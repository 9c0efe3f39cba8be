' Defines two typed DataTable classes. One has four nullable columns of reservation start data:
' three integer and one date. The other has thirteen columns of reservation status data, including
' create and update audit fields. Each table builds its columns in InitClass and caches them in
' fields reached through Friend properties; after Clone, InitVars re-binds those fields by column
' name. Overrides of NewRowFromBuilder and GetRowType make the base table create typed rows, which
' lets the indexer and the New/Add helpers cast safely.
Imports FENDAZA.Common
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data

Namespace Schema


    ''' <summary>
    ''' Stepping through code in a debugger passes over this class's members rather than entering
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_start_viewTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are Nothing until InitClass or InitVars assigns them, and the Friend
        ''' column properties return them as they stand.
        ''' </summary>
        Private m_Patient_idColumn As DataColumn
        Private m_Reservation_idColumn As DataColumn
        Private m_Online_reservation_idColumn As DataColumn
        Private m_Reservation_start_dateColumn As DataColumn

        ''' <summary>
        ''' CreateInstance also uses this constructor, so any instance the base class makes through
        ''' it starts with the same four columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Reservation_start_viewTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings but no columns or rows. CaseSensitive, Locale and Namespace
        ''' are copied only where the source differs from its DataSet, so values inherited from a
        ''' DataSet are not pinned here. table.DataSet is read on every path, so it must be
        ''' non-null. InitClass is not called, so the column fields stay Nothing until InitVars runs
        ''' on a table that has the named columns.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name; for example, "en-US" against "ja-JP" differs,
            ' so the table's own locale is kept.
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
        ''' Browsable(False) hides Count from designer property grids; the value is simply
        ''' Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Positional typed access, where an index outside 0 to Count-1 fails inside Rows. The cast
        ''' holds because NewRowFromBuilder makes every row of this table a
        ''' Reservation_start_viewRow.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Reservation_start_viewRow
            Get
                Return CType(Me.Rows(index), Reservation_start_viewRow)
            End Get
        End Property

        ''' <summary>
        ''' These accessors return the cached fields and do no lookup, so after the copy constructor
        ''' they return Nothing until InitVars runs.
        ''' </summary>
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

        Friend ReadOnly Property Online_reservation_idColumn() As DataColumn
            Get
                Return m_Online_reservation_idColumn
            End Get
        End Property

        Friend ReadOnly Property Reservation_start_dateColumn() As DataColumn
            Get
                Return m_Reservation_start_dateColumn
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add raises ArgumentException if the row already belongs to this or another table.
        ''' </summary>
        Public Sub AddReservation_start_viewRow(ByVal row As Reservation_start_viewRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find matches the given values, in order, against the table's PrimaryKey columns;
        ''' here the value array is empty. A miss returns Nothing, and the cast passes it through.
        ''' </summary>
        Public Function FindByPrimaryKey() As Reservation_start_viewRow
            Return CType(Me.Rows.Find(New Object() {}), Reservation_start_viewRow)
        End Function

        ''' <summary>
        ''' A For Each over the table yields DataRow objects in collection order, including rows
        ''' marked Deleted that have not yet been accepted.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into an instance from CreateInstance. InitVars then
        ''' points the cached fields at the clone's own columns by name, so the clone's Friend
        ''' column properties don't hand back this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Reservation_start_viewTable = CType(MyBase.Clone(), Reservation_start_viewTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Reservation_start_viewTable()
        End Function

        ''' <summary>
        ''' The string indexer returns Nothing for a name it can't find, so a missing column leaves
        ''' its field Nothing instead of throwing here.
        ''' </summary>
        Friend Sub InitVars()
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Reservation_idColumn = Me.Columns("Reservation_id")
            m_Online_reservation_idColumn = Me.Columns("Online_reservation_id")
            m_Reservation_start_dateColumn = Me.Columns("Reservation_start_date")
        End Sub

        ''' <summary>
        ''' Each column is created, added, and then given AllowDBNull and Caption.
        ''' MappingType.Element writes values as XML elements. All four columns accept DBNull, so a
        ''' new row may be entirely empty.
        ''' </summary>
        Friend Sub InitClass()
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = True
            m_Patient_idColumn.Caption = "Patient_id"
            m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Reservation_idColumn)
            m_Reservation_idColumn.AllowDBNull = True
            m_Reservation_idColumn.Caption = "Reservation_id"
            m_Online_reservation_idColumn = New DataColumn("Online_reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Online_reservation_idColumn)
            m_Online_reservation_idColumn.AllowDBNull = True
            m_Online_reservation_idColumn.Caption = "Online_reservation_id"
            m_Reservation_start_dateColumn = New DataColumn("Reservation_start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Reservation_start_dateColumn)
            m_Reservation_start_dateColumn.AllowDBNull = True
            m_Reservation_start_dateColumn.Caption = "Reservation_start_date"
        End Sub

        ''' <summary>
        ''' NewRow gives a detached row that holds column defaults. It joins the table only when
        ''' passed to AddReservation_start_viewRow(row).
        ''' </summary>
        Public Function NewReservation_start_viewRow() As Reservation_start_viewRow
            Return CType(Me.NewRow(), Reservation_start_viewRow)
        End Function

        ''' <summary>
        ''' The base table calls this for every row it builds, which keeps all rows typed for the
        ''' casts in Item, NewReservation_start_viewRow and AddReservation_start_viewRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Reservation_start_viewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Reservation_start_viewRow)
        End Function

        ''' <summary>
        ''' These four overrides only call the base, which raises the matching row events; handlers
        ''' attached to the table still run.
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
        ''' Remove detaches the row at once instead of marking it Deleted, so no pending deletion
        ''' stays in the table.
        ''' </summary>
        Public Sub RemoveReservation_start_viewRow(ByVal row As Reservation_start_viewRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray sets only the first column, Patient_id, to 0. The other three
        ''' columns keep the values NewRow gave them, which is DBNull since no defaults are set. The
        ''' row is then added and returned.
        ''' </summary>
        Public Function AddReservation_start_viewRow() As Reservation_start_viewRow
            Dim rowReservation_start_viewRow As Reservation_start_viewRow = CType(Me.NewRow(), Reservation_start_viewRow)
            rowReservation_start_viewRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowReservation_start_viewRow)
            Return rowReservation_start_viewRow
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_statusTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are filled by InitClass or InitVars and exposed through Friend properties;
        ''' they are Nothing before either runs.
        ''' </summary>
        Private m_Reservation_status_idColumn As DataColumn
        Private m_Reservation_status_nameColumn As DataColumn
        Private m_Back_colorColumn As DataColumn
        Private m_Delete_flagColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Expire_dateColumn As DataColumn
        Private m_Status_changeColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' CreateInstance also uses this constructor, so clones start with all thirteen columns
        ''' before InitVars re-binds the fields.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Reservation_statusTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' As in the view table, only table-level settings are copied, and only where they differ
        ''' from the source's DataSet; no columns are created, so InitVars must follow once columns
        ''' exist.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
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

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index runs from 0 to Count-1, and the cast holds because NewRowFromBuilder builds
        ''' only Reservation_statusRow objects.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Reservation_statusRow
            Get
                Return CType(Me.Rows(index), Reservation_statusRow)
            End Get
        End Property

        ''' <summary>
        ''' These return the cached fields without any lookup by name.
        ''' </summary>
        Friend ReadOnly Property Reservation_status_idColumn() As DataColumn
            Get
                Return m_Reservation_status_idColumn
            End Get
        End Property

        Friend ReadOnly Property Reservation_status_nameColumn() As DataColumn
            Get
                Return m_Reservation_status_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Back_colorColumn() As DataColumn
            Get
                Return m_Back_colorColumn
            End Get
        End Property

        Friend ReadOnly Property Delete_flagColumn() As DataColumn
            Get
                Return m_Delete_flagColumn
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

        Friend ReadOnly Property Status_changeColumn() As DataColumn
            Get
                Return m_Status_changeColumn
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
        ''' Rows.Add raises ArgumentException for a row already in a table, and it enforces the
        ''' AllowDBNull rules set in InitClass.
        ''' </summary>
        Public Sub AddReservation_statusRow(ByVal row As Reservation_statusRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The id is wrapped in a one-element array for Rows.Find, which matches it against the
        ''' table's PrimaryKey and throws MissingPrimaryKeyException when the table has none. A miss
        ''' returns Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal reservation_status_id As Integer) As Reservation_statusRow
            Return CType(Me.Rows.Find(New Object() {reservation_status_id}), Reservation_statusRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' InitVars re-binds the thirteen fields to the clone's columns, so typed access on the
        ''' clone reads its own data.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Reservation_statusTable = CType(MyBase.Clone(), Reservation_statusTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Reservation_statusTable()
        End Function

        ''' <summary>
        ''' Lookups are by exact column name; a name that is absent leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            m_Reservation_status_idColumn = Me.Columns("Reservation_status_id")
            m_Reservation_status_nameColumn = Me.Columns("Reservation_status_name")
            m_Back_colorColumn = Me.Columns("Back_color")
            m_Delete_flagColumn = Me.Columns("Delete_flag")
            m_SeqColumn = Me.Columns("Seq")
            m_Expire_dateColumn = Me.Columns("Expire_date")
            m_Status_changeColumn = Me.Columns("Status_change")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Seven columns reject DBNull: the status id, Seq, both create fields, both update fields
        ''' and Data_state. The other six are nullable. A row with DBNull in a required column
        ''' raises NoNullAllowedException when it is added or when its edit ends.
        ''' </summary>
        Friend Sub InitClass()
            m_Reservation_status_idColumn = New DataColumn("Reservation_status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Reservation_status_idColumn)
            m_Reservation_status_idColumn.AllowDBNull = False
            m_Reservation_status_idColumn.Caption = "Reservation_status_id"
            m_Reservation_status_nameColumn = New DataColumn("Reservation_status_name", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Reservation_status_nameColumn)
            m_Reservation_status_nameColumn.AllowDBNull = True
            m_Reservation_status_nameColumn.Caption = "Reservation_status_name"
            m_Back_colorColumn = New DataColumn("Back_color", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Back_colorColumn)
            m_Back_colorColumn.AllowDBNull = True
            m_Back_colorColumn.Caption = "Back_color"
            m_Delete_flagColumn = New DataColumn("Delete_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Delete_flagColumn)
            m_Delete_flagColumn.AllowDBNull = True
            m_Delete_flagColumn.Caption = "Delete_flag"
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"
            m_Status_changeColumn = New DataColumn("Status_change", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Status_changeColumn)
            m_Status_changeColumn.AllowDBNull = True
            m_Status_changeColumn.Caption = "Status_change"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Values must be FENDAZA.Common.Enums.DataState members.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewReservation_statusRow() As Reservation_statusRow
            Return CType(Me.NewRow(), Reservation_statusRow)
        End Function

        ''' <summary>
        ''' Every row the base table creates goes through here, which keeps the casts in Item,
        ''' FindByPrimaryKey and the New/Add helpers valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Reservation_statusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Reservation_statusRow)
        End Function

        ''' <summary>
        ''' These overrides only call the base, so the standard row events still fire.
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
        ''' Remove detaches the row immediately rather than marking it Deleted.
        ''' </summary>
        Public Sub RemoveReservation_statusRow(ByVal row As Reservation_statusRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray sets only Reservation_status_id to 0. The other twelve columns
        ''' keep NewRow's values when Rows.Add checks the required columns, and the row is returned
        ''' after it is added.
        ''' </summary>
        Public Function AddReservation_statusRow() As Reservation_statusRow
            Dim rowReservation_statusRow As Reservation_statusRow = CType(Me.NewRow(), Reservation_statusRow)
            rowReservation_statusRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowReservation_statusRow)
            Return rowReservation_statusRow
        End Function

    End Class


End Namespace
