' Wraps one row of a Reservation_layoutTable as a typed record, exposing each of its eleven
' columns as a strongly typed property plus a pair of Is...Null and Set...Null methods. Every
' accessor reads or writes through the DataRow indexer, using the column objects of the owning
' table, which the constructor caches once. Because the getters convert the cell directly, callers
' must test the matching Is...Null method before reading any column that can hold DBNull.
Namespace Schema
''' <summary>
''' The attribute makes the debugger step over these accessors instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reservation_layoutRow
    Inherits DataRow

    ''' <summary>
    ''' Typed reference to the owning table, cached so each accessor can reach its column object
    ''' without casting Me.Table again.
    ''' </summary>
    Private m_Reservation_layoutTable As Reservation_layoutTable

    ''' <summary>
    ''' A DataRowBuilder is supplied by the DataTable when it creates rows, so this row is normally
    ''' built by its table rather than by callers.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' The cast throws InvalidCastException if the row belongs to any other table type, and
        ' every accessor below relies on this field being set.
        m_Reservation_layoutTable = CType(Me.Table, Reservation_layoutTable)
    End Sub

    Public Property Reservation_layout_id() As Integer
        Get
            ' Indexing by the DataColumn object avoids a lookup by name; if the cell holds DBNull
            ' the conversion fails with an exception, so check IsReservation_layout_idColumnNull
            ' first.
            Return CInt(MyBase.Item(m_Reservation_layoutTable.Reservation_layout_idColumn))
        End Get
        Set(ByVal Value As Integer)
            ' Writing through the indexer raises the table's column-change events and moves an
            ' Unchanged row to the Modified state.
            MyBase.Item(m_Reservation_layoutTable.Reservation_layout_idColumn) = Value
        End Set
    End Property

    Public Property Reservation_layout_name() As String
        Get
            ' The name column follows the same rule: a null cell makes CStr fail rather than
            ' return an empty string.
            Return CStr(MyBase.Item(m_Reservation_layoutTable.Reservation_layout_nameColumn))
        End Get
        Set(ByVal Value As String)
            MyBase.Item(m_Reservation_layoutTable.Reservation_layout_nameColumn) = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CInt(MyBase.Item(m_Reservation_layoutTable.SeqColumn))
        End Get
        Set(ByVal Value As Integer)
            MyBase.Item(m_Reservation_layoutTable.SeqColumn) = Value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            ' An empty Expire_date cell must be tested with IsExpire_dateColumnNull, since CDate
            ' cannot convert DBNull.
            Return CDate(MyBase.Item(m_Reservation_layoutTable.Expire_dateColumn))
        End Get
        Set(ByVal Value As Date)
            MyBase.Item(m_Reservation_layoutTable.Expire_dateColumn) = Value
        End Set
    End Property

    Public Property Fixed_layout() As Boolean
        Get
            ' Fixed_layout has three possible cell states (True, False, DBNull) but the property
            ' can only return the first two, so a null must be detected separately.
            Return CBool(MyBase.Item(m_Reservation_layoutTable.Fixed_layoutColumn))
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Item(m_Reservation_layoutTable.Fixed_layoutColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CInt(MyBase.Item(m_Reservation_layoutTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            MyBase.Item(m_Reservation_layoutTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CDate(MyBase.Item(m_Reservation_layoutTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            MyBase.Item(m_Reservation_layoutTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CInt(MyBase.Item(m_Reservation_layoutTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            MyBase.Item(m_Reservation_layoutTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CDate(MyBase.Item(m_Reservation_layoutTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            MyBase.Item(m_Reservation_layoutTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CInt(MyBase.Item(m_Reservation_layoutTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            MyBase.Item(m_Reservation_layoutTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' No check is made that the stored value is a defined DataState member.
            Return CType(MyBase.Item(m_Reservation_layoutTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            MyBase.Item(m_Reservation_layoutTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Is...Null method reports whether the cell holds DBNull; for example, after
    ''' SetSeqColumnNull, IsSeqColumnNull returns True and reading Seq would throw.
    ''' </summary>
    Public Function IsReservation_layout_idColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Reservation_layout_idColumn)
    End Function

    Public Function IsReservation_layout_nameColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Reservation_layout_nameColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Expire_dateColumn)
    End Function

    Public Function IsFixed_layoutColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Fixed_layoutColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(m_Reservation_layoutTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Stores DBNull so the cell becomes a database null; the Integer, Date and Boolean setters
    ''' cannot express this because their parameters are value types.
    ''' </summary>
    Public Sub SetReservation_layout_idColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Reservation_layout_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_layout_nameColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Reservation_layout_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        MyBase.Item(m_Reservation_layoutTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFixed_layoutColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Fixed_layoutColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing Data_state follows the same pattern; afterwards only IsData_stateColumnNull can be
    ''' used on that column until a value is set again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        MyBase.Item(m_Reservation_layoutTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class

End Namespace
