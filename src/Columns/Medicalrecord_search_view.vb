' Supplies a fixed list of field-name strings through read-only shared properties, and each
' property returns text identical to its own name, including case, so Patient_id returns
' "Patient_id". Each getter reads a private shared field declared right after it. The field
' initializers have run before any getter reads them, so the order of declarations has no effect
' on the values. The class holds no other state. Callers reach the values only through the type
' name, which gives them a compile-checked member instead of a bare string literal.
Namespace Columns
Public NotInheritable Class Medicalrecord_search_view

    ''' <summary>
    ''' The constructor is private and empty, so no instance can be created from outside. Together
    ''' with NotInheritable, this leaves the shared properties as the only way to use the class.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' The getter hands back the string held in m_Medicalrecord_id. The property name and the
    ''' literal are separate tokens, so renaming the property does not change the value callers
    ''' receive unless the literal is edited as well.
    ''' </summary>
    Public Shared ReadOnly Property Medicalrecord_id() As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property

    ''' <summary>
    ''' The field is neither ReadOnly nor Const, but nothing in this class assigns it after its
    ''' initializer. Its value therefore stays the literal for the life of the process, and the same
    ''' holds for every m_ field below.
    ''' </summary>
    Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"

    ''' <summary>
    ''' Memo returns the same "Patient_id" text, so code that matches fields by name gets equal
    ''' strings from either class.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Private Shared m_Patient_id As String = "Patient_id"

    ''' <summary>
    ''' Medical_no and Patient_name are independent entries. Neither string is built from another,
    ''' so changing one literal affects only the callers of that one property.
    ''' </summary>
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    Private Shared m_Medical_no As String = "Medical_no"

    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property

    Private Shared m_Patient_name As String = "Patient_name"

    ''' <summary>
    ''' The category id and the category name are two separate entries whose strings differ only in
    ''' their last word. The class does not relate one to the other.
    ''' </summary>
    Public Shared ReadOnly Property Medicalrecord_category_id() As String
        Get
            Return m_Medicalrecord_category_id
        End Get
    End Property

    Private Shared m_Medicalrecord_category_id As String = "Medicalrecord_category_id"

    Public Shared ReadOnly Property Medicalrecord_category_name() As String
        Get
            Return m_Medicalrecord_category_name
        End Get
    End Property

    Private Shared m_Medicalrecord_category_name As String = "Medicalrecord_category_name"

    ''' <summary>
    ''' Seq and File_id also appear in Medicalrecord_template with identical text, so a name taken
    ''' from either class compares equal.
    ''' </summary>
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property

    Private Shared m_Seq As String = "Seq"

    Public Shared ReadOnly Property File_id() As String
        Get
            Return m_File_id
        End Get
    End Property

    Private Shared m_File_id As String = "File_id"

    ''' <summary>
    ''' The kana form of the patient name is a separate entry from Patient_name. Nothing here
    ''' derives one name from the other.
    ''' </summary>
    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
    End Property

    Private Shared m_Patient_name_kana As String = "Patient_name_kana"

    ''' <summary>
    ''' Flag-named entries such as Marriage_flag return only the field's name. The class defines no
    ''' allowed values for the flag itself.
    ''' </summary>
    Public Shared ReadOnly Property Marriage_flag() As String
        Get
            Return m_Marriage_flag
        End Get
    End Property

    Private Shared m_Marriage_flag As String = "Marriage_flag"

    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property

    Private Shared m_Birth_name As String = "Birth_name"

    Public Shared ReadOnly Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
    End Property

    Private Shared m_Receipt_name As String = "Receipt_name"

    ''' <summary>
    ''' Names ending in _kbn are plain strings like the rest. No set of permitted values is declared
    ''' in this class.
    ''' </summary>
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            Return m_Sex_kbn
        End Get
    End Property

    Private Shared m_Sex_kbn As String = "Sex_kbn"

    ''' <summary>
    ''' Birth_date and Age are listed independently. Nothing in the class computes Age from
    ''' Birth_date; both are just names.
    ''' </summary>
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property

    Private Shared m_Birth_date As String = "Birth_date"

    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property

    Private Shared m_Age As String = "Age"

    ''' <summary>
    ''' Each contact number is followed by a matching Contactable_..._flag entry: Home_phone with
    ''' Contactable_home_phone_flag, Mobile_phone with Contactable_mobile_phone_flag, and Fax with
    ''' Contactable_fax_flag. Adding another number type means adding two properties and two fields.
    ''' </summary>
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property

    Private Shared m_Home_phone As String = "Home_phone"

    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            Return m_Contactable_home_phone_flag
        End Get
    End Property

    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"

    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property

    Private Shared m_Mobile_phone As String = "Mobile_phone"

    Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
    End Property

    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"

    Public Shared ReadOnly Property Fax() As String
        Get
            Return m_Fax
        End Get
    End Property

    Private Shared m_Fax As String = "Fax"

    Public Shared ReadOnly Property Contactable_fax_flag() As String
        Get
            Return m_Contactable_fax_flag
        End Get
    End Property

    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"

    ''' <summary>
    ''' Call_by_kbn and Call_by_memo form a pair of entries. Their strings share the Call_by_
    ''' prefix, which keeps them adjacent when sorted by name.
    ''' </summary>
    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property

    Private Shared m_Call_by_kbn As String = "Call_by_kbn"

    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
    End Property

    Private Shared m_Call_by_memo As String = "Call_by_memo"

    ''' <summary>
    ''' The personal and mobile mail addresses are each followed by an ..._allowed_flag entry,
    ''' giving four strings in all for the two addresses.
    ''' </summary>
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property

    Private Shared m_Mail_personal As String = "Mail_personal"

    Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            Return m_Mail_personal_allowed_flag
        End Get
    End Property

    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"

    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property

    Private Shared m_Mail_mobile As String = "Mail_mobile"

    Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property

    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"

    ''' <summary>
    ''' The home address group (zip code, two address lines, Dm flag) is mirrored by the
    ''' other-address group further down. Matching strings differ only in the home/other part, for
    ''' example Zip_code_home against Zip_code_other.
    ''' </summary>
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
    End Property

    Private Shared m_Zip_code_home As String = "Zip_code_home"

    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property

    Private Shared m_Address_home1 As String = "Address_home1"

    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property

    Private Shared m_Address_home2 As String = "Address_home2"

    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            Return m_Dm_home_flag
        End Get
    End Property

    Private Shared m_Dm_home_flag As String = "Dm_home_flag"

    ''' <summary>
    ''' Other_name opens the second address group and has no counterpart in the home group above.
    ''' </summary>
    Public Shared ReadOnly Property Other_name() As String
        Get
            Return m_Other_name
        End Get
    End Property

    Private Shared m_Other_name As String = "Other_name"

    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
    End Property

    Private Shared m_Zip_code_other As String = "Zip_code_other"

    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property

    Private Shared m_Address_other1 As String = "Address_other1"

    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property

    Private Shared m_Address_other2 As String = "Address_other2"

    Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            Return m_Dm_other_flag
        End Get
    End Property

    Private Shared m_Dm_other_flag As String = "Dm_other_flag"

    ''' <summary>
    ''' First_visit_date is a single date entry. Nothing in the class orders it relative to the
    ''' other date names.
    ''' </summary>
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property

    Private Shared m_First_visit_date As String = "First_visit_date"

    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property

    Private Shared m_Precautions As String = "Precautions"

    Public Shared ReadOnly Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
    End Property

    Private Shared m_Occupation_name As String = "Occupation_name"

    ''' <summary>
    ''' Death_flag and Death_date are separate names. Any consistency between the flag and the date
    ''' is not expressed in this class.
    ''' </summary>
    Public Shared ReadOnly Property Death_flag() As String
        Get
            Return m_Death_flag
        End Get
    End Property

    Private Shared m_Death_flag As String = "Death_flag"

    Public Shared ReadOnly Property Death_date() As String
        Get
            Return m_Death_date
        End Get
    End Property

    Private Shared m_Death_date As String = "Death_date"

    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property

    Private Shared m_Point_member_flag As String = "Point_member_flag"

    ''' <summary>
    ''' Introduce_name stands alone. The numbered Special_name entries that follow stop at 3, so a
    ''' fourth would need a new property and field.
    ''' </summary>
    Public Shared ReadOnly Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
    End Property

    Private Shared m_Introduce_name As String = "Introduce_name"

    Public Shared ReadOnly Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
    End Property

    Private Shared m_Special_name1 As String = "Special_name1"

    Public Shared ReadOnly Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
    End Property

    Private Shared m_Special_name2 As String = "Special_name2"

    Public Shared ReadOnly Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
    End Property

    Private Shared m_Special_name3 As String = "Special_name3"

    ''' <summary>
    ''' Height and Weight are returned as names only. Units and value ranges are not declared here.
    ''' </summary>
    Public Shared ReadOnly Property Height() As String
        Get
            Return m_Height
        End Get
    End Property

    Private Shared m_Height As String = "Height"

    Public Shared ReadOnly Property Weight() As String
        Get
            Return m_Weight
        End Get
    End Property

    Private Shared m_Weight As String = "Weight"

    ''' <summary>
    ''' The two blood entries differ only in the middle word, Blood_rhway_kbn against
    ''' Blood_abway_kbn, so a one-word slip selects the other field.
    ''' </summary>
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            Return m_Blood_rhway_kbn
        End Get
    End Property

    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"

    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            Return m_Blood_abway_kbn
        End Get
    End Property

    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"

    Public Shared ReadOnly Property Smoking_flag() As String
        Get
            Return m_Smoking_flag
        End Get
    End Property

    Private Shared m_Smoking_flag As String = "Smoking_flag"

    Public Shared ReadOnly Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
    End Property

    Private Shared m_Smoking_detail As String = "Smoking_detail"

    Public Shared ReadOnly Property Drinking_flag() As String
        Get
            Return m_Drinking_flag
        End Get
    End Property

    Private Shared m_Drinking_flag As String = "Drinking_flag"

    Public Shared ReadOnly Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
    End Property

    Private Shared m_Drinking_detail As String = "Drinking_detail"

    ''' <summary>
    ''' The numbered infection and allergy names each run from 1 to 3, followed by a single
    ''' Infection_remarks entry that covers the group.
    ''' </summary>
    Public Shared ReadOnly Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
    End Property

    Private Shared m_Infection_name1 As String = "Infection_name1"

    Public Shared ReadOnly Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
    End Property

    Private Shared m_Infection_name2 As String = "Infection_name2"

    Public Shared ReadOnly Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
    End Property

    Private Shared m_Infection_name3 As String = "Infection_name3"

    Public Shared ReadOnly Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
    End Property

    Private Shared m_Allergy_name1 As String = "Allergy_name1"

    Public Shared ReadOnly Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
    End Property

    Private Shared m_Allergy_name2 As String = "Allergy_name2"

    Public Shared ReadOnly Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
    End Property

    Private Shared m_Allergy_name3 As String = "Allergy_name3"

    Public Shared ReadOnly Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
    End Property

    Private Shared m_Infection_remarks As String = "Infection_remarks"

    Public Shared ReadOnly Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
    End Property

    Private Shared m_Medical_history As String = "Medical_history"

    ''' <summary>
    ''' Other_clinic entries come as time/content pairs numbered _1 and _2, with an underscore
    ''' before the digit, unlike the numbered names above.
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
    End Property

    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"

    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
    End Property

    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"

    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
    End Property

    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"

    Public Shared ReadOnly Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
    End Property

    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"

    ''' <summary>
    ''' The staff entries come as job-name/name pairs numbered 1 and 2. The digit follows the word
    ''' directly, so Staff_name1 has no underscore before its number.
    ''' </summary>
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
    End Property

    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"

    Public Shared ReadOnly Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
    End Property

    Private Shared m_Staff_name1 As String = "Staff_name1"

    Public Shared ReadOnly Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
    End Property

    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"

    Public Shared ReadOnly Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
    End Property

    Private Shared m_Staff_name2 As String = "Staff_name2"

    Public Shared ReadOnly Property Reception_date() As String
        Get
            Return m_Reception_date
        End Get
    End Property

    Private Shared m_Reception_date As String = "Reception_date"

    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date are used as they stand, and their
    ''' strings keep the same underscore-separated casing as the rest.
    ''' </summary>
    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            Return m_Patient_pconnect_id
        End Get
    End Property

    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"

    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            Return m_Patient_pconnect_create_date
        End Get
    End Property

    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"

    ''' <summary>
    ''' Base_id through Data_state close the list. The same six strings, with identical text, also
    ''' end Medicalrecord_template and Memo, so code handling these shared fields gets equal names
    ''' from any of the three classes.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"

    ''' <summary>
    ''' Data_state is the last entry. A new field can be appended after it without changing any
    ''' existing string.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
