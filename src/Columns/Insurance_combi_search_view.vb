' Holds one string constant for each field of the insurance combination search view, and each
' value is spelled exactly like the property that returns it. Callers read the shared properties
' instead of typing the literals, so a misspelled field name becomes a compile error rather than a
' silent miss at run time. The class is sealed and its only constructor is private, so it is never
' instantiated or subclassed. Each value is set once when the type initializes and cannot be
' reassigned afterwards. No property depends on another, so callers need no particular order of
' access.
Namespace Columns
Public NotInheritable Class Insurance_combi_search_view
	''' <summary>
	''' Keys that also exist in Insurance_combi_view, such as this one, hold the identical string
	''' there, so a name taken from either class refers to the same field name.
	''' </summary>
	Public Shared ReadOnly Property Insurance_combi_id As String = "Insurance_combi_id"
	Public Shared ReadOnly Property Patient_id As String = "Patient_id"
	Public Shared ReadOnly Property Medical_no As String = "Medical_no"
	Public Shared ReadOnly Property Patient_name As String = "Patient_name"
	Public Shared ReadOnly Property Insurance_combi_seq As String = "Insurance_combi_seq"
	Public Shared ReadOnly Property Primary_patient_insurance_id As String = "Primary_patient_insurance_id"
	''' <summary>
	''' Insurance fields appear here without a prefix (Insurance_no, Insurer_no, Family, Rate and
	''' the others), while Insurance_combi_view names its corresponding keys Primary_insurance_no,
	''' Primary_insurer_no and so on, so these keys cannot be swapped between the two classes.
	''' </summary>
	Public Shared ReadOnly Property Insurance_no As String = "Insurance_no"
	Public Shared ReadOnly Property System_name As String = "System_name"
	Public Shared ReadOnly Property Insurer_no As String = "Insurer_no"
	Public Shared ReadOnly Property Insurer_first_name As String = "Insurer_first_name"
	Public Shared ReadOnly Property Insurer_last_name As String = "Insurer_last_name"
	Public Shared ReadOnly Property Family As String = "Family"
	''' <summary>
	''' Rate is a single key here, while Insurance_combi_view has both Primary_rate and the per-slot
	''' Rate1 to Rate4, none of which exists in this class.
	''' </summary>
	Public Shared ReadOnly Property Rate As String = "Rate"
	Public Shared ReadOnly Property Insurance_code As String = "Insurance_code"
	Public Shared ReadOnly Property Insurance_num As String = "Insurance_num"
	''' <summary>
	''' Four numbered slots follow, with suffixes 1 to 4, and each repeats the same base names. Code
	''' that loops over slots can build a key as base name plus digit: "Public_no" &amp; 3 gives
	''' "Public_no3", the value of Public_no3.
	''' </summary>
	Public Shared ReadOnly Property Patient_public_money_id1 As String = "Patient_public_money_id1"
	Public Shared ReadOnly Property Public_no1 As String = "Public_no1"
	''' <summary>
	''' The per-slot System_name keys exist only in this class. Insurance_combi_view instead carries
	''' Payment, Rate and Upper_amount for each slot.
	''' </summary>
	Public Shared ReadOnly Property System_name1 As String = "System_name1"
	Public Shared ReadOnly Property Burden_no1 As String = "Burden_no1"
	Public Shared ReadOnly Property Recipient_no1 As String = "Recipient_no1"
	''' <summary>
	''' App_start_date belongs only to slot 1 and has no counterpart in slots 2 to 4, so a loop that
	''' expects the same keys in every slot must handle it separately.
	''' </summary>
	Public Shared ReadOnly Property App_start_date As String = "App_start_date"
	Public Shared ReadOnly Property Patient_public_money_id2 As String = "Patient_public_money_id2"
	Public Shared ReadOnly Property Public_no2 As String = "Public_no2"
	Public Shared ReadOnly Property System_name2 As String = "System_name2"
	Public Shared ReadOnly Property Burden_no2 As String = "Burden_no2"
	Public Shared ReadOnly Property Recipient_no2 As String = "Recipient_no2"
	Public Shared ReadOnly Property Patient_public_money_id3 As String = "Patient_public_money_id3"
	Public Shared ReadOnly Property Public_no3 As String = "Public_no3"
	Public Shared ReadOnly Property System_name3 As String = "System_name3"
	Public Shared ReadOnly Property Burden_no3 As String = "Burden_no3"
	Public Shared ReadOnly Property Recipient_no3 As String = "Recipient_no3"
	Public Shared ReadOnly Property Patient_public_money_id4 As String = "Patient_public_money_id4"
	Public Shared ReadOnly Property Public_no4 As String = "Public_no4"
	Public Shared ReadOnly Property System_name4 As String = "System_name4"
	Public Shared ReadOnly Property Burden_no4 As String = "Burden_no4"
	Public Shared ReadOnly Property Recipient_no4 As String = "Recipient_no4"
	''' <summary>
	''' These strings differ from App_start_date, so they are separate keys and cannot stand in for
	''' it.
	''' </summary>
	Public Shared ReadOnly Property Application_start_date As String = "Application_start_date"
	Public Shared ReadOnly Property Application_end_date As String = "Application_end_date"
	Public Shared ReadOnly Property Display As String = "Display"
	Public Shared ReadOnly Property Delete_kbn As String = "Delete_kbn"
	Public Shared ReadOnly Property Insurance_kind As String = "Insurance_kind"
	''' <summary>
	''' From here through Reception_date the keys describe the patient's own profile, contacts and
	''' history, and Insurance_combi_view defines none of these names.
	''' </summary>
	Public Shared ReadOnly Property Patient_name_kana As String = "Patient_name_kana"
	Public Shared ReadOnly Property Marriage_flag As String = "Marriage_flag"
	Public Shared ReadOnly Property Birth_name As String = "Birth_name"
	Public Shared ReadOnly Property Receipt_name As String = "Receipt_name"
	Public Shared ReadOnly Property Sex_kbn As String = "Sex_kbn"
	Public Shared ReadOnly Property Birth_date As String = "Birth_date"
	Public Shared ReadOnly Property Age As String = "Age"
	Public Shared ReadOnly Property Home_phone As String = "Home_phone"
	''' <summary>
	''' Each contact value is followed by its own flag key (phone, mobile, fax, both mail addresses,
	''' both postal addresses), so adding a contact field means adding its matching flag in the same
	''' pattern.
	''' </summary>
	Public Shared ReadOnly Property Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
	Public Shared ReadOnly Property Mobile_phone As String = "Mobile_phone"
	Public Shared ReadOnly Property Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
	Public Shared ReadOnly Property Fax As String = "Fax"
	Public Shared ReadOnly Property Contactable_fax_flag As String = "Contactable_fax_flag"
	Public Shared ReadOnly Property Call_by_kbn As String = "Call_by_kbn"
	Public Shared ReadOnly Property Call_by_memo As String = "Call_by_memo"
	Public Shared ReadOnly Property Mail_personal As String = "Mail_personal"
	Public Shared ReadOnly Property Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
	Public Shared ReadOnly Property Mail_mobile As String = "Mail_mobile"
	Public Shared ReadOnly Property Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
	Public Shared ReadOnly Property Zip_code_home As String = "Zip_code_home"
	Public Shared ReadOnly Property Address_home1 As String = "Address_home1"
	Public Shared ReadOnly Property Address_home2 As String = "Address_home2"
	Public Shared ReadOnly Property Dm_home_flag As String = "Dm_home_flag"
	Public Shared ReadOnly Property Other_name As String = "Other_name"
	Public Shared ReadOnly Property Zip_code_other As String = "Zip_code_other"
	Public Shared ReadOnly Property Address_other1 As String = "Address_other1"
	Public Shared ReadOnly Property Address_other2 As String = "Address_other2"
	Public Shared ReadOnly Property Dm_other_flag As String = "Dm_other_flag"
	Public Shared ReadOnly Property First_visit_date As String = "First_visit_date"
	Public Shared ReadOnly Property Precautions As String = "Precautions"
	Public Shared ReadOnly Property Occupation_name As String = "Occupation_name"
	Public Shared ReadOnly Property Death_flag As String = "Death_flag"
	Public Shared ReadOnly Property Death_date As String = "Death_date"
	Public Shared ReadOnly Property Point_member_flag As String = "Point_member_flag"
	Public Shared ReadOnly Property Introduce_name As String = "Introduce_name"
	''' <summary>
	''' These groups are numbered 1 to 3, not 1 to 4 like the slots above, so a shared loop over
	''' numbered keys needs a different upper bound for each group.
	''' </summary>
	Public Shared ReadOnly Property Special_name1 As String = "Special_name1"
	Public Shared ReadOnly Property Special_name2 As String = "Special_name2"
	Public Shared ReadOnly Property Special_name3 As String = "Special_name3"
	Public Shared ReadOnly Property Height As String = "Height"
	Public Shared ReadOnly Property Weight As String = "Weight"
	Public Shared ReadOnly Property Blood_rhway_kbn As String = "Blood_rhway_kbn"
	Public Shared ReadOnly Property Blood_abway_kbn As String = "Blood_abway_kbn"
	Public Shared ReadOnly Property Smoking_flag As String = "Smoking_flag"
	Public Shared ReadOnly Property Smoking_detail As String = "Smoking_detail"
	Public Shared ReadOnly Property Drinking_flag As String = "Drinking_flag"
	Public Shared ReadOnly Property Drinking_detail As String = "Drinking_detail"
	''' <summary>
	''' Infection_name and Allergy_name follow the same base-plus-digit pattern, for example
	''' "Allergy_name" &amp; 2 gives "Allergy_name2".
	''' </summary>
	Public Shared ReadOnly Property Infection_name1 As String = "Infection_name1"
	Public Shared ReadOnly Property Infection_name2 As String = "Infection_name2"
	Public Shared ReadOnly Property Infection_name3 As String = "Infection_name3"
	Public Shared ReadOnly Property Allergy_name1 As String = "Allergy_name1"
	Public Shared ReadOnly Property Allergy_name2 As String = "Allergy_name2"
	Public Shared ReadOnly Property Allergy_name3 As String = "Allergy_name3"
	Public Shared ReadOnly Property Infection_remarks As String = "Infection_remarks"
	Public Shared ReadOnly Property Medical_history As String = "Medical_history"
	''' <summary>
	''' Unlike the other numbered keys, these put an underscore before the digit, so a built key
	''' must include it: "Other_clinic_time_" &amp; 2 gives "Other_clinic_time_2". Without the
	''' underscore the result, "Other_clinic_time2", matches no key.
	''' </summary>
	Public Shared ReadOnly Property Other_clinic_time_1 As String = "Other_clinic_time_1"
	Public Shared ReadOnly Property Other_clinic_content_1 As String = "Other_clinic_content_1"
	Public Shared ReadOnly Property Other_clinic_time_2 As String = "Other_clinic_time_2"
	Public Shared ReadOnly Property Other_clinic_content_2 As String = "Other_clinic_content_2"
	''' <summary>
	''' Staff keys pair a job name with a person name for each of two numbered entries.
	''' </summary>
	Public Shared ReadOnly Property Staff_job_name1 As String = "Staff_job_name1"
	Public Shared ReadOnly Property Staff_name1 As String = "Staff_name1"
	Public Shared ReadOnly Property Staff_job_name2 As String = "Staff_job_name2"
	Public Shared ReadOnly Property Staff_name2 As String = "Staff_name2"
	Public Shared ReadOnly Property Reception_date As String = "Reception_date"
	Public Shared ReadOnly Property Patient_pconnect_id As String = "Patient_pconnect_id"
	Public Shared ReadOnly Property Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
	''' <summary>
	''' The six keys from Base_id to Data_state hold the same strings in both column classes, so
	''' code that handles only these can use either class.
	''' </summary>
	Public Shared ReadOnly Property Base_id As String = "Base_id"
	Public Shared ReadOnly Property Create_date As String = "Create_date"
	Public Shared ReadOnly Property Create_user_id As String = "Create_user_id"
	Public Shared ReadOnly Property Update_date As String = "Update_date"
	Public Shared ReadOnly Property Update_user_id As String = "Update_user_id"
	Public Shared ReadOnly Property Data_state As String = "Data_state"
#Region "Constructor"
	''' <summary>
	''' This is a static class and cannot be instantiated.
	''' </summary>
	Private Sub New()
	End Sub
#End Region
End Class
End Namespace
