Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Todo_search_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the 82 columns, declared in the order InitClass adds them, so a field's
    ''' position matches its column's ordinal; this first field is ordinal 0.
    ''' </summary>
    Private m_Todo_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_Patient_nameColumn As DataColumn
    Private m_Todo_dateColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    ''' <summary>
    ''' Staff_name, at ordinal 6, is stored beside Staff_id. The table holds both values
    ''' independently and keeps no lookup between them, so changing one does not change the other.
    ''' </summary>
    Private m_Staff_nameColumn As DataColumn
    Private m_ContentColumn As DataColumn
    Private m_Content_textColumn As DataColumn
    Private m_Priority_kbnColumn As DataColumn
    Private m_Completion_flagColumn As DataColumn
    Private m_Patient_name_kanaColumn As DataColumn
    Private m_Marriage_flagColumn As DataColumn
    Private m_Birth_nameColumn As DataColumn
    Private m_Receipt_nameColumn As DataColumn
    Private m_Sex_kbnColumn As DataColumn
    Private m_Birth_dateColumn As DataColumn
    ''' <summary>
    ''' Age is its own Integer column with no expression, so it is not computed from Birth_date and
    ''' holds whatever value is stored in it.
    ''' </summary>
    Private m_AgeColumn As DataColumn
    ''' <summary>
    ''' Each phone or fax value is followed by a Boolean flag column. The table does not tie a flag
    ''' to its value, so a flag may be set while its value column is DBNull.
    ''' </summary>
    Private m_Home_phoneColumn As DataColumn
    Private m_Contactable_home_phone_flagColumn As DataColumn
    Private m_Mobile_phoneColumn As DataColumn
    Private m_Contactable_mobile_phone_flagColumn As DataColumn
    Private m_FaxColumn As DataColumn
    Private m_Contactable_fax_flagColumn As DataColumn
    Private m_Call_by_kbnColumn As DataColumn
    Private m_Call_by_memoColumn As DataColumn
    Private m_Mail_personalColumn As DataColumn
    Private m_Mail_personal_allowed_flagColumn As DataColumn
    Private m_Mail_mobileColumn As DataColumn
    Private m_Mail_mobile_allowed_flagColumn As DataColumn
    ''' <summary>
    ''' The home and other address groups share one shape: a zip code, two address lines, then a
    ''' Boolean flag.
    ''' </summary>
    Private m_Zip_code_homeColumn As DataColumn
    Private m_Address_home1Column As DataColumn
    Private m_Address_home2Column As DataColumn
    Private m_Dm_home_flagColumn As DataColumn
    Private m_Other_nameColumn As DataColumn
    Private m_Zip_code_otherColumn As DataColumn
    Private m_Address_other1Column As DataColumn
    Private m_Address_other2Column As DataColumn
    Private m_Dm_other_flagColumn As DataColumn
    Private m_First_visit_dateColumn As DataColumn
    Private m_PrecautionsColumn As DataColumn
    Private m_Occupation_nameColumn As DataColumn
    Private m_Death_flagColumn As DataColumn
    Private m_Death_dateColumn As DataColumn
    Private m_Point_member_flagColumn As DataColumn
    Private m_Introduce_nameColumn As DataColumn
    Private m_Special_name1Column As DataColumn
    Private m_Special_name2Column As DataColumn
    Private m_Special_name3Column As DataColumn
    ''' <summary>
    ''' Height and Weight are Decimal columns, at ordinals 49 and 50.
    ''' </summary>
    Private m_HeightColumn As DataColumn
    Private m_WeightColumn As DataColumn
    Private m_Blood_rhway_kbnColumn As DataColumn
    Private m_Blood_abway_kbnColumn As DataColumn
    Private m_Smoking_flagColumn As DataColumn
    Private m_Smoking_detailColumn As DataColumn
    Private m_Drinking_flagColumn As DataColumn
    Private m_Drinking_detailColumn As DataColumn
    ''' <summary>
    ''' Infection, allergy and special names come as fixed sets of three String columns numbered 1
    ''' to 3, not as child rows, so a fourth entry has no column to go in.
    ''' </summary>
    Private m_Infection_name1Column As DataColumn
    Private m_Infection_name2Column As DataColumn
    Private m_Infection_name3Column As DataColumn
    Private m_Allergy_name1Column As DataColumn
    Private m_Allergy_name2Column As DataColumn
    Private m_Allergy_name3Column As DataColumn
    Private m_Infection_remarksColumn As DataColumn
    Private m_Medical_historyColumn As DataColumn
    ''' <summary>
    ''' The clinic time columns are Strings, not Dates, so sorting or filtering on them compares
    ''' text.
    ''' </summary>
    Private m_Other_clinic_time_1Column As DataColumn
    Private m_Other_clinic_content_1Column As DataColumn
    Private m_Other_clinic_time_2Column As DataColumn
    Private m_Other_clinic_content_2Column As DataColumn
    Private m_Staff_job_name1Column As DataColumn
    Private m_Staff_name1Column As DataColumn
    Private m_Staff_job_name2Column As DataColumn
    Private m_Staff_name2Column As DataColumn
    Private m_Reception_dateColumn As DataColumn
    Private m_Patient_pconnect_idColumn As DataColumn
    Private m_Patient_pconnect_create_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Todo_search_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each getter returns its cached field; on a clone the field is valid only because Clone calls
    ''' InitVars before returning the copy.
    ''' </summary>
    Friend ReadOnly Property Todo_idColumn() As DataColumn
        Get
            Return Me.m_Todo_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Medical_no is typed String, so whatever it holds is kept as text, leading zeros included,
    ''' and it sorts as text.
    ''' </summary>
    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return Me.m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Todo_dateColumn() As DataColumn
        Get
            Return Me.m_Todo_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Staff_nameColumn() As DataColumn
        Get
            Return Me.m_Staff_nameColumn
        End Get
    End Property

    Friend ReadOnly Property ContentColumn() As DataColumn
        Get
            Return Me.m_ContentColumn
        End Get
    End Property

    Friend ReadOnly Property Content_textColumn() As DataColumn
        Get
            Return Me.m_Content_textColumn
        End Get
    End Property

    Friend ReadOnly Property Priority_kbnColumn() As DataColumn
        Get
            Return Me.m_Priority_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Boolean with nulls allowed: rows that never set it read DBNull, not False.
    ''' </summary>
    Friend ReadOnly Property Completion_flagColumn() As DataColumn
        Get
            Return Me.m_Completion_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_name_kanaColumn() As DataColumn
        Get
            Return Me.m_Patient_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Marriage_flagColumn() As DataColumn
        Get
            Return Me.m_Marriage_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_nameColumn() As DataColumn
        Get
            Return Me.m_Birth_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_nameColumn() As DataColumn
        Get
            Return Me.m_Receipt_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Sex_kbn is typed by the Sex enum, one of the six enum-typed columns in this table.
    ''' </summary>
    Friend ReadOnly Property Sex_kbnColumn() As DataColumn
        Get
            Return Me.m_Sex_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return Me.m_Birth_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored Age column; reading it gives no recomputation from Birth_date.
    ''' </summary>
    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Home_phoneColumn() As DataColumn
        Get
            Return Me.m_Home_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_home_phone_flagColumn() As DataColumn
        Get
            Return Me.m_Contactable_home_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mobile_phoneColumn() As DataColumn
        Get
            Return Me.m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As DataColumn
        Get
            Return Me.m_Contactable_mobile_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property FaxColumn() As DataColumn
        Get
            Return Me.m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_fax_flagColumn() As DataColumn
        Get
            Return Me.m_Contactable_fax_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Call_by_kbn is typed by the CallBy enum, while Call_by_memo beside it is free String text.
    ''' </summary>
    Friend ReadOnly Property Call_by_kbnColumn() As DataColumn
        Get
            Return Me.m_Call_by_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_memoColumn() As DataColumn
        Get
            Return Me.m_Call_by_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personalColumn() As DataColumn
        Get
            Return Me.m_Mail_personalColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As DataColumn
        Get
            Return Me.m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As DataColumn
        Get
            Return Me.m_Mail_mobileColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As DataColumn
        Get
            Return Me.m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return Me.m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As DataColumn
        Get
            Return Me.m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As DataColumn
        Get
            Return Me.m_Address_home2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_home_flagColumn() As DataColumn
        Get
            Return Me.m_Dm_home_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Other_nameColumn() As DataColumn
        Get
            Return Me.m_Other_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As DataColumn
        Get
            Return Me.m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As DataColumn
        Get
            Return Me.m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As DataColumn
        Get
            Return Me.m_Address_other2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_other_flagColumn() As DataColumn
        Get
            Return Me.m_Dm_other_flagColumn
        End Get
    End Property

    Friend ReadOnly Property First_visit_dateColumn() As DataColumn
        Get
            Return Me.m_First_visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property PrecautionsColumn() As DataColumn
        Get
            Return Me.m_PrecautionsColumn
        End Get
    End Property

    Friend ReadOnly Property Occupation_nameColumn() As DataColumn
        Get
            Return Me.m_Occupation_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Death_flag and Death_date are separate columns; nothing here requires a date when the flag
    ''' is True or clears the date when the flag is False.
    ''' </summary>
    Friend ReadOnly Property Death_flagColumn() As DataColumn
        Get
            Return Me.m_Death_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Death_dateColumn() As DataColumn
        Get
            Return Me.m_Death_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_member_flagColumn() As DataColumn
        Get
            Return Me.m_Point_member_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_nameColumn() As DataColumn
        Get
            Return Me.m_Introduce_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Special_name1Column() As DataColumn
        Get
            Return Me.m_Special_name1Column
        End Get
    End Property

    Friend ReadOnly Property Special_name2Column() As DataColumn
        Get
            Return Me.m_Special_name2Column
        End Get
    End Property

    Friend ReadOnly Property Special_name3Column() As DataColumn
        Get
            Return Me.m_Special_name3Column
        End Get
    End Property

    ''' <summary>
    ''' Decimal rather than floating point, so stored values keep their exact decimal digits.
    ''' </summary>
    Friend ReadOnly Property HeightColumn() As DataColumn
        Get
            Return Me.m_HeightColumn
        End Get
    End Property

    Friend ReadOnly Property WeightColumn() As DataColumn
        Get
            Return Me.m_WeightColumn
        End Get
    End Property

    ''' <summary>
    ''' Both blood columns are typed by enums, BloodRhway and BloodAbway, and a new row holds DBNull
    ''' in them until set.
    ''' </summary>
    Friend ReadOnly Property Blood_rhway_kbnColumn() As DataColumn
        Get
            Return Me.m_Blood_rhway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_abway_kbnColumn() As DataColumn
        Get
            Return Me.m_Blood_abway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_flagColumn() As DataColumn
        Get
            Return Me.m_Smoking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_detailColumn() As DataColumn
        Get
            Return Me.m_Smoking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_flagColumn() As DataColumn
        Get
            Return Me.m_Drinking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_detailColumn() As DataColumn
        Get
            Return Me.m_Drinking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Infection_name1Column() As DataColumn
        Get
            Return Me.m_Infection_name1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name2Column() As DataColumn
        Get
            Return Me.m_Infection_name2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name3Column() As DataColumn
        Get
            Return Me.m_Infection_name3Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name1Column() As DataColumn
        Get
            Return Me.m_Allergy_name1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name2Column() As DataColumn
        Get
            Return Me.m_Allergy_name2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name3Column() As DataColumn
        Get
            Return Me.m_Allergy_name3Column
        End Get
    End Property

    Friend ReadOnly Property Infection_remarksColumn() As DataColumn
        Get
            Return Me.m_Infection_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_historyColumn() As DataColumn
        Get
            Return Me.m_Medical_historyColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns a String column despite the word time in its name.
    ''' </summary>
    Friend ReadOnly Property Other_clinic_time_1Column() As DataColumn
        Get
            Return Me.m_Other_clinic_time_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_1Column() As DataColumn
        Get
            Return Me.m_Other_clinic_content_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_2Column() As DataColumn
        Get
            Return Me.m_Other_clinic_time_2Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_2Column() As DataColumn
        Get
            Return Me.m_Other_clinic_content_2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name1Column() As DataColumn
        Get
            Return Me.m_Staff_job_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name1Column() As DataColumn
        Get
            Return Me.m_Staff_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name2Column() As DataColumn
        Get
            Return Me.m_Staff_job_name2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name2Column() As DataColumn
        Get
            Return Me.m_Staff_name2Column
        End Get
    End Property

    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return Me.m_Reception_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Patient_pconnect_id is an Integer column and its create date a Date column, at ordinals 74
    ''' and 75.
    ''' </summary>
    Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
        Get
            Return Me.m_Patient_pconnect_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As DataColumn
        Get
            Return Me.m_Patient_pconnect_create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Data_state is the last column, at ordinal 81, typed by the DataState enum as in the other
    ''' two tables.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    Public Sub AddTodo_search_viewRow(ByVal row As Todo_search_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone obtains the instance from CreateInstance and copies the column
        ' definitions into it, which is why the cast holds.
        Dim cln As Todo_search_viewTable = CType(MyBase.Clone, Todo_search_viewTable)
        ' Repoints the copy's 82 fields at the columns in its own Columns collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a new empty instance of this table type, as in
    ''' Clone; the new instance runs InitClass through its constructor.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Todo_search_viewTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by name, in the same order as InitClass. A name missing from Columns
    ''' returns Nothing, so a column renamed or removed in InitClass must be changed here too.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Todo_idColumn = Me.Columns("Todo_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_Patient_nameColumn = Me.Columns("Patient_name")
        Me.m_Todo_dateColumn = Me.Columns("Todo_date")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Staff_nameColumn = Me.Columns("Staff_name")
        Me.m_ContentColumn = Me.Columns("Content")
        Me.m_Content_textColumn = Me.Columns("Content_text")
        Me.m_Priority_kbnColumn = Me.Columns("Priority_kbn")
        Me.m_Completion_flagColumn = Me.Columns("Completion_flag")
        ' The columns from here to Patient_pconnect_create_date exist only in this table.
        Me.m_Patient_name_kanaColumn = Me.Columns("Patient_name_kana")
        Me.m_Marriage_flagColumn = Me.Columns("Marriage_flag")
        Me.m_Birth_nameColumn = Me.Columns("Birth_name")
        Me.m_Receipt_nameColumn = Me.Columns("Receipt_name")
        Me.m_Sex_kbnColumn = Me.Columns("Sex_kbn")
        Me.m_Birth_dateColumn = Me.Columns("Birth_date")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Home_phoneColumn = Me.Columns("Home_phone")
        Me.m_Contactable_home_phone_flagColumn = Me.Columns("Contactable_home_phone_flag")
        Me.m_Mobile_phoneColumn = Me.Columns("Mobile_phone")
        Me.m_Contactable_mobile_phone_flagColumn = Me.Columns("Contactable_mobile_phone_flag")
        Me.m_FaxColumn = Me.Columns("Fax")
        Me.m_Contactable_fax_flagColumn = Me.Columns("Contactable_fax_flag")
        Me.m_Call_by_kbnColumn = Me.Columns("Call_by_kbn")
        Me.m_Call_by_memoColumn = Me.Columns("Call_by_memo")
        Me.m_Mail_personalColumn = Me.Columns("Mail_personal")
        Me.m_Mail_personal_allowed_flagColumn = Me.Columns("Mail_personal_allowed_flag")
        Me.m_Mail_mobileColumn = Me.Columns("Mail_mobile")
        Me.m_Mail_mobile_allowed_flagColumn = Me.Columns("Mail_mobile_allowed_flag")
        Me.m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        Me.m_Address_home1Column = Me.Columns("Address_home1")
        Me.m_Address_home2Column = Me.Columns("Address_home2")
        Me.m_Dm_home_flagColumn = Me.Columns("Dm_home_flag")
        Me.m_Other_nameColumn = Me.Columns("Other_name")
        Me.m_Zip_code_otherColumn = Me.Columns("Zip_code_other")
        Me.m_Address_other1Column = Me.Columns("Address_other1")
        Me.m_Address_other2Column = Me.Columns("Address_other2")
        Me.m_Dm_other_flagColumn = Me.Columns("Dm_other_flag")
        Me.m_First_visit_dateColumn = Me.Columns("First_visit_date")
        Me.m_PrecautionsColumn = Me.Columns("Precautions")
        Me.m_Occupation_nameColumn = Me.Columns("Occupation_name")
        Me.m_Death_flagColumn = Me.Columns("Death_flag")
        Me.m_Death_dateColumn = Me.Columns("Death_date")
        Me.m_Point_member_flagColumn = Me.Columns("Point_member_flag")
        Me.m_Introduce_nameColumn = Me.Columns("Introduce_name")
        Me.m_Special_name1Column = Me.Columns("Special_name1")
        Me.m_Special_name2Column = Me.Columns("Special_name2")
        Me.m_Special_name3Column = Me.Columns("Special_name3")
        Me.m_HeightColumn = Me.Columns("Height")
        Me.m_WeightColumn = Me.Columns("Weight")
        Me.m_Blood_rhway_kbnColumn = Me.Columns("Blood_rhway_kbn")
        Me.m_Blood_abway_kbnColumn = Me.Columns("Blood_abway_kbn")
        Me.m_Smoking_flagColumn = Me.Columns("Smoking_flag")
        Me.m_Smoking_detailColumn = Me.Columns("Smoking_detail")
        Me.m_Drinking_flagColumn = Me.Columns("Drinking_flag")
        Me.m_Drinking_detailColumn = Me.Columns("Drinking_detail")
        Me.m_Infection_name1Column = Me.Columns("Infection_name1")
        Me.m_Infection_name2Column = Me.Columns("Infection_name2")
        Me.m_Infection_name3Column = Me.Columns("Infection_name3")
        Me.m_Allergy_name1Column = Me.Columns("Allergy_name1")
        Me.m_Allergy_name2Column = Me.Columns("Allergy_name2")
        Me.m_Allergy_name3Column = Me.Columns("Allergy_name3")
        Me.m_Infection_remarksColumn = Me.Columns("Infection_remarks")
        Me.m_Medical_historyColumn = Me.Columns("Medical_history")
        Me.m_Other_clinic_time_1Column = Me.Columns("Other_clinic_time_1")
        Me.m_Other_clinic_content_1Column = Me.Columns("Other_clinic_content_1")
        Me.m_Other_clinic_time_2Column = Me.Columns("Other_clinic_time_2")
        Me.m_Other_clinic_content_2Column = Me.Columns("Other_clinic_content_2")
        Me.m_Staff_job_name1Column = Me.Columns("Staff_job_name1")
        Me.m_Staff_name1Column = Me.Columns("Staff_name1")
        Me.m_Staff_job_name2Column = Me.Columns("Staff_job_name2")
        Me.m_Staff_name2Column = Me.Columns("Staff_name2")
        Me.m_Reception_dateColumn = Me.Columns("Reception_date")
        Me.m_Patient_pconnect_idColumn = Me.Columns("Patient_pconnect_id")
        Me.m_Patient_pconnect_create_dateColumn = Me.Columns("Patient_pconnect_create_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds all 82 columns in ordinal order, each stored with no expression and mapped to an XML
    ''' element. AllowDBNull keeps its default, so every column of a new row starts as DBNull. This
    ''' must run only once per instance, because Columns.Add rejects a name that is already present.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Todo_idColumn = New DataColumn("Todo_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Todo_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_nameColumn)
        Me.m_Todo_dateColumn = New DataColumn("Todo_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Todo_dateColumn)
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Staff_nameColumn = New DataColumn("Staff_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_nameColumn)
        Me.m_ContentColumn = New DataColumn("Content", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ContentColumn)
        Me.m_Content_textColumn = New DataColumn("Content_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Content_textColumn)
        Me.m_Priority_kbnColumn = New DataColumn("Priority_kbn", GetType(Global.FENDAZA.Common.Enums.Priority), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Priority_kbnColumn)
        Me.m_Completion_flagColumn = New DataColumn("Completion_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Completion_flagColumn)
        Me.m_Patient_name_kanaColumn = New DataColumn("Patient_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_name_kanaColumn)
        Me.m_Marriage_flagColumn = New DataColumn("Marriage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Marriage_flagColumn)
        Me.m_Birth_nameColumn = New DataColumn("Birth_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birth_nameColumn)
        Me.m_Receipt_nameColumn = New DataColumn("Receipt_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Receipt_nameColumn)
        ' Sex_kbn is typed by the Sex enum.
        Me.m_Sex_kbnColumn = New DataColumn("Sex_kbn", GetType(Global.FENDAZA.Common.Enums.Sex), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_kbnColumn)
        Me.m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birth_dateColumn)
        ' Integer with no expression, so Age is stored and not derived from the Birth_date column
        ' added just before it.
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Home_phoneColumn = New DataColumn("Home_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Home_phoneColumn)
        ' Each contactable flag is a Boolean placed right after the value it goes with; no
        ' constraint links the pair.
        Me.m_Contactable_home_phone_flagColumn = New DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contactable_home_phone_flagColumn)
        Me.m_Mobile_phoneColumn = New DataColumn("Mobile_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mobile_phoneColumn)
        Me.m_Contactable_mobile_phone_flagColumn = New DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contactable_mobile_phone_flagColumn)
        Me.m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_FaxColumn)
        Me.m_Contactable_fax_flagColumn = New DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contactable_fax_flagColumn)
        ' Call_by_kbn is typed by the CallBy enum.
        Me.m_Call_by_kbnColumn = New DataColumn("Call_by_kbn", GetType(Global.FENDAZA.Common.Enums.CallBy), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Call_by_kbnColumn)
        Me.m_Call_by_memoColumn = New DataColumn("Call_by_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Call_by_memoColumn)
        Me.m_Mail_personalColumn = New DataColumn("Mail_personal", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_personalColumn)
        Me.m_Mail_personal_allowed_flagColumn = New DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_personal_allowed_flagColumn)
        Me.m_Mail_mobileColumn = New DataColumn("Mail_mobile", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_mobileColumn)
        Me.m_Mail_mobile_allowed_flagColumn = New DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_mobile_allowed_flagColumn)
        Me.m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_homeColumn)
        Me.m_Address_home1Column = New DataColumn("Address_home1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_home1Column)
        Me.m_Address_home2Column = New DataColumn("Address_home2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_home2Column)
        ' Dm_home_flag closes the home address group at ordinal 33; the other address group
        ' repeats the same shape at ordinals 34 to 38.
        Me.m_Dm_home_flagColumn = New DataColumn("Dm_home_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dm_home_flagColumn)
        Me.m_Other_nameColumn = New DataColumn("Other_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_nameColumn)
        Me.m_Zip_code_otherColumn = New DataColumn("Zip_code_other", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_otherColumn)
        Me.m_Address_other1Column = New DataColumn("Address_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_other1Column)
        Me.m_Address_other2Column = New DataColumn("Address_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address_other2Column)
        Me.m_Dm_other_flagColumn = New DataColumn("Dm_other_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dm_other_flagColumn)
        Me.m_First_visit_dateColumn = New DataColumn("First_visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_visit_dateColumn)
        Me.m_PrecautionsColumn = New DataColumn("Precautions", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PrecautionsColumn)
        Me.m_Occupation_nameColumn = New DataColumn("Occupation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Occupation_nameColumn)
        ' Death_flag and Death_date, at ordinals 42 and 43, are independent Boolean and Date
        ' columns.
        Me.m_Death_flagColumn = New DataColumn("Death_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Death_flagColumn)
        Me.m_Death_dateColumn = New DataColumn("Death_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Death_dateColumn)
        Me.m_Point_member_flagColumn = New DataColumn("Point_member_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_member_flagColumn)
        Me.m_Introduce_nameColumn = New DataColumn("Introduce_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_nameColumn)
        Me.m_Special_name1Column = New DataColumn("Special_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_name1Column)
        Me.m_Special_name2Column = New DataColumn("Special_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_name2Column)
        Me.m_Special_name3Column = New DataColumn("Special_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Special_name3Column)
        ' Height and Weight are Decimal columns, at ordinals 49 and 50.
        Me.m_HeightColumn = New DataColumn("Height", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HeightColumn)
        Me.m_WeightColumn = New DataColumn("Weight", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_WeightColumn)
        ' Both blood columns are enum-typed, BloodRhway at ordinal 51 and BloodAbway at 52.
        Me.m_Blood_rhway_kbnColumn = New DataColumn("Blood_rhway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodRhway), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Blood_rhway_kbnColumn)
        Me.m_Blood_abway_kbnColumn = New DataColumn("Blood_abway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodAbway), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Blood_abway_kbnColumn)
        Me.m_Smoking_flagColumn = New DataColumn("Smoking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Smoking_flagColumn)
        Me.m_Smoking_detailColumn = New DataColumn("Smoking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Smoking_detailColumn)
        Me.m_Drinking_flagColumn = New DataColumn("Drinking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drinking_flagColumn)
        Me.m_Drinking_detailColumn = New DataColumn("Drinking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drinking_detailColumn)
        ' Infection and allergy names are three String columns each, at ordinals 57 to 59 and 60
        ' to 62.
        Me.m_Infection_name1Column = New DataColumn("Infection_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_name1Column)
        Me.m_Infection_name2Column = New DataColumn("Infection_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_name2Column)
        Me.m_Infection_name3Column = New DataColumn("Infection_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_name3Column)
        Me.m_Allergy_name1Column = New DataColumn("Allergy_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_name1Column)
        Me.m_Allergy_name2Column = New DataColumn("Allergy_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_name2Column)
        Me.m_Allergy_name3Column = New DataColumn("Allergy_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_name3Column)
        Me.m_Infection_remarksColumn = New DataColumn("Infection_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Infection_remarksColumn)
        Me.m_Medical_historyColumn = New DataColumn("Medical_history", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_historyColumn)
        ' The other clinic time columns are String, so they hold text and compare as text, not as
        ' dates.
        Me.m_Other_clinic_time_1Column = New DataColumn("Other_clinic_time_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_clinic_time_1Column)
        Me.m_Other_clinic_content_1Column = New DataColumn("Other_clinic_content_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_clinic_content_1Column)
        Me.m_Other_clinic_time_2Column = New DataColumn("Other_clinic_time_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_clinic_time_2Column)
        Me.m_Other_clinic_content_2Column = New DataColumn("Other_clinic_content_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Other_clinic_content_2Column)
        ' Staff job names and staff names alternate, job name first, at ordinals 69 to 72.
        Me.m_Staff_job_name1Column = New DataColumn("Staff_job_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_job_name1Column)
        Me.m_Staff_name1Column = New DataColumn("Staff_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_name1Column)
        Me.m_Staff_job_name2Column = New DataColumn("Staff_job_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_job_name2Column)
        Me.m_Staff_name2Column = New DataColumn("Staff_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_name2Column)
        ' Reception_date is a Date column, at ordinal 73.
        Me.m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reception_dateColumn)
        Me.m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_pconnect_idColumn)
        Me.m_Patient_pconnect_create_dateColumn = New DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_pconnect_create_dateColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow gets its row from NewRowFromBuilder, so the cast holds; the row stays detached, with
    ''' DBNull in all 82 columns, until AddTodo_search_viewRow adds it.
    ''' </summary>
    Public Function NewTodo_search_viewRow() As Todo_search_viewRow
        Return CType(Me.NewRow, Todo_search_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Todo_search_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Todo_search_viewRow)
    End Function
End Class
End Namespace
