Namespace Columns
    ''' <summary>
    ''' Column names for the Medicalrecord72 search view, which returns patient details alongside
    ''' Medicalrecord72_id. These names must match the view's output columns. If the view renames or
    ''' drops a column, the same change is needed here, or the names stop matching.
    ''' </summary>
    Public NotInheritable Class Medicalrecord72_search_view
        ''' <summary>
        ''' Never instantiated; only the shared properties are used.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Medicalrecord72_id, Patient_id and Medicalrecord_category_id use the same text as in
        ''' Medicalrecord72, so the same strings name these columns in both.
        ''' </summary>
        Private Shared m_Medicalrecord72_id As String = "Medicalrecord72_id"
        ''' <summary>
        ''' Each property here has only a Get, so callers can read a column name but cannot assign
        ''' one through it. The property name and the returned text are separate: renaming the
        ''' property in code leaves "Medicalrecord72_id" unchanged, and editing the text leaves the
        ''' property name as it was.
        ''' </summary>
        Public Shared ReadOnly Property Medicalrecord72_id() As String
            Get
                ' Shared field initializers run once, in declaration order, when the class is
                ' first initialized, so this field already holds its text when any getter runs. No
                ' code in the class assigns it again, so each call returns the same string.
                Return m_Medicalrecord72_id
            End Get
        End Property
        ''' <summary>
        ''' Patient_id and Medicalrecord72_id are both id columns kept under two names. If the two
        ''' literals were swapped, each property would hand back the other column's name, and
        ''' nothing in this class would report an error.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>
        ''' Medical_no is a separate column from Patient_id, and the view returns both.
        ''' </summary>
        Private Shared m_Medical_no As String = "Medical_no"
        ''' <summary>
        ''' The literal has a capital M and a lower-case rest. As .NET strings, "Medical_no" and
        ''' "MEDICAL_NO" are not equal under ordinal comparison, so any change of case here changes
        ''' the value callers receive.
        ''' </summary>
        Public Shared ReadOnly Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
        End Property
        ''' <summary>
        ''' Patient_name is the plain name column. The kana and other name variants each have their
        ''' own field further down, so this getter never returns one of them.
        ''' </summary>
        Private Shared m_Patient_name As String = "Patient_name"
        Public Shared ReadOnly Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
        End Property
        ''' <summary>
        ''' The category id is declared before the category name, so shared initialization sets it
        ''' first. Nothing depends on that order, because each getter reads only its own field.
        ''' </summary>
        Private Shared m_Medicalrecord_category_id As String = "Medicalrecord_category_id"
        Public Shared ReadOnly Property Medicalrecord_category_id() As String
            Get
                Return m_Medicalrecord_category_id
            End Get
        End Property
        ''' <summary>
        ''' The view returns the category name next to its id, so both are listed.
        ''' </summary>
        Private Shared m_Medicalrecord_category_name As String = "Medicalrecord_category_name"
        ''' <summary>
        ''' This literal differs from Medicalrecord_category_id only in its last word. Both are
        ''' plain strings, so the compiler cannot catch it if the two values are exchanged.
        ''' </summary>
        Public Shared ReadOnly Property Medicalrecord_category_name() As String
            Get
                Return m_Medicalrecord_category_name
            End Get
        End Property
        ''' <summary>
        ''' Patient_name, Patient_name_kana, Birth_name, Receipt_name and Other_name are five
        ''' distinct columns. Each must be used by its own name.
        ''' </summary>
        Private Shared m_Patient_name_kana As String = "Patient_name_kana"
        ''' <summary>
        ''' Patient_name_kana adds a _kana suffix to Patient_name. A prefix match on "Patient_name"
        ''' would hit both columns, so only the full text returned here picks out this one.
        ''' </summary>
        Public Shared ReadOnly Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
        End Property
        ''' <summary>
        ''' Marriage_flag is the first flag column in the class and keeps the short _flag ending.
        ''' The Contactable_ and _allowed_ flags further down have longer names that have to be
        ''' copied whole.
        ''' </summary>
        Private Shared m_Marriage_flag As String = "Marriage_flag"
        Public Shared ReadOnly Property Marriage_flag() As String
            Get
                Return m_Marriage_flag
            End Get
        End Property
        ''' <summary>
        ''' Birth_name and Birth_date share the Birth_ prefix but name different columns. Birth_name
        ''' is one of the name columns, while Birth_date is declared later beside Age.
        ''' </summary>
        Private Shared m_Birth_name As String = "Birth_name"
        Public Shared ReadOnly Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
        End Property
        ''' <summary>
        ''' Receipt_name is a single column with no number. Unlike the Special_name group, this
        ''' class has no Receipt_name1 to read.
        ''' </summary>
        Private Shared m_Receipt_name As String = "Receipt_name"
        Public Shared ReadOnly Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
        End Property
        ''' <summary>
        ''' The _kbn suffix is part of the column name here and in Call_by_kbn and the two blood
        ''' columns. It must stay exactly as written.
        ''' </summary>
        Private Shared m_Sex_kbn As String = "Sex_kbn"
        ''' <summary>
        ''' The getter returns "Sex_kbn" exactly as written. The values stored in that column and
        ''' what they mean are not defined anywhere in this class.
        ''' </summary>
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
        ''' <summary>
        ''' Age is a column of its own next to Birth_date, and the view returns both.
        ''' </summary>
        Private Shared m_Age As String = "Age"
        Public Shared ReadOnly Property Age() As String
            Get
                Return m_Age
            End Get
        End Property
        ''' <summary>
        ''' Home_phone names the number itself. Contactable_home_phone_flag, declared next, is a
        ''' separate column, and reading one never returns the other.
        ''' </summary>
        Private Shared m_Home_phone As String = "Home_phone"
        Public Shared ReadOnly Property Home_phone() As String
            Get
                Return m_Home_phone
            End Get
        End Property
        ''' <summary>
        ''' Home_phone, Mobile_phone and Fax are each followed by their own Contactable_..._flag
        ''' column. The two mail columns are instead followed by an ..._allowed_flag column. Each
        ''' flag is a separate name.
        ''' </summary>
        Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
        Public Shared ReadOnly Property Contactable_home_phone_flag() As String
            Get
                Return m_Contactable_home_phone_flag
            End Get
        End Property
        ''' <summary>
        ''' Mobile_phone is a different column from Mail_mobile further down, although both name a
        ''' mobile contact. The word mobile comes first in this name and last in the other, so the
        ''' two are easy to confuse.
        ''' </summary>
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
        ''' <summary>
        ''' Fax is the shortest literal in the contact group. Its flag, Contactable_fax_flag, is all
        ''' lower case after the Contactable_ prefix, the same as the home and mobile phone flags.
        ''' </summary>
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
        ''' <summary>
        ''' Call_by_kbn and Call_by_memo share the Call_by_ prefix and differ only in their suffix.
        ''' They are kept as two independent names, one ending in _kbn and one in _memo.
        ''' </summary>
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
        ''' <summary>
        ''' The mail columns put Mail_ first, while the phone columns end in _phone. Because of
        ''' this, Mail_personal and Mail_mobile cannot be made from the phone names by swapping a
        ''' single word.
        ''' </summary>
        Private Shared m_Mail_personal As String = "Mail_personal"
        Public Shared ReadOnly Property Mail_personal() As String
            Get
                Return m_Mail_personal
            End Get
        End Property
        ''' <summary>
        ''' Worked example of the pattern: "Mail_personal" + "_allowed_flag" gives
        ''' "Mail_personal_allowed_flag", which is exactly this literal.
        ''' </summary>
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
        ''' <summary>
        ''' By the same rule, "Mail_mobile" (11 characters) + "_allowed_flag" (13 characters) gives
        ''' "Mail_mobile_allowed_flag", 24 characters in all.
        ''' </summary>
        Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
        Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
        End Property
        ''' <summary>
        ''' Home and other addresses each take a zip code plus two address lines, then a Dm_ flag
        ''' column. The same pattern is repeated with a different suffix.
        ''' </summary>
        Private Shared m_Zip_code_home As String = "Zip_code_home"
        ''' <summary>
        ''' In the zip code the location word comes last (Zip_code_home), but in the address lines
        ''' it comes before the line number (Address_home1). The two spellings are different and are
        ''' not made to match.
        ''' </summary>
        Public Shared ReadOnly Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
        End Property
        ''' <summary>
        ''' Address_home1 and Address_home2 are two lines of one address, numbered with no
        ''' underscore. Address_home_1 would be a different string that no property here returns.
        ''' </summary>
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
        ''' <summary>
        ''' Dm_home_flag and Dm_other_flag differ only in their middle word, so they are easy to
        ''' swap by mistake. Each getter returns only its own literal.
        ''' </summary>
        Private Shared m_Dm_home_flag As String = "Dm_home_flag"
        Public Shared ReadOnly Property Dm_home_flag() As String
            Get
                Return m_Dm_home_flag
            End Get
        End Property
        ''' <summary>
        ''' Other_name is declared just before the other-address columns, although it belongs to the
        ''' name columns. Moving the declaration changes nothing for callers, because each getter
        ''' returns only its own field.
        ''' </summary>
        Private Shared m_Other_name As String = "Other_name"
        Public Shared ReadOnly Property Other_name() As String
            Get
                Return m_Other_name
            End Get
        End Property
        ''' <summary>
        ''' The other-address group repeats the home group with other in place of home:
        ''' Zip_code_other, Address_other1, Address_other2 and Dm_other_flag. This keeps the word in
        ''' the same position as in each home name.
        ''' </summary>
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
        ''' <summary>
        ''' First_visit_date is one of several names ending in _date. Each of them is a separate
        ''' string, so a search for _date alone does not pick out this column.
        ''' </summary>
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
        ''' <summary>
        ''' Occupation_name and Introduce_name end in _name like the patient name columns. They are
        ''' independent strings, and are not among the five name columns that the summary above
        ''' lists.
        ''' </summary>
        Private Shared m_Occupation_name As String = "Occupation_name"
        Public Shared ReadOnly Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
        End Property
        ''' <summary>
        ''' Death_flag and Death_date are separate columns.
        ''' </summary>
        Private Shared m_Death_flag As String = "Death_flag"
        Public Shared ReadOnly Property Death_flag() As String
            Get
                Return m_Death_flag
            End Get
        End Property
        ''' <summary>
        ''' Death_date shares the _date ending with Birth_date, First_visit_date, Reception_date and
        ''' the create and update dates. Each of these is its own column with its own literal.
        ''' </summary>
        Private Shared m_Death_date As String = "Death_date"
        Public Shared ReadOnly Property Death_date() As String
            Get
                Return m_Death_date
            End Get
        End Property
        ''' <summary>
        ''' Point_member_flag is another plain _flag name. Its text has no prefix in common with the
        ''' contact or mail flags.
        ''' </summary>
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
        ''' <summary>
        ''' The numbered groups are fixed sets of columns: Special_name, Infection_name and
        ''' Allergy_name run 1 to 3, and the staff pairs run 1 to 2. Adding a further entry would
        ''' need a new column and a new property here.
        ''' </summary>
        Private Shared m_Special_name1 As String = "Special_name1"
        ''' <summary>
        ''' The number is appended directly with no separator: "Special_name" &amp; 1 gives
        ''' "Special_name1". Special_name_1 would not match any property in this class.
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
        ''' <summary>
        ''' Height and Weight are column names only. The units and data types of the values they
        ''' hold are not set in this class.
        ''' </summary>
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
        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn differ only in the two letters after Blood_, rh
        ''' against ab. Both end in _kbn and have to be copied exactly.
        ''' </summary>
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
        ''' <summary>
        ''' Smoking and drinking each have a _flag column and a _detail column. The four names are
        ''' independent strings, so a flag and its detail are read through separate properties.
        ''' </summary>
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
        ''' <summary>
        ''' These follow the same numbering as Special_name. A loop that builds "Infection_name"
        ''' &amp; i for i = 1 To 3 yields exactly the three literals declared here.
        ''' </summary>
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
        ''' <summary>
        ''' Infection_remarks has no number. It is one column beside the three numbered infection
        ''' names, not a fourth entry in that set.
        ''' </summary>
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
        ''' <summary>
        ''' The other-clinic columns come in time and content pairs numbered 1 and 2. Unlike the
        ''' numbered names above, the number follows an underscore, so the spelling differs between
        ''' the two groups.
        ''' </summary>
        Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
        ''' <summary>
        ''' Built with the underscore: "Other_clinic_time_" &amp; 1 gives this literal. Without it,
        ''' "Other_clinic_time" &amp; 1 would give Other_clinic_time1, which no property here
        ''' returns.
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
        ''' <summary>
        ''' Each staff entry pairs a job name with a person name under the same number, such as
        ''' Staff_job_name1 with Staff_name1. The number comes last with no underscore, as in the
        ''' Special_name group.
        ''' </summary>
        Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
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
        ''' <summary>
        ''' Reception_date is a separate column from Create_date further down. The two names share
        ''' no text apart from the _date ending.
        ''' </summary>
        Private Shared m_Reception_date As String = "Reception_date"
        Public Shared ReadOnly Property Reception_date() As String
            Get
                Return m_Reception_date
            End Get
        End Property
        ''' <summary>
        ''' Patient_pconnect_id and Patient_pconnect_create_date are used as they stand. The second
        ''' differs from the shared Create_date column below only by its Patient_pconnect_ prefix.
        ''' </summary>
        Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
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
        ''' These are the same trailing columns as in every other class here. A database rename must
        ''' be repeated in each class that lists it.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        ''' <summary>
        ''' Base_id begins the trailing group. Its text is independent of Patient_id and
        ''' Medicalrecord72_id, although all three end in _id.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"
        ''' <summary>
        ''' The create and update columns come in date and user-id pairs. Create_user_id and
        ''' Update_user_id differ only in their first word.
        ''' </summary>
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
        ''' <summary>
        ''' Data_state is the last name declared, so it is the last field set during shared
        ''' initialization. The values that column holds are not defined in this class.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
