Option Strict Off

Imports System

Namespace Columns


    ''' <summary>
    ''' Column names for Patient_search_view. Each private field holds one exact column name, and
    ''' the read-only Shared property of the same name returns it. Callers write
    ''' Patient_search_view.Patient_id instead of a literal. The string is what the query or
    ''' DataTable sees. Renaming a property leaves the column unchanged, but editing a string
    ''' changes the column for every caller.
    ''' </summary>
    Public NotInheritable Class Patient_search_view
        ''' <summary>
        ''' These fields are Private and are set only by their initializers. So once the type is
        ''' first used, each property always returns the same text. They are not declared ReadOnly,
        ''' so an assignment added inside this class would change the name for every caller at once.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        ''' <summary>
        ''' Medical_no is kept apart from Patient_id. The class gives no way to get one from the
        ''' other, so a search by Medical_no has to pass this string itself. Nothing here requires
        ''' either value to be unique.
        ''' </summary>
        Private Shared m_Medical_no As String = "Medical_no"
        ''' <summary>
        ''' First_name is listed before Last_name, but the field order has no effect on what a query
        ''' returns. A caller that builds a full name from these two columns must choose the order
        ''' itself.
        ''' </summary>
        Private Shared m_First_name As String = "First_name"
        ''' <summary>
        ''' Last_name and First_name are two separate strings. Passing only one of them to a search
        ''' leaves the other column out of the match entirely.
        ''' </summary>
        Private Shared m_Last_name As String = "Last_name"
        ''' <summary>
        ''' Patient_name and Patient_name_kana are columns in their own right, separate from the
        ''' first and last name columns. Nothing in this class derives one from the other.
        ''' </summary>
        Private Shared m_Patient_name As String = "Patient_name"
        ''' <summary>
        ''' The kana columns mirror the three plain name columns one for one: First_name_kana,
        ''' Last_name_kana and Patient_name_kana. A search that covers both spellings must name
        ''' every column it wants, because none is reached through another.
        ''' </summary>
        Private Shared m_First_name_kana As String = "First_name_kana"
        Private Shared m_Last_name_kana As String = "Last_name_kana"
        ''' <summary>
        ''' Patient_name_kana follows Patient_name's spelling with _kana added, just as the first
        ''' and last kana columns do. A new kana column would fit that pattern only if its plain
        ''' column is named the same way.
        ''' </summary>
        Private Shared m_Patient_name_kana As String = "Patient_name_kana"
        ''' <summary>
        ''' Marriage_flag and Birth_name sit side by side but are independent strings. This class
        ''' holds no rule linking a flag value to whether Birth_name is filled.
        ''' </summary>
        Private Shared m_Marriage_flag As String = "Marriage_flag"
        Private Shared m_Birth_name As String = "Birth_name"
        ''' <summary>
        ''' Receipt_name is one more name column, distinct from Patient_name, Birth_name and
        ''' Other_name. Choosing which name to show means choosing which of these strings to pass.
        ''' </summary>
        Private Shared m_Receipt_name As String = "Receipt_name"
        ''' <summary>
        ''' Sex_kbn is one of several _kbn columns in this file, along with Call_by_kbn,
        ''' Blood_rhway_kbn, Blood_abway_kbn, Mail_kbn and Point_kbn. Only the column names live
        ''' here; these classes define no set of allowed values for any of them.
        ''' </summary>
        Private Shared m_Sex_kbn As String = "Sex_kbn"
        ''' <summary>
        ''' Birth_date and Age are separate columns. Nothing in this class derives Age from
        ''' Birth_date, so code that needs the two to agree must read or compute both itself.
        ''' </summary>
        Private Shared m_Birth_date As String = "Birth_date"
        Private Shared m_Age As String = "Age"
        ''' <summary>
        ''' Home_phone, Mobile_phone and Fax are the three number columns in this class. Each is
        ''' followed by its own Contactable_ flag string, so a change to one number column leaves
        ''' the other two and their flags as they were.
        ''' </summary>
        Private Shared m_Home_phone As String = "Home_phone"
        ''' <summary>
        ''' Each Contactable_, _allowed_ and Dm_ flag is a separate column from the value it sits
        ''' beside. Reading a phone number, address or mail column does not bring its flag along.
        ''' </summary>
        Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
        ''' <summary>
        ''' Mobile_phone is followed by Contactable_mobile_phone_flag, just as Home_phone is
        ''' followed by Contactable_home_phone_flag. Adding a contact column in the same
        ''' value-then-flag order keeps the pairs easy to find, although the order has no effect at
        ''' run time.
        ''' </summary>
        Private Shared m_Mobile_phone As String = "Mobile_phone"
        Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
        ''' <summary>
        ''' Regular_mail_allowed_flag stands alone: no Regular_mail value column comes before it.
        ''' The Mail_personal and Mail_mobile flags, by contrast, each follow a value column.
        ''' </summary>
        Private Shared m_Regular_mail_allowed_flag As String = "Regular_mail_allowed_flag"
        ''' <summary>
        ''' Fax and Contactable_fax_flag follow the same value-then-flag pattern as the two phone
        ''' columns above.
        ''' </summary>
        Private Shared m_Fax As String = "Fax"
        Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
        ''' <summary>
        ''' Call_by_kbn and Call_by_memo are two columns. The memo string is not built from the kbn
        ''' string, so renaming one leaves the other untouched.
        ''' </summary>
        Private Shared m_Call_by_kbn As String = "Call_by_kbn"
        Private Shared m_Call_by_memo As String = "Call_by_memo"
        ''' <summary>
        ''' Mail_personal and Mail_mobile are this class's mail columns, while Pconnect and
        ''' Pconnect_sub use Mail_address. No single mail column name therefore works across these
        ''' classes.
        ''' </summary>
        Private Shared m_Mail_personal As String = "Mail_personal"
        Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
        Private Shared m_Mail_mobile As String = "Mail_mobile"
        Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
        ''' <summary>
        ''' Zip_code_home, Address_home1 and Address_home2 form the home address group. Worked
        ''' example: "Address_home" &amp; 2 gives "Address_home2", which is listed, but
        ''' "Address_home" &amp; 3 gives a string that no field holds.
        ''' </summary>
        Private Shared m_Zip_code_home As String = "Zip_code_home"
        Private Shared m_Address_home1 As String = "Address_home1"
        Private Shared m_Address_home2 As String = "Address_home2"
        ''' <summary>
        ''' Dm_home_flag ends the home group and Dm_other_flag ends the other group. A flag's
        ''' position in this list means nothing to callers; only its string does.
        ''' </summary>
        Private Shared m_Dm_home_flag As String = "Dm_home_flag"
        ''' <summary>
        ''' Other_name starts the second address group. Unlike the home group, it has a name column
        ''' of its own, so logic copied from the home group has to handle this extra column
        ''' separately.
        ''' </summary>
        Private Shared m_Other_name As String = "Other_name"
        Private Shared m_Zip_code_other As String = "Zip_code_other"
        ''' <summary>
        ''' Address_other1 and Address_other2 have the same shape as the home address lines, with
        ''' "other" in place of "home" and the digit directly at the end.
        ''' </summary>
        Private Shared m_Address_other1 As String = "Address_other1"
        Private Shared m_Address_other2 As String = "Address_other2"
        Private Shared m_Dm_other_flag As String = "Dm_other_flag"
        ''' <summary>
        ''' First_visit_date and Reception_date, further down, are distinct date columns. Neither is
        ''' derived from the other here.
        ''' </summary>
        Private Shared m_First_visit_date As String = "First_visit_date"
        Private Shared m_Precautions As String = "Precautions"
        ''' <summary>
        ''' Occupation_id and Occupation_name are a pair of strings, as are Introduce_id and
        ''' Introduce_name and each Special, Infection and Allergy slot. This class keeps no link
        ''' between any id and its name.
        ''' </summary>
        Private Shared m_Occupation_id As String = "Occupation_id"
        Private Shared m_Occupation_name As String = "Occupation_name"
        ''' <summary>
        ''' Death_flag and Death_date are separate columns. No rule here says that one must be set
        ''' when the other is.
        ''' </summary>
        Private Shared m_Death_flag As String = "Death_flag"
        Private Shared m_Death_date As String = "Death_date"
        ''' <summary>
        ''' Point_member_flag is this class's only point column. The point amounts themselves are
        ''' named in Pconnect and Point_history.
        ''' </summary>
        Private Shared m_Point_member_flag As String = "Point_member_flag"
        ''' <summary>
        ''' Introduce_id appears in Point_history with the same string, but Introduce_name exists
        ''' only in this class. A Point_history query that wants the name must take it from
        ''' Patient_search_view.
        ''' </summary>
        Private Shared m_Introduce_id As String = "Introduce_id"
        Private Shared m_Introduce_name As String = "Introduce_name"
        ''' <summary>
        ''' Special, Infection and Allergy each have exactly three numbered id/name slots, 1 to 3.
        ''' Staff and Other_clinic each have two. No indexed accessor exists, so a further slot
        ''' needs both a new field and a new property.
        ''' </summary>
        Private Shared m_Special_id1 As String = "Special_id1"
        ''' <summary>
        ''' Worked example: "Special_id" &amp; n for n = 1 to 3 gives Special_id1, Special_id2 and
        ''' Special_id3, all of which are listed. n = 4 gives Special_id4, which no field holds.
        ''' </summary>
        Private Shared m_Special_name1 As String = "Special_name1"
        Private Shared m_Special_id2 As String = "Special_id2"
        Private Shared m_Special_name2 As String = "Special_name2"
        Private Shared m_Special_id3 As String = "Special_id3"
        Private Shared m_Special_name3 As String = "Special_name3"
        ''' <summary>
        ''' Height and Weight are bare column names. This class states no unit and checks no range.
        ''' </summary>
        Private Shared m_Height As String = "Height"
        Private Shared m_Weight As String = "Weight"
        ''' <summary>
        ''' Blood_rhway_kbn and Blood_abway_kbn are two separate columns, so code that needs both
        ''' must name both.
        ''' </summary>
        Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
        Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
        ''' <summary>
        ''' Smoking_flag with Smoking_detail, and Drinking_flag with Drinking_detail, follow a
        ''' flag-then-detail layout. Nothing here clears a detail column when its flag is unset.
        ''' </summary>
        Private Shared m_Smoking_flag As String = "Smoking_flag"
        Private Shared m_Smoking_detail As String = "Smoking_detail"
        Private Shared m_Drinking_flag As String = "Drinking_flag"
        Private Shared m_Drinking_detail As String = "Drinking_detail"
        ''' <summary>
        ''' The Infection slots put the digit straight after the word, like the Special slots. So
        ''' "Infection_name" &amp; 2 gives "Infection_name2", which matches this group's field
        ''' exactly.
        ''' </summary>
        Private Shared m_Infection_id1 As String = "Infection_id1"
        Private Shared m_Infection_name1 As String = "Infection_name1"
        Private Shared m_Infection_id2 As String = "Infection_id2"
        Private Shared m_Infection_name2 As String = "Infection_name2"
        Private Shared m_Infection_id3 As String = "Infection_id3"
        Private Shared m_Infection_name3 As String = "Infection_name3"
        ''' <summary>
        ''' Allergy slots 1 to 3 are columns of this class. PatientDrugAllergy and
        ''' PatientFoodAllergy, further down, name tables with their own keys, and nothing in this
        ''' file links a slot to those rows.
        ''' </summary>
        Private Shared m_Allergy_id1 As String = "Allergy_id1"
        Private Shared m_Allergy_name1 As String = "Allergy_name1"
        Private Shared m_Allergy_id2 As String = "Allergy_id2"
        Private Shared m_Allergy_name2 As String = "Allergy_name2"
        Private Shared m_Allergy_id3 As String = "Allergy_id3"
        Private Shared m_Allergy_name3 As String = "Allergy_name3"
        ''' <summary>
        ''' Infection_remarks belongs to the infection group by name but comes after the Allergy
        ''' slots. The order of this list has no effect, so it can stay where it is.
        ''' </summary>
        Private Shared m_Infection_remarks As String = "Infection_remarks"
        ''' <summary>
        ''' Medical_history is a single column here, while PatientAnamnesis has one Disease_code per
        ''' row. This file does not tie the two together.
        ''' </summary>
        Private Shared m_Medical_history As String = "Medical_history"
        ''' <summary>
        ''' Other_clinic_time_1, Other_clinic_content_1 and the _2 pair also put an underscore
        ''' before the digit. The Special, Infection and Allergy groups do not. When adding a slot,
        ''' copy the spelling of the group it belongs to.
        ''' </summary>
        Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
        ''' <summary>
        ''' Worked example: "Other_clinic_content_" &amp; 2 gives "Other_clinic_content_2", which
        ''' matches. Dropping the underscore gives "Other_clinic_content2", which no field holds.
        ''' </summary>
        Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
        Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
        Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
        ''' <summary>
        ''' Keep the underscores exactly as written. Staff_job_1 and Staff_job_2 have an underscore
        ''' before the digit, but Staff_job_name1, Staff_id1 and Staff_name1 do not. Each string
        ''' must match its column character for character, so making the pattern uniform would point
        ''' callers at a column that does not exist.
        ''' </summary>
        Private Shared m_Staff_job_1 As String = "Staff_job_1"
        ''' <summary>
        ''' Worked example of the mixed spelling: "Staff_job_" &amp; 1 gives "Staff_job_1", a listed
        ''' column, but "Staff_id_" &amp; 1 gives "Staff_id_1", which is not listed. A loop over the
        ''' staff slots needs a separate format for each column.
        ''' </summary>
        Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
        Private Shared m_Staff_id1 As String = "Staff_id1"
        Private Shared m_Staff_name1 As String = "Staff_name1"
        ''' <summary>
        ''' The second staff slot repeats the first with 2 in place of 1 and keeps the same mix of
        ''' underscored and plain digits.
        ''' </summary>
        Private Shared m_Staff_job_2 As String = "Staff_job_2"
        Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
        Private Shared m_Staff_id2 As String = "Staff_id2"
        Private Shared m_Staff_name2 As String = "Staff_name2"
        ''' <summary>
        ''' Image_id is only a column name; this class stores no image, path or binary data.
        ''' </summary>
        Private Shared m_Image_id As String = "Image_id"
        ''' <summary>
        ''' Reception_date is distinct from First_visit_date and from the audit Create_date and
        ''' Update_date. Each has to be passed by its own string.
        ''' </summary>
        Private Shared m_Reception_date As String = "Reception_date"
        ''' <summary>
        ''' Patient_pconnect_id is a different string from Pconnect.Pconnect_id. Code that matches
        ''' these columns must name each one explicitly, because the same name cannot be used on
        ''' both sides.
        ''' </summary>
        Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
        ''' <summary>
        ''' Patient_pconnect_create_date is a data column, separate from the audit Create_date at
        ''' the end of this class. Swapping the two when reading a row would return a different
        ''' date.
        ''' </summary>
        Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
        ''' <summary>
        ''' Foreigner_flag and Monitor_flag are independent columns, and neither is tied to any
        ''' other flag in this class.
        ''' </summary>
        Private Shared m_Foreigner_flag As String = "Foreigner_flag"
        Private Shared m_Monitor_flag As String = "Monitor_flag"
        Private Shared m_Base_id As String = "Base_id"
        ''' <summary>
        ''' Base_id, Create_date, Create_user_id, Update_date, Update_user_id and Data_state end
        ''' every class in this file with identical strings. A query over two of these tables makes
        ''' these names ambiguous unless it qualifies or aliases them.
        ''' </summary>
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' The private constructor blocks instances, and NotInheritable blocks subclasses. The
        ''' class can be used only through its Shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Every property in this file is a plain getter with no logic. Each returns the field of
        ''' the same name without the m_ prefix, and the returned text equals the property name.
        ''' When adding a column, keep the field, the property and the string in step.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return Patient_search_view.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Each getter names its own class before the field. A getter copied into another class
        ''' without changing that qualifier would not compile, because the m_ field it names is
        ''' Private to Patient_search_view.
        ''' </summary>
        Public Shared ReadOnly Property Medical_no() As String
            Get
                Return Patient_search_view.m_Medical_no
            End Get
        End Property

        ''' <summary>
        ''' Like every getter here, this one takes no argument and cannot fail. It returns the
        ''' current text of m_First_name.
        ''' </summary>
        Public Shared ReadOnly Property First_name() As String
            Get
                Return Patient_search_view.m_First_name
            End Get
        End Property

        Public Shared ReadOnly Property Last_name() As String
            Get
                Return Patient_search_view.m_Last_name
            End Get
        End Property

        Public Shared ReadOnly Property Patient_name() As String
            Get
                Return Patient_search_view.m_Patient_name
            End Get
        End Property

        Public Shared ReadOnly Property First_name_kana() As String
            Get
                Return Patient_search_view.m_First_name_kana
            End Get
        End Property

        Public Shared ReadOnly Property Last_name_kana() As String
            Get
                Return Patient_search_view.m_Last_name_kana
            End Get
        End Property

        Public Shared ReadOnly Property Patient_name_kana() As String
            Get
                Return Patient_search_view.m_Patient_name_kana
            End Get
        End Property

        Public Shared ReadOnly Property Marriage_flag() As String
            Get
                Return Patient_search_view.m_Marriage_flag
            End Get
        End Property

        Public Shared ReadOnly Property Birth_name() As String
            Get
                Return Patient_search_view.m_Birth_name
            End Get
        End Property

        Public Shared ReadOnly Property Receipt_name() As String
            Get
                Return Patient_search_view.m_Receipt_name
            End Get
        End Property

        ''' <summary>
        ''' This getter returns the text "Sex_kbn", the column name. The value for a patient comes
        ''' from whatever row or reader the caller indexes with that text.
        ''' </summary>
        Public Shared ReadOnly Property Sex_kbn() As String
            Get
                Return Patient_search_view.m_Sex_kbn
            End Get
        End Property

        ''' <summary>
        ''' This getter returns the column name "Birth_date", not a date. Any parsing or formatting
        ''' of the value is left to the caller.
        ''' </summary>
        Public Shared ReadOnly Property Birth_date() As String
            Get
                Return Patient_search_view.m_Birth_date
            End Get
        End Property

        ''' <summary>
        ''' This getter returns the text "Age", which is a column name, not a number. The age itself
        ''' is read from the data source using this string.
        ''' </summary>
        Public Shared ReadOnly Property Age() As String
            Get
                Return Patient_search_view.m_Age
            End Get
        End Property

        Public Shared ReadOnly Property Home_phone() As String
            Get
                Return Patient_search_view.m_Home_phone
            End Get
        End Property

        ''' <summary>
        ''' The flag getters return names only. Reading Home_phone through its getter tells the
        ''' caller nothing about Contactable_home_phone_flag; both strings must be used.
        ''' </summary>
        Public Shared ReadOnly Property Contactable_home_phone_flag() As String
            Get
                Return Patient_search_view.m_Contactable_home_phone_flag
            End Get
        End Property

        Public Shared ReadOnly Property Mobile_phone() As String
            Get
                Return Patient_search_view.m_Mobile_phone
            End Get
        End Property

        Public Shared ReadOnly Property Contactable_mobile_phone_flag() As String
            Get
                Return Patient_search_view.m_Contactable_mobile_phone_flag
            End Get
        End Property

        Public Shared ReadOnly Property Regular_mail_allowed_flag() As String
            Get
                Return Patient_search_view.m_Regular_mail_allowed_flag
            End Get
        End Property

        Public Shared ReadOnly Property Fax() As String
            Get
                Return Patient_search_view.m_Fax
            End Get
        End Property

        Public Shared ReadOnly Property Contactable_fax_flag() As String
            Get
                Return Patient_search_view.m_Contactable_fax_flag
            End Get
        End Property

        Public Shared ReadOnly Property Call_by_kbn() As String
            Get
                Return Patient_search_view.m_Call_by_kbn
            End Get
        End Property

        Public Shared ReadOnly Property Call_by_memo() As String
            Get
                Return Patient_search_view.m_Call_by_memo
            End Get
        End Property

        Public Shared ReadOnly Property Mail_personal() As String
            Get
                Return Patient_search_view.m_Mail_personal
            End Get
        End Property

        Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
            Get
                Return Patient_search_view.m_Mail_personal_allowed_flag
            End Get
        End Property

        Public Shared ReadOnly Property Mail_mobile() As String
            Get
                Return Patient_search_view.m_Mail_mobile
            End Get
        End Property

        Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
            Get
                Return Patient_search_view.m_Mail_mobile_allowed_flag
            End Get
        End Property

        Public Shared ReadOnly Property Zip_code_home() As String
            Get
                Return Patient_search_view.m_Zip_code_home
            End Get
        End Property

        Public Shared ReadOnly Property Address_home1() As String
            Get
                Return Patient_search_view.m_Address_home1
            End Get
        End Property

        Public Shared ReadOnly Property Address_home2() As String
            Get
                Return Patient_search_view.m_Address_home2
            End Get
        End Property

        Public Shared ReadOnly Property Dm_home_flag() As String
            Get
                Return Patient_search_view.m_Dm_home_flag
            End Get
        End Property

        ''' <summary>
        ''' Other_name has no home counterpart in this class, so a routine written for the home
        ''' block and reused for the other block needs this extra getter.
        ''' </summary>
        Public Shared ReadOnly Property Other_name() As String
            Get
                Return Patient_search_view.m_Other_name
            End Get
        End Property

        Public Shared ReadOnly Property Zip_code_other() As String
            Get
                Return Patient_search_view.m_Zip_code_other
            End Get
        End Property

        Public Shared ReadOnly Property Address_other1() As String
            Get
                Return Patient_search_view.m_Address_other1
            End Get
        End Property

        Public Shared ReadOnly Property Address_other2() As String
            Get
                Return Patient_search_view.m_Address_other2
            End Get
        End Property

        Public Shared ReadOnly Property Dm_other_flag() As String
            Get
                Return Patient_search_view.m_Dm_other_flag
            End Get
        End Property

        Public Shared ReadOnly Property First_visit_date() As String
            Get
                Return Patient_search_view.m_First_visit_date
            End Get
        End Property

        Public Shared ReadOnly Property Precautions() As String
            Get
                Return Patient_search_view.m_Precautions
            End Get
        End Property

        Public Shared ReadOnly Property Occupation_id() As String
            Get
                Return Patient_search_view.m_Occupation_id
            End Get
        End Property

        Public Shared ReadOnly Property Occupation_name() As String
            Get
                Return Patient_search_view.m_Occupation_name
            End Get
        End Property

        Public Shared ReadOnly Property Death_flag() As String
            Get
                Return Patient_search_view.m_Death_flag
            End Get
        End Property

        Public Shared ReadOnly Property Death_date() As String
            Get
                Return Patient_search_view.m_Death_date
            End Get
        End Property

        Public Shared ReadOnly Property Point_member_flag() As String
            Get
                Return Patient_search_view.m_Point_member_flag
            End Get
        End Property

        ''' <summary>
        ''' Introduce_id returns the same text as Point_history.Introduce_id. The returned string
        ''' alone cannot show which class it came from.
        ''' </summary>
        Public Shared ReadOnly Property Introduce_id() As String
            Get
                Return Patient_search_view.m_Introduce_id
            End Get
        End Property

        Public Shared ReadOnly Property Introduce_name() As String
            Get
                Return Patient_search_view.m_Introduce_name
            End Get
        End Property

        ''' <summary>
        ''' The first use of any Shared member of this class sets up all its Shared fields together,
        ''' so a getter never returns a field that has not been initialised.
        ''' </summary>
        Public Shared ReadOnly Property Special_id1() As String
            Get
                Return Patient_search_view.m_Special_id1
            End Get
        End Property

        Public Shared ReadOnly Property Special_name1() As String
            Get
                Return Patient_search_view.m_Special_name1
            End Get
        End Property

        Public Shared ReadOnly Property Special_id2() As String
            Get
                Return Patient_search_view.m_Special_id2
            End Get
        End Property

        Public Shared ReadOnly Property Special_name2() As String
            Get
                Return Patient_search_view.m_Special_name2
            End Get
        End Property

        Public Shared ReadOnly Property Special_id3() As String
            Get
                Return Patient_search_view.m_Special_id3
            End Get
        End Property

        Public Shared ReadOnly Property Special_name3() As String
            Get
                Return Patient_search_view.m_Special_name3
            End Get
        End Property

        Public Shared ReadOnly Property Height() As String
            Get
                Return Patient_search_view.m_Height
            End Get
        End Property

        Public Shared ReadOnly Property Weight() As String
            Get
                Return Patient_search_view.m_Weight
            End Get
        End Property

        Public Shared ReadOnly Property Blood_rhway_kbn() As String
            Get
                Return Patient_search_view.m_Blood_rhway_kbn
            End Get
        End Property

        Public Shared ReadOnly Property Blood_abway_kbn() As String
            Get
                Return Patient_search_view.m_Blood_abway_kbn
            End Get
        End Property

        Public Shared ReadOnly Property Smoking_flag() As String
            Get
                Return Patient_search_view.m_Smoking_flag
            End Get
        End Property

        Public Shared ReadOnly Property Smoking_detail() As String
            Get
                Return Patient_search_view.m_Smoking_detail
            End Get
        End Property

        Public Shared ReadOnly Property Drinking_flag() As String
            Get
                Return Patient_search_view.m_Drinking_flag
            End Get
        End Property

        Public Shared ReadOnly Property Drinking_detail() As String
            Get
                Return Patient_search_view.m_Drinking_detail
            End Get
        End Property

        Public Shared ReadOnly Property Infection_id1() As String
            Get
                Return Patient_search_view.m_Infection_id1
            End Get
        End Property

        Public Shared ReadOnly Property Infection_name1() As String
            Get
                Return Patient_search_view.m_Infection_name1
            End Get
        End Property

        Public Shared ReadOnly Property Infection_id2() As String
            Get
                Return Patient_search_view.m_Infection_id2
            End Get
        End Property

        Public Shared ReadOnly Property Infection_name2() As String
            Get
                Return Patient_search_view.m_Infection_name2
            End Get
        End Property

        Public Shared ReadOnly Property Infection_id3() As String
            Get
                Return Patient_search_view.m_Infection_id3
            End Get
        End Property

        Public Shared ReadOnly Property Infection_name3() As String
            Get
                Return Patient_search_view.m_Infection_name3
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_id1() As String
            Get
                Return Patient_search_view.m_Allergy_id1
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_name1() As String
            Get
                Return Patient_search_view.m_Allergy_name1
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_id2() As String
            Get
                Return Patient_search_view.m_Allergy_id2
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_name2() As String
            Get
                Return Patient_search_view.m_Allergy_name2
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_id3() As String
            Get
                Return Patient_search_view.m_Allergy_id3
            End Get
        End Property

        Public Shared ReadOnly Property Allergy_name3() As String
            Get
                Return Patient_search_view.m_Allergy_name3
            End Get
        End Property

        Public Shared ReadOnly Property Infection_remarks() As String
            Get
                Return Patient_search_view.m_Infection_remarks
            End Get
        End Property

        Public Shared ReadOnly Property Medical_history() As String
            Get
                Return Patient_search_view.m_Medical_history
            End Get
        End Property

        ''' <summary>
        ''' Other_clinic_time_1 and Other_clinic_content_1 are read as a pair by name only. Nothing
        ''' here guarantees that both columns hold data for the same slot.
        ''' </summary>
        Public Shared ReadOnly Property Other_clinic_time_1() As String
            Get
                Return Patient_search_view.m_Other_clinic_time_1
            End Get
        End Property

        Public Shared ReadOnly Property Other_clinic_content_1() As String
            Get
                Return Patient_search_view.m_Other_clinic_content_1
            End Get
        End Property

        Public Shared ReadOnly Property Other_clinic_time_2() As String
            Get
                Return Patient_search_view.m_Other_clinic_time_2
            End Get
        End Property

        Public Shared ReadOnly Property Other_clinic_content_2() As String
            Get
                Return Patient_search_view.m_Other_clinic_content_2
            End Get
        End Property

        ''' <summary>
        ''' Staff_job_1 and Staff_job_name1 are neighbouring getters whose names differ in
        ''' underscore placement. Picking one by typing the other will simply return a different
        ''' column name without any error.
        ''' </summary>
        Public Shared ReadOnly Property Staff_job_1() As String
            Get
                Return Patient_search_view.m_Staff_job_1
            End Get
        End Property

        Public Shared ReadOnly Property Staff_job_name1() As String
            Get
                Return Patient_search_view.m_Staff_job_name1
            End Get
        End Property

        Public Shared ReadOnly Property Staff_id1() As String
            Get
                Return Patient_search_view.m_Staff_id1
            End Get
        End Property

        Public Shared ReadOnly Property Staff_name1() As String
            Get
                Return Patient_search_view.m_Staff_name1
            End Get
        End Property

        Public Shared ReadOnly Property Staff_job_2() As String
            Get
                Return Patient_search_view.m_Staff_job_2
            End Get
        End Property

        Public Shared ReadOnly Property Staff_job_name2() As String
            Get
                Return Patient_search_view.m_Staff_job_name2
            End Get
        End Property

        Public Shared ReadOnly Property Staff_id2() As String
            Get
                Return Patient_search_view.m_Staff_id2
            End Get
        End Property

        Public Shared ReadOnly Property Staff_name2() As String
            Get
                Return Patient_search_view.m_Staff_name2
            End Get
        End Property

        Public Shared ReadOnly Property Image_id() As String
            Get
                Return Patient_search_view.m_Image_id
            End Get
        End Property

        Public Shared ReadOnly Property Reception_date() As String
            Get
                Return Patient_search_view.m_Reception_date
            End Get
        End Property

        ''' <summary>
        ''' Patient_pconnect_id returns "Patient_pconnect_id". To compare it with a Pconnect row, a
        ''' caller pairs this string with Pconnect.Pconnect_id, which returns a different text.
        ''' </summary>
        Public Shared ReadOnly Property Patient_pconnect_id() As String
            Get
                Return Patient_search_view.m_Patient_pconnect_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_pconnect_create_date() As String
            Get
                Return Patient_search_view.m_Patient_pconnect_create_date
            End Get
        End Property

        Public Shared ReadOnly Property Foreigner_flag() As String
            Get
                Return Patient_search_view.m_Foreigner_flag
            End Get
        End Property

        Public Shared ReadOnly Property Monitor_flag() As String
            Get
                Return Patient_search_view.m_Monitor_flag
            End Get
        End Property

        ''' <summary>
        ''' Base_id returns "Base_id", the same text that every class in this namespace returns from
        ''' its Base_id getter.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Patient_search_view.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Patient_search_view.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Patient_search_view.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Patient_search_view.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Patient_search_view.m_Update_user_id
            End Get
        End Property

        ''' <summary>
        ''' Data_state is the last getter in this class. A new column's getter can go anywhere,
        ''' because callers reach each property by name, not by position.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Patient_search_view.m_Data_state
            End Get
        End Property


    End Class

    ''' <summary>
    ''' Column names for Patient_take_drug. Its Patient_id string is the same as in
    ''' Patient_search_view, and its Drug_code string is the same as in PatientDrugAllergy.
    ''' </summary>
    Public NotInheritable Class Patient_take_drug
        ''' <summary>
        ''' Take_drug_id is this table's own key column. Its name differs from Anamnesis_id,
        ''' Drug_allergy_id and Food_allergy_id, so code shared across these four tables cannot
        ''' assume one key name.
        ''' </summary>
        Private Shared m_Take_drug_id As String = "Take_drug_id"
        ''' <summary>
        ''' Patient_id is named in eight classes in this file: Patient_search_view,
        ''' Patient_take_drug, PatientAnamnesis, PatientDrugAllergy, PatientFoodAllergy,
        ''' Pconnect_msg_auto, Pconnect_msg_disp and Point_history. A query over two of these tables
        ''' must qualify it.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Drug_code As String = "Drug_code"
        ''' <summary>
        ''' Input_date has one spelling in all four patient detail classes: Patient_take_drug,
        ''' PatientAnamnesis, PatientDrugAllergy and PatientFoodAllergy. It is separate from the
        ''' audit Create_date column.
        ''' </summary>
        Private Shared m_Input_date As String = "Input_date"
        ''' <summary>
        ''' Like the other classes, Patient_take_drug ends with Base_id and the five audit and state
        ''' columns. Its field count is therefore its four data columns plus these six.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' Because New is Private, writing New Patient_take_drug() outside the class is rejected at
        ''' compile time, not at run time.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Take_drug_id's getter reads m_Take_drug_id through the class name, in the same way as
        ''' every getter in this file.
        ''' </summary>
        Public Shared ReadOnly Property Take_drug_id() As String
            Get
                Return Patient_take_drug.m_Take_drug_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return Patient_take_drug.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Drug_code returns the same text as PatientDrugAllergy.Drug_code. Code taking a column
        ''' name as a parameter would get identical input from either class.
        ''' </summary>
        Public Shared ReadOnly Property Drug_code() As String
            Get
                Return Patient_take_drug.m_Drug_code
            End Get
        End Property

        ''' <summary>
        ''' Input_date is a column name only. This class neither sets nor checks the date it names.
        ''' </summary>
        Public Shared ReadOnly Property Input_date() As String
            Get
                Return Patient_take_drug.m_Input_date
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Patient_take_drug.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Patient_take_drug.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Patient_take_drug.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Patient_take_drug.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Patient_take_drug.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Patient_take_drug.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for PatientAnamnesis. The class name has no underscore, unlike
    ''' Patient_take_drug, and callers must use it exactly as declared. The column strings follow
    ''' the same pattern as the neighbouring classes: own key, Patient_id, a code column, then
    ''' Input_date.
    ''' </summary>
    Public NotInheritable Class PatientAnamnesis

        ''' <summary>
        ''' Anamnesis_id is PatientAnamnesis's own key, placed first just as Take_drug_id is in
        ''' Patient_take_drug.
        ''' </summary>
        Private Shared m_Anamnesis_id As String = "Anamnesis_id"
        Private Shared m_Patient_id As String = "Patient_id"
        ''' <summary>
        ''' Disease_code is in the slot where the drug tables have Drug_code and the food table has
        ''' Food_code. Across these four classes the code column therefore has three different
        ''' names.
        ''' </summary>
        Private Shared m_Disease_code As String = "Disease_code"
        Private Shared m_Input_date As String = "Input_date"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' As in the other classes, the Private constructor leaves the Shared properties as the
        ''' only way in. A caller cannot create a PatientAnamnesis object to pass around.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Anamnesis_id() As String
            Get
                Return PatientAnamnesis.m_Anamnesis_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return PatientAnamnesis.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Disease_code returns "Disease_code". A routine built for the drug tables that asks for
        ''' Drug_code here would name a column that this class does not list.
        ''' </summary>
        Public Shared ReadOnly Property Disease_code() As String
            Get
                Return PatientAnamnesis.m_Disease_code
            End Get
        End Property

        ''' <summary>
        ''' Input_date returns the same text as in the three other patient detail classes, so
        ''' sorting or filtering by it can share one column name.
        ''' </summary>
        Public Shared ReadOnly Property Input_date() As String
            Get
                Return PatientAnamnesis.m_Input_date
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return PatientAnamnesis.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return PatientAnamnesis.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return PatientAnamnesis.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return PatientAnamnesis.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return PatientAnamnesis.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return PatientAnamnesis.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for PatientDrugAllergy. Drug_code is the same string as in Patient_take_drug,
    ''' so one name serves comparisons between the two tables.
    ''' </summary>
    Public NotInheritable Class PatientDrugAllergy
        ''' <summary>
        ''' Drug_allergy_id is this table's own key and differs from Take_drug_id, even though both
        ''' tables carry Drug_code.
        ''' </summary>
        Private Shared m_Drug_allergy_id As String = "Drug_allergy_id"
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Drug_code As String = "Drug_code"
        Private Shared m_Input_date As String = "Input_date"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' The Private constructor and NotInheritable together mean that PatientDrugAllergy is used
        ''' only through its Shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Drug_allergy_id() As String
            Get
                Return PatientDrugAllergy.m_Drug_allergy_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return PatientDrugAllergy.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Drug_code here and in Patient_take_drug return equal text. Comparing a drug taken with a
        ''' drug allergy can therefore use one column name on both sides, qualified by table.
        ''' </summary>
        Public Shared ReadOnly Property Drug_code() As String
            Get
                Return PatientDrugAllergy.m_Drug_code
            End Get
        End Property

        Public Shared ReadOnly Property Input_date() As String
            Get
                Return PatientDrugAllergy.m_Input_date
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return PatientDrugAllergy.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return PatientDrugAllergy.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return PatientDrugAllergy.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return PatientDrugAllergy.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return PatientDrugAllergy.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return PatientDrugAllergy.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for PatientFoodAllergy. It puts Food_code where the drug tables have Drug_code,
    ''' so code shared across the allergy tables cannot assume one column name for the code.
    ''' </summary>
    Public NotInheritable Class PatientFoodAllergy

        ''' <summary>
        ''' Worked example: switching a shared routine from PatientDrugAllergy to PatientFoodAllergy
        ''' changes two names, the key from Drug_allergy_id to Food_allergy_id and the code from
        ''' Drug_code to Food_code. Patient_id and Input_date stay the same.
        ''' </summary>
        Private Shared m_Food_allergy_id As String = "Food_allergy_id"
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Food_code As String = "Food_code"
        Private Shared m_Input_date As String = "Input_date"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Food_allergy_id() As String
            Get
                Return PatientFoodAllergy.m_Food_allergy_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return PatientFoodAllergy.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Food_code returns "Food_code". No other class in this file lists it.
        ''' </summary>
        Public Shared ReadOnly Property Food_code() As String
            Get
                Return PatientFoodAllergy.m_Food_code
            End Get
        End Property

        Public Shared ReadOnly Property Input_date() As String
            Get
                Return PatientFoodAllergy.m_Input_date
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return PatientFoodAllergy.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return PatientFoodAllergy.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return PatientFoodAllergy.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return PatientFoodAllergy.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return PatientFoodAllergy.m_Update_user_id
            End Get
        End Property

        ''' <summary>
        ''' Data_state closes PatientFoodAllergy, just as it closes the other three patient detail
        ''' classes.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return PatientFoodAllergy.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Pconnect. Start_date and End_date are also used in Pconnect_msg and
    ''' Pconnect_msg_auto with identical strings, so a query over more than one of these tables must
    ''' say which table each comes from.
    ''' </summary>
    Public NotInheritable Class Pconnect
        ''' <summary>
        ''' Pconnect_id is this table's key and is repeated in Pconnect_sub with the same string. It
        ''' differs from Patient_search_view's Patient_pconnect_id.
        ''' </summary>
        Private Shared m_Pconnect_id As String = "Pconnect_id"
        Private Shared m_Start_date As String = "Start_date"
        ''' <summary>
        ''' End_date is a name only. Nothing here requires it to fall after Start_date.
        ''' </summary>
        Private Shared m_End_date As String = "End_date"
        ''' <summary>
        ''' Point_entry, Point_visit, Birthmonth_cnt and Point_birthmonth are column names only; no
        ''' point arithmetic happens in this class. Point_birthmonth has the same string as
        ''' Point_history.Point_birthmonth.
        ''' </summary>
        Private Shared m_Point_entry As String = "Point_entry"
        Private Shared m_Point_visit As String = "Point_visit"
        Private Shared m_Birthmonth_cnt As String = "Birthmonth_cnt"
        Private Shared m_Point_birthmonth As String = "Point_birthmonth"
        ''' <summary>
        ''' Location_id with Location_name, and Latitude with Longitude, are pairs of column names.
        ''' This class checks no range or format for any of them.
        ''' </summary>
        Private Shared m_Location_id As String = "Location_id"
        Private Shared m_Location_name As String = "Location_name"
        Private Shared m_Latitude As String = "Latitude"
        Private Shared m_Longitude As String = "Longitude"
        ''' <summary>
        ''' Mail_address is the single mail column for Pconnect. Its name differs from
        ''' Patient_search_view's Mail_personal and Mail_mobile, so copying between them needs an
        ''' explicit mapping.
        ''' </summary>
        Private Shared m_Mail_address As String = "Mail_address"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Pconnect_id's getter returns "Pconnect_id", the same text as Pconnect_sub.Pconnect_id.
        ''' </summary>
        Public Shared ReadOnly Property Pconnect_id() As String
            Get
                Return Pconnect.m_Pconnect_id
            End Get
        End Property

        Public Shared ReadOnly Property Start_date() As String
            Get
                Return Pconnect.m_Start_date
            End Get
        End Property

        Public Shared ReadOnly Property End_date() As String
            Get
                Return Pconnect.m_End_date
            End Get
        End Property

        Public Shared ReadOnly Property Point_entry() As String
            Get
                Return Pconnect.m_Point_entry
            End Get
        End Property

        Public Shared ReadOnly Property Point_visit() As String
            Get
                Return Pconnect.m_Point_visit
            End Get
        End Property

        ''' <summary>
        ''' Birthmonth_cnt returns a column name. No counting happens in this getter.
        ''' </summary>
        Public Shared ReadOnly Property Birthmonth_cnt() As String
            Get
                Return Pconnect.m_Birthmonth_cnt
            End Get
        End Property

        ''' <summary>
        ''' Point_birthmonth returns "Point_birthmonth", the same text as
        ''' Point_history.Point_birthmonth. A caller holding only the string cannot tell which class
        ''' it came from.
        ''' </summary>
        Public Shared ReadOnly Property Point_birthmonth() As String
            Get
                Return Pconnect.m_Point_birthmonth
            End Get
        End Property

        Public Shared ReadOnly Property Location_id() As String
            Get
                Return Pconnect.m_Location_id
            End Get
        End Property

        Public Shared ReadOnly Property Location_name() As String
            Get
                Return Pconnect.m_Location_name
            End Get
        End Property

        Public Shared ReadOnly Property Latitude() As String
            Get
                Return Pconnect.m_Latitude
            End Get
        End Property

        ''' <summary>
        ''' Longitude returns the column name. Any conversion between text and a number is left to
        ''' the code that reads the value.
        ''' </summary>
        Public Shared ReadOnly Property Longitude() As String
            Get
                Return Pconnect.m_Longitude
            End Get
        End Property

        Public Shared ReadOnly Property Mail_address() As String
            Get
                Return Pconnect.m_Mail_address
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Pconnect.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Pconnect.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Pconnect.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Pconnect.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Pconnect.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Pconnect.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Pconnect_msg. Its key, Pconnect_msg_id, is also named in Pconnect_msg_disp
    ''' with the same string.
    ''' </summary>
    Public NotInheritable Class Pconnect_msg

        ''' <summary>
        ''' Pconnect_msg_id is this table's key, and Pconnect_msg_disp repeats its string.
        ''' </summary>
        Private Shared m_Pconnect_msg_id As String = "Pconnect_msg_id"
        ''' <summary>
        ''' Start_date and End_date repeat the Pconnect strings exactly, so a join between Pconnect
        ''' and Pconnect_msg has to qualify both.
        ''' </summary>
        Private Shared m_Start_date As String = "Start_date"
        Private Shared m_End_date As String = "End_date"
        ''' <summary>
        ''' Title, Title2 and Title3 are separate columns, and the first has no digit. A loop that
        ''' builds "Title" &amp; n for n = 1 to 3 would ask for Title1, which is not listed here.
        ''' </summary>
        Private Shared m_Title As String = "Title"
        Private Shared m_Title2 As String = "Title2"
        Private Shared m_Title3 As String = "Title3"
        ''' <summary>
        ''' Message is one column. Title, Title2 and Title3 are separate from it and are not
        ''' combined with it here.
        ''' </summary>
        Private Shared m_Message As String = "Message"
        ''' <summary>
        ''' Link_text and Link_address are two independent columns. Nothing here checks that the
        ''' address is well formed or that the text is present when the address is.
        ''' </summary>
        Private Shared m_Link_text As String = "Link_text"
        Private Shared m_Link_address As String = "Link_address"
        ''' <summary>
        ''' Individual_flag and Disp_flag are separate flag columns. This class gives no rule
        ''' relating them to each other or to Pconnect_msg_disp rows.
        ''' </summary>
        Private Shared m_Individual_flag As String = "Individual_flag"
        Private Shared m_Disp_flag As String = "Disp_flag"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Pconnect_msg_id() As String
            Get
                Return Pconnect_msg.m_Pconnect_msg_id
            End Get
        End Property

        Public Shared ReadOnly Property Start_date() As String
            Get
                Return Pconnect_msg.m_Start_date
            End Get
        End Property

        Public Shared ReadOnly Property End_date() As String
            Get
                Return Pconnect_msg.m_End_date
            End Get
        End Property

        ''' <summary>
        ''' Title returns "Title", with no digit. Its neighbours Title2 and Title3 return their own
        ''' names with the digit attached.
        ''' </summary>
        Public Shared ReadOnly Property Title() As String
            Get
                Return Pconnect_msg.m_Title
            End Get
        End Property

        Public Shared ReadOnly Property Title2() As String
            Get
                Return Pconnect_msg.m_Title2
            End Get
        End Property

        Public Shared ReadOnly Property Title3() As String
            Get
                Return Pconnect_msg.m_Title3
            End Get
        End Property

        Public Shared ReadOnly Property Message() As String
            Get
                Return Pconnect_msg.m_Message
            End Get
        End Property

        Public Shared ReadOnly Property Link_text() As String
            Get
                Return Pconnect_msg.m_Link_text
            End Get
        End Property

        Public Shared ReadOnly Property Link_address() As String
            Get
                Return Pconnect_msg.m_Link_address
            End Get
        End Property

        Public Shared ReadOnly Property Individual_flag() As String
            Get
                Return Pconnect_msg.m_Individual_flag
            End Get
        End Property

        Public Shared ReadOnly Property Disp_flag() As String
            Get
                Return Pconnect_msg.m_Disp_flag
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Pconnect_msg.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Pconnect_msg.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Pconnect_msg.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Pconnect_msg.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Pconnect_msg.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Pconnect_msg.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Pconnect_msg_auto. Besides its own key, it names Patient_id and
    ''' Reservation_id. Reservation_id appears in no other class in this file.
    ''' </summary>
    Public NotInheritable Class Pconnect_msg_auto
        ''' <summary>
        ''' Pconnect_msg_auto_id is the key here. It differs from Pconnect_msg_id, so the two
        ''' message classes cannot share one key column name.
        ''' </summary>
        Private Shared m_Pconnect_msg_auto_id As String = "Pconnect_msg_auto_id"
        Private Shared m_Start_date As String = "Start_date"
        Private Shared m_End_date As String = "End_date"
        ''' <summary>
        ''' Mail_kbn appears only in Pconnect_msg_auto. Its values are not defined in this file.
        ''' </summary>
        Private Shared m_Mail_kbn As String = "Mail_kbn"
        ''' <summary>
        ''' Patient_id here matches the string in Patient_search_view, so a filter on patient can
        ''' use the same column name in both tables, qualified by table.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Reservation_id As String = "Reservation_id"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Pconnect_msg_auto_id() As String
            Get
                Return Pconnect_msg_auto.m_Pconnect_msg_auto_id
            End Get
        End Property

        Public Shared ReadOnly Property Start_date() As String
            Get
                Return Pconnect_msg_auto.m_Start_date
            End Get
        End Property

        Public Shared ReadOnly Property End_date() As String
            Get
                Return Pconnect_msg_auto.m_End_date
            End Get
        End Property

        ''' <summary>
        ''' Mail_kbn's getter returns the name "Mail_kbn". It does not return a kind of mail.
        ''' </summary>
        Public Shared ReadOnly Property Mail_kbn() As String
            Get
                Return Pconnect_msg_auto.m_Mail_kbn
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return Pconnect_msg_auto.m_Patient_id
            End Get
        End Property

        ''' <summary>
        ''' Reservation_id returns its column name. Since no other class in this file lists the
        ''' column, there is nothing here to join it to.
        ''' </summary>
        Public Shared ReadOnly Property Reservation_id() As String
            Get
                Return Pconnect_msg_auto.m_Reservation_id
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Pconnect_msg_auto.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Pconnect_msg_auto.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Pconnect_msg_auto.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Pconnect_msg_auto.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Pconnect_msg_auto.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Pconnect_msg_auto.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Pconnect_msg_disp. It has its own key plus Pconnect_msg_id and Patient_id,
    ''' whose strings match those in Pconnect_msg and Patient_search_view.
    ''' </summary>
    Public NotInheritable Class Pconnect_msg_disp
        ''' <summary>
        ''' Pconnect_msg_disp_id is this table's own key. Pconnect_msg_id and Patient_id follow it
        ''' as the two columns whose strings match other classes.
        ''' </summary>
        Private Shared m_Pconnect_msg_disp_id As String = "Pconnect_msg_disp_id"
        ''' <summary>
        ''' Pconnect_msg_id has the same text as in Pconnect_msg, so one string serves both sides of
        ''' a comparison between the two tables.
        ''' </summary>
        Private Shared m_Pconnect_msg_id As String = "Pconnect_msg_id"
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Pconnect_msg_disp_id() As String
            Get
                Return Pconnect_msg_disp.m_Pconnect_msg_disp_id
            End Get
        End Property

        ''' <summary>
        ''' The getter returns "Pconnect_msg_id", equal to Pconnect_msg.Pconnect_msg_id's text.
        ''' </summary>
        Public Shared ReadOnly Property Pconnect_msg_id() As String
            Get
                Return Pconnect_msg_disp.m_Pconnect_msg_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return Pconnect_msg_disp.m_Patient_id
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Pconnect_msg_disp.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Pconnect_msg_disp.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Pconnect_msg_disp.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Pconnect_msg_disp.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Pconnect_msg_disp.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Pconnect_msg_disp.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Pconnect_sub.
    ''' </summary>
    Public NotInheritable Class Pconnect_sub
        ''' <summary>
        ''' Pconnect_sub repeats Pconnect's Location_id, Location_name, Latitude, Longitude and
        ''' Mail_address strings. It also carries Pconnect_id under the same name as Pconnect's
        ''' first column. A query reading both tables has to qualify these columns.
        ''' </summary>
        Private Shared m_Pconnect_sub_id As String = "Pconnect_sub_id"
        ''' <summary>
        ''' Pconnect_id sits second, after this table's own key Pconnect_sub_id, as in the other
        ''' detail classes where the parent id follows the key.
        ''' </summary>
        Private Shared m_Pconnect_id As String = "Pconnect_id"
        Private Shared m_Location_id As String = "Location_id"
        Private Shared m_Location_name As String = "Location_name"
        Private Shared m_Latitude As String = "Latitude"
        Private Shared m_Longitude As String = "Longitude"
        ''' <summary>
        ''' Mail_address here is the same string as in Pconnect. Neither class says which table's
        ''' value should be preferred when both exist.
        ''' </summary>
        Private Shared m_Mail_address As String = "Mail_address"
        ''' <summary>
        ''' This table spells the postal code column Zipcode, with no underscore.
        ''' Patient_search_view uses Zip_code_home and Zip_code_other. Each string belongs to its
        ''' own table and must not be normalised across classes.
        ''' </summary>
        Private Shared m_Zipcode As String = "Zipcode"
        ''' <summary>
        ''' Address1, Address2 and Phone are this table's own names. They differ from Address_home1,
        ''' Address_home2 and Home_phone in Patient_search_view, so code that copies between the two
        ''' must map each column explicitly.
        ''' </summary>
        Private Shared m_Address1 As String = "Address1"
        ''' <summary>
        ''' Address2 follows Address1 with the digit directly attached, like Address_home2 and
        ''' Address_other2 in Patient_search_view.
        ''' </summary>
        Private Shared m_Address2 As String = "Address2"
        ''' <summary>
        ''' Phone is the only phone column in Pconnect_sub. There is no flag column beside it,
        ''' unlike the phone columns in Patient_search_view.
        ''' </summary>
        Private Shared m_Phone As String = "Phone"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Pconnect_sub_id() As String
            Get
                Return Pconnect_sub.m_Pconnect_sub_id
            End Get
        End Property

        Public Shared ReadOnly Property Pconnect_id() As String
            Get
                Return Pconnect_sub.m_Pconnect_id
            End Get
        End Property

        Public Shared ReadOnly Property Location_id() As String
            Get
                Return Pconnect_sub.m_Location_id
            End Get
        End Property

        Public Shared ReadOnly Property Location_name() As String
            Get
                Return Pconnect_sub.m_Location_name
            End Get
        End Property

        Public Shared ReadOnly Property Latitude() As String
            Get
                Return Pconnect_sub.m_Latitude
            End Get
        End Property

        Public Shared ReadOnly Property Longitude() As String
            Get
                Return Pconnect_sub.m_Longitude
            End Get
        End Property

        Public Shared ReadOnly Property Mail_address() As String
            Get
                Return Pconnect_sub.m_Mail_address
            End Get
        End Property

        ''' <summary>
        ''' Zipcode returns "Zipcode". A caller mapping from Patient_search_view has to choose
        ''' Zip_code_home or Zip_code_other as the source column.
        ''' </summary>
        Public Shared ReadOnly Property Zipcode() As String
            Get
                Return Pconnect_sub.m_Zipcode
            End Get
        End Property

        Public Shared ReadOnly Property Address1() As String
            Get
                Return Pconnect_sub.m_Address1
            End Get
        End Property

        Public Shared ReadOnly Property Address2() As String
            Get
                Return Pconnect_sub.m_Address2
            End Get
        End Property

        ''' <summary>
        ''' Phone returns "Phone"; asking Pconnect_sub for Home_phone does not compile, because this
        ''' class has no such property.
        ''' </summary>
        Public Shared ReadOnly Property Phone() As String
            Get
                Return Pconnect_sub.m_Phone
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Pconnect_sub.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Pconnect_sub.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Pconnect_sub.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Pconnect_sub.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Pconnect_sub.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return Pconnect_sub.m_Data_state
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column names for Point_history. Point_cash, Point_bank, Point_card, Point_introduce,
    ''' Point_appropriation, Point_regulation, Point_birthmonth and Point_all are eight separate
    ''' columns. This class holds no rule relating Point_all to the others.
    ''' </summary>
    Public NotInheritable Class Point_history
        ''' <summary>
        ''' Point_history_id is this table's own key. Patient_id and Introduce_id follow as columns
        ''' whose strings also appear in Patient_search_view.
        ''' </summary>
        Private Shared m_Point_history_id As String = "Point_history_id"
        Private Shared m_Patient_id As String = "Patient_id"
        ''' <summary>
        ''' Point_kbn is a _kbn column whose values are not defined in this file.
        ''' </summary>
        Private Shared m_Point_kbn As String = "Point_kbn"
        ''' <summary>
        ''' Introduce_id is the same string as Patient_search_view.Introduce_id.
        ''' </summary>
        Private Shared m_Introduce_id As String = "Introduce_id"
        ''' <summary>
        ''' Point_date and Point_time are two separate column names.
        ''' </summary>
        Private Shared m_Point_date As String = "Point_date"
        ''' <summary>
        ''' Point_time is separate from Point_date, so sorting by both needs both strings.
        ''' </summary>
        Private Shared m_Point_time As String = "Point_time"
        ''' <summary>
        ''' Account_id is listed only in Point_history.
        ''' </summary>
        Private Shared m_Account_id As String = "Account_id"
        ''' <summary>
        ''' Each amount column has the Point_ prefix, but so do Point_history_id, Point_kbn,
        ''' Point_date and Point_time. Selecting columns by that prefix would therefore pull in
        ''' columns that are not amounts.
        ''' </summary>
        Private Shared m_Point_cash As String = "Point_cash"
        Private Shared m_Point_bank As String = "Point_bank"
        Private Shared m_Point_card As String = "Point_card"
        Private Shared m_Point_introduce As String = "Point_introduce"
        Private Shared m_Point_appropriation As String = "Point_appropriation"
        Private Shared m_Point_regulation As String = "Point_regulation"
        Private Shared m_Point_birthmonth As String = "Point_birthmonth"
        ''' <summary>
        ''' Point_all is read as its own column. This class does not recompute it from the other
        ''' amount columns or check it against them.
        ''' </summary>
        Private Shared m_Point_all As String = "Point_all"
        ''' <summary>
        ''' Remarks is a plain name here, while Patient_search_view uses Infection_remarks. The two
        ''' are different strings.
        ''' </summary>
        Private Shared m_Remarks As String = "Remarks"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Point_history_id returns "Point_history_id". Note that Point_history has no property
        ''' called Point_history, so the class name and its key property cannot be confused.
        ''' </summary>
        Public Shared ReadOnly Property Point_history_id() As String
            Get
                Return Point_history.m_Point_history_id
            End Get
        End Property

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return Point_history.m_Patient_id
            End Get
        End Property

        Public Shared ReadOnly Property Point_kbn() As String
            Get
                Return Point_history.m_Point_kbn
            End Get
        End Property

        Public Shared ReadOnly Property Introduce_id() As String
            Get
                Return Point_history.m_Introduce_id
            End Get
        End Property

        Public Shared ReadOnly Property Point_date() As String
            Get
                Return Point_history.m_Point_date
            End Get
        End Property

        Public Shared ReadOnly Property Point_time() As String
            Get
                Return Point_history.m_Point_time
            End Get
        End Property

        Public Shared ReadOnly Property Account_id() As String
            Get
                Return Point_history.m_Account_id
            End Get
        End Property

        Public Shared ReadOnly Property Point_cash() As String
            Get
                Return Point_history.m_Point_cash
            End Get
        End Property

        Public Shared ReadOnly Property Point_bank() As String
            Get
                Return Point_history.m_Point_bank
            End Get
        End Property

        Public Shared ReadOnly Property Point_card() As String
            Get
                Return Point_history.m_Point_card
            End Get
        End Property

        Public Shared ReadOnly Property Point_introduce() As String
            Get
                Return Point_history.m_Point_introduce
            End Get
        End Property

        Public Shared ReadOnly Property Point_appropriation() As String
            Get
                Return Point_history.m_Point_appropriation
            End Get
        End Property

        Public Shared ReadOnly Property Point_regulation() As String
            Get
                Return Point_history.m_Point_regulation
            End Get
        End Property

        ''' <summary>
        ''' Point_birthmonth returns the same text as Pconnect.Point_birthmonth. A query over both
        ''' tables must qualify it.
        ''' </summary>
        Public Shared ReadOnly Property Point_birthmonth() As String
            Get
                Return Point_history.m_Point_birthmonth
            End Get
        End Property

        ''' <summary>
        ''' Point_all's getter only names the column. Any total a caller works out from the other
        ''' amount columns is not checked against it here.
        ''' </summary>
        Public Shared ReadOnly Property Point_all() As String
            Get
                Return Point_history.m_Point_all
            End Get
        End Property

        Public Shared ReadOnly Property Remarks() As String
            Get
                Return Point_history.m_Remarks
            End Get
        End Property

        Public Shared ReadOnly Property Base_id() As String
            Get
                Return Point_history.m_Base_id
            End Get
        End Property

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return Point_history.m_Create_date
            End Get
        End Property

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return Point_history.m_Create_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return Point_history.m_Update_date
            End Get
        End Property

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return Point_history.m_Update_user_id
            End Get
        End Property

        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Data_state is the last getter in the file. It returns "Data_state", the same
                ' text as Data_state in every class above.
                Return Point_history.m_Data_state
            End Get
        End Property

    End Class


End Namespace
