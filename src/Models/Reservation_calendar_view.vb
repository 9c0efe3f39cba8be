Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Flattened calendar row that joins reservation, line, treatment, room, staff, status and patient
''' values. Reservation_id is not the key and may repeat across rows. Setters only store the value,
''' so editing a name or status here changes no other record. The class is Serializable, so every
''' field type must stay serializable.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Reservation_calendar_view
    Inherits Model

#Region " Class Member Declarations "
    ''' <summary>
    ''' To gather all rows of one reservation, filter on this field; PrimaryID returns
    ''' Reservation_line_id, so it tells rows of one reservation apart instead of grouping them.
    ''' </summary>
    Private m_Reservation_id As Int32
    ''' <summary>
    ''' Patient_id sits on each row beside the patient's name, kana, birth date and medical number;
    ''' changing it does not reload any of those fields.
    ''' </summary>
    Private m_Patient_id As Int32
    Private m_Reservation_date As DateTime
    ''' <summary>
    ''' Advertise_id and Advertise_name are separate copies; setting the id does not refresh the
    ''' name, so a row changed in memory can pair an id with the name of another advertise.
    ''' </summary>
    Private m_Advertise_id As Int32
    Private m_Advertise_name As String
    Private m_Cancel_reason As String
    Private m_Remarks As String
    Private m_Online_reservation_memo As String
    ''' <summary>
    ''' Backing field of PrimaryID. A row built with the parameterless constructor reports PrimaryID
    ''' 0 until Reservation_line_id is set.
    ''' </summary>
    Private m_Reservation_line_id As Int32
    ''' <summary>
    ''' An enum field stores any value of its underlying type, so a number cast to MedicalItem
    ''' outside its declared members is kept without error.
    ''' </summary>
    Private m_Medical_item_kbn As MedicalItem
    Private m_Treatment_id As Int32
    ''' <summary>
    ''' Treatment_name, Actions_name, Room_name, Treatment_staff_name and Current_status_name each
    ''' sit beside their id and, like Advertise_name, are not looked up again when that id changes.
    ''' </summary>
    Private m_Treatment_name As String
    ''' <summary>
    ''' Course_id and Actions_id are plain Int32 values; no link between them, or to Treatment_id,
    ''' is checked here.
    ''' </summary>
    Private m_Course_id As Int32
    Private m_Actions_id As Int32
    Private m_Actions_name As String
    ''' <summary>
    ''' Room_id is a separate value from Reservation_layout_item.Exam_room_id; nothing in these
    ''' models ties the two together.
    ''' </summary>
    Private m_Room_id As Int32
    Private m_Room_name As String
    Private m_Treatment_staff_id As Int32
    Private m_Treatment_staff_name As String
    ''' <summary>
    ''' Start_time and End_time are not checked against each other, so an End_time text earlier than
    ''' Start_time is kept as given.
    ''' </summary>
    Private m_Start_time As String
    Private m_End_time As String
    ''' <summary>
    ''' Booleans here, while Reservation keeps its flags as Int32; converting an Int32 flag with
    ''' CBool turns any nonzero value, such as 2 or -1, into True, and only 0 into False.
    ''' </summary>
    Private m_Cancel_flag As Boolean
    Private m_Cancel_date As DateTime
    ''' <summary>
    ''' A plain Int32 with no range check; any integer is stored, and Current_status_name is not
    ''' changed with it.
    ''' </summary>
    Private m_Current_status_id As Int32
    Private m_Current_status_name As String
    ''' <summary>
    ''' Accept_time cannot be Nothing, so a row with no acceptance still carries a DateTime;
    ''' comparing it with another time runs without error either way, and the caller needs its own
    ''' rule for not accepted.
    ''' </summary>
    Private m_Accept_time As DateTime
    ''' <summary>
    ''' Accept_seq has no uniqueness or order check; two rows may carry the same number, and a gap
    ''' such as 1, 2, 4 is kept as given.
    ''' </summary>
    Private m_Accept_seq As Int32
    ''' <summary>
    ''' Like Medical_item_kbn, stored without a range check; casting 99 into CourseAccountKbn and
    ''' assigning it succeeds even if no member has that value.
    ''' </summary>
    Private m_Course_account_kbn As CourseAccountKbn
    ''' <summary>
    ''' Treatment_start_time and Treatment_end_time are not checked against each other; with start
    ''' 10:30 and end 10:00, end minus start gives a TimeSpan of -00:30:00 rather than an error.
    ''' </summary>
    Private m_Treatment_start_time As DateTime
    Private m_Treatment_end_time As DateTime
    ''' <summary>
    ''' Account_time is independent of Account_flag; setting one leaves the other as it was.
    ''' </summary>
    Private m_Account_time As DateTime
    Private m_Online_reservation_id As Int32
    ''' <summary>
    ''' Reception_date, like the other DateTime fields, holds a time of day as well; comparing two
    ''' rows by date alone needs .Date on each side.
    ''' </summary>
    Private m_Reception_date As DateTime
    ''' <summary>
    ''' Online_reservation_check_flag is independent of Online_reservation_id; a row with id 0 may
    ''' still have this flag True.
    ''' </summary>
    Private m_Online_reservation_check_flag As Boolean
    ''' <summary>
    ''' Kept as a String, so leading zeros survive and ordering is by text: "0012" sorts before
    ''' "012" because the second characters compare '0' with '1'.
    ''' </summary>
    Private m_Medical_no As String
    ''' <summary>
    ''' No full-name property exists; joining First_name and Last_name with &amp; treats a Nothing
    ''' part as an empty string, while calling a String method on a Nothing part throws
    ''' NullReferenceException.
    ''' </summary>
    Private m_First_name As String
    Private m_Last_name As String
    Private m_First_name_kana As String
    Private m_Last_name_kana As String
    Private m_Birth_date As DateTime
    Private m_Age As Int32
    ''' <summary>
    ''' The slots are independent; slot 3 may hold a value while slot 1 is 0, so a reader should
    ''' check all three rather than stop at the first 0.
    ''' </summary>
    Private m_Special_id1 As Int32
    Private m_Special_id2 As Int32
    Private m_Special_id3 As Int32
    Private m_Infection_id1 As Int32
    Private m_Infection_id2 As Int32
    Private m_Infection_id3 As Int32
    Private m_Allergy_id1 As Int32
    Private m_Allergy_id2 As Int32
    Private m_Allergy_id3 As Int32
    Private m_Accept_time2 As DateTime
    ''' <summary>
    ''' Video_chat_flag and Account_flag are written only by their own setters or the constructor;
    ''' no other member of this class reads them.
    ''' </summary>
    Private m_Video_chat_flag As Boolean
    Private m_Account_flag As Boolean
    ''' <summary>
    ''' Base_id is stored per row, so rows of one reservation can carry different Base_id values if
    ''' filled that way; nothing here keeps them in step.
    ''' </summary>
    Private m_Base_id As Int32
    Private m_Create_date As DateTime
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date and Update_user_id change only through their own setters or the constructor; no
    ''' setter in this class stamps them, so editing Remarks leaves Update_date as it was.
    ''' </summary>
    Private m_Update_date As DateTime
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state belongs to this row object alone; changing it does not change the Data_state of a
    ''' Reservation object with the same Reservation_id.
    ''' </summary>
    Private m_Data_state As DataState
