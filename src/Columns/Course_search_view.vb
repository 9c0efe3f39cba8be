' Holds a fixed set of column-name strings, one per Shared ReadOnly property, where each property
' returns a private Shared field whose text is exactly the property's own name. Nothing is
' computed and nothing changes after the fields are initialized. The class has no instances and no
' members besides the fields and their getters. A caller writes Course_search_view.Patient_id to
' get the text "Patient_id", so the spelling lives in one place instead of being repeated as a
' literal. The same field-plus-getter pattern, ending with the same block of six names from
' Base_id to Data_state, repeats in each class shown here.
Namespace Columns
Public NotInheritable Class Course_search_view

	''' <summary>
	''' The constructor is Private and the class is NotInheritable, so no outside code can create an
	''' instance or derive from it, and members are reached only through the class name. Return
	''' simply ends an otherwise empty body.
	''' </summary>
	Private Sub New()
		Return
	End Sub

    ''' <summary>
    ''' Each field is Private Shared but not ReadOnly. Nothing in the class assigns to any of them
    ''' after the initializer, so each getter keeps returning its initial text for the life of the
    ''' process. Because the fields are Shared, any assignment added here would change the name for
    ''' every caller at once.
    ''' </summary>
    Private Shared m_Course_id As String = "Course_id"
    ''' <summary>
    ''' Every getter in the class works the same way: it returns its backing field unchanged, with
    ''' no trimming, case change or null handling. The result is exactly the literal above it, so
    ''' Course_id yields "Course_id".
    ''' </summary>
    Public Shared ReadOnly Property Course_id() As String
        Get
            Return m_Course_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' The property name and the returned text match exactly, case included. Renaming only the
    ''' property leaves callers receiving the same "Patient_id" text. Editing only the literal
    ''' changes the text every caller receives, and no call site fails to compile because of it.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Private Shared m_Medical_no As String = "Medical_no"
    ''' <summary>
    ''' Medical_no and Patient_id are independent literals. Nothing here links one to the other or
    ''' checks that both are used together.
    ''' </summary>
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
    Private Shared m_Patient_name As String = "Patient_name"
    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property
    Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
    ''' <summary>
    ''' Accounting_unit_id and Accounting_unit_name form an id/name pair, as do the Treatment and
    ''' Discount names below. Each half is a separate string, and the pairing exists only in the
    ''' naming.
    ''' </summary>
    Public Shared ReadOnly Property Accounting_unit_id() As String
        Get
            Return m_Accounting_unit_id
        End Get
    End Property
    Private Shared m_Accounting_unit_name As String = "Accounting_unit_name"
    Public Shared ReadOnly Property Accounting_unit_name() As String
        Get
            Return m_Accounting_unit_name
        End Get
    End Property
    Private Shared m_Treatment_id As String = "Treatment_id"
    Public Shared ReadOnly Property Treatment_id() As String
        Get
            Return m_Treatment_id
        End Get
    End Property
    Private Shared m_Treatment_name As String = "Treatment_name"
    Public Shared ReadOnly Property Treatment_name() As String
        Get
            Return m_Treatment_name
        End Get
    End Property
    Private Shared m_Discount_id As String = "Discount_id"
    Public Shared ReadOnly Property Discount_id() As String
        Get
            Return m_Discount_id
        End Get
    End Property
    Private Shared m_Discount_name As String = "Discount_name"
    Public Shared ReadOnly Property Discount_name() As String
        Get
            Return m_Discount_name
        End Get
    End Property
    Private Shared m_Amount_before As String = "Amount_before"
    ''' <summary>
    ''' Amount_before, Discount_rate, Discount_amount and Amount are only names. The class stores no
    ''' amounts and does no arithmetic, so any relation between these values lies outside this code.
    ''' </summary>
    Public Shared ReadOnly Property Amount_before() As String
        Get
            Return m_Amount_before
        End Get
    End Property
    Private Shared m_Discount_rate As String = "Discount_rate"
    Public Shared ReadOnly Property Discount_rate() As String
        Get
            Return m_Discount_rate
        End Get
    End Property
    Private Shared m_Discount_amount As String = "Discount_amount"
    Public Shared ReadOnly Property Discount_amount() As String
        Get
            Return m_Discount_amount
        End Get
    End Property
    Private Shared m_Amount As String = "Amount"
    Public Shared ReadOnly Property Amount() As String
        Get
            Return m_Amount
        End Get
    End Property
    Private Shared m_Contract_count As String = "Contract_count"
    ''' <summary>
    ''' Contract_count and All_count return text, not numbers. Course_search_view.All_count yields
    ''' the string "All_count", never a total.
    ''' </summary>
    Public Shared ReadOnly Property Contract_count() As String
        Get
            Return m_Contract_count
        End Get
    End Property
    Private Shared m_All_count As String = "All_count"
    Public Shared ReadOnly Property All_count() As String
        Get
            Return m_All_count
        End Get
    End Property
    Private Shared m_Contract_date As String = "Contract_date"
    ''' <summary>
    ''' Contract_date, Start_date and Expire_date return String names, not DateTime values. No
    ''' ordering between the three dates is checked here.
    ''' </summary>
    Public Shared ReadOnly Property Contract_date() As String
        Get
            Return m_Contract_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date"
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Expire_date As String = "Expire_date"
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Private Shared m_Tempreg_flag As String = "Tempreg_flag"
    ''' <summary>
    ''' Tempreg_flag and Cancel_flag are flag names only. No Boolean is held, so the text says
    ''' nothing about what values those columns carry.
    ''' </summary>
    Public Shared ReadOnly Property Tempreg_flag() As String
        Get
            Return m_Tempreg_flag
        End Get
    End Property
    Private Shared m_Cancel_flag As String = "Cancel_flag"
    Public Shared ReadOnly Property Cancel_flag() As String
        Get
            Return m_Cancel_flag
        End Get
    End Property
    Private Shared m_Remarks As String = "Remarks"
    Public Shared ReadOnly Property Remarks() As String
        Get
            Return m_Remarks
        End Get
    End Property
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    ''' <summary>
    ''' Patient_name_kana is a separate name from Patient_name. Declaration order has no effect on
    ''' any returned value because no field initializer reads another field.
    ''' </summary>
    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
    End Property
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Public Shared ReadOnly Property Marriage_flag() As String
        Get
            Return m_Marriage_flag
        End Get
    End Property
    Private Shared m_Birth_name As String = "Birth_name"
    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property
    Private Shared m_Receipt_name As String = "Receipt_name"
    Public Shared ReadOnly Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
    End Property
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            Return m_Sex_kbn
        End Get
    End Property
    Private Shared m_Birth_date As String = "Birth_date"
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property
    Private Shared m_Age As String = "Age"
    ''' <summary>
    ''' Age returns the three-character text "Age", not an age. Nothing in this class derives it
    ''' from Birth_date.
    ''' </summary>
    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property
    Private Shared m_Home_phone As String = "Home_phone"
    ''' <summary>
    ''' Home_phone is paired with Contactable_home_phone_flag, just as Mobile_phone and Fax are each
    ''' paired with their own Contactable_..._flag name. Each pair is joined only by naming, and
    ''' either string can be changed without affecting the other.
    ''' </summary>
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            Return m_Contactable_home_phone_flag
        End Get
    End Property
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
    End Property
    Private Shared m_Fax As String = "Fax"
    Public Shared ReadOnly Property Fax() As String
        Get
            Return m_Fax
        End Get
    End Property
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    Public Shared ReadOnly Property Contactable_fax_flag() As String
        Get
            Return m_Contactable_fax_flag
        End Get
    End Property
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
    End Property
    Private Shared m_Mail_personal As String = "Mail_personal"
    ''' <summary>
    ''' Mail_personal and Mail_mobile each have a matching _allowed_flag name, which follows the
    ''' same naming-only pairing as the phone names above.
    ''' </summary>
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            Return m_Mail_personal_allowed_flag
        End Get
    End Property
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    ''' <summary>
    ''' Zip_code_home, Address_home1, Address_home2 and Dm_home_flag are mirrored by the _other
    ''' names further down. The trailing 1 and 2 are part of separate literals, not indexes into a
    ''' collection.
    ''' </summary>
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
    End Property
    Private Shared m_Address_home1 As String = "Address_home1"
    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property
    Private Shared m_Address_home2 As String = "Address_home2"
    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property
    Private Shared m_Dm_home_flag As String = "Dm_home_flag"
    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            Return m_Dm_home_flag
        End Get
    End Property
    Private Shared m_Other_name As String = "Other_name"
    Public Shared ReadOnly Property Other_name() As String
        Get
            Return m_Other_name
        End Get
    End Property
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
    End Property
    Private Shared m_Address_other1 As String = "Address_other1"
    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property
    Private Shared m_Address_other2 As String = "Address_other2"
    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property
    Private Shared m_Dm_other_flag As String = "Dm_other_flag"
    Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            Return m_Dm_other_flag
        End Get
    End Property
    Private Shared m_First_visit_date As String = "First_visit_date"
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property
    Private Shared m_Precautions As String = "Precautions"
    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property
    Private Shared m_Occupation_name As String = "Occupation_name"
    Public Shared ReadOnly Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
    End Property
    Private Shared m_Death_flag As String = "Death_flag"
    Public Shared ReadOnly Property Death_flag() As String
        Get
            Return m_Death_flag
        End Get
    End Property
    Private Shared m_Death_date As String = "Death_date"
    Public Shared ReadOnly Property Death_date() As String
        Get
            Return m_Death_date
        End Get
    End Property
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property
    Private Shared m_Introduce_name As String = "Introduce_name"
    Public Shared ReadOnly Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
    End Property
    Private Shared m_Special_name1 As String = "Special_name1"
    ''' <summary>
    ''' Special_name1 to Special_name3 are a fixed run of three, as are the Infection_name and
    ''' Allergy_name runs below. A fourth entry needs a new field and a new property, because
    ''' nothing here builds names from a number.
    ''' </summary>
    Public Shared ReadOnly Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
    End Property
    Private Shared m_Special_name2 As String = "Special_name2"
    Public Shared ReadOnly Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
    End Property
    Private Shared m_Special_name3 As String = "Special_name3"
    Public Shared ReadOnly Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
    End Property
    Private Shared m_Height As String = "Height"
    Public Shared ReadOnly Property Height() As String
        Get
            Return m_Height
        End Get
    End Property
    Private Shared m_Weight As String = "Weight"
    Public Shared ReadOnly Property Weight() As String
        Get
            Return m_Weight
        End Get
    End Property
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            Return m_Blood_rhway_kbn
        End Get
    End Property
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            Return m_Blood_abway_kbn
        End Get
    End Property
    Private Shared m_Smoking_flag As String = "Smoking_flag"
    Public Shared ReadOnly Property Smoking_flag() As String
        Get
            Return m_Smoking_flag
        End Get
    End Property
    Private Shared m_Smoking_detail As String = "Smoking_detail"
    Public Shared ReadOnly Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
    End Property
    Private Shared m_Drinking_flag As String = "Drinking_flag"
    Public Shared ReadOnly Property Drinking_flag() As String
        Get
            Return m_Drinking_flag
        End Get
    End Property
    Private Shared m_Drinking_detail As String = "Drinking_detail"
    Public Shared ReadOnly Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
    End Property
    Private Shared m_Infection_name1 As String = "Infection_name1"
    Public Shared ReadOnly Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
    End Property
    Private Shared m_Infection_name2 As String = "Infection_name2"
    Public Shared ReadOnly Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
    End Property
    Private Shared m_Infection_name3 As String = "Infection_name3"
    Public Shared ReadOnly Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
    End Property
    Private Shared m_Allergy_name1 As String = "Allergy_name1"
    Public Shared ReadOnly Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
    End Property
    Private Shared m_Allergy_name2 As String = "Allergy_name2"
    Public Shared ReadOnly Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
    End Property
    Private Shared m_Allergy_name3 As String = "Allergy_name3"
    Public Shared ReadOnly Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
    End Property
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Public Shared ReadOnly Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
    End Property
    Private Shared m_Medical_history As String = "Medical_history"
    Public Shared ReadOnly Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
    End Property
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    ''' <summary>
    ''' These names put an underscore before the digit ("Other_clinic_time_1"), unlike
    ''' Special_name1. A literal must keep its exact spelling, or it stops matching the name callers
    ''' expect.
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
    End Property
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
    End Property
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
    End Property
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    Public Shared ReadOnly Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
    End Property
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    ''' <summary>
    ''' Staff_job_name1 pairs with Staff_name1, and Staff_job_name2 pairs with Staff_name2. Each is
    ''' its own literal.
    ''' </summary>
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
    End Property
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Public Shared ReadOnly Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
    End Property
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Public Shared ReadOnly Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
    End Property
    Private Shared m_Staff_name2 As String = "Staff_name2"
    Public Shared ReadOnly Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
    End Property
    Private Shared m_Reception_date As String = "Reception_date"
    Public Shared ReadOnly Property Reception_date() As String
        Get
            Return m_Reception_date
        End Get
    End Property
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date are plain names like the rest. Their
    ''' text is returned as written.
    ''' </summary>
    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            Return m_Patient_pconnect_id
        End Get
    End Property
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            Return m_Patient_pconnect_create_date
        End Get
    End Property
    ''' <summary>
    ''' Base_id through Data_state appear with the same text in every class under FENDAZA.Columns.
    ''' Importing two of these classes at once makes an unqualified Base_id ambiguous, so qualify it
    ''' with the class name.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' The ambiguity concerns only the member name, not its value. Course_search_view.Base_id and
    ''' Datsumo_karte.Base_id both yield "Base_id", so qualifying with either class gives the same
    ''' string.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' Create_date, Create_user_id, Update_date and Update_user_id are names only. This class
    ''' neither sets nor reads any timestamp or user.
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' Data_state closes the shared block. Nothing here limits which values that column may hold.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
