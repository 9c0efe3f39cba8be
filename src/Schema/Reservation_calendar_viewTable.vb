Namespace Schema
''' <summary>
''' Typed DataTable for a flat calendar listing of reservations, with 59 columns in one row. Each
''' row combines reservation header fields, the details of one reservation line, online reservation
''' fields and patient details, followed by the usual audit columns. The table holds no relations or
''' constraints, so the code that fills it keeps these values consistent. DebuggerStepThrough makes
''' the debugger step over its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reservation_calendar_viewTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the 59 DataColumn objects. InitClass assigns them as it creates the
    ''' columns, and InitVars reassigns them by name after a clone, so both methods and this list
    ''' must stay aligned.
    ''' </summary>
    Private m_Reservation_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_dateColumn As DataColumn
    ''' <summary>
    ''' Advertise_id and Advertise_name are two independent stored columns. Nothing in this table
    ''' looks up the name from the id, so whoever fills the row must supply both.
    ''' </summary>
    Private m_Advertise_idColumn As DataColumn
    Private m_Advertise_nameColumn As DataColumn
    Private m_Cancel_reasonColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Online_reservation_memoColumn As DataColumn
    ''' <summary>
    ''' The columns from Reservation_line_id onward describe one reservation line. Reservation_id is
    ''' not a key here, so several rows may share a Reservation_id.
    ''' </summary>
    Private m_Reservation_line_idColumn As DataColumn
    ''' <summary>
    ''' Medical_item_kbn is typed as the MedicalItem enum in InitClass, not as Integer.
    ''' </summary>
    Private m_Medical_item_kbnColumn As DataColumn
    ''' <summary>
    ''' As with the advertise pair, each id and name pair for treatment, action, room, staff and
    ''' current status is stored separately and never derived one from the other.
    ''' </summary>
    Private m_Treatment_idColumn As DataColumn
    Private m_Treatment_nameColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_Actions_nameColumn As DataColumn
    Private m_Room_idColumn As DataColumn
    Private m_Room_nameColumn As DataColumn
    Private m_Treatment_staff_idColumn As DataColumn
    Private m_Treatment_staff_nameColumn As DataColumn
    ''' <summary>
    ''' Start_time and End_time are String columns, while Treatment_start_time, Treatment_end_time
    ''' and Account_time are Date columns. Code that compares or sorts times must treat the two
    ''' groups differently.
    ''' </summary>
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    ''' <summary>
    ''' Cancel_flag is Boolean. Cancel_date is a separate Date column, and the table does not
    ''' require the two to agree.
    ''' </summary>
    Private m_Cancel_flagColumn As DataColumn
    Private m_Cancel_dateColumn As DataColumn
    Private m_Current_status_idColumn As DataColumn
    Private m_Current_status_nameColumn As DataColumn
    ''' <summary>
    ''' Accept_time is a Date. Accept_seq is an Integer whose order the table does not enforce.
    ''' </summary>
    Private m_Accept_timeColumn As DataColumn
    Private m_Accept_seqColumn As DataColumn
    ''' <summary>
    ''' Course_account_kbn is typed as the CourseAccountKbn enum.
    ''' </summary>
    Private m_Course_account_kbnColumn As DataColumn
    Private m_Treatment_start_timeColumn As DataColumn
    Private m_Treatment_end_timeColumn As DataColumn
    Private m_Account_timeColumn As DataColumn
    ''' <summary>
    ''' Online_reservation_id and Reception_date are ordinary nullable columns, since DataColumn
    ''' allows DBNull by default. Rows that have no online reservation can leave them empty.
    ''' </summary>
    Private m_Online_reservation_idColumn As DataColumn
    Private m_Reception_dateColumn As DataColumn
    Private m_Online_reservation_check_flagColumn As DataColumn
    ''' <summary>
    ''' The patient columns are stored on each row. A patient with several reservation lines
    ''' therefore appears with the same values repeated across rows.
    ''' </summary>
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    Private m_First_name_kanaColumn As DataColumn
    Private m_Last_name_kanaColumn As DataColumn
    ''' <summary>
    ''' Birth_date and Age are both stored. Age has no expression, so it is not recalculated from
    ''' Birth_date and keeps whatever value was loaded.
    ''' </summary>
    Private m_Birth_dateColumn As DataColumn
    Private m_AgeColumn As DataColumn
    ''' <summary>
    ''' Special, infection and allergy details each have three fixed Integer slots numbered 1 to 3.
    ''' A fourth value has no column, and unused slots can stay DBNull.
    ''' </summary>
    Private m_Special_id1Column As DataColumn
    Private m_Special_id2Column As DataColumn
    Private m_Special_id3Column As DataColumn
    Private m_Infection_id1Column As DataColumn
    Private m_Infection_id2Column As DataColumn
    Private m_Infection_id3Column As DataColumn
    Private m_Allergy_id1Column As DataColumn
    Private m_Allergy_id2Column As DataColumn
    Private m_Allergy_id3Column As DataColumn
    ''' <summary>
    ''' Accept_time2 is a second Date column, separate from Accept_time and filled independently.
    ''' </summary>
    Private m_Accept_time2Column As DataColumn
    ''' <summary>
    ''' Video_chat_flag and Account_flag are Boolean, unlike the Integer flags in ReservationTable.
    ''' </summary>
    Private m_Video_chat_flagColumn As DataColumn
    Private m_Account_flagColumn As DataColumn
    ''' <summary>
    ''' Base_id and the audit and Data_state columns close the table in the same order as the other
    ''' tables in this schema.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only this assembly creates the table. InitClass runs before
    ''' the constructor returns, so every column exists before the first row.
    ''' </summary>
    Friend Sub New()
        ' This name becomes TableName, the key under which a DataSet finds this table.
        MyBase.New("Reservation_calendar_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like each column property in this class, this returns the cached field without a lookup. It
    ''' is Nothing only if InitVars found no column with that name.
    ''' </summary>
    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_nameColumn() As DataColumn
        Get
            Return Me.m_Advertise_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_reasonColumn() As DataColumn
        Get
            Return Me.m_Cancel_reasonColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_memoColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_line_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_line_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The returned column's DataType is the MedicalItem enum, so values read through it are of
    ''' that enum type.
    ''' </summary>
    Friend ReadOnly Property Medical_item_kbnColumn() As DataColumn
        Get
            Return Me.m_Medical_item_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Course_idColumn() As DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_idColumn() As DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_nameColumn() As DataColumn
        Get
            Return Me.m_Actions_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Room_idColumn() As DataColumn
        Get
            Return Me.m_Room_idColumn
        End Get
    End Property

    Friend ReadOnly Property Room_nameColumn() As DataColumn
        Get
            Return Me.m_Room_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_staff_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_staff_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_staff_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' The returned column holds String values, not Date values.
    ''' </summary>
    Friend ReadOnly Property Start_timeColumn() As DataColumn
        Get
            Return Me.m_Start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property End_timeColumn() As DataColumn
        Get
            Return Me.m_End_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_flagColumn() As DataColumn
        Get
            Return Me.m_Cancel_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_dateColumn() As DataColumn
        Get
            Return Me.m_Cancel_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Current_status_idColumn() As DataColumn
        Get
            Return Me.m_Current_status_idColumn
        End Get
    End Property

    Friend ReadOnly Property Current_status_nameColumn() As DataColumn
        Get
            Return Me.m_Current_status_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_timeColumn() As DataColumn
        Get
            Return Me.m_Accept_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_seqColumn() As DataColumn
        Get
            Return Me.m_Accept_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' The returned column holds Date values. It differs from Start_timeColumn, which is a String
    ''' column.
    ''' </summary>
    Friend ReadOnly Property Treatment_start_timeColumn() As DataColumn
        Get
            Return Me.m_Treatment_start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_end_timeColumn() As DataColumn
        Get
            Return Me.m_Treatment_end_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Account_timeColumn() As DataColumn
        Get
            Return Me.m_Account_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_idColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return Me.m_Reception_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_check_flagColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_check_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property First_nameColumn() As DataColumn
        Get
            Return Me.m_First_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Last_nameColumn() As DataColumn
        Get
            Return Me.m_Last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property First_name_kanaColumn() As DataColumn
        Get
            Return Me.m_First_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Last_name_kanaColumn() As DataColumn
        Get
            Return Me.m_Last_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return Me.m_Birth_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' The returned column is a stored Integer, independent of Birth_date.
    ''' </summary>
    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    ''' <summary>
    ''' One of three fixed Integer slots. Special_id2Column and Special_id3Column work the same way.
    ''' </summary>
    Friend ReadOnly Property Special_id1Column() As DataColumn
        Get
            Return Me.m_Special_id1Column
        End Get
    End Property

    Friend ReadOnly Property Special_id2Column() As DataColumn
        Get
            Return Me.m_Special_id2Column
        End Get
    End Property

    Friend ReadOnly Property Special_id3Column() As DataColumn
        Get
            Return Me.m_Special_id3Column
        End Get
    End Property

    Friend ReadOnly Property Infection_id1Column() As DataColumn
        Get
            Return Me.m_Infection_id1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_id2Column() As DataColumn
        Get
            Return Me.m_Infection_id2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_id3Column() As DataColumn
        Get
            Return Me.m_Infection_id3Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_id1Column() As DataColumn
        Get
            Return Me.m_Allergy_id1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_id2Column() As DataColumn
        Get
            Return Me.m_Allergy_id2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_id3Column() As DataColumn
        Get
            Return Me.m_Allergy_id3Column
        End Get
    End Property

    Friend ReadOnly Property Accept_time2Column() As DataColumn
        Get
            Return Me.m_Accept_time2Column
        End Get
    End Property

    Friend ReadOnly Property Video_chat_flagColumn() As DataColumn
        Get
            Return Me.m_Video_chat_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Account_flagColumn() As DataColumn
        Get
            Return Me.m_Account_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Pass a row from NewReservation_calendar_viewRow on this table. DataRowCollection.Add throws
    ''' if the row already belongs to a table.
    ''' </summary>
    Public Sub AddReservation_calendar_viewRow(ByVal row As Reservation_calendar_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance and copies the schema without rows.
    ''' InitVars then rebinds all 59 fields to the copy's own columns by name, so its typed
    ''' properties use its own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Reservation_calendar_viewTable = CType(MyBase.Clone, Reservation_calendar_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the framework when it needs an empty table of this type, such as during Clone, so
    ''' the copy keeps this class.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Reservation_calendar_viewTable()
    End Function

    ''' <summary>
    ''' Each name must match the one InitClass used. A misspelled name makes Columns return Nothing,
    ''' leaving that field and its property Nothing after a clone, while a freshly constructed table
    ''' would still work.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Reservation_idColumn = Me.Columns("Reservation_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_dateColumn = Me.Columns("Reservation_date")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Advertise_nameColumn = Me.Columns("Advertise_name")
        Me.m_Cancel_reasonColumn = Me.Columns("Cancel_reason")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Online_reservation_memoColumn = Me.Columns("Online_reservation_memo")
        Me.m_Reservation_line_idColumn = Me.Columns("Reservation_line_id")
        Me.m_Medical_item_kbnColumn = Me.Columns("Medical_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Treatment_nameColumn = Me.Columns("Treatment_name")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_Actions_nameColumn = Me.Columns("Actions_name")
        Me.m_Room_idColumn = Me.Columns("Room_id")
        Me.m_Room_nameColumn = Me.Columns("Room_name")
        Me.m_Treatment_staff_idColumn = Me.Columns("Treatment_staff_id")
        Me.m_Treatment_staff_nameColumn = Me.Columns("Treatment_staff_name")
        Me.m_Start_timeColumn = Me.Columns("Start_time")
        Me.m_End_timeColumn = Me.Columns("End_time")
        Me.m_Cancel_flagColumn = Me.Columns("Cancel_flag")
        Me.m_Cancel_dateColumn = Me.Columns("Cancel_date")
        Me.m_Current_status_idColumn = Me.Columns("Current_status_id")
        Me.m_Current_status_nameColumn = Me.Columns("Current_status_name")
        Me.m_Accept_timeColumn = Me.Columns("Accept_time")
        Me.m_Accept_seqColumn = Me.Columns("Accept_seq")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_Treatment_start_timeColumn = Me.Columns("Treatment_start_time")
        Me.m_Treatment_end_timeColumn = Me.Columns("Treatment_end_time")
        Me.m_Account_timeColumn = Me.Columns("Account_time")
        Me.m_Online_reservation_idColumn = Me.Columns("Online_reservation_id")
        Me.m_Reception_dateColumn = Me.Columns("Reception_date")
        Me.m_Online_reservation_check_flagColumn = Me.Columns("Online_reservation_check_flag")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_First_name_kanaColumn = Me.Columns("First_name_kana")
        Me.m_Last_name_kanaColumn = Me.Columns("Last_name_kana")
        Me.m_Birth_dateColumn = Me.Columns("Birth_date")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Special_id1Column = Me.Columns("Special_id1")
        Me.m_Special_id2Column = Me.Columns("Special_id2")
        Me.m_Special_id3Column = Me.Columns("Special_id3")
        Me.m_Infection_id1Column = Me.Columns("Infection_id1")
        Me.m_Infection_id2Column = Me.Columns("Infection_id2")
        Me.m_Infection_id3Column = Me.Columns("Infection_id3")
        Me.m_Allergy_id1Column = Me.Columns("Allergy_id1")
        Me.m_Allergy_id2Column = Me.Columns("Allergy_id2")
        Me.m_Allergy_id3Column = Me.Columns("Allergy_id3")
        Me.m_Accept_time2Column = Me.Columns("Accept_time2")
        Me.m_Video_chat_flagColumn = Me.Columns("Video_chat_flag")
        Me.m_Account_flagColumn = Me.Columns("Account_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Every column is created with no expression, so all values are stored and none are computed.
    ''' Every column maps to an XML element. The order of the Add calls sets the ordinals. No
    ''' primary key, unique constraint or relation is added, so duplicate Reservation_id or
    ''' Reservation_line_id values are not rejected.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Reservation_date is a Date column, so any time part stored with it is kept.
        Me.m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_dateColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        Me.m_Advertise_nameColumn = New DataColumn("Advertise_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_nameColumn)
        Me.m_Cancel_reasonColumn = New DataColumn("Cancel_reason", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_reasonColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Online_reservation_memoColumn = New DataColumn("Online_reservation_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_memoColumn)
        Me.m_Reservation_line_idColumn = New DataColumn("Reservation_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_line_idColumn)
        ' The MedicalItem enum is the column type, so values placed here are held as that enum.
        Me.m_Medical_item_kbnColumn = New DataColumn("Medical_item_kbn", GetType(Global.FENDAZA.Common.Enums.MedicalItem), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Treatment_nameColumn = New DataColumn("Treatment_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_nameColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_nameColumn = New DataColumn("Actions_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_nameColumn)
        Me.m_Room_idColumn = New DataColumn("Room_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Room_idColumn)
        Me.m_Room_nameColumn = New DataColumn("Room_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Room_nameColumn)
        Me.m_Treatment_staff_idColumn = New DataColumn("Treatment_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_staff_idColumn)
        Me.m_Treatment_staff_nameColumn = New DataColumn("Treatment_staff_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_staff_nameColumn)
        ' Both time columns are typed String, so any text is accepted and no date check or
        ' conversion takes place.
        Me.m_Start_timeColumn = New DataColumn("Start_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_timeColumn)
        Me.m_End_timeColumn = New DataColumn("End_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_timeColumn)
        ' Cancel_flag is Boolean, so it holds True, False or DBNull.
        Me.m_Cancel_flagColumn = New DataColumn("Cancel_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_flagColumn)
        Me.m_Cancel_dateColumn = New DataColumn("Cancel_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_dateColumn)
        Me.m_Current_status_idColumn = New DataColumn("Current_status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Current_status_idColumn)
        Me.m_Current_status_nameColumn = New DataColumn("Current_status_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Current_status_nameColumn)
        ' Accept_time is a Date, unlike Start_time and End_time, which are strings.
        Me.m_Accept_timeColumn = New DataColumn("Accept_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_timeColumn)
        Me.m_Accept_seqColumn = New DataColumn("Accept_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_seqColumn)
        ' Course_account_kbn takes the CourseAccountKbn enum as its DataType.
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        ' The treatment start and end columns and Account_time are Date columns, so they can carry
        ' both date and time.
        Me.m_Treatment_start_timeColumn = New DataColumn("Treatment_start_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_start_timeColumn)
        Me.m_Treatment_end_timeColumn = New DataColumn("Treatment_end_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_end_timeColumn)
        Me.m_Account_timeColumn = New DataColumn("Account_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_timeColumn)
        Me.m_Online_reservation_idColumn = New DataColumn("Online_reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_idColumn)
        Me.m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reception_dateColumn)
        ' The online reservation check flag is Boolean and, like the other columns, may be DBNull.
        Me.m_Online_reservation_check_flagColumn = New DataColumn("Online_reservation_check_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_check_flagColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        Me.m_First_name_kanaColumn = New DataColumn("First_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_name_kanaColumn)
        Me.m_Last_name_kanaColumn = New DataColumn("Last_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_name_kanaColumn)
        ' Birth_date is a Date column. The Age column added next is not computed from it.
        Me.m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birth_dateColumn)
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        ' The nine special, infection and allergy columns that follow are all Integer, in three
        ' fixed slots per category.
        Me.m_Special_id1Column = New DataColumn("Special_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id1Column)
        Me.m_Special_id2Column = New DataColumn("Special_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id2Column)
        Me.m_Special_id3Column = New DataColumn("Special_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_id3Column)
        Me.m_Infection_id1Column = New DataColumn("Infection_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_id1Column)
        Me.m_Infection_id2Column = New DataColumn("Infection_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_id2Column)
        Me.m_Infection_id3Column = New DataColumn("Infection_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_id3Column)
        Me.m_Allergy_id1Column = New DataColumn("Allergy_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_id1Column)
        Me.m_Allergy_id2Column = New DataColumn("Allergy_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_id2Column)
        Me.m_Allergy_id3Column = New DataColumn("Allergy_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_id3Column)
        ' Accept_time2 is a Date column, separate from Accept_time.
        Me.m_Accept_time2Column = New DataColumn("Accept_time2", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_time2Column)
        ' Video_chat_flag and Account_flag are Boolean columns.
        Me.m_Video_chat_flagColumn = New DataColumn("Video_chat_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Video_chat_flagColumn)
        Me.m_Account_flagColumn = New DataColumn("Account_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_flagColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state takes the DataState enum as its type, as in the other tables of this schema.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast succeeds because NewRow builds the row through NewRowFromBuilder. The new row is
    ''' detached until AddReservation_calendar_viewRow adds it.
    ''' </summary>
    Public Function NewReservation_calendar_viewRow() As Reservation_calendar_viewRow
        Return CType(Me.NewRow, Reservation_calendar_viewRow)
    End Function

    ''' <summary>
    ''' Called by the DataTable for each row it creates, so each row here is a
    ''' Reservation_calendar_viewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Reservation_calendar_viewRow(builder)
    End Function

    ''' <summary>
    ''' Names Reservation_calendar_viewRow as the row class, matching NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Reservation_calendar_viewRow)
    End Function
End Class
End Namespace