#End Region


#Region " Constructors "
    ''' <summary>
    ''' Leaves strings at Nothing, ids at 0, flags False, dates at DateTime.MinValue and both enums
    ''' at their value 0. This class cannot tell an id left at 0 from a real id 0.
    ''' </summary>
    Public Sub New()
        ' Lets code create an empty row and fill it property by property; no property depends on
        ' another being set first, so the order of those assignments does not matter.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Takes fifty-nine positional arguments in field order. Runs of the same type swap with no
    ''' compile error: the Special, Infection and Allergy triples, and the name and kana strings.
    ''' Values go through the setters, so any logic later added to a setter also runs here.
    ''' </summary>
    Public Sub New(ByVal reservation_id As Int32, ByVal patient_id As Int32, ByVal reservation_date As DateTime, ByVal advertise_id As Int32, ByVal advertise_name As String, ByVal cancel_reason As String, ByVal remarks As String, ByVal online_reservation_memo As String, ByVal reservation_line_id As Int32, ByVal medical_item_kbn As MedicalItem, ByVal treatment_id As Int32, ByVal treatment_name As String, ByVal course_id As Int32, ByVal actions_id As Int32, ByVal actions_name As String, ByVal room_id As Int32, ByVal room_name As String, ByVal treatment_staff_id As Int32, ByVal treatment_staff_name As String, ByVal start_time As String, ByVal end_time As String, ByVal cancel_flag As Boolean, ByVal cancel_date As DateTime, ByVal current_status_id As Int32, ByVal current_status_name As String, ByVal accept_time As DateTime, ByVal accept_seq As Int32, ByVal course_account_kbn As CourseAccountKbn, ByVal treatment_start_time As DateTime, ByVal treatment_end_time As DateTime, ByVal account_time As DateTime, ByVal online_reservation_id As Int32, ByVal reception_date As DateTime, ByVal online_reservation_check_flag As Boolean, ByVal medical_no As String, ByVal first_name As String, ByVal last_name As String, ByVal first_name_kana As String, ByVal last_name_kana As String, ByVal birth_date As DateTime, ByVal age As Int32, ByVal special_id1 As Int32, ByVal special_id2 As Int32, ByVal special_id3 As Int32, ByVal infection_id1 As Int32, ByVal infection_id2 As Int32, ByVal infection_id3 As Int32, ByVal allergy_id1 As Int32, ByVal allergy_id2 As Int32, ByVal allergy_id3 As Int32, ByVal accept_time2 As DateTime, ByVal video_chat_flag As Boolean, ByVal account_flag As Boolean, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As DataState)
        ' Arguments are assigned in the order they are declared, and each line touches one field,
        ' so a later line never overwrites an earlier one.
        Me.Reservation_id = reservation_id
        Me.Patient_id = patient_id
        Me.Reservation_date = reservation_date
        Me.Advertise_id = advertise_id
        Me.Advertise_name = advertise_name
        Me.Cancel_reason = cancel_reason
        Me.Remarks = remarks
        Me.Online_reservation_memo = online_reservation_memo
        ' Sets the value PrimaryID reports; passing the wrong Int32 here changes the row's key,
        ' not just a displayed value.
        Me.Reservation_line_id = reservation_line_id
        Me.Medical_item_kbn = medical_item_kbn
        Me.Treatment_id = treatment_id
        Me.Treatment_name = treatment_name
        Me.Course_id = course_id
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Room_id = room_id
        Me.Room_name = room_name
        Me.Treatment_staff_id = treatment_staff_id
        Me.Treatment_staff_name = treatment_staff_name
        Me.Start_time = start_time
        Me.End_time = end_time
        Me.Cancel_flag = cancel_flag
        Me.Cancel_date = cancel_date
        Me.Current_status_id = current_status_id
        Me.Current_status_name = current_status_name
        Me.Accept_time = accept_time
        Me.Accept_seq = accept_seq
        Me.Course_account_kbn = course_account_kbn
        Me.Treatment_start_time = treatment_start_time
        Me.Treatment_end_time = treatment_end_time
        ' Account_time is argument 31 and Account_flag argument 53; they are passed far apart, and
        ' nothing checks that they agree.
        Me.Account_time = account_time
        Me.Online_reservation_id = online_reservation_id
        Me.Reception_date = reception_date
        Me.Online_reservation_check_flag = online_reservation_check_flag
        Me.Medical_no = medical_no
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.First_name_kana = first_name_kana
        Me.Last_name_kana = last_name_kana
        Me.Birth_date = birth_date
        Me.Age = age
        ' Special, infection and allergy ids arrive as three consecutive triples, nine Int32
        ' values from argument 42 to 50; a value placed one slot off lands in the neighbouring
        ' group, for example Special_id3 in Infection_id1.
        Me.Special_id1 = special_id1
        Me.Special_id2 = special_id2
        Me.Special_id3 = special_id3
        Me.Infection_id1 = infection_id1
        Me.Infection_id2 = infection_id2
        Me.Infection_id3 = infection_id3
        Me.Allergy_id1 = allergy_id1
        Me.Allergy_id2 = allergy_id2
        Me.Allergy_id3 = allergy_id3
        ' Accept_time2 is argument 51, far from Accept_time at argument 26; both are DateTime, so
        ' passing one in the other's place compiles.
        Me.Accept_time2 = accept_time2
        Me.Video_chat_flag = video_chat_flag
        Me.Account_flag = account_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region


#Region " Class Property Declarations "
    ''' <summary>
    ''' No property of this class carries a DataObjectField key attribute, Reservation_id and
    ''' Reservation_line_id included, so data tooling sees no primary-key column. Only PrimaryID
    ''' names the key.
    ''' </summary>
    Public Property Reservation_id() As Int32
        Get
            Return m_Reservation_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_id = Value
        End Set
    End Property
    Public Property Patient_id() As Int32
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Int32)
            m_Patient_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Reservation_date is a DateTime while Start_time and End_time are strings, so building a full
    ''' start moment means parsing Start_time and combining it with this date in calling code.
    ''' </summary>
    Public Property Reservation_date() As DateTime
        Get
            Return m_Reservation_date
        End Get
        Set(ByVal Value As DateTime)
            m_Reservation_date = Value
        End Set
    End Property
    Public Property Advertise_id() As Int32
        Get
            Return m_Advertise_id
        End Get
        Set(ByVal Value As Int32)
            m_Advertise_id = Value
        End Set
    End Property
    Public Property Advertise_name() As String
        Get
            Return m_Advertise_name
        End Get
        Set(ByVal Value As String)
            m_Advertise_name = Value
        End Set
    End Property
    Public Property Cancel_reason() As String
        Get
            Return m_Cancel_reason
        End Get
        Set(ByVal Value As String)
            m_Cancel_reason = Value
        End Set
    End Property
    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property
    Public Property Online_reservation_memo() As String
        Get
            Return m_Online_reservation_memo
        End Get
        Set(ByVal Value As String)
            m_Online_reservation_memo = Value
        End Set
    End Property
    Public Property Reservation_line_id() As Int32
        Get
            Return m_Reservation_line_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_line_id = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored enum value unchanged; ToString on a value outside the declared
    ''' members gives its number as text, so a stored 99 prints as "99".
    ''' </summary>
    Public Property Medical_item_kbn() As MedicalItem
        Get
            Return m_Medical_item_kbn
        End Get
        Set(ByVal Value As MedicalItem)
            m_Medical_item_kbn = Value
        End Set
    End Property
    Public Property Treatment_id() As Int32
        Get
            Return m_Treatment_id
        End Get
        Set(ByVal Value As Int32)
            m_Treatment_id = Value
        End Set
    End Property
    Public Property Treatment_name() As String
        Get
            Return m_Treatment_name
        End Get
        Set(ByVal Value As String)
            m_Treatment_name = Value
        End Set
    End Property
    Public Property Course_id() As Int32
        Get
            Return m_Course_id
        End Get
        Set(ByVal Value As Int32)
            m_Course_id = Value
        End Set
    End Property
    Public Property Actions_id() As Int32
        Get
            Return m_Actions_id
        End Get
        Set(ByVal Value As Int32)
            m_Actions_id = Value
        End Set
    End Property
    Public Property Actions_name() As String
        Get
            Return m_Actions_name
        End Get
        Set(ByVal Value As String)
            m_Actions_name = Value
        End Set
    End Property
    Public Property Room_id() As Int32
        Get
            Return m_Room_id
        End Get
        Set(ByVal Value As Int32)
            m_Room_id = Value
        End Set
    End Property
    Public Property Room_name() As String
        Get
            Return m_Room_name
        End Get
        Set(ByVal Value As String)
            m_Room_name = Value
        End Set
    End Property
    Public Property Treatment_staff_id() As Int32
        Get
            Return m_Treatment_staff_id
        End Get
        Set(ByVal Value As Int32)
            m_Treatment_staff_id = Value
        End Set
    End Property
    Public Property Treatment_staff_name() As String
        Get
            Return m_Treatment_staff_name
        End Get
        Set(ByVal Value As String)
            m_Treatment_staff_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Start_time and End_time are strings, while Treatment_start_time and Treatment_end_time are
    ''' DateTime. No parsing or format check happens here, so any text is kept. Compared as strings,
    ''' "10:00" sorts before "9:00" because "1" is less than "9", so string order need not match
    ''' time order.
    ''' </summary>
    Public Property Start_time() As String
        Get
            Return m_Start_time
        End Get
        Set(ByVal Value As String)
            m_Start_time = Value
        End Set
    End Property
    Public Property End_time() As String
        Get
            Return m_End_time
        End Get
        Set(ByVal Value As String)
            m_End_time = Value
        End Set
    End Property
    ''' <summary>
    ''' Cancel_date cannot hold Nothing, so even when Cancel_flag is False it still holds some
    ''' DateTime. Nothing here ties the two together; check Cancel_flag before relying on the date.
    ''' </summary>
    Public Property Cancel_flag() As Boolean
        Get
            Return m_Cancel_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Cancel_flag = Value
        End Set
    End Property
    Public Property Cancel_date() As DateTime
        Get
            Return m_Cancel_date
        End Get
        Set(ByVal Value As DateTime)
            m_Cancel_date = Value
        End Set
    End Property
    Public Property Current_status_id() As Int32
        Get
            Return m_Current_status_id
        End Get
        Set(ByVal Value As Int32)
            m_Current_status_id = Value
        End Set
    End Property
    Public Property Current_status_name() As String
        Get
            Return m_Current_status_name
        End Get
        Set(ByVal Value As String)
            m_Current_status_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Accept_time and Accept_time2 are independent; setting one never changes the other.
    ''' </summary>
    Public Property Accept_time() As DateTime
        Get
            Return m_Accept_time
        End Get
        Set(ByVal Value As DateTime)
            m_Accept_time = Value
        End Set
    End Property
    Public Property Accept_seq() As Int32
        Get
            Return m_Accept_seq
        End Get
        Set(ByVal Value As Int32)
            m_Accept_seq = Value
        End Set
    End Property
    Public Property Course_account_kbn() As CourseAccountKbn
        Get
            Return m_Course_account_kbn
        End Get
        Set(ByVal Value As CourseAccountKbn)
            m_Course_account_kbn = Value
        End Set
    End Property
    Public Property Treatment_start_time() As DateTime
        Get
            Return m_Treatment_start_time
        End Get
        Set(ByVal Value As DateTime)
            m_Treatment_start_time = Value
        End Set
    End Property
    Public Property Treatment_end_time() As DateTime
        Get
            Return m_Treatment_end_time
        End Get
        Set(ByVal Value As DateTime)
            m_Treatment_end_time = Value
        End Set
    End Property
    Public Property Account_time() As DateTime
        Get
            Return m_Account_time
        End Get
        Set(ByVal Value As DateTime)
            m_Account_time = Value
        End Set
    End Property
    Public Property Online_reservation_id() As Int32
        Get
            Return m_Online_reservation_id
        End Get
        Set(ByVal Value As Int32)
            m_Online_reservation_id = Value
        End Set
    End Property
    Public Property Reception_date() As DateTime
        Get
            Return m_Reception_date
        End Get
        Set(ByVal Value As DateTime)
            m_Reception_date = Value
        End Set
    End Property
    Public Property Online_reservation_check_flag() As Boolean
        Get
            Return m_Online_reservation_check_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Online_reservation_check_flag = Value
        End Set
    End Property
    Public Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
        Set(ByVal Value As String)
            m_Medical_no = Value
        End Set
    End Property
    Public Property First_name() As String
        Get
            Return m_First_name
        End Get
        Set(ByVal Value As String)
            m_First_name = Value
        End Set
    End Property
    Public Property Last_name() As String
        Get
            Return m_Last_name
        End Get
        Set(ByVal Value As String)
            m_Last_name = Value
        End Set
    End Property
    Public Property First_name_kana() As String
        Get
            Return m_First_name_kana
        End Get
        Set(ByVal Value As String)
            m_First_name_kana = Value
        End Set
    End Property
    Public Property Last_name_kana() As String
        Get
            Return m_Last_name_kana
        End Get
        Set(ByVal Value As String)
            m_Last_name_kana = Value
        End Set
    End Property
    Public Property Birth_date() As DateTime
        Get
            Return m_Birth_date
        End Get
        Set(ByVal Value As DateTime)
            m_Birth_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Age and Birth_date are stored separately and nothing recalculates Age, so the two can
    ''' disagree.
    ''' </summary>
    Public Property Age() As Int32
        Get
            Return m_Age
        End Get
        Set(ByVal Value As Int32)
            m_Age = Value
        End Set
    End Property
    ''' <summary>
    ''' There are three fixed slots each for special, infection and allergy ids. A fourth value has
    ''' no place without a new field, constructor parameter, assignment and property. An unset slot
    ''' is 0.
    ''' </summary>
    Public Property Special_id1() As Int32
        Get
            Return m_Special_id1
        End Get
        Set(ByVal Value As Int32)
            m_Special_id1 = Value
        End Set
    End Property
    Public Property Special_id2() As Int32
        Get
            Return m_Special_id2
        End Get
        Set(ByVal Value As Int32)
            m_Special_id2 = Value
        End Set
    End Property
    Public Property Special_id3() As Int32
        Get
            Return m_Special_id3
        End Get
        Set(ByVal Value As Int32)
            m_Special_id3 = Value
        End Set
    End Property
    Public Property Infection_id1() As Int32
        Get
            Return m_Infection_id1
        End Get
        Set(ByVal Value As Int32)
            m_Infection_id1 = Value
        End Set
    End Property
    Public Property Infection_id2() As Int32
        Get
            Return m_Infection_id2
        End Get
        Set(ByVal Value As Int32)
            m_Infection_id2 = Value
        End Set
    End Property
    Public Property Infection_id3() As Int32
        Get
            Return m_Infection_id3
        End Get
        Set(ByVal Value As Int32)
            m_Infection_id3 = Value
        End Set
    End Property
    Public Property Allergy_id1() As Int32
        Get
            Return m_Allergy_id1
        End Get
        Set(ByVal Value As Int32)
            m_Allergy_id1 = Value
        End Set
    End Property
    Public Property Allergy_id2() As Int32
        Get
            Return m_Allergy_id2
        End Get
        Set(ByVal Value As Int32)
            m_Allergy_id2 = Value
        End Set
    End Property
    Public Property Allergy_id3() As Int32
        Get
            Return m_Allergy_id3
        End Get
        Set(ByVal Value As Int32)
            m_Allergy_id3 = Value
        End Set
    End Property
    Public Property Accept_time2() As DateTime
        Get
            Return m_Accept_time2
        End Get
        Set(ByVal Value As DateTime)
            m_Accept_time2 = Value
        End Set
    End Property
    Public Property Video_chat_flag() As Boolean
        Get
            Return m_Video_chat_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Video_chat_flag = Value
        End Set
    End Property
    Public Property Account_flag() As Boolean
        Get
            Return m_Account_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Account_flag = Value
        End Set
    End Property
    Public Property Base_id() As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    Public Property Create_user_id() As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    Public Property Update_user_id() As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " Class Method Declarations "
    ''' <summary>
    ''' The key is Reservation_line_id, not Reservation_id. A lookup by PrimaryID gets one line, not
    ''' every row of the reservation.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Reservation_line_id
        End Get
    End Property

#End Region

End Class

End Namespace
