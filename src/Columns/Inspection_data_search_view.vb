Namespace Columns
''' <summary>
''' Column names for the inspection data search view. Each property returns text identical to its
''' own name. A query built from these therefore reads the same as one written with literal column
''' names. The text must match the view's columns exactly, or the query fails at the database rather
''' than at compile time.
''' </summary>
Public NotInheritable Class Inspection_data_search_view
    ''' <summary>
    ''' These fields are not ReadOnly, so code inside this class could reassign them. Outside
    ''' callers reach them only through the read-only properties below, which keeps every query on
    ''' the same names.
    ''' </summary>
    Private Shared m_Inspection_data_id As String = "Inspection_data_id"
    ''' <summary>
    ''' The m_ prefix is needed because Visual Basic names are not case-sensitive, so a field called
    ''' Patient_id would clash with the property of the same name in this class.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Medical_no and Accept_no keep their short suffix in the text, so a query sees exactly
    ''' "Medical_no" and "Accept_no" and not any longer spelling.
    ''' </summary>
    Private Shared m_Medical_no As String = "Medical_no"
    Private Shared m_Patient_name As String = "Patient_name"
    Private Shared m_Accept_no As String = "Accept_no"
    ''' <summary>
    ''' Accept_date, Extract_date and the other date names give only a name. Each property is a
    ''' String whatever the column holds, so nothing here tells a caller the column's data type, and
    ''' reading a value under this name is left to the caller.
    ''' </summary>
    Private Shared m_Accept_date As String = "Accept_date"
    Private Shared m_Extract_date As String = "Extract_date"
    ''' <summary>
    ''' Doctor through Comment, and Seq after them, come before the long run that starts at
    ''' Patient_name_kana. The class draws no line between these groups, so any mix of them can go
    ''' into one select list.
    ''' </summary>
    Private Shared m_Doctor As String = "Doctor"
    Private Shared m_Inspection As String = "Inspection"
    ''' <summary>
    ''' Result, Standard and Comment are single common words used as they stand, so the query text
    ''' contains exactly these words with nothing added.
    ''' </summary>
    Private Shared m_Result As String = "Result"
    ''' <summary>
    ''' Tani is kept as it stands because the string must equal the column name. Renaming the
    ''' property alone would leave the column the query reads unchanged.
    ''' </summary>
    Private Shared m_Tani As String = "Tani"
    Private Shared m_Standard As String = "Standard"
    Private Shared m_Comment As String = "Comment"
    ''' <summary>
    ''' Inspection_data_seq_view holds a separate field with this same text. Editing one does not
    ''' change the other.
    ''' </summary>
    Private Shared m_Seq As String = "Seq"
    ''' <summary>
    ''' Patient_name_kana is a separate column from Patient_name. Choosing the wrong property still
    ''' gives a valid query; it reads the other column and raises no error.
    ''' </summary>
    Private Shared m_Patient_name_kana As String = "Patient_name_kana"
    Private Shared m_Marriage_flag As String = "Marriage_flag"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Receipt_name As String = "Receipt_name"
    ''' <summary>
    ''' Sex_kbn keeps its suffix as it stands. Like Call_by_kbn and the two Blood_ names, the
    ''' property gives only the column name and says nothing of what values the column holds.
    ''' </summary>
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    Private Shared m_Age As String = "Age"
    Private Shared m_Home_phone As String = "Home_phone"
    ''' <summary>
    ''' Each Contactable_..._flag follows the contact column it shares a word with (Home_phone,
    ''' Mobile_phone, Fax), and each Mail_..._allowed_flag follows its Mail_ column the same way.
    ''' The class keeps these names side by side but does not link them, so a query that wants both
    ''' must name both.
    ''' </summary>
    Private Shared m_Contactable_home_phone_flag As String = "Contactable_home_phone_flag"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Contactable_mobile_phone_flag As String = "Contactable_mobile_phone_flag"
    Private Shared m_Fax As String = "Fax"
    Private Shared m_Contactable_fax_flag As String = "Contactable_fax_flag"
    ''' <summary>
    ''' Call_by_kbn and Call_by_memo share the Call_by prefix but are two separate names, and
    ''' selecting one does not bring in the other.
    ''' </summary>
    Private Shared m_Call_by_kbn As String = "Call_by_kbn"
    Private Shared m_Call_by_memo As String = "Call_by_memo"
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"
    ''' <summary>
    ''' The home group (Zip_code_home, Address_home1, Address_home2, Dm_home_flag) is mirrored by
    ''' Zip_code_other, Address_other1, Address_other2 and Dm_other_flag below. Changing the text of
    ''' one group leaves the other as it was.
    ''' </summary>
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    Private Shared m_Address_home1 As String = "Address_home1"
    Private Shared m_Address_home2 As String = "Address_home2"
    Private Shared m_Dm_home_flag As String = "Dm_home_flag"
    ''' <summary>
    ''' Other_name comes just before the "other" address names but is its own column. A query for
    ''' the other address that leaves it out simply does not read it.
    ''' </summary>
    Private Shared m_Other_name As String = "Other_name"
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Private Shared m_Address_other1 As String = "Address_other1"
    Private Shared m_Address_other2 As String = "Address_other2"
    Private Shared m_Dm_other_flag As String = "Dm_other_flag"
    ''' <summary>
    ''' First_visit_date, Death_date and Reception_date are further date names alongside Accept_date
    ''' and Extract_date. Each is its own column, so swapping one property for another still
    ''' compiles and runs but reads a different date.
    ''' </summary>
    Private Shared m_First_visit_date As String = "First_visit_date"
    Private Shared m_Precautions As String = "Precautions"
    Private Shared m_Occupation_name As String = "Occupation_name"
    ''' <summary>
    ''' Death_flag and Death_date are independent strings, and nothing here ties a filter on one to
    ''' the other.
    ''' </summary>
    Private Shared m_Death_flag As String = "Death_flag"
    Private Shared m_Death_date As String = "Death_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    Private Shared m_Introduce_name As String = "Introduce_name"
    ''' <summary>
    ''' The numbered slots here and for Infection_name and Allergy_name each name a separate column.
    ''' The class offers exactly three of each, so a fourth slot needs its own field and property.
    ''' </summary>
    Private Shared m_Special_name1 As String = "Special_name1"
    Private Shared m_Special_name2 As String = "Special_name2"
    Private Shared m_Special_name3 As String = "Special_name3"
    ''' <summary>
    ''' Height and Weight are single words whose text equals the property name. For example, Height
    ''' &amp; ", " &amp; Weight builds the select list "Height, Weight".
    ''' </summary>
    Private Shared m_Height As String = "Height"
    Private Shared m_Weight As String = "Weight"
    ''' <summary>
    ''' Blood_rhway_kbn and Blood_abway_kbn differ only in their middle part. A slip between them
    ''' gives a valid name for the other column rather than a failure.
    ''' </summary>
    Private Shared m_Blood_rhway_kbn As String = "Blood_rhway_kbn"
    Private Shared m_Blood_abway_kbn As String = "Blood_abway_kbn"
    ''' <summary>
    ''' Smoking_ and Drinking_ each pair a _flag name with a _detail name, and each of the four is a
    ''' separate column.
    ''' </summary>
    Private Shared m_Smoking_flag As String = "Smoking_flag"
    Private Shared m_Smoking_detail As String = "Smoking_detail"
    Private Shared m_Drinking_flag As String = "Drinking_flag"
    Private Shared m_Drinking_detail As String = "Drinking_detail"
    ''' <summary>
    ''' Infection_name1 to Infection_name3 and Allergy_name1 to Allergy_name3 follow the same
    ''' numbered pattern as Special_name, with the digit directly after "name".
    ''' </summary>
    Private Shared m_Infection_name1 As String = "Infection_name1"
    Private Shared m_Infection_name2 As String = "Infection_name2"
    Private Shared m_Infection_name3 As String = "Infection_name3"
    Private Shared m_Allergy_name1 As String = "Allergy_name1"
    Private Shared m_Allergy_name2 As String = "Allergy_name2"
    Private Shared m_Allergy_name3 As String = "Allergy_name3"
    ''' <summary>
    ''' Infection_remarks is a single column, separate from Infection_name1 to Infection_name3
    ''' above.
    ''' </summary>
    Private Shared m_Infection_remarks As String = "Infection_remarks"
    Private Shared m_Medical_history As String = "Medical_history"
    ''' <summary>
    ''' These names put an underscore before the digit, unlike the other numbered names in this
    ''' class. The text has to keep that form to match the column.
    ''' </summary>
    Private Shared m_Other_clinic_time_1 As String = "Other_clinic_time_1"
    Private Shared m_Other_clinic_content_1 As String = "Other_clinic_content_1"
    Private Shared m_Other_clinic_time_2 As String = "Other_clinic_time_2"
    Private Shared m_Other_clinic_content_2 As String = "Other_clinic_content_2"
    ''' <summary>
    ''' Staff_job_name and Staff_name come in pairs sharing a digit. Keep the digits aligned if
    ''' another pair is added.
    ''' </summary>
    Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
    ''' <summary>
    ''' Staff_name1 directly follows Staff_job_name1, and Staff_name2 follows Staff_job_name2, so
    ''' each pair sits together in the field list.
    ''' </summary>
    Private Shared m_Staff_name1 As String = "Staff_name1"
    Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
    Private Shared m_Staff_name2 As String = "Staff_name2"
    ''' <summary>
    ''' Reception_date's place in the list affects nothing. No initializer here reads another field,
    ''' so the declaration order of these Shared fields changes no value.
    ''' </summary>
    Private Shared m_Reception_date As String = "Reception_date"
    ''' <summary>
    ''' Patient_pconnect_id and Patient_pconnect_create_date share the Patient_pconnect prefix. The
    ''' prefix is kept as it stands in both the property names and the text.
    ''' </summary>
    Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"
    Private Shared m_Patient_pconnect_create_date As String = "Patient_pconnect_create_date"
    ''' <summary>
    ''' Base_id and the create, update and state columns that follow recur with the same text in
    ''' every class in this namespace. Each class still holds its own copy, so changing one leaves
    ''' the others as they were.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' A private constructor together with NotInheritable means the class cannot be created from
    ''' outside or subclassed. It is used only through its Shared properties.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Every property here only returns its field and does no checking. A misspelt column name
    ''' therefore surfaces only when the query runs.
    ''' </summary>
    Public Shared ReadOnly Property Inspection_data_id() As String
        Get
            ' The getter hands back the String held in the field. .NET strings are immutable, so a
            ' caller that alters the returned value gets a new string, and the name stored here
            ' stays the same.
            Return m_Inspection_data_id
        End Get
    End Property
    ''' <summary>
    ''' Being Shared, the property is read through the type name, as in
    ''' Inspection_data_search_view.Patient_id, with no instance involved.
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' Shared field initializers run before the first Shared member of the class is used,
            ' so even the first call returns "Patient_id" and not Nothing.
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
    Public Shared ReadOnly Property Accept_no() As String
        Get
            Return m_Accept_no
        End Get
    End Property
    Public Shared ReadOnly Property Accept_date() As String
        Get
            Return m_Accept_date
        End Get
    End Property
    Public Shared ReadOnly Property Extract_date() As String
        Get
            Return m_Extract_date
        End Get
    End Property
    Public Shared ReadOnly Property Doctor() As String
        Get
            Return m_Doctor
        End Get
    End Property
    Public Shared ReadOnly Property Inspection() As String
        Get
            Return m_Inspection
        End Get
    End Property
    Public Shared ReadOnly Property Result() As String
        Get
            Return m_Result
        End Get
    End Property
    Public Shared ReadOnly Property Tani() As String
        Get
            ' Returns "Tani" with no table prefix or quoting. A caller that needs either wraps the
            ' returned value itself.
            Return m_Tani
        End Get
    End Property
    Public Shared ReadOnly Property Standard() As String
        Get
            Return m_Standard
        End Get
    End Property
    Public Shared ReadOnly Property Comment() As String
        Get
            Return m_Comment
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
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
    ''' <summary>
    ''' Special_name1 to Special_name3 each have their own property, and the class offers no indexed
    ''' lookup. A caller looping over slots must map each index itself, for example 2 to
    ''' Special_name2.
    ''' </summary>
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
    ''' <summary>
    ''' Other_clinic_time_1 and Other_clinic_content_1 form slot 1, and the _2 pair forms slot 2.
    ''' The property names keep the underscore before the digit, so they still equal their text.
    ''' </summary>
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
    ''' <summary>
    ''' Staff_job_name1 and Staff_name1 are read as two separate names, so a query that selects one
    ''' of the pair does not get the other.
    ''' </summary>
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
    ''' <summary>
    ''' Inspection_order_set_item returns the same text for Base_id. A query joining on it can use
    ''' either class's property and still produce "Base_id".
    ''' </summary>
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
    ''' Data_state is the last name here. The class holds no list of all its names, so adding a
    ''' column needs both a new field and a new property.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
