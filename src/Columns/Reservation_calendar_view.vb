Namespace Columns
''' <summary>
''' Column names of the reservation calendar view. It lists strings from Reservation, from
''' Reservation_line, and patient columns from Medical_no onward. Reservation_id, Base_id and the
''' audit columns appear once here, although both tables have them.
''' </summary>
Public NotInheritable Class Reservation_calendar_view
    ''' <summary>
    ''' The only constructor is private, so code outside the class cannot make an instance. Names
    ''' are read through the class, as Reservation_calendar_view.Room_name.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' Reservation_id through Online_reservation_memo repeat, with the same text, names declared in
    ''' Reservation. Among them only Advertise_name has no Reservation counterpart.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_id As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    ''' <summary>
    ''' Each field here is a separate Shared string from the same-named field in Reservation.
    ''' Changing one does not change the other, so keeping the text equal means editing both.
    ''' </summary>
    Private Shared m_Reservation_id As String = "Reservation_id"
    
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    ''' <summary>
    ''' Patient_id returns the same text as Reservation.Patient_id. Medical_no, further down, is a
    ''' separate name, so the two cannot stand in for each other in a lookup.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    
    Public Shared ReadOnly Property Reservation_date As String
        Get
            Return m_Reservation_date
        End Get
    End Property
    Private Shared m_Reservation_date As String = "Reservation_date"
    
    Public Shared ReadOnly Property Advertise_id As String
        Get
            Return m_Advertise_id
        End Get
    End Property
    ''' <summary>
    ''' This class lists both Advertise_id and Advertise_name, while Reservation lists only the id.
    ''' </summary>
    Private Shared m_Advertise_id As String = "Advertise_id"
    
    ''' <summary>
    ''' Advertise_name, Treatment_name, Actions_name, Room_name, Treatment_staff_name and
    ''' Current_status_name have no counterpart in Reservation or Reservation_line. They can be read
    ''' only through this view's names.
    ''' </summary>
    Public Shared ReadOnly Property Advertise_name As String
        Get
            Return m_Advertise_name
        End Get
    End Property
    Private Shared m_Advertise_name As String = "Advertise_name"
    
    Public Shared ReadOnly Property Cancel_reason As String
        Get
            Return m_Cancel_reason
        End Get
    End Property
    Private Shared m_Cancel_reason As String = "Cancel_reason"
    
    Public Shared ReadOnly Property Remarks As String
        Get
            Return m_Remarks
        End Get
    End Property
    Private Shared m_Remarks As String = "Remarks"
    
    Public Shared ReadOnly Property Online_reservation_memo As String
        Get
            Return m_Online_reservation_memo
        End Get
    End Property
    Private Shared m_Online_reservation_memo As String = "Online_reservation_memo"
    
    ''' <summary>
    ''' From Reservation_line_id to Online_reservation_check_flag, the strings match
    ''' Reservation_line. That table's Update_flag and Comment are not listed here.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_line_id As String
        Get
            Return m_Reservation_line_id
        End Get
    End Property
    Private Shared m_Reservation_line_id As String = "Reservation_line_id"
    
    Public Shared ReadOnly Property Medical_item_kbn As String
        Get
            Return m_Medical_item_kbn
        End Get
    End Property
    Private Shared m_Medical_item_kbn As String = "Medical_item_kbn"
    
    Public Shared ReadOnly Property Treatment_id As String
        Get
            Return m_Treatment_id
        End Get
    End Property
    ''' <summary>
    ''' Treatment_id, Actions_id, Room_id and Treatment_staff_id are each followed by a matching
    ''' _name member, as Advertise_id and Current_status_id are. Each of these ids therefore has a
    ''' name listed beside it.
    ''' </summary>
    Private Shared m_Treatment_id As String = "Treatment_id"
    
    Public Shared ReadOnly Property Treatment_name As String
        Get
            Return m_Treatment_name
        End Get
    End Property
    Private Shared m_Treatment_name As String = "Treatment_name"
    
    Public Shared ReadOnly Property Course_id As String
        Get
            Return m_Course_id
        End Get
    End Property
    ''' <summary>
    ''' Course_id has no Course_name beside it, unlike the other ids in this range, so no name in
    ''' this class reaches a course name column.
    ''' </summary>
    Private Shared m_Course_id As String = "Course_id"
    
    Public Shared ReadOnly Property Actions_id As String
        Get
            Return m_Actions_id
        End Get
    End Property
    Private Shared m_Actions_id As String = "Actions_id"
    
    Public Shared ReadOnly Property Actions_name As String
        Get
            Return m_Actions_name
        End Get
    End Property
    ''' <summary>
    ''' Actions_name keeps the plural Actions stem of Actions_id. A singular form such as
    ''' Action_name would not match the string here.
    ''' </summary>
    Private Shared m_Actions_name As String = "Actions_name"
    
    Public Shared ReadOnly Property Room_id As String
        Get
            Return m_Room_id
        End Get
    End Property
    Private Shared m_Room_id As String = "Room_id"
    
    Public Shared ReadOnly Property Room_name As String
        Get
            Return m_Room_name
        End Get
    End Property
    Private Shared m_Room_name As String = "Room_name"
    
    Public Shared ReadOnly Property Treatment_staff_id As String
        Get
            Return m_Treatment_staff_id
        End Get
    End Property
    ''' <summary>
    ''' Treatment_staff_id is the only staff name in this range. Create_user_id and Update_user_id
    ''' further down are separate audit names.
    ''' </summary>
    Private Shared m_Treatment_staff_id As String = "Treatment_staff_id"
    
    Public Shared ReadOnly Property Treatment_staff_name As String
        Get
            Return m_Treatment_staff_name
        End Get
    End Property
    Private Shared m_Treatment_staff_name As String = "Treatment_staff_name"
    
    ''' <summary>
    ''' Start_time and End_time are separate columns from Treatment_start_time and
    ''' Treatment_end_time.
    ''' </summary>
    Public Shared ReadOnly Property Start_time As String
        Get
            Return m_Start_time
        End Get
    End Property
    ''' <summary>
    ''' Reservation lists none of the time names from Start_time to Account_time. Apart from the
    ''' audit dates, its only date name is Reservation_date.
    ''' </summary>
    Private Shared m_Start_time As String = "Start_time"
    
    Public Shared ReadOnly Property End_time As String
        Get
            Return m_End_time
        End Get
    End Property
    Private Shared m_End_time As String = "End_time"
    
    Public Shared ReadOnly Property Cancel_flag As String
        Get
            Return m_Cancel_flag
        End Get
    End Property
    Private Shared m_Cancel_flag As String = "Cancel_flag"
    
    Public Shared ReadOnly Property Cancel_date As String
        Get
            Return m_Cancel_date
        End Get
    End Property
    ''' <summary>
    ''' Cancel_reason comes from the Reservation names above, while Cancel_flag and Cancel_date fall
    ''' in the range matching Reservation_line. All three strings differ, so none can stand in for
    ''' another.
    ''' </summary>
    Private Shared m_Cancel_date As String = "Cancel_date"
    
    Public Shared ReadOnly Property Current_status_id As String
        Get
            Return m_Current_status_id
        End Get
    End Property
    Private Shared m_Current_status_id As String = "Current_status_id"
    
    Public Shared ReadOnly Property Current_status_name As String
        Get
            Return m_Current_status_name
        End Get
    End Property
    Private Shared m_Current_status_name As String = "Current_status_name"
    
    Public Shared ReadOnly Property Accept_time As String
        Get
            Return m_Accept_time
        End Get
    End Property
    Private Shared m_Accept_time As String = "Accept_time"
    
    Public Shared ReadOnly Property Accept_seq As String
        Get
            Return m_Accept_seq
        End Get
    End Property
    Private Shared m_Accept_seq As String = "Accept_seq"
    
    Public Shared ReadOnly Property Course_account_kbn As String
        Get
            Return m_Course_account_kbn
        End Get
    End Property
    Private Shared m_Course_account_kbn As String = "Course_account_kbn"
    
    Public Shared ReadOnly Property Treatment_start_time As String
        Get
            Return m_Treatment_start_time
        End Get
    End Property
    ''' <summary>
    ''' The Treatment_ prefix decides which pair is read. Code that asks for Start_time gets a
    ''' different column from code that asks for Treatment_start_time.
    ''' </summary>
    Private Shared m_Treatment_start_time As String = "Treatment_start_time"
    
    Public Shared ReadOnly Property Treatment_end_time As String
        Get
            Return m_Treatment_end_time
        End Get
    End Property
    Private Shared m_Treatment_end_time As String = "Treatment_end_time"
    
    Public Shared ReadOnly Property Account_time As String
        Get
            Return m_Account_time
        End Get
    End Property
    ''' <summary>
    ''' Six names here end in _time: Start_time, End_time, Accept_time, Treatment_start_time,
    ''' Treatment_end_time and Account_time. Selecting names by that suffix yields those six, while
    ''' Accept_time2 ends in a digit and is not among them.
    ''' </summary>
    Private Shared m_Account_time As String = "Account_time"
    
    Public Shared ReadOnly Property Online_reservation_id As String
        Get
            Return m_Online_reservation_id
        End Get
    End Property
    ''' <summary>
    ''' Online_reservation_id, Online_reservation_check_flag and the earlier Online_reservation_memo
    ''' all start with Online_reservation. Matching by that prefix picks up all three, although the
    ''' memo belongs to the Reservation names and the other two to the line range.
    ''' </summary>
    Private Shared m_Online_reservation_id As String = "Online_reservation_id"
    
    ''' <summary>
    ''' Reception_date has no counterpart in either reservation table class.
    ''' </summary>
    Public Shared ReadOnly Property Reception_date As String
        Get
            Return m_Reception_date
        End Get
    End Property
    Private Shared m_Reception_date As String = "Reception_date"
    
    Public Shared ReadOnly Property Online_reservation_check_flag As String
        Get
            Return m_Online_reservation_check_flag
        End Get
    End Property
    Private Shared m_Online_reservation_check_flag As String = "Online_reservation_check_flag"
    
    ''' <summary>
    ''' Medical_no through Allergy_id3 have no counterpart in any other class here.
    ''' </summary>
    Public Shared ReadOnly Property Medical_no As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Private Shared m_Medical_no As String = "Medical_no"
    
    Public Shared ReadOnly Property First_name As String
        Get
            Return m_First_name
        End Get
    End Property
    ''' <summary>
    ''' First_name and Last_name are two names, and no single full-name string is listed here. Code
    ''' that needs a full name has to read both.
    ''' </summary>
    Private Shared m_First_name As String = "First_name"
    
    Public Shared ReadOnly Property Last_name As String
        Get
            Return m_Last_name
        End Get
    End Property
    Private Shared m_Last_name As String = "Last_name"
    
    Public Shared ReadOnly Property First_name_kana As String
        Get
            Return m_First_name_kana
        End Get
    End Property
    ''' <summary>
    ''' First_name_kana and Last_name_kana are distinct strings from First_name and Last_name, so
    ''' each of the four names its own column.
    ''' </summary>
    Private Shared m_First_name_kana As String = "First_name_kana"
    
    Public Shared ReadOnly Property Last_name_kana As String
        Get
            Return m_Last_name_kana
        End Get
    End Property
    Private Shared m_Last_name_kana As String = "Last_name_kana"
    
    Public Shared ReadOnly Property Birth_date As String
        Get
            Return m_Birth_date
        End Get
    End Property
    ''' <summary>
    ''' Both Birth_date and Age are listed. Nothing in this class derives one from the other, since
    ''' each member only returns a fixed string.
    ''' </summary>
    Private Shared m_Birth_date As String = "Birth_date"
    
    Public Shared ReadOnly Property Age As String
        Get
            Return m_Age
        End Get
    End Property
    ''' <summary>
    ''' Age has the same text as Reservation.Age, so the properties of both classes give one name.
    ''' </summary>
    Private Shared m_Age As String = "Age"
    
    ''' <summary>
    ''' Special, Infection and Allergy each run from 1 to 3 with no gap. A fourth would need its own
    ''' property and field.
    ''' </summary>
    Public Shared ReadOnly Property Special_id1 As String
        Get
            Return m_Special_id1
        End Get
    End Property
    ''' <summary>
    ''' Each of these names is a stem, then _id, then a digit. For example, "Allergy_id" &amp; 2
    ''' gives Allergy_id2, which matches a property here, but any digit outside 1 to 3 builds a name
    ''' this class does not list.
    ''' </summary>
    Private Shared m_Special_id1 As String = "Special_id1"
    
    Public Shared ReadOnly Property Special_id2 As String
        Get
            Return m_Special_id2
        End Get
    End Property
    Private Shared m_Special_id2 As String = "Special_id2"
    
    Public Shared ReadOnly Property Special_id3 As String
        Get
            Return m_Special_id3
        End Get
    End Property
    Private Shared m_Special_id3 As String = "Special_id3"
    
    Public Shared ReadOnly Property Infection_id1 As String
        Get
            Return m_Infection_id1
        End Get
    End Property
    Private Shared m_Infection_id1 As String = "Infection_id1"
    
    Public Shared ReadOnly Property Infection_id2 As String
        Get
            Return m_Infection_id2
        End Get
    End Property
    Private Shared m_Infection_id2 As String = "Infection_id2"
    
    Public Shared ReadOnly Property Infection_id3 As String
        Get
            Return m_Infection_id3
        End Get
    End Property
    Private Shared m_Infection_id3 As String = "Infection_id3"
    
    Public Shared ReadOnly Property Allergy_id1 As String
        Get
            Return m_Allergy_id1
        End Get
    End Property
    Private Shared m_Allergy_id1 As String = "Allergy_id1"
    
    Public Shared ReadOnly Property Allergy_id2 As String
        Get
            Return m_Allergy_id2
        End Get
    End Property
    Private Shared m_Allergy_id2 As String = "Allergy_id2"
    
    Public Shared ReadOnly Property Allergy_id3 As String
        Get
            Return m_Allergy_id3
        End Get
    End Property
    Private Shared m_Allergy_id3 As String = "Allergy_id3"
    
    ''' <summary>
    ''' Accept_time2 is a separate column from Accept_time. Both are also listed in
    ''' Reservation_line.
    ''' </summary>
    Public Shared ReadOnly Property Accept_time2 As String
        Get
            Return m_Accept_time2
        End Get
    End Property
    Private Shared m_Accept_time2 As String = "Accept_time2"
    
    ''' <summary>
    ''' Video_chat_flag and Account_flag appear in no other class here.
    ''' </summary>
    Public Shared ReadOnly Property Video_chat_flag As String
        Get
            Return m_Video_chat_flag
        End Get
    End Property
    ''' <summary>
    ''' Video_chat_flag and Account_flag end in _flag, as Cancel_flag and
    ''' Online_reservation_check_flag do. Zero_suppression_flg in Reservation_layout_item is the one
    ''' name among these classes that ends in flg.
    ''' </summary>
    Private Shared m_Video_chat_flag As String = "Video_chat_flag"
    
    Public Shared ReadOnly Property Account_flag As String
        Get
            Return m_Account_flag
        End Get
    End Property
    ''' <summary>
    ''' Account_flag and Account_time are separate names, and this class does not derive either from
    ''' the other.
    ''' </summary>
    Private Shared m_Account_flag As String = "Account_flag"
    
    ''' <summary>
    ''' Base_id and the audit columns appear once, as a single set for the view.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id here has the same text as Base_id in Reservation, so code reading the key name from
    ''' either class gets one string.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' Data_state ends the list. No array or list of the names exists in this class, so each new
    ''' view column needs another property and field pair in this pattern.
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
