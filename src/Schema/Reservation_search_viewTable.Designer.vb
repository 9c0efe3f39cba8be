Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reservation_search_viewTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Private m_Reservation_idColumn As DataColumn

    Private m_Patient_idColumn As DataColumn

    Private m_Medical_noColumn As DataColumn

    Private m_Patient_nameColumn As DataColumn

    Private m_Reservation_dateColumn As DataColumn

    Private m_Advertise_idColumn As DataColumn

    Private m_Advertise_nameColumn As DataColumn

    Private m_Cancel_reasonColumn As DataColumn

    Private m_RemarksColumn As DataColumn

    Private m_Patient_name_kanaColumn As DataColumn

    Private m_Marriage_flagColumn As DataColumn

    Private m_Birth_nameColumn As DataColumn

    Private m_Receipt_nameColumn As DataColumn

    Private m_Sex_kbnColumn As DataColumn

    Private m_Birth_dateColumn As DataColumn

    Private m_AgeColumn As DataColumn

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

    Private m_HeightColumn As DataColumn

    Private m_WeightColumn As DataColumn

    Private m_Blood_rhway_kbnColumn As DataColumn

    Private m_Blood_abway_kbnColumn As DataColumn

    Private m_Smoking_flagColumn As DataColumn

    Private m_Smoking_detailColumn As DataColumn

    Private m_Drinking_flagColumn As DataColumn

    Private m_Drinking_detailColumn As DataColumn

    Private m_Infection_name1Column As DataColumn

    Private m_Infection_name2Column As DataColumn

    Private m_Infection_name3Column As DataColumn

    Private m_Allergy_name1Column As DataColumn

    Private m_Allergy_name2Column As DataColumn

    Private m_Allergy_name3Column As DataColumn

    Private m_Infection_remarksColumn As DataColumn

    Private m_Medical_historyColumn As DataColumn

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
        MyBase.New("Reservation_search_viewTable")
        InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If Not (table.CaseSensitive = table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If Not (table.Locale.ToString = table.DataSet.Locale.ToString) Then
            Me.Locale = table.Locale
        End If
        If Not (table.Namespace = table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub


    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Reservation_search_viewRow
        Get
            Return CType(Me.Rows(index), Reservation_search_viewRow)
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return m_Reservation_idColumn
        End Get
    End Property


    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property


    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property


    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return m_Patient_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return m_Reservation_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return m_Advertise_idColumn
        End Get
    End Property


    Friend ReadOnly Property Advertise_nameColumn() As DataColumn
        Get
            Return m_Advertise_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Cancel_reasonColumn() As DataColumn
        Get
            Return m_Cancel_reasonColumn
        End Get
    End Property


    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return m_RemarksColumn
        End Get
    End Property


    Friend ReadOnly Property Patient_name_kanaColumn() As DataColumn
        Get
            Return m_Patient_name_kanaColumn
        End Get
    End Property


    Friend ReadOnly Property Marriage_flagColumn() As DataColumn
        Get
            Return m_Marriage_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Birth_nameColumn() As DataColumn
        Get
            Return m_Birth_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Receipt_nameColumn() As DataColumn
        Get
            Return m_Receipt_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Sex_kbnColumn() As DataColumn
        Get
            Return m_Sex_kbnColumn
        End Get
    End Property


    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return m_Birth_dateColumn
        End Get
    End Property


    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return m_AgeColumn
        End Get
    End Property


    Friend ReadOnly Property Home_phoneColumn() As DataColumn
        Get
            Return m_Home_phoneColumn
        End Get
    End Property


    Friend ReadOnly Property Contactable_home_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_home_phone_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Mobile_phoneColumn() As DataColumn
        Get
            Return m_Mobile_phoneColumn
        End Get
    End Property


    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_mobile_phone_flagColumn
        End Get
    End Property


    Friend ReadOnly Property FaxColumn() As DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property


    Friend ReadOnly Property Contactable_fax_flagColumn() As DataColumn
        Get
            Return m_Contactable_fax_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Call_by_kbnColumn() As DataColumn
        Get
            Return m_Call_by_kbnColumn
        End Get
    End Property


    Friend ReadOnly Property Call_by_memoColumn() As DataColumn
        Get
            Return m_Call_by_memoColumn
        End Get
    End Property


    Friend ReadOnly Property Mail_personalColumn() As DataColumn
        Get
            Return m_Mail_personalColumn
        End Get
    End Property


    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_personal_allowed_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Mail_mobileColumn() As DataColumn
        Get
            Return m_Mail_mobileColumn
        End Get
    End Property


    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_mobile_allowed_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return m_Zip_code_homeColumn
        End Get
    End Property


    Friend ReadOnly Property Address_home1Column() As DataColumn
        Get
            Return m_Address_home1Column
        End Get
    End Property


    Friend ReadOnly Property Address_home2Column() As DataColumn
        Get
            Return m_Address_home2Column
        End Get
    End Property


    Friend ReadOnly Property Dm_home_flagColumn() As DataColumn
        Get
            Return m_Dm_home_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Other_nameColumn() As DataColumn
        Get
            Return m_Other_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Zip_code_otherColumn() As DataColumn
        Get
            Return m_Zip_code_otherColumn
        End Get
    End Property


    Friend ReadOnly Property Address_other1Column() As DataColumn
        Get
            Return m_Address_other1Column
        End Get
    End Property


    Friend ReadOnly Property Address_other2Column() As DataColumn
        Get
            Return m_Address_other2Column
        End Get
    End Property


    Friend ReadOnly Property Dm_other_flagColumn() As DataColumn
        Get
            Return m_Dm_other_flagColumn
        End Get
    End Property


    Friend ReadOnly Property First_visit_dateColumn() As DataColumn
        Get
            Return m_First_visit_dateColumn
        End Get
    End Property


    Friend ReadOnly Property PrecautionsColumn() As DataColumn
        Get
            Return m_PrecautionsColumn
        End Get
    End Property


    Friend ReadOnly Property Occupation_nameColumn() As DataColumn
        Get
            Return m_Occupation_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Death_flagColumn() As DataColumn
        Get
            Return m_Death_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Death_dateColumn() As DataColumn
        Get
            Return m_Death_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Point_member_flagColumn() As DataColumn
        Get
            Return m_Point_member_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Introduce_nameColumn() As DataColumn
        Get
            Return m_Introduce_nameColumn
        End Get
    End Property


    Friend ReadOnly Property Special_name1Column() As DataColumn
        Get
            Return m_Special_name1Column
        End Get
    End Property


    Friend ReadOnly Property Special_name2Column() As DataColumn
        Get
            Return m_Special_name2Column
        End Get
    End Property


    Friend ReadOnly Property Special_name3Column() As DataColumn
        Get
            Return m_Special_name3Column
        End Get
    End Property


    Friend ReadOnly Property HeightColumn() As DataColumn
        Get
            Return m_HeightColumn
        End Get
    End Property


    Friend ReadOnly Property WeightColumn() As DataColumn
        Get
            Return m_WeightColumn
        End Get
    End Property


    Friend ReadOnly Property Blood_rhway_kbnColumn() As DataColumn
        Get
            Return m_Blood_rhway_kbnColumn
        End Get
    End Property


    Friend ReadOnly Property Blood_abway_kbnColumn() As DataColumn
        Get
            Return m_Blood_abway_kbnColumn
        End Get
    End Property


    Friend ReadOnly Property Smoking_flagColumn() As DataColumn
        Get
            Return m_Smoking_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Smoking_detailColumn() As DataColumn
        Get
            Return m_Smoking_detailColumn
        End Get
    End Property


    Friend ReadOnly Property Drinking_flagColumn() As DataColumn
        Get
            Return m_Drinking_flagColumn
        End Get
    End Property


    Friend ReadOnly Property Drinking_detailColumn() As DataColumn
        Get
            Return m_Drinking_detailColumn
        End Get
    End Property


    Friend ReadOnly Property Infection_name1Column() As DataColumn
        Get
            Return m_Infection_name1Column
        End Get
    End Property


    Friend ReadOnly Property Infection_name2Column() As DataColumn
        Get
            Return m_Infection_name2Column
        End Get
    End Property


    Friend ReadOnly Property Infection_name3Column() As DataColumn
        Get
            Return m_Infection_name3Column
        End Get
    End Property


    Friend ReadOnly Property Allergy_name1Column() As DataColumn
        Get
            Return m_Allergy_name1Column
        End Get
    End Property


    Friend ReadOnly Property Allergy_name2Column() As DataColumn
        Get
            Return m_Allergy_name2Column
        End Get
    End Property


    Friend ReadOnly Property Allergy_name3Column() As DataColumn
        Get
            Return m_Allergy_name3Column
        End Get
    End Property


    Friend ReadOnly Property Infection_remarksColumn() As DataColumn
        Get
            Return m_Infection_remarksColumn
        End Get
    End Property


    Friend ReadOnly Property Medical_historyColumn() As DataColumn
        Get
            Return m_Medical_historyColumn
        End Get
    End Property


    Friend ReadOnly Property Other_clinic_time_1Column() As DataColumn
        Get
            Return m_Other_clinic_time_1Column
        End Get
    End Property


    Friend ReadOnly Property Other_clinic_content_1Column() As DataColumn
        Get
            Return m_Other_clinic_content_1Column
        End Get
    End Property


    Friend ReadOnly Property Other_clinic_time_2Column() As DataColumn
        Get
            Return m_Other_clinic_time_2Column
        End Get
    End Property


    Friend ReadOnly Property Other_clinic_content_2Column() As DataColumn
        Get
            Return m_Other_clinic_content_2Column
        End Get
    End Property


    Friend ReadOnly Property Staff_job_name1Column() As DataColumn
        Get
            Return m_Staff_job_name1Column
        End Get
    End Property


    Friend ReadOnly Property Staff_name1Column() As DataColumn
        Get
            Return m_Staff_name1Column
        End Get
    End Property


    Friend ReadOnly Property Staff_job_name2Column() As DataColumn
        Get
            Return m_Staff_job_name2Column
        End Get
    End Property


    Friend ReadOnly Property Staff_name2Column() As DataColumn
        Get
            Return m_Staff_name2Column
        End Get
    End Property


    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return m_Reception_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
        Get
            Return m_Patient_pconnect_idColumn
        End Get
    End Property


    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As DataColumn
        Get
            Return m_Patient_pconnect_create_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property


    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property


    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property


    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property


    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property


    Public Sub AddReservation_search_viewRow(ByVal row As Reservation_search_viewRow)
        Me.Rows.Add(row)
    End Sub


    Public Function FindByPrimaryKey(ByVal reservation_id As Integer) As Reservation_search_viewRow
        Return CType(Me.Rows.Find(New Object() {reservation_id}), Reservation_search_viewRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
        Dim cln As Reservation_search_viewTable = CType(MyBase.Clone, Reservation_search_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Reservation_search_viewTable
    End Function


    Friend Sub InitVars()
        m_Reservation_idColumn = Me.Columns("Reservation_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Medical_noColumn = Me.Columns("Medical_no")
        m_Patient_nameColumn = Me.Columns("Patient_name")
        m_Reservation_dateColumn = Me.Columns("Reservation_date")
        m_Advertise_idColumn = Me.Columns("Advertise_id")
        m_Advertise_nameColumn = Me.Columns("Advertise_name")
        m_Cancel_reasonColumn = Me.Columns("Cancel_reason")
        m_RemarksColumn = Me.Columns("Remarks")
        m_Patient_name_kanaColumn = Me.Columns("Patient_name_kana")
        m_Marriage_flagColumn = Me.Columns("Marriage_flag")
        m_Birth_nameColumn = Me.Columns("Birth_name")
        m_Receipt_nameColumn = Me.Columns("Receipt_name")
        m_Sex_kbnColumn = Me.Columns("Sex_kbn")
        m_Birth_dateColumn = Me.Columns("Birth_date")
        m_AgeColumn = Me.Columns("Age")
        m_Home_phoneColumn = Me.Columns("Home_phone")
        m_Contactable_home_phone_flagColumn = Me.Columns("Contactable_home_phone_flag")
        m_Mobile_phoneColumn = Me.Columns("Mobile_phone")
        m_Contactable_mobile_phone_flagColumn = Me.Columns("Contactable_mobile_phone_flag")
        m_FaxColumn = Me.Columns("Fax")
        m_Contactable_fax_flagColumn = Me.Columns("Contactable_fax_flag")
        m_Call_by_kbnColumn = Me.Columns("Call_by_kbn")
        m_Call_by_memoColumn = Me.Columns("Call_by_memo")
        m_Mail_personalColumn = Me.Columns("Mail_personal")
        m_Mail_personal_allowed_flagColumn = Me.Columns("Mail_personal_allowed_flag")
        m_Mail_mobileColumn = Me.Columns("Mail_mobile")
        m_Mail_mobile_allowed_flagColumn = Me.Columns("Mail_mobile_allowed_flag")
        m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        m_Address_home1Column = Me.Columns("Address_home1")
        m_Address_home2Column = Me.Columns("Address_home2")
        m_Dm_home_flagColumn = Me.Columns("Dm_home_flag")
        m_Other_nameColumn = Me.Columns("Other_name")
        m_Zip_code_otherColumn = Me.Columns("Zip_code_other")
        m_Address_other1Column = Me.Columns("Address_other1")
        m_Address_other2Column = Me.Columns("Address_other2")
        m_Dm_other_flagColumn = Me.Columns("Dm_other_flag")
        m_First_visit_dateColumn = Me.Columns("First_visit_date")
        m_PrecautionsColumn = Me.Columns("Precautions")
        m_Occupation_nameColumn = Me.Columns("Occupation_name")
        m_Death_flagColumn = Me.Columns("Death_flag")
        m_Death_dateColumn = Me.Columns("Death_date")
        m_Point_member_flagColumn = Me.Columns("Point_member_flag")
        m_Introduce_nameColumn = Me.Columns("Introduce_name")
        m_Special_name1Column = Me.Columns("Special_name1")
        m_Special_name2Column = Me.Columns("Special_name2")
        m_Special_name3Column = Me.Columns("Special_name3")
        m_HeightColumn = Me.Columns("Height")
        m_WeightColumn = Me.Columns("Weight")
        m_Blood_rhway_kbnColumn = Me.Columns("Blood_rhway_kbn")
        m_Blood_abway_kbnColumn = Me.Columns("Blood_abway_kbn")
        m_Smoking_flagColumn = Me.Columns("Smoking_flag")
        m_Smoking_detailColumn = Me.Columns("Smoking_detail")
        m_Drinking_flagColumn = Me.Columns("Drinking_flag")
        m_Drinking_detailColumn = Me.Columns("Drinking_detail")
        m_Infection_name1Column = Me.Columns("Infection_name1")
        m_Infection_name2Column = Me.Columns("Infection_name2")
        m_Infection_name3Column = Me.Columns("Infection_name3")
        m_Allergy_name1Column = Me.Columns("Allergy_name1")
        m_Allergy_name2Column = Me.Columns("Allergy_name2")
        m_Allergy_name3Column = Me.Columns("Allergy_name3")
        m_Infection_remarksColumn = Me.Columns("Infection_remarks")
        m_Medical_historyColumn = Me.Columns("Medical_history")
        m_Other_clinic_time_1Column = Me.Columns("Other_clinic_time_1")
        m_Other_clinic_content_1Column = Me.Columns("Other_clinic_content_1")
        m_Other_clinic_time_2Column = Me.Columns("Other_clinic_time_2")
        m_Other_clinic_content_2Column = Me.Columns("Other_clinic_content_2")
        m_Staff_job_name1Column = Me.Columns("Staff_job_name1")
        m_Staff_name1Column = Me.Columns("Staff_name1")
        m_Staff_job_name2Column = Me.Columns("Staff_job_name2")
        m_Staff_name2Column = Me.Columns("Staff_name2")
        m_Reception_dateColumn = Me.Columns("Reception_date")
        m_Patient_pconnect_idColumn = Me.Columns("Patient_pconnect_id")
        m_Patient_pconnect_create_dateColumn = Me.Columns("Patient_pconnect_create_date")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Reservation_idColumn)
        m_Reservation_idColumn.AllowDBNull = False
        m_Reservation_idColumn.Caption = "Reservation_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"
        m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_noColumn)
        m_Medical_noColumn.AllowDBNull = True
        m_Medical_noColumn.Caption = "Medical_no"
        m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_nameColumn)
        m_Patient_nameColumn.AllowDBNull = True
        m_Patient_nameColumn.Caption = "Patient_name"
        m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Reservation_dateColumn)
        m_Reservation_dateColumn.AllowDBNull = True
        m_Reservation_dateColumn.Caption = "Reservation_date"
        m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Advertise_idColumn)
        m_Advertise_idColumn.AllowDBNull = True
        m_Advertise_idColumn.Caption = "Advertise_id"
        m_Advertise_nameColumn = New DataColumn("Advertise_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Advertise_nameColumn)
        m_Advertise_nameColumn.AllowDBNull = True
        m_Advertise_nameColumn.Caption = "Advertise_name"
        m_Cancel_reasonColumn = New DataColumn("Cancel_reason", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Cancel_reasonColumn)
        m_Cancel_reasonColumn.AllowDBNull = True
        m_Cancel_reasonColumn.Caption = "Cancel_reason"
        m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_RemarksColumn)
        m_RemarksColumn.AllowDBNull = True
        m_RemarksColumn.Caption = "Remarks"
        m_Patient_name_kanaColumn = New DataColumn("Patient_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_name_kanaColumn)
        m_Patient_name_kanaColumn.AllowDBNull = True
        m_Patient_name_kanaColumn.Caption = "Patient_name_kana"
        m_Marriage_flagColumn = New DataColumn("Marriage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Marriage_flagColumn)
        m_Marriage_flagColumn.AllowDBNull = True
        m_Marriage_flagColumn.Caption = "Marriage_flag"
        m_Birth_nameColumn = New DataColumn("Birth_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Birth_nameColumn)
        m_Birth_nameColumn.AllowDBNull = True
        m_Birth_nameColumn.Caption = "Birth_name"
        m_Receipt_nameColumn = New DataColumn("Receipt_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Receipt_nameColumn)
        m_Receipt_nameColumn.AllowDBNull = True
        m_Receipt_nameColumn.Caption = "Receipt_name"
        m_Sex_kbnColumn = New DataColumn("Sex_kbn", GetType(FENDAZA.Common.Enums.Sex), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Sex_kbnColumn)
        m_Sex_kbnColumn.AllowDBNull = True
        m_Sex_kbnColumn.Caption = "Sex_kbn"
        m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Birth_dateColumn)
        m_Birth_dateColumn.AllowDBNull = True
        m_Birth_dateColumn.Caption = "Birth_date"
        m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_AgeColumn)
        m_AgeColumn.AllowDBNull = True
        m_AgeColumn.Caption = "Age"
        m_Home_phoneColumn = New DataColumn("Home_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Home_phoneColumn)
        m_Home_phoneColumn.AllowDBNull = True
        m_Home_phoneColumn.Caption = "Home_phone"
        m_Contactable_home_phone_flagColumn = New DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_home_phone_flagColumn)
        m_Contactable_home_phone_flagColumn.AllowDBNull = True
        m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        m_Mobile_phoneColumn = New DataColumn("Mobile_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mobile_phoneColumn)
        m_Mobile_phoneColumn.AllowDBNull = True
        m_Mobile_phoneColumn.Caption = "Mobile_phone"
        m_Contactable_mobile_phone_flagColumn = New DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_mobile_phone_flagColumn)
        m_Contactable_mobile_phone_flagColumn.AllowDBNull = True
        m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = True
        m_FaxColumn.Caption = "Fax"
        m_Contactable_fax_flagColumn = New DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_fax_flagColumn)
        m_Contactable_fax_flagColumn.AllowDBNull = True
        m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        m_Call_by_kbnColumn = New DataColumn("Call_by_kbn", GetType(FENDAZA.Common.Enums.CallBy), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Call_by_kbnColumn)
        m_Call_by_kbnColumn.AllowDBNull = True
        m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        m_Call_by_memoColumn = New DataColumn("Call_by_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Call_by_memoColumn)
        m_Call_by_memoColumn.AllowDBNull = True
        m_Call_by_memoColumn.Caption = "Call_by_memo"
        m_Mail_personalColumn = New DataColumn("Mail_personal", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_personalColumn)
        m_Mail_personalColumn.AllowDBNull = True
        m_Mail_personalColumn.Caption = "Mail_personal"
        m_Mail_personal_allowed_flagColumn = New DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_personal_allowed_flagColumn)
        m_Mail_personal_allowed_flagColumn.AllowDBNull = True
        m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        m_Mail_mobileColumn = New DataColumn("Mail_mobile", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_mobileColumn)
        m_Mail_mobileColumn.AllowDBNull = True
        m_Mail_mobileColumn.Caption = "Mail_mobile"
        m_Mail_mobile_allowed_flagColumn = New DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_mobile_allowed_flagColumn)
        m_Mail_mobile_allowed_flagColumn.AllowDBNull = True
        m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Zip_code_homeColumn)
        m_Zip_code_homeColumn.AllowDBNull = True
        m_Zip_code_homeColumn.Caption = "Zip_code_home"
        m_Address_home1Column = New DataColumn("Address_home1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_home1Column)
        m_Address_home1Column.AllowDBNull = True
        m_Address_home1Column.Caption = "Address_home1"
        m_Address_home2Column = New DataColumn("Address_home2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_home2Column)
        m_Address_home2Column.AllowDBNull = True
        m_Address_home2Column.Caption = "Address_home2"
        m_Dm_home_flagColumn = New DataColumn("Dm_home_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Dm_home_flagColumn)
        m_Dm_home_flagColumn.AllowDBNull = True
        m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        m_Other_nameColumn = New DataColumn("Other_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_nameColumn)
        m_Other_nameColumn.AllowDBNull = True
        m_Other_nameColumn.Caption = "Other_name"
        m_Zip_code_otherColumn = New DataColumn("Zip_code_other", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Zip_code_otherColumn)
        m_Zip_code_otherColumn.AllowDBNull = True
        m_Zip_code_otherColumn.Caption = "Zip_code_other"
        m_Address_other1Column = New DataColumn("Address_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_other1Column)
        m_Address_other1Column.AllowDBNull = True
        m_Address_other1Column.Caption = "Address_other1"
        m_Address_other2Column = New DataColumn("Address_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_other2Column)
        m_Address_other2Column.AllowDBNull = True
        m_Address_other2Column.Caption = "Address_other2"
        m_Dm_other_flagColumn = New DataColumn("Dm_other_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Dm_other_flagColumn)
        m_Dm_other_flagColumn.AllowDBNull = True
        m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        m_First_visit_dateColumn = New DataColumn("First_visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_First_visit_dateColumn)
        m_First_visit_dateColumn.AllowDBNull = True
        m_First_visit_dateColumn.Caption = "First_visit_date"
        m_PrecautionsColumn = New DataColumn("Precautions", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_PrecautionsColumn)
        m_PrecautionsColumn.AllowDBNull = True
        m_PrecautionsColumn.Caption = "Precautions"
        m_Occupation_nameColumn = New DataColumn("Occupation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Occupation_nameColumn)
        m_Occupation_nameColumn.AllowDBNull = True
        m_Occupation_nameColumn.Caption = "Occupation_name"
        m_Death_flagColumn = New DataColumn("Death_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Death_flagColumn)
        m_Death_flagColumn.AllowDBNull = True
        m_Death_flagColumn.Caption = "Death_flag"
        m_Death_dateColumn = New DataColumn("Death_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Death_dateColumn)
        m_Death_dateColumn.AllowDBNull = True
        m_Death_dateColumn.Caption = "Death_date"
        m_Point_member_flagColumn = New DataColumn("Point_member_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Point_member_flagColumn)
        m_Point_member_flagColumn.AllowDBNull = True
        m_Point_member_flagColumn.Caption = "Point_member_flag"
        m_Introduce_nameColumn = New DataColumn("Introduce_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Introduce_nameColumn)
        m_Introduce_nameColumn.AllowDBNull = True
        m_Introduce_nameColumn.Caption = "Introduce_name"
        m_Special_name1Column = New DataColumn("Special_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name1Column)
        m_Special_name1Column.AllowDBNull = True
        m_Special_name1Column.Caption = "Special_name1"
        m_Special_name2Column = New DataColumn("Special_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name2Column)
        m_Special_name2Column.AllowDBNull = True
        m_Special_name2Column.Caption = "Special_name2"
        m_Special_name3Column = New DataColumn("Special_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name3Column)
        m_Special_name3Column.AllowDBNull = True
        m_Special_name3Column.Caption = "Special_name3"
        m_HeightColumn = New DataColumn("Height", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_HeightColumn)
        m_HeightColumn.AllowDBNull = True
        m_HeightColumn.Caption = "Height"
        m_WeightColumn = New DataColumn("Weight", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_WeightColumn)
        m_WeightColumn.AllowDBNull = True
        m_WeightColumn.Caption = "Weight"
        m_Blood_rhway_kbnColumn = New DataColumn("Blood_rhway_kbn", GetType(FENDAZA.Common.Enums.BloodRhway), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Blood_rhway_kbnColumn)
        m_Blood_rhway_kbnColumn.AllowDBNull = True
        m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        m_Blood_abway_kbnColumn = New DataColumn("Blood_abway_kbn", GetType(FENDAZA.Common.Enums.BloodAbway), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Blood_abway_kbnColumn)
        m_Blood_abway_kbnColumn.AllowDBNull = True
        m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        m_Smoking_flagColumn = New DataColumn("Smoking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Smoking_flagColumn)
        m_Smoking_flagColumn.AllowDBNull = True
        m_Smoking_flagColumn.Caption = "Smoking_flag"
        m_Smoking_detailColumn = New DataColumn("Smoking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Smoking_detailColumn)
        m_Smoking_detailColumn.AllowDBNull = True
        m_Smoking_detailColumn.Caption = "Smoking_detail"
        m_Drinking_flagColumn = New DataColumn("Drinking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Drinking_flagColumn)
        m_Drinking_flagColumn.AllowDBNull = True
        m_Drinking_flagColumn.Caption = "Drinking_flag"
        m_Drinking_detailColumn = New DataColumn("Drinking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Drinking_detailColumn)
        m_Drinking_detailColumn.AllowDBNull = True
        m_Drinking_detailColumn.Caption = "Drinking_detail"
        m_Infection_name1Column = New DataColumn("Infection_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name1Column)
        m_Infection_name1Column.AllowDBNull = True
        m_Infection_name1Column.Caption = "Infection_name1"
        m_Infection_name2Column = New DataColumn("Infection_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name2Column)
        m_Infection_name2Column.AllowDBNull = True
        m_Infection_name2Column.Caption = "Infection_name2"
        m_Infection_name3Column = New DataColumn("Infection_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name3Column)
        m_Infection_name3Column.AllowDBNull = True
        m_Infection_name3Column.Caption = "Infection_name3"
        m_Allergy_name1Column = New DataColumn("Allergy_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name1Column)
        m_Allergy_name1Column.AllowDBNull = True
        m_Allergy_name1Column.Caption = "Allergy_name1"
        m_Allergy_name2Column = New DataColumn("Allergy_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name2Column)
        m_Allergy_name2Column.AllowDBNull = True
        m_Allergy_name2Column.Caption = "Allergy_name2"
        m_Allergy_name3Column = New DataColumn("Allergy_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name3Column)
        m_Allergy_name3Column.AllowDBNull = True
        m_Allergy_name3Column.Caption = "Allergy_name3"
        m_Infection_remarksColumn = New DataColumn("Infection_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_remarksColumn)
        m_Infection_remarksColumn.AllowDBNull = True
        m_Infection_remarksColumn.Caption = "Infection_remarks"
        m_Medical_historyColumn = New DataColumn("Medical_history", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_historyColumn)
        m_Medical_historyColumn.AllowDBNull = True
        m_Medical_historyColumn.Caption = "Medical_history"
        m_Other_clinic_time_1Column = New DataColumn("Other_clinic_time_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_time_1Column)
        m_Other_clinic_time_1Column.AllowDBNull = True
        m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        m_Other_clinic_content_1Column = New DataColumn("Other_clinic_content_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_content_1Column)
        m_Other_clinic_content_1Column.AllowDBNull = True
        m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        m_Other_clinic_time_2Column = New DataColumn("Other_clinic_time_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_time_2Column)
        m_Other_clinic_time_2Column.AllowDBNull = True
        m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        m_Other_clinic_content_2Column = New DataColumn("Other_clinic_content_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_content_2Column)
        m_Other_clinic_content_2Column.AllowDBNull = True
        m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        m_Staff_job_name1Column = New DataColumn("Staff_job_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_job_name1Column)
        m_Staff_job_name1Column.AllowDBNull = True
        m_Staff_job_name1Column.Caption = "Staff_job_name1"
        m_Staff_name1Column = New DataColumn("Staff_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_name1Column)
        m_Staff_name1Column.AllowDBNull = True
        m_Staff_name1Column.Caption = "Staff_name1"
        m_Staff_job_name2Column = New DataColumn("Staff_job_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_job_name2Column)
        m_Staff_job_name2Column.AllowDBNull = True
        m_Staff_job_name2Column.Caption = "Staff_job_name2"
        m_Staff_name2Column = New DataColumn("Staff_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_name2Column)
        m_Staff_name2Column.AllowDBNull = True
        m_Staff_name2Column.Caption = "Staff_name2"
        m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Reception_dateColumn)
        m_Reception_dateColumn.AllowDBNull = False
        m_Reception_dateColumn.Caption = "Reception_date"
        m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_pconnect_idColumn)
        m_Patient_pconnect_idColumn.AllowDBNull = True
        m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
        m_Patient_pconnect_create_dateColumn = New DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_pconnect_create_dateColumn)
        m_Patient_pconnect_create_dateColumn.AllowDBNull = True
        m_Patient_pconnect_create_dateColumn.Caption = "Patient_pconnect_create_date"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewReservation_search_viewRow() As Reservation_search_viewRow
        Return CType(Me.NewRow, Reservation_search_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Reservation_search_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Reservation_search_viewRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveReservation_search_viewRow(ByVal row As Reservation_search_viewRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddReservation_search_viewRow() As Reservation_search_viewRow
        Dim rowReservation_search_viewRow As Reservation_search_viewRow = CType(Me.NewRow, Reservation_search_viewRow)
        rowReservation_search_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowReservation_search_viewRow)
        Return rowReservation_search_viewRow
    End Function

End Class

End Namespace
