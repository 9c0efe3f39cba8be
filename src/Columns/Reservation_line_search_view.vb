' Supplies fixed name strings for reservation-line search results through shared read-only
' properties on a class that can neither be instantiated nor inherited. Each private shared field
' holds text identical to its own name without the m_ prefix, and its public property returns that
' field unchanged, so Reservation_line_search_view.Room_id yields "Room_id". The class takes no
' input and keeps no state beyond these 96 strings, so no call order is needed. The shared
' initializer sets every field before the first property read returns. Reservation_search_view in
' the same namespace repeats most of these names in a separate class.
Namespace Columns
''' <summary>
''' NotInheritable means no derived class can exist. Together with the private constructor below, it
''' leaves the shared members as the only way in, always written with the class name, as in
''' Reservation_line_search_view.Patient_id.
''' </summary>
Public NotInheritable Class Reservation_line_search_view
    ''' <summary>
    ''' Declaring this private, empty constructor stops Visual Basic from generating a public
    ''' parameterless one, so New Reservation_line_search_view() fails to compile outside the class.
    ''' There is no instance data, so an instance would hold nothing anyway.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Every field keeps one rule: its string equals the member name after m_, with the same letter
    ''' case and underscores. A caller sees only this text, so a typo here silently changes the
    ''' value while the property name still compiles. The fields are Shared and assigned only in
    ''' their declarations, so each property returns the same string for the life of the process and
    ''' none returns Nothing.
    ''' </summary>
    Private Shared m_Reservation_line_id As String = "Reservation_line_id"
    ''' <summary>
    ''' Reservation_id, Patient_id, Medical_no, Patient_name and Reservation_date also appear in
    ''' Reservation_search_view with identical text. Reservation_line_search_view.Patient_id and
    ''' Reservation_search_view.Patient_id are different members of different types, but both
    ''' evaluate to "Patient_id".
    ''' </summary>
    Private Shared m_Reservation_id As String = "Reservation_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Patient_name As String = "Patient_name"
    Private Shared m_Reservation_date As String = "Reservation_date"
    ''' <summary>
    ''' From here down to Course_account_kbn, the names exist only in this class and not in
    ''' Reservation_search_view. Code written against that class finds no Treatment_id, Room_id or
    ''' Start_time there.
    ''' </summary>
    Private Shared m_Medical_item_kbn As String = "Medical_item_kbn"
    ''' <summary>
    ''' Several names come in id and name pairs: Treatment, Actions, Room, Treatment_staff and,
    ''' further down, Current_status. Course_id has no matching Course_name here, so this class
    ''' offers no property for that text.
    ''' </summary>
    Private Shared m_Treatment_id As String = "Treatment_id"
    Private Shared m_Treatment_name As String = "Treatment_name"
    Private Shared m_Course_id As String = "Course_id"
    Private Shared m_Actions_id As String = "Actions_id"
    Private Shared m_Actions_name As String = "Actions_name"
    Private Shared m_Room_id As String = "Room_id"
    Private Shared m_Room_name As String = "Room_name"
    Private Shared m_Treatment_staff_id As String = "Treatment_staff_id"
    Private Shared m_Treatment_staff_name As String = "Treatment_staff_name"
    ''' <summary>
    ''' Start_time and End_time are only names. This class enforces no ordering between their values
    ''' and fixes no time format.
    ''' </summary>
    Private Shared m_Start_time As String = "Start_time"
    Private Shared m_End_time As String = "End_time"
    ''' <summary>
    ''' Cancel_flag and Cancel_date are separate strings with no link in code.
    ''' Reservation_search_view carries Cancel_reason instead of either.
    ''' </summary>
    Private Shared m_Cancel_flag As String = "Cancel_flag"
    Private Shared m_Cancel_date As String = "Cancel_date"
    Private Shared m_Current_status_id As String = "Current_status_id"
    Private Shared m_Current_status_name As String = "Current_status_name"
    ''' <summary>
    ''' Accept_seq is a name only; nothing here generates or orders sequence values.
    ''' </summary>
    Private Shared m_Accept_time As String = "Accept_time"
    Private Shared m_Accept_seq As String = "Accept_seq"
    Private Shared m_Course_account_kbn As String = "Course_account_kbn"
    ''' <summary>
    ''' From Patient_name_kana through Data_state, the 71 names match Reservation_search_view name
    ''' for name and in the same order. Nothing in code ties the two lists together, so when one
    ''' class gains or loses a name in this block, check whether the other should too.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Receipt_name As String = "Receipt_name"
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    ''' <summary>
    ''' Age is held only as a name. No relation between Age and Birth_date is computed or checked in
    ''' this class.
    ''' </summary>
    Private Shared m_Age As String = "Age"
    ''' <summary>
    ''' Each contact channel is followed by its flag name: Home_phone with
    ''' Contactable_home_phone_flag, Mobile_phone with Contactable_mobile_phone_flag and Fax with
    ''' Contactable_fax_flag. Below them, Mail_personal and Mail_mobile pair with their allowed
    ''' flags. The pairing exists only in the naming and the declaration order.
    ''' </summary>
    Private Shared m_Home_phone As String = "Home_phone"
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Private Shared m_Fax As String = "Fax"
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    ''' <summary>
    ''' Call_by_kbn and Call_by_memo are linked only by their shared prefix.
    ''' </summary>
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    ''' <summary>
    ''' The home and other address groups have the same shape: a zip code, two address lines and a
    ''' Dm flag, with Other_name added before the second group. The group word sits in the same
    ''' place in each name, so swapping home for other turns "Zip_code_home" into "Zip_code_other"
    ''' and "Dm_home_flag" into "Dm_other_flag".
    ''' </summary>
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    Private Shared m_Address_home1 As String = "Address_home1"
    Private Shared m_Address_home2 As String = "Address_home2"
    Private Shared m_Dm_home_flag As String = "Dm_home_flag"
    Private Shared m_Other_name As String = "Other_name"
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Private Shared m_Address_other1 As String = "Address_other1"
    Private Shared m_Address_other2 As String = "Address_other2"
    Private Shared m_Dm_other_flag As String = "Dm_other_flag"
    Private Shared m_First_visit_date As String = "First_visit_date"
    Private Shared m_Precautions As String = "Precautions"
    Private Shared m_Occupation_name As String = "Occupation_name"
    ''' <summary>
    ''' Death_flag and Death_date are separate strings; nothing here requires one when the other is
    ''' set.
    ''' </summary>
    Private Shared m_Death_flag As String = "Death_flag"
    Private Shared m_Death_date As String = "Death_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Private Shared m_Introduce_name As String = "Introduce_name"
    ''' <summary>
    ''' Numbered names use two spellings. Special_name1, Infection_name1, Allergy_name1 and
    ''' Staff_name1 attach the digit directly, while Other_clinic_time_1 and Other_clinic_content_1
    ''' put an underscore before it. A caller building names from a counter must follow each form.
    ''' For n = 2, "Special_name" &amp; n gives "Special_name2", which exists, but
    ''' "Other_clinic_time" &amp; n gives "Other_clinic_time2", which matches no field here.
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1"
    Private Shared m_Special_name2 As String = "Special_name2"
    Private Shared m_Special_name3 As String = "Special_name3"
    ''' <summary>
    ''' Height and Weight are String name properties only; they carry no unit or numeric type.
    ''' </summary>
    Private Shared m_Height As String = "Height"
    Private Shared m_Weight As String = "Weight"
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    ''' <summary>
    ''' Smoking and Drinking each pair a flag name with a detail name, linked only by spelling.
    ''' </summary>
    Private Shared m_Smoking_flag As String = "Smoking_flag"
    Private Shared m_Smoking_detail As String = "Smoking_detail"
    Private Shared m_Drinking_flag As String = "Drinking_flag"
    Private Shared m_Drinking_detail As String = "Drinking_detail"
    Private Shared m_Infection_name1 As String = "Infection_name1"
    Private Shared m_Infection_name2 As String = "Infection_name2"
    Private Shared m_Infection_name3 As String = "Infection_name3"
    Private Shared m_Allergy_name1 As String = "Allergy_name1"
    Private Shared m_Allergy_name2 As String = "Allergy_name2"
    Private Shared m_Allergy_name3 As String = "Allergy_name3"
    ''' <summary>
    ''' Infection_remarks comes after the three numbered infection names and the three allergy
    ''' names. It carries no number, so a counter loop over either numbered group never produces it.
    ''' </summary>
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Private Shared m_Medical_history As String = "Medical_history"
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    ''' <summary>
    ''' Staff names interleave by number: Staff_job_name1, Staff_name1, Staff_job_name2,
    ''' Staff_name2. There is no third pair, so a loop over these must stop at 2.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Private Shared m_Staff_name2 As String = "Staff_name2"
    Private Shared m_Reception_date As String = "Reception_date"
    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date keep pconnect in lower case inside the
    ''' string, exactly as in the property names.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' Create_date, Create_user_id, Update_date and Update_user_id are names only; this class
    ''' stamps no dates or users. Data_state is plain text like every other entry.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Every property from here down is a ReadOnly Shared getter that returns the field of the same
    ''' name, so the 96 properties mirror the 96 fields one for one and none has a setter. Adding a
    ''' name takes both a new field and a new property, because a field without a property stays
    ''' private and unreachable.
    ''' </summary>
    Public Shared ReadOnly Property Reservation_line_id() As String
        Get
            Return m_Reservation_line_id
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_id() As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_date() As String
        Get
            Return m_Reservation_date
        End Get
    End Property
    Public Shared ReadOnly Property Medical_item_kbn() As String
        Get
            Return m_Medical_item_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_id() As String
        Get
            Return m_Treatment_id
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_name() As String
        Get
            Return m_Treatment_name
        End Get
    End Property
    Public Shared ReadOnly Property Course_id() As String
        Get
            Return m_Course_id
        End Get
    End Property
    Public Shared ReadOnly Property Actions_id() As String
        Get
            Return m_Actions_id
        End Get
    End Property
    Public Shared ReadOnly Property Actions_name() As String
        Get
            Return m_Actions_name
        End Get
    End Property
    Public Shared ReadOnly Property Room_id() As String
        Get
            Return m_Room_id
        End Get
    End Property
    Public Shared ReadOnly Property Room_name() As String
        Get
            Return m_Room_name
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_staff_id() As String
        Get
            Return m_Treatment_staff_id
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_staff_name() As String
        Get
            Return m_Treatment_staff_name
        End Get
    End Property
    Public Shared ReadOnly Property Start_time() As String
        Get
            Return m_Start_time
        End Get
    End Property
    Public Shared ReadOnly Property End_time() As String
        Get
            Return m_End_time
        End Get
    End Property
    ''' <summary>
    ''' Returns the name only; nothing here reads, checks or converts the flag values stored under
    ''' it.
    ''' </summary>
    Public Shared ReadOnly Property Cancel_flag() As String
        Get
            Return m_Cancel_flag
        End Get
    End Property
    Public Shared ReadOnly Property Cancel_date() As String
        Get
            Return m_Cancel_date
        End Get
    End Property
    Public Shared ReadOnly Property Current_status_id() As String
        Get
            Return m_Current_status_id
        End Get
    End Property
    Public Shared ReadOnly Property Current_status_name() As String
        Get
            Return m_Current_status_name
        End Get
    End Property
    Public Shared ReadOnly Property Accept_time() As String
        Get
            Return m_Accept_time
        End Get
    End Property
    Public Shared ReadOnly Property Accept_seq() As String
        Get
            Return m_Accept_seq
        End Get
    End Property
    Public Shared ReadOnly Property Course_account_kbn() As String
        Get
            Return m_Course_account_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
    End Property
    Public Shared ReadOnly Property Marriage_flag() As String
        Get
            Return m_Marriage_flag
        End Get
    End Property
    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property
    Public Shared ReadOnly Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
    End Property
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            Return m_Sex_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property
    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property
    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            Return m_Contactable_home_phone_flag
        End Get
    End Property
    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property
    Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
    End Property
    Public Shared ReadOnly Property Fax() As String
        Get
            Return m_Fax
        End Get
    End Property
    Public Shared ReadOnly Property Contactable_fax_flag() As String
        Get
            Return m_Contactable_fax_flag
        End Get
    End Property
    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
    End Property
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property
    Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            Return m_Mail_personal_allowed_flag
        End Get
    End Property
    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property
    Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
    End Property
    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property
    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property
    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            Return m_Dm_home_flag
        End Get
    End Property
    Public Shared ReadOnly Property Other_name() As String
        Get
            Return m_Other_name
        End Get
    End Property
    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
    End Property
    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property
    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property
    Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            Return m_Dm_other_flag
        End Get
    End Property
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property
    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property
    Public Shared ReadOnly Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
    End Property
    Public Shared ReadOnly Property Death_flag() As String
        Get
            Return m_Death_flag
        End Get
    End Property
    Public Shared ReadOnly Property Death_date() As String
        Get
            Return m_Death_date
        End Get
    End Property
    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property
    Public Shared ReadOnly Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
    End Property
    Public Shared ReadOnly Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
    End Property
    Public Shared ReadOnly Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
    End Property
    Public Shared ReadOnly Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
    End Property
    Public Shared ReadOnly Property Height() As String
        Get
            Return m_Height
        End Get
    End Property
    Public Shared ReadOnly Property Weight() As String
        Get
            Return m_Weight
        End Get
    End Property
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            Return m_Blood_rhway_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            Return m_Blood_abway_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Smoking_flag() As String
        Get
            Return m_Smoking_flag
        End Get
    End Property
    Public Shared ReadOnly Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
    End Property
    Public Shared ReadOnly Property Drinking_flag() As String
        Get
            Return m_Drinking_flag
        End Get
    End Property
    Public Shared ReadOnly Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
    End Property
    Public Shared ReadOnly Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
    End Property
    Public Shared ReadOnly Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
    End Property
    Public Shared ReadOnly Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
    End Property
    Public Shared ReadOnly Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
    End Property
    Public Shared ReadOnly Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
    End Property
    Public Shared ReadOnly Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
    End Property
    Public Shared ReadOnly Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
    End Property
    Public Shared ReadOnly Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
    End Property
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
    End Property
    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
    End Property
    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
    End Property
    Public Shared ReadOnly Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
    End Property
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
    End Property
    Public Shared ReadOnly Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
    End Property
    Public Shared ReadOnly Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
    End Property
    Public Shared ReadOnly Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
    End Property
    Public Shared ReadOnly Property Reception_date() As String
        Get
            Return m_Reception_date
        End Get
    End Property
    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            Return m_Patient_pconnect_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            Return m_Patient_pconnect_create_date
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' Renaming a property such as Data_state breaks callers at compile time. Changing only the
    ''' field text keeps callers compiling while they receive a different string, so change field
    ''' and property together.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
