' Wraps one record of the reservation calendar view table and exposes each of its columns as a
' typed property, so callers read and write values without indexing by column name or casting.
' Every accessor reaches its cell through the owning table's DataColumn objects, which the
' constructor caches once from the row's Table. Each column is exposed through three members: a
' property whose getter converts the stored Object to the declared type, an Is...ColumnNull
' function, and a Set...ColumnNull sub that stores DBNull. The getters convert without checking
' for null, so callers must test Is...ColumnNull before reading any column that may be empty.
Imports FENDAZA.Common

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors rather than into them. Rows
    ''' come only from the DataTable's row creation: the constructor is Friend and needs a
    ''' DataRowBuilder, which the DataTable supplies when it creates a row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_calendar_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, assigned only in the constructor and read by every
        ''' accessor to get its DataColumn. Indexing the row by DataColumn, rather than by column
        ''' name, skips a name lookup on each read or write.
        ''' </summary>
        Private m_Reservation_calendar_viewTable As Reservation_calendar_viewTable

        ''' <summary>
        ''' Receives the builder from the DataTable during row creation. MyBase.New must run first,
        ''' because Me.Table is only available once the base DataRow has been tied to its table
        ''' through the builder.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder belongs to a table of any other
            ' type, so this row can only live in a Reservation_calendar_viewTable. Caching the
            ' cast result is sound because a row's Table never changes after it is built.
            Me.m_Reservation_calendar_viewTable = CType(Me.Table, Reservation_calendar_viewTable)
        End Sub
        ''' <summary>
        ''' Getter pattern shared by every property below: index the row by the cached DataColumn,
        ''' which returns Object, then convert with CType. If the cell holds DBNull, the conversion
        ''' throws InvalidCastException instead of returning 0. Call IsReservation_idColumnNull
        ''' first whenever this column may be empty.
        ''' </summary>
        Public Property Reservation_id() As Integer
            Get
                ' CType from Object to Integer uses Visual Basic's runtime conversion, so a boxed
                ' Long or Decimal is accepted and narrowed. For example, Decimal 2.5 becomes 2 and
                ' 3.5 becomes 4 (round half to even), while a Long above Integer.MaxValue throws
                ' OverflowException.
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Setter pattern shared by every property below: assigning through the DataRow
                ' indexer raises the table's ColumnChanging and ColumnChanged events. For a row
                ' already in the table and outside an explicit edit, an Unchanged row becomes
                ' Modified. The column checks the value against its DataType and throws
                ' ArgumentException if it cannot store it.
                Me(Me.m_Reservation_calendar_viewTable.Reservation_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Nothing in this class ties Patient_id to the name, kana, birth date or Medical_no
        ''' columns further down. Changing the id leaves those cells holding whatever they held
        ''' before.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Patient_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' The Date getter unboxes a DateTime cell as is; a String cell would be parsed using the
        ''' current culture's date format. DBNull throws InvalidCastException, so check
        ''' IsReservation_dateColumnNull first.
        ''' </summary>
        Public Property Reservation_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Reservation_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Reservation_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Several id columns have a matching name column in the same row: Advertise, Treatment,
        ''' Actions, Room, Treatment_staff and Current_status. The class never looks one up from the
        ''' other, so after changing an id the caller must also set the name, or the row keeps the
        ''' old name.
        ''' </summary>
        Public Property Advertise_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Advertise_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Advertise_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' String getters also throw on DBNull rather than returning Nothing or an empty string,
        ''' because converting a DBNull Object to String is not a valid conversion. An empty string
        ''' and DBNull are therefore two distinct states, told apart only with
        ''' IsAdvertise_nameColumnNull.
        ''' </summary>
        Public Property Advertise_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Advertise_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Advertise_nameColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Cancel_reason, Cancel_flag and Cancel_date are independent cells here. No accessor
        ''' requires them to agree, and setting or clearing one leaves the other two untouched.
        ''' </summary>
        Public Property Cancel_reason() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Cancel_reasonColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Cancel_reasonColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Assigning an empty string stores a real value, and IsRemarksColumnNull stays False. Only
        ''' SetRemarksColumnNull makes the cell DBNull so that the null check reports True.
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.RemarksColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Online_reservation_memo, Online_reservation_id and Online_reservation_check_flag each
        ''' carry their own null state. Any of them can be DBNull while the others hold values, so
        ''' test each one before reading it.
        ''' </summary>
        Public Property Online_reservation_memo() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Online_reservation_memoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Online_reservation_memoColumn) = value
            End Set
        End Property
        Public Property Reservation_line_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Reservation_line_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Reservation_line_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Presents the cell as a MedicalItem from the imported Common.Enums namespace. The getter
        ''' requires the stored value to be convertible to Integer before it becomes an enum.
        ''' </summary>
        Public Property Medical_item_kbn() As FENDAZA.Common.Enums.MedicalItem
            Get
                ' The inner CType turns the Object into Integer, and the outer one reinterprets
                ' that Integer as the enum. The enum conversion does not check membership: a
                ' stored 99 with no matching member comes back as MedicalItem 99, so a Select Case
                ' over the members needs a Case Else. DBNull fails at the inner conversion with
                ' InvalidCastException.
                Return CType(CType(Me(Me.m_Reservation_calendar_viewTable.Medical_item_kbnColumn), Integer), FENDAZA.Common.Enums.MedicalItem)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.MedicalItem)
                ' The enum value is boxed and passed to the DataRow indexer. The indexer converts
                ' it to the column's DataType, or throws ArgumentException if it cannot.
                Me(Me.m_Reservation_calendar_viewTable.Medical_item_kbnColumn) = value
            End Set
        End Property
        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_idColumn) = value
            End Set
        End Property
        Public Property Treatment_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_nameColumn) = value
            End Set
        End Property
        Public Property Course_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Course_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Course_idColumn) = value
            End Set
        End Property
        Public Property Actions_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Actions_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Actions_idColumn) = value
            End Set
        End Property
        Public Property Actions_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Actions_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Actions_nameColumn) = value
            End Set
        End Property
        Public Property Room_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Room_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Room_idColumn) = value
            End Set
        End Property
        Public Property Room_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Room_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Room_nameColumn) = value
            End Set
        End Property
        Public Property Treatment_staff_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_idColumn) = value
            End Set
        End Property
        Public Property Treatment_staff_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_nameColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Start_time and End_time are exposed as String, not Date, so this class does no time
        ''' parsing or ordering. Compared as text, "9:30" sorts after "10:00". The Date-typed times
        ''' are Treatment_start_time and Treatment_end_time further down.
        ''' </summary>
        Public Property Start_time() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Start_timeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Start_timeColumn) = value
            End Set
        End Property
        Public Property End_time() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.End_timeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.End_timeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' CType to Boolean uses Visual Basic's conversion. Besides a stored Boolean, a numeric
        ''' cell maps 0 to False and any other number to True, and the strings "True" and "False"
        ''' are parsed. DBNull throws, so the flag effectively has three states, and the null one
        ''' can only be detected with IsCancel_flagColumnNull.
        ''' </summary>
        Public Property Cancel_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Cancel_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_calendar_viewTable.Cancel_flagColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Setting Cancel_flag does not stamp Cancel_date, and clearing Cancel_date does not reset
        ''' the flag. Callers keep the two in step themselves.
        ''' </summary>
        Public Property Cancel_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Cancel_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Cancel_dateColumn) = value
            End Set
        End Property
        Public Property Current_status_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Current_status_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Current_status_idColumn) = value
            End Set
        End Property
        Public Property Current_status_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Current_status_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Current_status_nameColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Accept_time is a Date and Accept_seq an Integer. The class keeps no relationship between
        ''' them and leaves any numbering of Accept_seq to the caller.
        ''' </summary>
        Public Property Accept_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Accept_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Accept_timeColumn) = value
            End Set
        End Property
        Public Property Accept_seq() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Accept_seqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Accept_seqColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Uses the same two-step conversion as Medical_item_kbn, here into CourseAccountKbn. An
        ''' Integer cell of 2 yields CourseAccountKbn with underlying value 2, whether or not a
        ''' member has that value. DBNull throws, so check IsCourse_account_kbnColumnNull first.
        ''' </summary>
        Public Property Course_account_kbn() As FENDAZA.Common.Enums.CourseAccountKbn
            Get
                Return CType(CType(Me(Me.m_Reservation_calendar_viewTable.Course_account_kbnColumn), Integer), FENDAZA.Common.Enums.CourseAccountKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CourseAccountKbn)
                Me(Me.m_Reservation_calendar_viewTable.Course_account_kbnColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Treatment_start_time and Treatment_end_time are separate Date cells. Nothing here checks
        ''' that the end comes after the start, and either one can be DBNull on its own.
        ''' </summary>
        Public Property Treatment_start_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_start_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_start_timeColumn) = value
            End Set
        End Property
        Public Property Treatment_end_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Treatment_end_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Treatment_end_timeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Account_time and Account_flag (below) are not linked by any accessor. A caller that
        ''' records one is responsible for setting the other.
        ''' </summary>
        Public Property Account_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Account_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Account_timeColumn) = value
            End Set
        End Property
        Public Property Online_reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Online_reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Online_reservation_idColumn) = value
            End Set
        End Property
        Public Property Reception_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Reception_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Reception_dateColumn) = value
            End Set
        End Property
        Public Property Online_reservation_check_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Online_reservation_check_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_calendar_viewTable.Online_reservation_check_flagColumn) = value
            End Set
        End Property
        Public Property Medical_no() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Medical_noColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' First_name, Last_name and their kana forms are four independent cells. No property here
        ''' builds a full name or derives kana from the name, so each one must be set separately.
        ''' </summary>
        Public Property First_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.First_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.First_nameColumn) = value
            End Set
        End Property
        Public Property Last_name() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Last_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Last_nameColumn) = value
            End Set
        End Property
        Public Property First_name_kana() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.First_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.First_name_kanaColumn) = value
            End Set
        End Property
        Public Property Last_name_kana() As String
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Last_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_calendar_viewTable.Last_name_kanaColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Birth_date and Age are both stored columns. The Age getter returns whatever was last
        ''' stored and never recomputes it from Birth_date, so changing Birth_date leaves Age stale
        ''' unless Age is set too.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Birth_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Birth_dateColumn) = value
            End Set
        End Property
        Public Property Age() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.AgeColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Special_id1 to 3, Infection_id1 to 3 and Allergy_id1 to 3 are fixed numbered slots, each
        ''' with its own null check. An empty slot shows up through Is...ColumnNull, not a sentinel
        ''' value, and this class allows gaps, such as slot 1 null while slot 2 is set.
        ''' </summary>
        Public Property Special_id1() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Special_id1Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Special_id1Column) = value
            End Set
        End Property
        Public Property Special_id2() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Special_id2Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Special_id2Column) = value
            End Set
        End Property
        Public Property Special_id3() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Special_id3Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Special_id3Column) = value
            End Set
        End Property
        Public Property Infection_id1() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Infection_id1Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Infection_id1Column) = value
            End Set
        End Property
        Public Property Infection_id2() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Infection_id2Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Infection_id2Column) = value
            End Set
        End Property
        Public Property Infection_id3() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Infection_id3Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Infection_id3Column) = value
            End Set
        End Property
        Public Property Allergy_id1() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Allergy_id1Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Allergy_id1Column) = value
            End Set
        End Property
        Public Property Allergy_id2() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Allergy_id2Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Allergy_id2Column) = value
            End Set
        End Property
        Public Property Allergy_id3() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Allergy_id3Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Allergy_id3Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Accept_time2 is a Date cell separate from Accept_time. Assigning or clearing one never
        ''' changes the other.
        ''' </summary>
        Public Property Accept_time2() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Accept_time2Column), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Accept_time2Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Like Cancel_flag, this Boolean getter throws on DBNull. A row whose flag was never set
        ''' must be checked with IsVideo_chat_flagColumnNull before reading.
        ''' </summary>
        Public Property Video_chat_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Video_chat_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_calendar_viewTable.Video_chat_flagColumn) = value
            End Set
        End Property
        Public Property Account_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Account_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_calendar_viewTable.Account_flagColumn) = value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Base_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are ordinary read-write
        ''' cells. No accessor fills them in automatically, so stamping the time and user on insert
        ''' or update is up to the caller.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Create_dateColumn) = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Create_user_idColumn) = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_calendar_viewTable.Update_dateColumn) = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_calendar_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_calendar_viewTable.Update_user_idColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Reads through Integer into the DataState enum, the same way as the other enum columns.
        ''' This is a column value and is separate from the DataRow's own RowState, which tracks
        ''' Added, Modified and Deleted for the row object.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Reservation_calendar_viewTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' Setting Data_state changes only this cell. RowState still follows the usual
                ' DataRow rules (an attached Unchanged row becomes Modified), so the two values
                ' can differ.
                Me(Me.m_Reservation_calendar_viewTable.Data_stateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' The Is...ColumnNull functions, one per column, are how to detect an empty cell before
        ''' calling a getter, because every getter throws InvalidCastException on DBNull. Typical
        ''' use: If Not row.IsReservation_idColumnNull() Then id = row.Reservation_id.
        ''' </summary>
        Public Function IsReservation_idColumnNull() As Boolean
            ' DataRow.IsNull with a DataColumn reads the row's default version. On a Deleted row
            ' that version is unavailable, so this call throws DeletedRowInaccessibleException,
            ' just as the getters do.
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Reservation_idColumn)
        End Function
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Patient_idColumn)
        End Function
        Public Function IsReservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Reservation_dateColumn)
        End Function
        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Advertise_idColumn)
        End Function
        Public Function IsAdvertise_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Advertise_nameColumn)
        End Function
        Public Function IsCancel_reasonColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Cancel_reasonColumn)
        End Function
        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.RemarksColumn)
        End Function
        Public Function IsOnline_reservation_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Online_reservation_memoColumn)
        End Function
        Public Function IsReservation_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Reservation_line_idColumn)
        End Function
        ''' <summary>
        ''' Check this before reading Medical_item_kbn. The enum property has no value meaning
        ''' "empty", so a DBNull cell can only be seen here.
        ''' </summary>
        Public Function IsMedical_item_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Medical_item_kbnColumn)
        End Function
        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_idColumn)
        End Function
        Public Function IsTreatment_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_nameColumn)
        End Function
        Public Function IsCourse_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Course_idColumn)
        End Function
        Public Function IsActions_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Actions_idColumn)
        End Function
        Public Function IsActions_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Actions_nameColumn)
        End Function
        Public Function IsRoom_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Room_idColumn)
        End Function
        Public Function IsRoom_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Room_nameColumn)
        End Function
        Public Function IsTreatment_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_staff_idColumn)
        End Function
        Public Function IsTreatment_staff_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_staff_nameColumn)
        End Function
        Public Function IsStart_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Start_timeColumn)
        End Function
        Public Function IsEnd_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.End_timeColumn)
        End Function
        ''' <summary>
        ''' For a Boolean column, True here means the cell holds neither True nor False. Reading
        ''' Cancel_flag in that state throws, so code must handle null explicitly rather than assume
        ''' False.
        ''' </summary>
        Public Function IsCancel_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Cancel_flagColumn)
        End Function
        Public Function IsCancel_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Cancel_dateColumn)
        End Function
        Public Function IsCurrent_status_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Current_status_idColumn)
        End Function
        Public Function IsCurrent_status_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Current_status_nameColumn)
        End Function
        Public Function IsAccept_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Accept_timeColumn)
        End Function
        Public Function IsAccept_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Accept_seqColumn)
        End Function
        Public Function IsCourse_account_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Course_account_kbnColumn)
        End Function
        Public Function IsTreatment_start_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_start_timeColumn)
        End Function
        Public Function IsTreatment_end_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Treatment_end_timeColumn)
        End Function
        Public Function IsAccount_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Account_timeColumn)
        End Function
        Public Function IsOnline_reservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Online_reservation_idColumn)
        End Function
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Reception_dateColumn)
        End Function
        Public Function IsOnline_reservation_check_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Online_reservation_check_flagColumn)
        End Function
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Medical_noColumn)
        End Function
        Public Function IsFirst_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.First_nameColumn)
        End Function
        Public Function IsLast_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Last_nameColumn)
        End Function
        Public Function IsFirst_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.First_name_kanaColumn)
        End Function
        Public Function IsLast_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Last_name_kanaColumn)
        End Function
        ''' <summary>
        ''' A null Birth_date and a null Age are reported separately. Either can be null while the
        ''' other holds a value.
        ''' </summary>
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Birth_dateColumn)
        End Function
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.AgeColumn)
        End Function
        Public Function IsSpecial_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Special_id1Column)
        End Function
        Public Function IsSpecial_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Special_id2Column)
        End Function
        Public Function IsSpecial_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Special_id3Column)
        End Function
        Public Function IsInfection_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Infection_id1Column)
        End Function
        Public Function IsInfection_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Infection_id2Column)
        End Function
        Public Function IsInfection_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Infection_id3Column)
        End Function
        Public Function IsAllergy_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Allergy_id1Column)
        End Function
        Public Function IsAllergy_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Allergy_id2Column)
        End Function
        Public Function IsAllergy_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Allergy_id3Column)
        End Function
        Public Function IsAccept_time2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Accept_time2Column)
        End Function
        Public Function IsVideo_chat_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Video_chat_flagColumn)
        End Function
        Public Function IsAccount_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Account_flagColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Update_user_idColumn)
        End Function
        ''' <summary>
        ''' Returns True for a row whose Data_state was never set or was cleared with
        ''' SetData_stateColumnNull. The enum getter would throw InvalidCastException in either
        ''' case.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_calendar_viewTable.Data_stateColumn)
        End Function
        ''' <summary>
        ''' The Set...ColumnNull subs, one per column, store DBNull in the cell. Afterwards the
        ''' matching Is...ColumnNull returns True, and the property getter throws until a value is
        ''' assigned again. Like a property setter, this raises the column change events and can
        ''' mark the row Modified. Whether DBNull is accepted depends on the column's AllowDBNull
        ''' setting.
        ''' </summary>
        Public Sub SetReservation_idColumnNull()
            ' System.Convert.DBNull is the same object as DBNull.Value, the marker DataRow uses
            ' for an empty cell.
            Me(Me.m_Reservation_calendar_viewTable.Reservation_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetReservation_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Reservation_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAdvertise_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Advertise_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAdvertise_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Advertise_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCancel_reasonColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Cancel_reasonColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRemarksColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.RemarksColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetOnline_reservation_memoColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Online_reservation_memoColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetReservation_line_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Reservation_line_idColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Assigning Nothing to an enum or Integer property stores 0, the type's default, not an
        ''' empty cell. This sub is the way to make the Medical_item_kbn cell DBNull.
        ''' </summary>
        Public Sub SetMedical_item_kbnColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Medical_item_kbnColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCourse_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Course_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetActions_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Actions_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetActions_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Actions_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRoom_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Room_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRoom_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Room_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_staff_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_staff_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_staff_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetStart_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Start_timeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetEnd_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.End_timeColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Returns Cancel_flag to the unknown state. Assigning False instead stores a real value,
        ''' and IsCancel_flagColumnNull would then report False.
        ''' </summary>
        Public Sub SetCancel_flagColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Cancel_flagColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCancel_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Cancel_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCurrent_status_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Current_status_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCurrent_status_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Current_status_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAccept_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Accept_timeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAccept_seqColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Accept_seqColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCourse_account_kbnColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Course_account_kbnColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_start_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_start_timeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetTreatment_end_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Treatment_end_timeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAccount_timeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Account_timeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetOnline_reservation_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Online_reservation_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetOnline_reservation_check_flagColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Online_reservation_check_flagColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetFirst_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.First_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetLast_nameColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Last_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetFirst_name_kanaColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.First_name_kanaColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetLast_name_kanaColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Last_name_kanaColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Clearing Age does not touch Birth_date, and clearing Birth_date with the sub above does
        ''' not clear Age.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetSpecial_id1ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Special_id1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetSpecial_id2ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Special_id2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetSpecial_id3ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Special_id3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInfection_id1ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Infection_id1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInfection_id2ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Infection_id2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInfection_id3ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Infection_id3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAllergy_id1ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Allergy_id1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAllergy_id2ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Allergy_id2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAllergy_id3ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Allergy_id3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetAccept_time2ColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Accept_time2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetVideo_chat_flagColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Video_chat_flagColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetAccount_flagColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Account_flagColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' After this call, IsData_stateColumnNull returns True and the Data_state getter throws
        ''' until a value is set. Only the cell changes; the row's RowState is not reset.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reservation_calendar_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
