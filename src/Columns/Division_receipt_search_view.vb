' Holds the column names of a receipt search row as shared read-only strings, so other code can
' name those columns without scattering string literals. Each property returns a string identical
' to its own name, and the class is neither instantiated nor inherited; callers simply read a
' member such as Columns.Division_receipt_search_view.Patient_id. Receipt entry columns come
' first, then a long block of patient profile columns, then the audit columns that also close
' Columns.Division_receipt_sum.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor leaves the shared members as the only way
''' to use this type.
''' </summary>
Public NotInheritable Class Division_receipt_search_view
    ''' <summary>
    ''' Private so no instance can be created; every member is Shared, so an instance would carry
    ''' nothing.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Shared ReadOnly auto-properties are assigned once when the type is initialized and cannot be
    ''' reassigned, so no caller can change a column name at run time. Unlike Const they are not
    ''' copied into calling code, but for that reason they also cannot be used where a constant
    ''' expression is required, such as an attribute argument.
    ''' </summary>
    Public Shared ReadOnly Property Division_receipt_id As String = "Division_receipt_id"
    ''' <summary>
    ''' Spelled identically to the key column in Columns.Division_receipt_sum; changing one spelling
    ''' without the other makes the two classes name different columns.
    ''' </summary>
    Public Shared ReadOnly Property Division_receipt_sum_id As String = "Division_receipt_sum_id"
    Public Shared ReadOnly Property Patient_id As String = "Patient_id"
    Public Shared ReadOnly Property Medical_no As String = "Medical_no"
    Public Shared ReadOnly Property Patient_name As String = "Patient_name"
    ''' <summary>
    ''' Examination_date and Treatment_user_id also appear with the same spelling in
    ''' Columns.Division_receipt_sum.
    ''' </summary>
    Public Shared ReadOnly Property Examination_date As String = "Examination_date"
    Public Shared ReadOnly Property Treatment_user_id As String = "Treatment_user_id"
    Public Shared ReadOnly Property Treatment_user_name As String = "Treatment_user_name"
    Public Shared ReadOnly Property Master_kind As String = "Master_kind"
    Public Shared ReadOnly Property Master_code As String = "Master_code"
    Public Shared ReadOnly Property Input_comment As String = "Input_comment"
    ''' <summary>
    ''' The string must match the column name character for character; renaming the property alone
    ''' leaves the referenced column unchanged, and editing only the literal silently points every
    ''' caller at a different column.
    ''' </summary>
    Public Shared ReadOnly Property Zainum As String = "Zainum"
    Public Shared ReadOnly Property Rennum As String = "Rennum"
    Public Shared ReadOnly Property Division_category As String = "Division_category"
    Public Shared ReadOnly Property Syoho_kbn As String = "Syoho_kbn"
    Public Shared ReadOnly Property Division_code As String = "Division_code"
    Public Shared ReadOnly Property Suryo As String = "Suryo"
    ''' <summary>
    ''' Upper case, unlike its neighbours; the literal keeps that casing, so any case-sensitive
    ''' lookup has to use it exactly as written.
    ''' </summary>
    Public Shared ReadOnly Property AUTO_KBN As String = "AUTO_KBN"
    Public Shared ReadOnly Property Tensu_discrimination As String = "Tensu_discrimination"
    Public Shared ReadOnly Property Tensu As String = "Tensu"
    Public Shared ReadOnly Property Amount As String = "Amount"
    ''' <summary>
    ''' Input_1 to Input_4 form a numbered series of separate properties; nothing generates them, so
    ''' another input column needs its own line here.
    ''' </summary>
    Public Shared ReadOnly Property Input_1 As String = "Input_1"
    Public Shared ReadOnly Property Input_2 As String = "Input_2"
    Public Shared ReadOnly Property Input_3 As String = "Input_3"
    Public Shared ReadOnly Property Input_4 As String = "Input_4"
    ''' <summary>
    ''' From here on the names describe the patient rather than the receipt entry, so one row
    ''' carries both kinds of column side by side.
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
    ''' Each contact value is followed by its own flag column; the pairing exists only in position
    ''' and naming, nothing here ties a flag to its value.
    ''' </summary>
    Public Shared ReadOnly Property Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Public Shared ReadOnly Property Mobile_phone As String = "Mobile_phone"
    Public Shared ReadOnly Property Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Public Shared ReadOnly Property Fax As String = "Fax"
    Public Shared ReadOnly Property Contactable_fax_flag As String = "Contactable_fax_flag"
    Public Shared ReadOnly Property Call_by_kbn As String = "Call_by_kbn"
    Public Shared ReadOnly Property Call_by_memo As String = "Call_by_memo"
    Public Shared ReadOnly Property Mail_personal As String = "Mail_personal"
    ''' <summary>
    ''' Mail_personal and Mail_mobile each have an allowed flag, mirroring the contactable flags on
    ''' the phone and fax columns above.
    ''' </summary>
    Public Shared ReadOnly Property Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Public Shared ReadOnly Property Mail_mobile As String = "Mail_mobile"
    Public Shared ReadOnly Property Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    Public Shared ReadOnly Property Zip_code_home As String = "Zip_code_home"
    Public Shared ReadOnly Property Address_home1 As String = "Address_home1"
    Public Shared ReadOnly Property Address_home2 As String = "Address_home2"
    ''' <summary>
    ''' Home and other addresses each end with their own Dm flag, so code that handles one address
    ''' block has a matching flag for it.
    ''' </summary>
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
    ''' Special_name, Infection_name and Allergy_name each come as fixed series of three; a fourth
    ''' entry would need a new property in this class.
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
    Public Shared ReadOnly Property Infection_name1 As String = "Infection_name1"
    Public Shared ReadOnly Property Infection_name2 As String = "Infection_name2"
    Public Shared ReadOnly Property Infection_name3 As String = "Infection_name3"
    Public Shared ReadOnly Property Allergy_name1 As String = "Allergy_name1"
    Public Shared ReadOnly Property Allergy_name2 As String = "Allergy_name2"
    Public Shared ReadOnly Property Allergy_name3 As String = "Allergy_name3"
    Public Shared ReadOnly Property Infection_remarks As String = "Infection_remarks"
    Public Shared ReadOnly Property Medical_history As String = "Medical_history"
    ''' <summary>
    ''' The other clinic time and content columns pair by their trailing number, 1 with 1 and 2 with
    ''' 2.
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_1 As String = "Other_clinic_time_1"
    Public Shared ReadOnly Property Other_clinic_content_1 As String = "Other_clinic_content_1"
    Public Shared ReadOnly Property Other_clinic_time_2 As String = "Other_clinic_time_2"
    Public Shared ReadOnly Property Other_clinic_content_2 As String = "Other_clinic_content_2"
    Public Shared ReadOnly Property Staff_job_name1 As String = "Staff_job_name1"
    Public Shared ReadOnly Property Staff_name1 As String = "Staff_name1"
    Public Shared ReadOnly Property Staff_job_name2 As String = "Staff_job_name2"
    Public Shared ReadOnly Property Staff_name2 As String = "Staff_name2"
    Public Shared ReadOnly Property Reception_date As String = "Reception_date"
    Public Shared ReadOnly Property Patient_pconnect_id As String = "Patient_pconnect_id"
    Public Shared ReadOnly Property Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' Base_id through Data_state form the same audit block, in the same order and spelling, as at
    ''' the end of Columns.Division_receipt_sum.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String = "Base_id"
    Public Shared ReadOnly Property Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Data_state As String = "Data_state"
End Class
End Namespace
