' Publishes a fixed set of name strings through shared read-only properties, so callers can refer
' to each name through a member the compiler checks instead of a repeated literal. Every getter
' returns its private shared backing field, and every field is initialized to text identical to
' its property's name, so Contact_search_view.Patient_name yields "Patient_name". The class holds
' no instance state: all members are Shared, the constructor is private and the class is
' NotInheritable. Nothing in this file assigns a field after its initializer, so each property
' returns the same value on every call.
Namespace Columns
    Public NotInheritable Class Contact_search_view

        ''' <summary>
        ''' Private and empty so that no code outside the class can create an instance. All access
        ''' goes through the Shared properties, and NotInheritable rules out a subclass that could
        ''' add a public constructor.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Each property in this class has the same shape: a read-only Shared getter that returns
        ''' the m_-prefixed field declared just below it. The getter can sit above its field because
        ''' all Shared field initializers run during type initialization, before any Shared member
        ''' is first read, so Contact_id already returns "Contact_id" on the first call.
        ''' </summary>
        Public Shared ReadOnly Property Contact_id() As String
            Get
                Return m_Contact_id
            End Get
        End Property
        ''' <summary>
        ''' The backing fields are Private Shared but not ReadOnly, so the property is what keeps
        ''' outside code from writing them. The compiler does not tie the literal to the property
        ''' name. When renaming either one, change both so that they keep matching.
        ''' </summary>
        Private Shared m_Contact_id As String = "Contact_id"

        ''' <summary>
        ''' Course publishes Patient_id with the same text, so the value read through either class
        ''' is an equal string.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        ''' <summary>
        ''' Medical_no is a plain name entry like the rest. Its getter does no formatting or lookup
        ''' and returns the literal "Medical_no".
        ''' </summary>
        Public Shared ReadOnly Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
        End Property
        Private Shared m_Medical_no As String = "Medical_no"

        ''' <summary>
        ''' Patient_name and, further down, Patient_name_kana are separate entries. Neither is
        ''' derived from the other, and each getter returns only its own literal.
        ''' </summary>
        Public Shared ReadOnly Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
        End Property
        Private Shared m_Patient_name As String = "Patient_name"

        ''' <summary>
        ''' Contact_date and Contact_time are two distinct strings. Nothing here joins them into one
        ''' value, so code that needs both must read both properties.
        ''' </summary>
        Public Shared ReadOnly Property Contact_date() As String
            Get
                Return m_Contact_date
            End Get
        End Property
        Private Shared m_Contact_date As String = "Contact_date"

        Public Shared ReadOnly Property Contact_time() As String
            Get
                Return m_Contact_time
            End Get
        End Property
        Private Shared m_Contact_time As String = "Contact_time"

        ''' <summary>
        ''' Names ending in _kbn are kept exactly as written, suffix included. Contact_category_kbn
        ''' returns "Contact_category_kbn", which is the same text that Contact_template publishes
        ''' under the same property name.
        ''' </summary>
        Public Shared ReadOnly Property Contact_category_kbn() As String
            Get
                Return m_Contact_category_kbn
            End Get
        End Property
        Private Shared m_Contact_category_kbn As String = "Contact_category_kbn"

        ''' <summary>
        ''' Course also exposes Treatment_id with identical text. Treatment_name, below, appears
        ''' only in this class among these files.
        ''' </summary>
        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        Private Shared m_Treatment_id As String = "Treatment_id"

        Public Shared ReadOnly Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
        End Property
        Private Shared m_Treatment_name As String = "Treatment_name"

        ''' <summary>
        ''' Advertise_id and Advertise_name form an id and name pair in the same way as Treatment_id
        ''' and Treatment_name. The pairing exists only in the naming, because each getter returns
        ''' an independent literal.
        ''' </summary>
        Public Shared ReadOnly Property Advertise_id() As String
            Get
                Return m_Advertise_id
            End Get
        End Property
        Private Shared m_Advertise_id As String = "Advertise_id"

        Public Shared ReadOnly Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
        End Property
        Private Shared m_Advertise_name As String = "Advertise_name"

        ''' <summary>
        ''' Contact_media_kbn is a second _kbn entry, separate from Contact_category_kbn. Each
        ''' returns its own full text, so the two cannot be confused by a caller that uses the
        ''' properties.
        ''' </summary>
        Public Shared ReadOnly Property Contact_media_kbn() As String
            Get
                Return m_Contact_media_kbn
            End Get
        End Property
        Private Shared m_Contact_media_kbn As String = "Contact_media_kbn"

        ''' <summary>
        ''' Content and Content_text are two different names that return "Content" and
        ''' "Content_text". Contact_template exposes the same pair, so code that moves values
        ''' between the two classes can use matching property names on both sides.
        ''' </summary>
        Public Shared ReadOnly Property Content() As String
            Get
                Return m_Content
            End Get
        End Property
        Private Shared m_Content As String = "Content"

        Public Shared ReadOnly Property Content_text() As String
            Get
                Return m_Content_text
            End Get
        End Property
        Private Shared m_Content_text As String = "Content_text"

        Public Shared ReadOnly Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
        End Property
        Private Shared m_Patient_name_kana As String = "Patient_name_kana"

        ''' <summary>
        ''' Marriage_flag and Birth_name are adjacent but unrelated entries here. No getter reads
        ''' another field, so each name is independent of its neighbours.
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

        ''' <summary>
        ''' Receipt_name is a separate entry from Patient_name and Birth_name. Each of the three
        ''' returns a different string.
        ''' </summary>
        Public Shared ReadOnly Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
        End Property
        Private Shared m_Receipt_name As String = "Receipt_name"

        Public Shared ReadOnly Property Sex_kbn() As String
            Get
                Return m_Sex_kbn
            End Get
        End Property
        Private Shared m_Sex_kbn As String = "Sex_kbn"

        ''' <summary>
        ''' Birth_date and Age are separate names. This class computes nothing, so Age is just the
        ''' text "Age" and is not derived from Birth_date.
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
        ''' Contact channels come in pairs of a value name and a companion flag name, for example
        ''' Home_phone with Contactable_home_phone_flag and Fax with Contactable_fax_flag. The flag
        ''' names spell out the channel in full, such as "Contactable_mobile_phone_flag".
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
        ''' Call_by_kbn and Call_by_memo share the Call_by stem but are two independent strings. A
        ''' caller needs both properties to refer to both names.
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
        ''' The mail entries repeat the value-and-flag pairing with the word "allowed":
        ''' Mail_personal with Mail_personal_allowed_flag, and Mail_mobile with
        ''' Mail_mobile_allowed_flag. Building a flag name by appending "_allowed_flag" to the value
        ''' name reproduces the field text exactly.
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
        ''' The home address lines use a digit suffix with no separator, namely Address_home1 and
        ''' Address_home2. For example, "Address_home" &amp; 2 gives "Address_home2", which matches
        ''' the field text.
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
        ''' Other_name opens a second address group that mirrors the home group. Zip_code_other,
        ''' Address_other1, Address_other2 and Dm_other_flag correspond in turn to Zip_code_home,
        ''' Address_home1, Address_home2 and Dm_home_flag.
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
        ''' First_visit_date is a single date name. Like the other date entries, it is returned as
        ''' plain text with no format attached.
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
        ''' Death_flag and Death_date are a flag and date pair. Nothing here makes one depend on the
        ''' other, and each getter returns its own literal.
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

        Public Shared ReadOnly Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
        End Property
        Private Shared m_Introduce_name As String = "Introduce_name"

        ''' <summary>
        ''' Special_name1 to Special_name3, and likewise Infection_name1 to 3 and Allergy_name1 to
        ''' 3, are numbered series of three. The digit follows the base name directly, so
        ''' "Special_name" &amp; n for n from 1 to 3 reproduces all three strings and n = 4 matches
        ''' nothing.
        ''' </summary>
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
        ''' Height and Weight are short one-word names, returned unchanged.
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
        ''' Blood_rhway_kbn and Blood_abway_kbn are two separate names with the _kbn suffix. Each
        ''' returns its own text.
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

        ''' <summary>
        ''' Smoking and drinking each have a flag name and a detail name: Smoking_flag with
        ''' Smoking_detail, and Drinking_flag with Drinking_detail. Swapping the suffix on the
        ''' shared stem gives the partner name.
        ''' </summary>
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

        ''' <summary>
        ''' Infection_remarks stands apart from the numbered Infection_name series and has no digit.
        ''' A loop over Infection_name1 to 3 does not reach it.
        ''' </summary>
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
        ''' Unlike the series above, Other_clinic_time_1, Other_clinic_content_1 and their _2
        ''' counterparts put an underscore before the digit. "Other_clinic_time_" &amp; 2 gives
        ''' "Other_clinic_time_2", but "Other_clinic_time" &amp; 2 gives "Other_clinic_time2", which
        ''' matches no property here.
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
        ''' The staff entries interleave two numbered pairs, Staff_job_name1 with Staff_name1 and
        ''' Staff_job_name2 with Staff_name2. They return to the digit style with no separator.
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


        ''' <summary>
        ''' Reception_date is a date name separate from Contact_date and First_visit_date. Each of
        ''' the three returns different text.
        ''' </summary>
        Public Shared ReadOnly Property Reception_date() As String
            Get
                Return m_Reception_date
            End Get
        End Property
        Private Shared m_Reception_date As String = "Reception_date"

        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date keep their names as written, and
        ''' each returns identical text. The second is distinct from the Create_date entry further
        ''' down.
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
        ''' Base_id, Create_date, Create_user_id, Update_date, Update_user_id and Data_state close
        ''' every class in these files with the same six strings. Values read from any of the four
        ''' classes for these names are equal by content.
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
        ''' Data_state is the last entry. A new name needs both a property and an m_ field with
        ''' matching text, following the same pattern as every pair above.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
