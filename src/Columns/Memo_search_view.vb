Namespace Columns
''' <summary>
''' Column names of the memo search view. Memo_id, Memo and Memo_text come from the memo side, and
''' Patient_id, Medical_no and Patient_name identify the patient. From Patient_name_kana through
''' Data_state, the list matches Medicalrecord_search_view entry for entry. The two classes are
''' separate copies, so a change to one does not reach the other.
''' </summary>
Public NotInheritable Class Memo_search_view

    ''' <summary>
    ''' Private and empty to block instances. Callers use the shared properties only.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Each getter in this class returns its private field unchanged, with no computation or check,
    ''' and every field holds a literal equal to its property's name. For example, Memo_id returns
    ''' the string "Memo_id".
    ''' </summary>
    Public Shared ReadOnly Property Memo_id() As String
        Get
            ' The field is declared below this getter. Shared field initializers still run before
            ' any shared field is first read, so textual order never leaves the getter reading an
            ' uninitialized field.
            Return m_Memo_id
        End Get
    End Property

    ''' <summary>
    ''' Strings are assigned once at type initialization and never reassigned inside this class.
    ''' Editing a literal silently redirects every caller to another column, whereas renaming a
    ''' property fails at compile time.
    ''' </summary>
    Private Shared m_Memo_id As String = "Memo_id"

    ''' <summary>
    ''' The value keeps the property's exact capitalization: a capital first letter and no other
    ''' capitals. Every name in this class follows that pattern.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' String is immutable, so a caller that keeps the returned value cannot change what
            ' later calls to this property return.
            Return m_Patient_id
        End Get
    End Property

    ''' <summary>
    ''' The fields are Private Shared and reachable from outside only through the ReadOnly
    ''' properties, so code in other classes cannot assign them.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"

    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    ''' <summary>
    ''' Medical_no ends in _no rather than _id. Swapping the suffix on Patient_id gives
    ''' "Patient_no", which no property here returns.
    ''' </summary>
    Private Shared m_Medical_no As String = "Medical_no"

    Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property

    Private Shared m_Patient_name As String = "Patient_name"

    ''' <summary>
    ''' Memo.Memo and Memo_search_view.Memo return the same text, but from separate fields.
    ''' Memo_text is a distinct column and not an alias of Memo.
    ''' </summary>
    Public Shared ReadOnly Property Memo() As String
        Get
            Return m_Memo
        End Get
    End Property

    ''' <summary>
    ''' "Memo" is also the start of "Memo_id" and "Memo_text", so only a whole-string comparison
    ''' tells the three apart.
    ''' </summary>
    Private Shared m_Memo As String = "Memo"

    Public Shared ReadOnly Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
    End Property

    Private Shared m_Memo_text As String = "Memo_text"

    Public Shared ReadOnly Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
    End Property

    ''' <summary>
    ''' Patient_name &amp; "_kana" gives exactly this value, "Patient_name_kana". A lookup that
    ''' matches by prefix instead of by whole string would find both names.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"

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

    ''' <summary>
    ''' Birth_name and Receipt_name end in _name like Patient_name, but they are separate names.
    ''' None of them is built from another in this class.
    ''' </summary>
    Private Shared m_Birth_name As String = "Birth_name"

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

    ''' <summary>
    ''' Sex_kbn is the first of four names ending in _kbn. The others are Call_by_kbn,
    ''' Blood_rhway_kbn and Blood_abway_kbn.
    ''' </summary>
    Private Shared m_Sex_kbn As String = "Sex_kbn"

    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property

    Private Shared m_Birth_date As String = "Birth_date"

    ''' <summary>
    ''' Age is only a name here. It is not computed from Birth_date in this class.
    ''' </summary>
    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property

    Private Shared m_Age As String = "Age"

    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property

    ''' <summary>
    ''' Home_phone begins with a capital H, while the flag below contains home_phone in lower case.
    ''' A flag name built from this value needs its first letter lowered: "Contactable_" +
    ''' "home_phone" + "_flag" gives "Contactable_home_phone_flag".
    ''' </summary>
    Private Shared m_Home_phone As String = "Home_phone"

    ''' <summary>
    ''' The phone and fax flags use the Contactable_..._flag form. The mail flags below use
    ''' ..._allowed_flag. Both forms must be used as written, because a guessed name will not match
    ''' any column.
    ''' </summary>
    Public Shared ReadOnly Property Contactable_home_phone_flag() As String
        Get
            Return m_Contactable_home_phone_flag
        End Get
    End Property

    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"

    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            ' The same lowering turns Mobile_phone into Contactable_mobile_phone_flag and Fax into
            ' Contactable_fax_flag. Each of these three contact values is declared just before its
            ' own flag.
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

    Public Shared ReadOnly Property Call_by_kbn() As String
        Get
            Return m_Call_by_kbn
        End Get
    End Property

    Private Shared m_Call_by_kbn As String = "Call_by_kbn"

    Public Shared ReadOnly Property Call_by_memo() As String
        Get
            ' "Call_by_memo" contains memo in lower case but is a name apart from "Memo" and
            ' "Memo_text". String.Equals(String) compares ordinally, so it treats "memo" and
            ' "Memo" as different.
            Return m_Call_by_memo
        End Get
    End Property

    Private Shared m_Call_by_memo As String = "Call_by_memo"

    Public Shared ReadOnly Property Mail_personal() As String
        Get
            ' For mail, the suffix is appended with no case change: "Mail_personal" +
            ' "_allowed_flag" gives "Mail_personal_allowed_flag", and the same holds for
            ' Mail_mobile.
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

    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            ' Zip_code_home puts home at the end, whereas the address names put it before a bare
            ' digit, as in Address_home1.
            Return m_Zip_code_home
        End Get
    End Property

    Private Shared m_Zip_code_home As String = "Zip_code_home"

    Public Shared ReadOnly Property Address_home1() As String
        Get
            ' Address_home1 and Address_home2 take a bare digit, so "Address_home" & 2 gives
            ' "Address_home2". No third home address name exists here.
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

    ''' <summary>
    ''' Dm_home_flag goes with the home address columns, and Dm_other_flag with the Other_name
    ''' address set. They are two independent columns.
    ''' </summary>
    Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            Return m_Dm_home_flag
        End Get
    End Property

    Private Shared m_Dm_home_flag As String = "Dm_home_flag"

    Public Shared ReadOnly Property Other_name() As String
        Get
            ' Other_name shares the Other_ prefix with the Other_clinic_ names further down, so a
            ' prefix test on Other_ picks up both groups.
            Return m_Other_name
        End Get
    End Property

    Private Shared m_Other_name As String = "Other_name"

    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            ' Replacing home with other in each home-set name gives its counterpart here.
            ' Zip_code_home becomes Zip_code_other, and Address_home1 becomes Address_other1.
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

    Public Shared ReadOnly Property First_visit_date() As String
        Get
            ' First_visit_date ends in _date like Birth_date, Death_date, Reception_date and the
            ' audit names Create_date and Update_date. The class holds only the names, not how
            ' their values are stored.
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

    Public Shared ReadOnly Property Death_flag() As String
        Get
            ' Death_flag and Death_date sit side by side and share the Death_ prefix. Nothing in
            ' this class ties one to the other.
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
            ' Introduce_name ends in _name without a digit, so it is not part of the numbered
            ' groups that start below.
            Return m_Introduce_name
        End Get
    End Property

    Private Shared m_Introduce_name As String = "Introduce_name"

    ''' <summary>
    ''' Special, infection, allergy and staff names end in a bare digit, such as Allergy_name3. The
    ''' other-clinic columns use an underscore before the digit, such as Other_clinic_content_2.
    ''' Code that builds a name by appending a number must follow the form of its own group.
    ''' </summary>
    Public Shared ReadOnly Property Special_name1() As String
        Get
            ' A loop For i = 1 To 3 that builds "Special_name" & i produces exactly the three
            ' names here. At i = 4 it gives "Special_name4", which no property in this class
            ' returns.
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

    Public Shared ReadOnly Property Height() As String
        Get
            ' Height and Weight carry no unit in their names, and this class says nothing about
            ' the units of their values.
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
    ''' The spellings rhway and abway stay exactly as written, because these strings must match the
    ''' view's column names.
    ''' </summary>
    Public Shared ReadOnly Property Blood_rhway_kbn() As String
        Get
            Return m_Blood_rhway_kbn
        End Get
    End Property

    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"

    Public Shared ReadOnly Property Blood_abway_kbn() As String
        Get
            ' Both blood names end in _kbn and differ only in rhway versus abway.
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
            ' Smoking_flag is followed by Smoking_detail, and Drinking_flag by Drinking_detail. In
            ' each pair the detail name replaces _flag with _detail.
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
            ' "Infection_name" & i for i = 1 To 3 builds the three infection names, and
            ' "Allergy_name" & i does the same for allergies. Both groups use the bare-digit form.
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
            ' Infection_remarks shares the Infection_ prefix but has no number, so a loop over the
            ' numbered infection names never reaches it.
            Return m_Infection_remarks
        End Get
    End Property

    Private Shared m_Infection_remarks As String = "Infection_remarks"

    Public Shared ReadOnly Property Medical_history() As String
        Get
            ' Medical_history and Medical_no share the Medical_ prefix and are otherwise unrelated
            ' names in this class.
            Return m_Medical_history
        End Get
    End Property

    Private Shared m_Medical_history As String = "Medical_history"

    ''' <summary>
    ''' There are two numbered pairs of other-clinic time and content, with no third pair.
    ''' </summary>
    Public Shared ReadOnly Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
    End Property

    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"

    Public Shared ReadOnly Property Other_clinic_content_1() As String
        Get
            ' With the underscore form, "Other_clinic_content_" & 1 gives
            ' "Other_clinic_content_1". Without it, "Other_clinic_content" & 1 gives a string that
            ' no property here returns.
            Return m_Other_clinic_content_1
        End Get
    End Property

    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"

    Public Shared ReadOnly Property Other_clinic_time_2() As String
        Get
            ' Each time name comes before the content name with the same number, so declaration
            ' order runs time 1, content 1, time 2, content 2.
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
    ''' Job and staff names are paired by their number: 1 with 1 and 2 with 2.
    ''' </summary>
    Public Shared ReadOnly Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
    End Property

    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"

    Public Shared ReadOnly Property Staff_name1() As String
        Get
            ' "Staff_job_name" & n and "Staff_name" & n, with n set to 1 or 2, give a matched
            ' pair. "Staff_name" is not a prefix of "Staff_job_name", so the two groups do not
            ' overlap under prefix matching.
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

    Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            ' pconnect is kept exactly as written in both Patient_pconnect_id and
            ' Patient_pconnect_create_date.
            Return m_Patient_pconnect_id
        End Get
    End Property

    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"

    Public Shared ReadOnly Property Patient_pconnect_create_date() As String
        Get
            Return m_Patient_pconnect_create_date
        End Get
    End Property

    ''' <summary>
    ''' "Patient_pconnect_create_date" ends in create_date in lower case but is a different name
    ''' from the audit Create_date below. A case-insensitive suffix match on create_date would find
    ''' both.
    ''' </summary>
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"

    ''' <summary>
    ''' Base_id is followed by the same five audit columns found in every class in this namespace.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"

    Public Shared ReadOnly Property Create_date() As String
        Get
            ' Create_date pairs with Create_user_id, and Update_date with Update_user_id. Each
            ' name is Create_ or Update_ followed by date or user_id.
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

    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Data_state ends the list. As with the rest, the class exposes only the name and
            ' holds no rule about which values the column may take.
            Return m_Data_state
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
