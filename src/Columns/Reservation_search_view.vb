' Supplies fixed name strings for reservation search results through shared read-only properties
' on a class that cannot be instantiated or inherited. Each of the 80 private shared fields holds
' text matching its own name minus the m_ prefix, and the property of the same name returns it as
' is, so Reservation_search_view.Remarks yields "Remarks". There is no input, no state beyond
' these strings and no required call order. Apart from Advertise_id, Advertise_name, Cancel_reason
' and Remarks, every name here also exists in Reservation_line_search_view, which adds its own
' line-level names.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor means access always goes through the class
''' name, as in Reservation_search_view.Patient_name. The same member names in
''' Reservation_line_search_view are distinct members of another type.
''' </summary>
Public NotInheritable Class Reservation_search_view
    ''' <summary>
    ''' Keeps the compiler from generating a public parameterless constructor. The body is empty
    ''' because there is nothing to set up per instance.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each string is the member name after m_, exact in case and underscores, and is assigned only
    ''' here in its declaration. Reads therefore never return Nothing and never change during the
    ''' run. A mismatch between a string and its property name would compile cleanly and return the
    ''' wrong text.
    ''' </summary>
    Private Shared m_Reservation_id As String = "Reservation_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Patient_name As String = "Patient_name"
    Private Shared m_Reservation_date As String = "Reservation_date"
    ''' <summary>
    ''' Advertise_id and Advertise_name are an id and name pair found only in this class, not in
    ''' Reservation_line_search_view.
    ''' </summary>
    Private Shared m_Advertise_id As String = "Advertise_id"
    Private Shared m_Advertise_name As String = "Advertise_name"
    ''' <summary>
    ''' Cancel_reason has no Cancel_flag or Cancel_date beside it; those two names are in
    ''' Reservation_line_search_view only. A caller switching between the two classes cannot assume
    ''' the same cancellation names.
    ''' </summary>
    Private Shared m_Cancel_reason As String = "Cancel_reason"
    ''' <summary>
    ''' Remarks carries no number and appears only in this class; Infection_remarks further down is
    ''' a different string.
    ''' </summary>
    Private Shared m_Remarks As String = "Remarks"
    ''' <summary>
    ''' The 71 names from Patient_name_kana to Data_state repeat the block in
    ''' Reservation_line_search_view with identical text and order. Patient_name_kana, for example,
    ''' returns the same string from either class.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Receipt_name As String = "Receipt_name"
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    ''' <summary>
    ''' Age is a name like the rest; this class computes nothing from Birth_date.
    ''' </summary>
    Private Shared m_Age As String = "Age"
    Private Shared m_Home_phone As String = "Home_phone"
    ''' <summary>
    ''' Phone and fax flags put the channel between a prefix and a suffix, as in
    ''' Contactable_home_phone_flag. The mail flags instead add a suffix after the channel, as in
    ''' Mail_personal_allowed_flag and Mail_mobile_allowed_flag. Code that derives a flag name from
    ''' a channel name must handle both shapes. For Fax the flag is "Contactable_fax_flag", with fax
    ''' in lower case inside.
    ''' </summary>
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Private Shared m_Fax As String = "Fax"
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    ''' <summary>
    ''' Call_by_kbn and Call_by_memo share the Call_by prefix; no code here relates their values.
    ''' </summary>
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    ''' <summary>
    ''' Zip_code_home and Zip_code_other are the only zip names. The home group has no name entry,
    ''' while the other group is preceded by Other_name.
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
    ''' Death_flag and Death_date are separate strings; nothing in this class requires one when the
    ''' other is set.
    ''' </summary>
    Private Shared m_Death_flag As String = "Death_flag"
    Private Shared m_Death_date As String = "Death_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Private Shared m_Introduce_name As String = "Introduce_name"
    ''' <summary>
    ''' The Special, Infection and Allergy names are numbered 1 to 3 with no underscore before the
    ''' digit. There is no Special_name0 or Special_name4, so a counter outside 1 to 3 yields a name
    ''' that matches no field here.
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1"
    Private Shared m_Special_name2 As String = "Special_name2"
    Private Shared m_Special_name3 As String = "Special_name3"
    ''' <summary>
    ''' Height and Weight are text names only; no unit or number conversion is attached.
    ''' </summary>
    Private Shared m_Height As String = "Height"
    Private Shared m_Weight As String = "Weight"
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    ''' <summary>
    ''' Smoking_flag and Drinking_flag each sit directly before their detail name.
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
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Private Shared m_Medical_history As String = "Medical_history"
    ''' <summary>
    ''' Other_clinic names put an underscore before the digit and stop at 2. For n = 1,
    ''' "Other_clinic_content_" &amp; n gives "Other_clinic_content_1", while dropping the
    ''' underscore gives a string no member returns.
    ''' </summary>
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    ''' <summary>
    ''' Staff_job_name and Staff_name numbers have no underscore and run from 1 to 2, interleaved
    ''' job then name.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Private Shared m_Staff_name2 As String = "Staff_name2"
    Private Shared m_Reception_date As String = "Reception_date"
    ''' <summary>
    ''' Both pconnect names keep that word in lower case inside the string, matching the member
    ''' names.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' Base_id, Create_date, Create_user_id, Update_date, Update_user_id and Data_state are the six
    ''' trailing names. Nothing here fills in dates or user ids; these are strings only.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Each of the 80 properties below has only a Get that returns its field, so callers cannot
    ''' overwrite a name. Adding one means adding a field and a property in step, because a field
    ''' with no property is unreachable outside the class.
    ''' </summary>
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
    ''' <summary>
    ''' Returns the same text as Reservation_line_search_view.Reservation_date, namely
    ''' "Reservation_date".
    ''' </summary>
    Public Shared ReadOnly Property Reservation_date() As String
        Get
            Return m_Reservation_date
        End Get
    End Property
    Public Shared ReadOnly Property Advertise_id() As String
        Get
            Return m_Advertise_id
        End Get
    End Property
    Public Shared ReadOnly Property Advertise_name() As String
        Get
            Return m_Advertise_name
        End Get
    End Property
    ''' <summary>
    ''' Returns the name only; no cancellation logic runs here.
    ''' </summary>
    Public Shared ReadOnly Property Cancel_reason() As String
        Get
            Return m_Cancel_reason
        End Get
    End Property
    Public Shared ReadOnly Property Remarks() As String
        Get
            Return m_Remarks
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
    ''' Changing this field's text would change the value for every caller while still compiling.
    ''' The line view keeps its own separate "Data_state", so after such a change the two classes
    ''' would no longer agree.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
