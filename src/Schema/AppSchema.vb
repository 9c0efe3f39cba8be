' Wraps the rows of three typed DataTables (reservations, remark items and remark item entries) in
' strongly typed DataRow subclasses. Each class casts its owning table once in the constructor and
' keeps the result. Every property then indexes the row by that table's DataColumn objects. Reads
' pass the stored object through a Visual Basic conversion (CInt, CDate, CStr or CType to an
' enum), and writes go through the DataRow indexer. A reader must call the matching
' Is...ColumnNull function before reading any column that may hold DBNull, because the getters
' convert without checking for it. The Set...ColumnNull methods are the only way these classes
' store DBNull.
Imports FENDAZA.Common
Namespace Schema
''' <summary>
''' The debugger steps over every accessor in this class, so stepping into a property call returns
''' straight to the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class ReservationRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Assigned once in the constructor and never changed. Every property and null helper below
    ''' dereferences it to find its column, so all of them depend on that cast having succeeded.
    ''' </summary>
    Private m_ReservationTable As ReservationTable

    ''' <summary>
    ''' Friend, so only code in this assembly can construct the row. The DataRowBuilder comes from
    ''' the DataTable's own row-creation path, which ties the new row to that table before
    ''' MyBase.New returns.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Me.Table is only available after MyBase.New has run, which is why this line comes
        ' second. CType throws InvalidCastException if the owning table is not a ReservationTable,
        ' so a row of this type cannot exist in any other table.
        m_ReservationTable = CType(Me.Table, ReservationTable)
    End Sub

    Public Property Reservation_id() As Integer
        Get
            ' Indexing by the DataColumn object avoids a name lookup. If the column holds DBNull,
            ' CInt throws InvalidCastException. If it holds a Long such as 3000000000, CInt throws
            ' OverflowException because the value exceeds Integer.MaxValue.
            Return CInt(Me(Me.m_ReservationTable.Reservation_idColumn))
        End Get
        Set(ByVal value As Integer)
            ' The DataRow indexer converts the value to the column's DataType and raises the
            ' table's ColumnChanging and ColumnChanged events. It also moves an Unchanged attached
            ' row to Modified, so even writing back the same value flags the row for the next
            ' update.
            Me(Me.m_ReservationTable.Reservation_idColumn) = value
        End Set
    End Property
    Public Property Patient_id() As Integer
        Get
            Return CInt(Me(Me.m_ReservationTable.Patient_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Patient_idColumn) = value
        End Set
    End Property
    Public Property Reservation_date() As Date
        Get
            ' CDate on DBNull throws InvalidCastException. If the column stored a String rather
            ' than a Date, CDate would parse it using the current culture, so the same text can
            ' give different dates on different machines.
            Return CDate(Me(Me.m_ReservationTable.Reservation_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ReservationTable.Reservation_dateColumn) = value
        End Set
    End Property
    Public Property Advertise_id() As Integer
        Get
            Return CInt(Me(Me.m_ReservationTable.Advertise_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Advertise_idColumn) = value
        End Set
    End Property
    Public Property Cancel_reason() As String
        Get
            ' CStr on DBNull throws InvalidCastException rather than returning an empty string. An
            ' empty string stored here is a real value, so IsCancel_reasonColumnNull returns False
            ' for it.
            Return CStr(Me(Me.m_ReservationTable.Cancel_reasonColumn))
        End Get
        Set(ByVal value As String)
            Me(Me.m_ReservationTable.Cancel_reasonColumn) = value
        End Set
    End Property
    Public Property Remarks() As String
        Get
            ' Same rule as Cancel_reason: a null remark must be detected with IsRemarksColumnNull.
            ' Reading it directly throws rather than giving "".
            Return CStr(Me(Me.m_ReservationTable.RemarksColumn))
        End Get
        Set(ByVal value As String)
            Me(Me.m_ReservationTable.RemarksColumn) = value
        End Set
    End Property
    Public Property Age() As Integer
        Get
            ' CInt rounds non-integral numbers to the nearest even integer. If the column were
            ' Decimal, 2.5 would read as 2 and 3.5 as 4, with no error raised.
            Return CInt(Me(Me.m_ReservationTable.AgeColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.AgeColumn) = value
        End Set
    End Property
    Public Property Online_reservation_memo() As String
        Get
            Return CStr(Me(Me.m_ReservationTable.Online_reservation_memoColumn))
        End Get
        Set(ByVal value As String)
            Me(Me.m_ReservationTable.Online_reservation_memoColumn) = value
        End Set
    End Property
    Public Property Send_mail_flag() As Integer
        Get
            ' Exposed as Integer, not Boolean. Nothing in this class limits the value to 0 or 1,
            ' so any integer written through the setter is stored and read back unchanged.
            Return CInt(Me(Me.m_ReservationTable.Send_mail_flagColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Send_mail_flagColumn) = value
        End Set
    End Property
    Public Property Next_reserve_force_treatment_flag() As Integer
        Get
            ' Same Integer flag pattern as Send_mail_flag. Any value, including negatives, passes
            ' through this property untouched.
            Return CInt(Me(Me.m_ReservationTable.Next_reserve_force_treatment_flagColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Next_reserve_force_treatment_flagColumn) = value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            ' Only reads and writes the number. Nothing in this class checks it against any other
            ' table.
            Return CInt(Me(Me.m_ReservationTable.Base_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Base_idColumn) = value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            ' Create_date and the other audit columns below are plain read/write properties.
            ' Nothing here fills them in automatically when the row is added or changed.
            Return CDate(Me(Me.m_ReservationTable.Create_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ReservationTable.Create_dateColumn) = value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(Me.m_ReservationTable.Create_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Create_user_idColumn) = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(Me.m_ReservationTable.Update_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_ReservationTable.Update_dateColumn) = value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(Me.m_ReservationTable.Update_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_ReservationTable.Update_user_idColumn) = value
        End Set
    End Property
    Public Property Data_state() As Enums.DataState
        Get
            ' CType to an enum does not check that the number is a defined member. A stored 99
            ' comes back as DataState 99, so a Select Case over the known members would fall
            ' through to Case Else.
            Return CType(Me(Me.m_ReservationTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            ' Stored through the same indexer as the other setters, so the column's DataType
            ' decides how the enum value is accepted and kept.
            Me(Me.m_ReservationTable.Data_stateColumn) = value
        End Set
    End Property
    Public Function IsReservation_idColumnNull() As Boolean
        ' DataRow.IsNull(DataColumn) returns True when the column holds DBNull. Each
        ' Is...ColumnNull function here is the guard to call before the matching getter, since the
        ' getters throw on DBNull.
        Return Me.IsNull(Me.m_ReservationTable.Reservation_idColumn)
    End Function
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Patient_idColumn)
    End Function
    Public Function IsReservation_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Reservation_dateColumn)
    End Function
    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Advertise_idColumn)
    End Function
    Public Function IsCancel_reasonColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Cancel_reasonColumn)
    End Function
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.RemarksColumn)
    End Function
    Public Function IsAgeColumnNull() As Boolean
        ' For example, after SetAgeColumnNull this returns True and the Age getter throws, until a
        ' new value is assigned through the Age setter.
        Return Me.IsNull(Me.m_ReservationTable.AgeColumn)
    End Function
    Public Function IsOnline_reservation_memoColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Online_reservation_memoColumn)
    End Function
    Public Function IsSend_mail_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Send_mail_flagColumn)
    End Function
    Public Function IsNext_reserve_force_treatment_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Next_reserve_force_treatment_flagColumn)
    End Function
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Base_idColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_ReservationTable.Data_stateColumn)
    End Function
    Public Sub SetReservation_idColumnNull()
        ' Convert.DBNull is DBNull.Value. If the column has AllowDBNull set to False, the indexer
        ' throws NoNullAllowedException. Otherwise it raises the same change events and row-state
        ' change as an ordinary setter.
        Me(Me.m_ReservationTable.Reservation_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_ReservationTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetReservation_dateColumnNull()
        Me(Me.m_ReservationTable.Reservation_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetAdvertise_idColumnNull()
        Me(Me.m_ReservationTable.Advertise_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCancel_reasonColumnNull()
        Me(Me.m_ReservationTable.Cancel_reasonColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetRemarksColumnNull()
        Me(Me.m_ReservationTable.RemarksColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetAgeColumnNull()
        Me(Me.m_ReservationTable.AgeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetOnline_reservation_memoColumnNull()
        Me(Me.m_ReservationTable.Online_reservation_memoColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSend_mail_flagColumnNull()
        Me(Me.m_ReservationTable.Send_mail_flagColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetNext_reserve_force_treatment_flagColumnNull()
        Me(Me.m_ReservationTable.Next_reserve_force_treatment_flagColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_ReservationTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_ReservationTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_ReservationTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_ReservationTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_ReservationTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        ' The last null setter for this table. Data_state can be cleared like any other column,
        ' after which the Data_state getter throws until the column is assigned again.
        Me(Me.m_ReservationTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Same step-through behaviour as the reservation row class above.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Reserve_remark_item_userRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Set once by the constructor. Every accessor in this class reads its columns through this
    ''' reference.
    ''' </summary>
    Private m_Reserve_remark_item_userTable As Reserve_remark_item_userTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException unless the owning table is a Reserve_remark_item_userTable.
        ' This keeps the cached reference and Me.Table pointing at the same object.
        m_Reserve_remark_item_userTable = CType(Me.Table, Reserve_remark_item_userTable)
    End Sub

    Public Property Item_user_id() As Integer
        Get
            ' Throws InvalidCastException when the column holds DBNull. Call
            ' IsItem_user_idColumnNull first on rows whose key has not been assigned yet.
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Item_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Item_user_idColumn) = value
        End Set
    End Property
    Public Property Item_id() As Integer
        Get
            ' Carries the same column name as Reserve_remark_itemRow.Item_id, but this class only
            ' stores the number. Finding the matching item row is up to the caller.
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Item_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Item_idColumn) = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            ' A plain integer. Nothing in this class keeps Seq values unique or contiguous, so two
            ' rows can hold the same Seq.
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.SeqColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.SeqColumn) = value
        End Set
    End Property
    Public Property Patient_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Patient_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Patient_idColumn) = value
        End Set
    End Property
    Public Property Reservation_id() As Integer
        Get
            ' Holds a number with the same name as ReservationRow.Reservation_id. No lookup or
            ' check against a reservation row happens here.
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Reservation_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Reservation_idColumn) = value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Base_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Base_idColumn) = value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            Return CDate(Me(Me.m_Reserve_remark_item_userTable.Create_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Reserve_remark_item_userTable.Create_dateColumn) = value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Create_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Create_user_idColumn) = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(Me.m_Reserve_remark_item_userTable.Update_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Reserve_remark_item_userTable.Update_dateColumn) = value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_item_userTable.Update_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_item_userTable.Update_user_idColumn) = value
        End Set
    End Property
    Public Property Data_state() As Enums.DataState
        Get
            ' Same unchecked enum cast as in ReservationRow, so an undefined stored number is
            ' returned as-is.
            Return CType(Me(Me.m_Reserve_remark_item_userTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Reserve_remark_item_userTable.Data_stateColumn) = value
        End Set
    End Property
    Public Function IsItem_user_idColumnNull() As Boolean
        ' Returns True only for DBNull. A stored 0 is a real value and reads back as 0 through the
        ' getter.
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Item_user_idColumn)
    End Function
    Public Function IsItem_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Item_idColumn)
    End Function
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.SeqColumn)
    End Function
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Patient_idColumn)
    End Function
    Public Function IsReservation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Reservation_idColumn)
    End Function
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Base_idColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_item_userTable.Data_stateColumn)
    End Function
    Public Sub SetItem_user_idColumnNull()
        ' Clearing the key column through this method still goes through the indexer. A
        ' primary-key or AllowDBNull constraint on the column would reject it with an exception.
        Me(Me.m_Reserve_remark_item_userTable.Item_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetItem_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Item_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSeqColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.SeqColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetReservation_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Reservation_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Reserve_remark_item_userTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        ' Completes the null-helper set for this table. Each column has one Is...ColumnNull and
        ' one Set...ColumnNull, mirroring the properties above.
        Me(Me.m_Reserve_remark_item_userTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Same step-through behaviour as the two row classes above.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Reserve_remark_itemRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Cached typed table for this row. Set in the constructor and used by every accessor.
    ''' </summary>
    Private m_Reserve_remark_itemTable As Reserve_remark_itemTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException unless the owning table is a Reserve_remark_itemTable.
        m_Reserve_remark_itemTable = CType(Me.Table, Reserve_remark_itemTable)
    End Sub

    Public Property Item_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Item_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Item_idColumn) = value
        End Set
    End Property
    Public Property Caption() As String
        Get
            ' CStr throws on DBNull, so a caption that was never set must be detected with
            ' IsCaptionColumnNull before display.
            Return CStr(Me(Me.m_Reserve_remark_itemTable.CaptionColumn))
        End Get
        Set(ByVal value As String)
            Me(Me.m_Reserve_remark_itemTable.CaptionColumn) = value
        End Set
    End Property
    Public Property Itemtype() As Enums.ItemTypeEnum
        Get
            ' Converts the stored number to ItemTypeEnum without checking membership. A value not
            ' defined in the enum is returned unchanged rather than rejected.
            Return CType(Me(Me.m_Reserve_remark_itemTable.ItemtypeColumn), Enums.ItemTypeEnum)
        End Get
        Set(ByVal value As Enums.ItemTypeEnum)
            Me(Me.m_Reserve_remark_itemTable.ItemtypeColumn) = value
        End Set
    End Property
    Public Property Expire_date() As Date
        Get
            ' Stores and returns the date only. Nothing in this class compares it with the current
            ' date, so an expired item reads exactly like any other.
            Return CDate(Me(Me.m_Reserve_remark_itemTable.Expire_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Reserve_remark_itemTable.Expire_dateColumn) = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            ' Independent of Reserve_remark_item_userRow.Seq. The two columns share a name but
            ' this class never reads the other table.
            Return CInt(Me(Me.m_Reserve_remark_itemTable.SeqColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.SeqColumn) = value
        End Set
    End Property
    Public Property Height() As Integer
        Get
            ' A plain integer with no range check here. Zero and negative values are stored and
            ' returned as given.
            Return CInt(Me(Me.m_Reserve_remark_itemTable.HeightColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.HeightColumn) = value
        End Set
    End Property
    Public Property Treatment_id() As Integer
        Get
            ' Like Actions_id below, this stores only the number and looks up nothing.
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Treatment_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Treatment_idColumn) = value
        End Set
    End Property
    Public Property Actions_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Actions_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Actions_idColumn) = value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Base_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Base_idColumn) = value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            Return CDate(Me(Me.m_Reserve_remark_itemTable.Create_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Reserve_remark_itemTable.Create_dateColumn) = value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Create_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Create_user_idColumn) = value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(Me.m_Reserve_remark_itemTable.Update_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Reserve_remark_itemTable.Update_dateColumn) = value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(Me.m_Reserve_remark_itemTable.Update_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Reserve_remark_itemTable.Update_user_idColumn) = value
        End Set
    End Property
    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(Me.m_Reserve_remark_itemTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Reserve_remark_itemTable.Data_stateColumn) = value
        End Set
    End Property
    Public Function IsItem_idColumnNull() As Boolean
        ' Guard for Item_id. Returns True only when the column holds DBNull.
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Item_idColumn)
    End Function
    Public Function IsCaptionColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.CaptionColumn)
    End Function
    Public Function IsItemtypeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.ItemtypeColumn)
    End Function
    Public Function IsExpire_dateColumnNull() As Boolean
        ' Check this before reading Expire_date. An item with no expiry date makes the getter
        ' throw instead of returning a default date.
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Expire_dateColumn)
    End Function
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.SeqColumn)
    End Function
    Public Function IsHeightColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.HeightColumn)
    End Function
    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Treatment_idColumn)
    End Function
    Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Actions_idColumn)
    End Function
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Base_idColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Reserve_remark_itemTable.Data_stateColumn)
    End Function
    Public Sub SetItem_idColumnNull()
        ' Stores DBNull through the indexer. A primary-key or AllowDBNull constraint on Item_id
        ' would make this throw.
        Me(Me.m_Reserve_remark_itemTable.Item_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCaptionColumnNull()
        Me(Me.m_Reserve_remark_itemTable.CaptionColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetItemtypeColumnNull()
        Me(Me.m_Reserve_remark_itemTable.ItemtypeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetExpire_dateColumnNull()
        ' Clears the expiry date. After this, IsExpire_dateColumnNull returns True and the
        ' Expire_date getter throws.
        Me(Me.m_Reserve_remark_itemTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSeqColumnNull()
        Me(Me.m_Reserve_remark_itemTable.SeqColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetHeightColumnNull()
        Me(Me.m_Reserve_remark_itemTable.HeightColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetTreatment_idColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Treatment_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetActions_idColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Actions_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Reserve_remark_itemTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        ' The last null helper for this table. It raises the same column-change events as the
        ' Data_state setter.
        Me(Me.m_Reserve_remark_itemTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
