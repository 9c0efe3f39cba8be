Namespace Schema
    <DebuggerStepThrough>
    Public Class Patient_search_viewRow
        Inherits Global.System.Data.DataRow
        
        Private tablePatient_search_view As Patient_search_viewTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePatient_search_view = CType(Me.Table,Patient_search_viewTable)
        End Sub
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Patient_idColumn) = value
            End Set
        End Property
        
        Public Property Medical_no() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Medical_noColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Medical_noColumn) = value
            End Set
        End Property
        
        Public Property First_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.First_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.First_nameColumn) = value
            End Set
        End Property
        
        Public Property Last_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Last_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Last_nameColumn) = value
            End Set
        End Property
        
        Public Property Patient_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Patient_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Patient_nameColumn) = value
            End Set
        End Property
        
        Public Property First_name_kana() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.First_name_kanaColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.First_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Last_name_kana() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Last_name_kanaColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Last_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Patient_name_kana() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Patient_name_kanaColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Patient_name_kanaColumn) = value
            End Set
        End Property
        
        Public Property Marriage_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Marriage_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Marriage_flagColumn) = value
            End Set
        End Property
        
        Public Property Birth_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Birth_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Birth_nameColumn) = value
            End Set
        End Property
        
        Public Property Receipt_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Receipt_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Receipt_nameColumn) = value
            End Set
        End Property
        
        Public Property Sex_kbn() As Global.FENDAZA.Common.Enums.Sex
            Get
                Return CType(Me(Me.tablePatient_search_view.Sex_kbnColumn),Global.FENDAZA.Common.Enums.Sex)
            End Get
            Set
                Me(Me.tablePatient_search_view.Sex_kbnColumn) = value
            End Set
        End Property
        
        Public Property Birth_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Birth_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Birth_dateColumn) = value
            End Set
        End Property
        
        Public Property Age() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.AgeColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.AgeColumn) = value
            End Set
        End Property
        
        Public Property Home_phone() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Home_phoneColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Home_phoneColumn) = value
            End Set
        End Property
        
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Contactable_home_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Contactable_home_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Mobile_phone() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Mobile_phoneColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Mobile_phoneColumn) = value
            End Set
        End Property
        
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Contactable_mobile_phone_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property
        
        Public Property Regular_mail_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Regular_mail_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Regular_mail_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.FaxColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.FaxColumn) = value
            End Set
        End Property
        
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Contactable_fax_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Contactable_fax_flagColumn) = value
            End Set
        End Property
        
        Public Property Call_by_kbn() As Global.FENDAZA.Common.Enums.CallBy
            Get
                Return CType(Me(Me.tablePatient_search_view.Call_by_kbnColumn),Global.FENDAZA.Common.Enums.CallBy)
            End Get
            Set
                Me(Me.tablePatient_search_view.Call_by_kbnColumn) = value
            End Set
        End Property
        
        Public Property Call_by_memo() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Call_by_memoColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Call_by_memoColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Mail_personalColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Mail_personalColumn) = value
            End Set
        End Property
        
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Mail_personal_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Mail_mobileColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Mail_mobileColumn) = value
            End Set
        End Property
        
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Mail_mobile_allowed_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_home() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Zip_code_homeColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Zip_code_homeColumn) = value
            End Set
        End Property
        
        Public Property Address_home1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Address_home1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Address_home1Column) = value
            End Set
        End Property
        
        Public Property Address_home2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Address_home2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Address_home2Column) = value
            End Set
        End Property
        
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Dm_home_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Dm_home_flagColumn) = value
            End Set
        End Property
        
        Public Property Other_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Other_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Other_nameColumn) = value
            End Set
        End Property
        
        Public Property Zip_code_other() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Zip_code_otherColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Zip_code_otherColumn) = value
            End Set
        End Property
        
        Public Property Address_other1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Address_other1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Address_other1Column) = value
            End Set
        End Property
        
        Public Property Address_other2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Address_other2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Address_other2Column) = value
            End Set
        End Property
        
        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Dm_other_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Dm_other_flagColumn) = value
            End Set
        End Property
        
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.First_visit_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.First_visit_dateColumn) = value
            End Set
        End Property
        
        Public Property Precautions() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.PrecautionsColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.PrecautionsColumn) = value
            End Set
        End Property
        
        Public Property Occupation_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Occupation_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Occupation_idColumn) = value
            End Set
        End Property
        
        Public Property Occupation_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Occupation_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Occupation_nameColumn) = value
            End Set
        End Property
        
        Public Property Death_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Death_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Death_flagColumn) = value
            End Set
        End Property
        
        Public Property Death_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Death_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Death_dateColumn) = value
            End Set
        End Property
        
        Public Property Point_member_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Point_member_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Point_member_flagColumn) = value
            End Set
        End Property
        
        Public Property Introduce_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Introduce_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Introduce_idColumn) = value
            End Set
        End Property
        
        Public Property Introduce_name() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Introduce_nameColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Introduce_nameColumn) = value
            End Set
        End Property
        
        Public Property Special_id1() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_id1Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_id1Column) = value
            End Set
        End Property
        
        Public Property Special_name1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_name1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_name1Column) = value
            End Set
        End Property
        
        Public Property Special_id2() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_id2Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_id2Column) = value
            End Set
        End Property
        
        Public Property Special_name2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_name2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_name2Column) = value
            End Set
        End Property
        
        Public Property Special_id3() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_id3Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_id3Column) = value
            End Set
        End Property
        
        Public Property Special_name3() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Special_name3Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Special_name3Column) = value
            End Set
        End Property
        
        Public Property Height() As Decimal
            Get
                Return CType(Me(Me.tablePatient_search_view.HeightColumn),Decimal)
            End Get
            Set
                Me(Me.tablePatient_search_view.HeightColumn) = value
            End Set
        End Property
        
        Public Property Weight() As Decimal
            Get
                Return CType(Me(Me.tablePatient_search_view.WeightColumn),Decimal)
            End Get
            Set
                Me(Me.tablePatient_search_view.WeightColumn) = value
            End Set
        End Property
        
        Public Property Blood_rhway_kbn() As Global.FENDAZA.Common.Enums.BloodRhway
            Get
                Return CType(Me(Me.tablePatient_search_view.Blood_rhway_kbnColumn),Global.FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set
                Me(Me.tablePatient_search_view.Blood_rhway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Blood_abway_kbn() As Global.FENDAZA.Common.Enums.BloodAbway
            Get
                Return CType(Me(Me.tablePatient_search_view.Blood_abway_kbnColumn),Global.FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set
                Me(Me.tablePatient_search_view.Blood_abway_kbnColumn) = value
            End Set
        End Property
        
        Public Property Smoking_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Smoking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Smoking_flagColumn) = value
            End Set
        End Property
        
        Public Property Smoking_detail() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Smoking_detailColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Smoking_detailColumn) = value
            End Set
        End Property
        
        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Drinking_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Drinking_flagColumn) = value
            End Set
        End Property
        
        Public Property Drinking_detail() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Drinking_detailColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Drinking_detailColumn) = value
            End Set
        End Property
        
        Public Property Infection_id1() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_id1Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_id1Column) = value
            End Set
        End Property
        
        Public Property Infection_name1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_name1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_name1Column) = value
            End Set
        End Property
        
        Public Property Infection_id2() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_id2Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_id2Column) = value
            End Set
        End Property
        
        Public Property Infection_name2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_name2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_name2Column) = value
            End Set
        End Property
        
        Public Property Infection_id3() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_id3Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_id3Column) = value
            End Set
        End Property
        
        Public Property Infection_name3() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_name3Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_name3Column) = value
            End Set
        End Property
        
        Public Property Allergy_id1() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_id1Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_id1Column) = value
            End Set
        End Property
        
        Public Property Allergy_name1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_name1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_name1Column) = value
            End Set
        End Property
        
        Public Property Allergy_id2() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_id2Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_id2Column) = value
            End Set
        End Property
        
        Public Property Allergy_name2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_name2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_name2Column) = value
            End Set
        End Property
        
        Public Property Allergy_id3() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_id3Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_id3Column) = value
            End Set
        End Property
        
        Public Property Allergy_name3() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Allergy_name3Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Allergy_name3Column) = value
            End Set
        End Property
        
        Public Property Infection_remarks() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Infection_remarksColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Infection_remarksColumn) = value
            End Set
        End Property
        
        Public Property Medical_history() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Medical_historyColumn),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Medical_historyColumn) = value
            End Set
        End Property
        
        Public Property Other_clinic_time_1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Other_clinic_time_1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Other_clinic_time_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Other_clinic_content_1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Other_clinic_content_1Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Other_clinic_time_2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Other_clinic_time_2Column) = value
            End Set
        End Property
        
        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Other_clinic_content_2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Other_clinic_content_2Column) = value
            End Set
        End Property
        
        Public Property Staff_job_1() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_job_1Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_job_1Column) = value
            End Set
        End Property
        
        Public Property Staff_job_name1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_job_name1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_job_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_id1() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_id1Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_id1Column) = value
            End Set
        End Property
        
        Public Property Staff_name1() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_name1Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_name1Column) = value
            End Set
        End Property
        
        Public Property Staff_job_2() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_job_2Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_job_2Column) = value
            End Set
        End Property
        
        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_job_name2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_job_name2Column) = value
            End Set
        End Property
        
        Public Property Staff_id2() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_id2Column),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_id2Column) = value
            End Set
        End Property
        
        Public Property Staff_name2() As String
            Get
                Return CType(Me(Me.tablePatient_search_view.Staff_name2Column),String)
            End Get
            Set
                Me(Me.tablePatient_search_view.Staff_name2Column) = value
            End Set
        End Property
        
        Public Property Image_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Image_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Image_idColumn) = value
            End Set
        End Property
        
        Public Property Reception_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Reception_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Reception_dateColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Patient_pconnect_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Patient_pconnect_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Patient_pconnect_create_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property
        
        Public Property Foreigner_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Foreigner_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Foreigner_flagColumn) = value
            End Set
        End Property
        
        Public Property Monitor_flag() As Boolean
            Get
                Return CType(Me(Me.tablePatient_search_view.Monitor_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tablePatient_search_view.Monitor_flagColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tablePatient_search_view.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tablePatient_search_view.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tablePatient_search_view.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tablePatient_search_view.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tablePatient_search_view.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tablePatient_search_view.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Patient_idColumn)
        End Function
        
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Medical_noColumn)
        End Function
        
        Public Function IsFirst_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.First_nameColumn)
        End Function
        
        Public Function IsLast_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Last_nameColumn)
        End Function
        
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Patient_nameColumn)
        End Function
        
        Public Function IsFirst_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.First_name_kanaColumn)
        End Function
        
        Public Function IsLast_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Last_name_kanaColumn)
        End Function
        
        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Patient_name_kanaColumn)
        End Function
        
        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Marriage_flagColumn)
        End Function
        
        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Birth_nameColumn)
        End Function
        
        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Receipt_nameColumn)
        End Function
        
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Sex_kbnColumn)
        End Function
        
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Birth_dateColumn)
        End Function
        
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.AgeColumn)
        End Function
        
        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Home_phoneColumn)
        End Function
        
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Contactable_home_phone_flagColumn)
        End Function
        
        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Mobile_phoneColumn)
        End Function
        
        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Contactable_mobile_phone_flagColumn)
        End Function
        
        Public Function IsRegular_mail_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Regular_mail_allowed_flagColumn)
        End Function
        
        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.FaxColumn)
        End Function
        
        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Contactable_fax_flagColumn)
        End Function
        
        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Call_by_kbnColumn)
        End Function
        
        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Call_by_memoColumn)
        End Function
        
        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Mail_personalColumn)
        End Function
        
        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Mail_personal_allowed_flagColumn)
        End Function
        
        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Mail_mobileColumn)
        End Function
        
        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Mail_mobile_allowed_flagColumn)
        End Function
        
        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Zip_code_homeColumn)
        End Function
        
        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Address_home1Column)
        End Function
        
        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Address_home2Column)
        End Function
        
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Dm_home_flagColumn)
        End Function
        
        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Other_nameColumn)
        End Function
        
        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Zip_code_otherColumn)
        End Function
        
        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Address_other1Column)
        End Function
        
        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Address_other2Column)
        End Function
        
        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Dm_other_flagColumn)
        End Function
        
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.First_visit_dateColumn)
        End Function
        
        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.PrecautionsColumn)
        End Function
        
        Public Function IsOccupation_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Occupation_idColumn)
        End Function
        
        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Occupation_nameColumn)
        End Function
        
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Death_flagColumn)
        End Function
        
        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Death_dateColumn)
        End Function
        
        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Point_member_flagColumn)
        End Function
        
        Public Function IsIntroduce_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Introduce_idColumn)
        End Function
        
        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Introduce_nameColumn)
        End Function
        
        Public Function IsSpecial_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_id1Column)
        End Function
        
        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_name1Column)
        End Function
        
        Public Function IsSpecial_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_id2Column)
        End Function
        
        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_name2Column)
        End Function
        
        Public Function IsSpecial_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_id3Column)
        End Function
        
        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Special_name3Column)
        End Function
        
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.HeightColumn)
        End Function
        
        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.WeightColumn)
        End Function
        
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Blood_rhway_kbnColumn)
        End Function
        
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Blood_abway_kbnColumn)
        End Function
        
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Smoking_flagColumn)
        End Function
        
        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Smoking_detailColumn)
        End Function
        
        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Drinking_flagColumn)
        End Function
        
        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Drinking_detailColumn)
        End Function
        
        Public Function IsInfection_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_id1Column)
        End Function
        
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_name1Column)
        End Function
        
        Public Function IsInfection_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_id2Column)
        End Function
        
        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_name2Column)
        End Function
        
        Public Function IsInfection_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_id3Column)
        End Function
        
        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_name3Column)
        End Function
        
        Public Function IsAllergy_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_id1Column)
        End Function
        
        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_name1Column)
        End Function
        
        Public Function IsAllergy_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_id2Column)
        End Function
        
        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_name2Column)
        End Function
        
        Public Function IsAllergy_id3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_id3Column)
        End Function
        
        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Allergy_name3Column)
        End Function
        
        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Infection_remarksColumn)
        End Function
        
        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Medical_historyColumn)
        End Function
        
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Other_clinic_time_1Column)
        End Function
        
        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Other_clinic_content_1Column)
        End Function
        
        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Other_clinic_time_2Column)
        End Function
        
        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Other_clinic_content_2Column)
        End Function
        
        Public Function IsStaff_job_1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_job_1Column)
        End Function
        
        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_job_name1Column)
        End Function
        
        Public Function IsStaff_id1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_id1Column)
        End Function
        
        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_name1Column)
        End Function
        
        Public Function IsStaff_job_2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_job_2Column)
        End Function
        
        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_job_name2Column)
        End Function
        
        Public Function IsStaff_id2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_id2Column)
        End Function
        
        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Staff_name2Column)
        End Function
        
        Public Function IsImage_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Image_idColumn)
        End Function
        
        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Reception_dateColumn)
        End Function
        
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Patient_pconnect_idColumn)
        End Function
        
        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Patient_pconnect_create_dateColumn)
        End Function
        
        Public Function IsForeigner_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Foreigner_flagColumn)
        End Function
        
        Public Function IsMonitor_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Monitor_flagColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tablePatient_search_view.Data_stateColumn)
        End Function
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.tablePatient_search_view.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_noColumnNull()
            Me(Me.tablePatient_search_view.Medical_noColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_nameColumnNull()
            Me(Me.tablePatient_search_view.First_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLast_nameColumnNull()
            Me(Me.tablePatient_search_view.Last_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_nameColumnNull()
            Me(Me.tablePatient_search_view.Patient_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_name_kanaColumnNull()
            Me(Me.tablePatient_search_view.First_name_kanaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLast_name_kanaColumnNull()
            Me(Me.tablePatient_search_view.Last_name_kanaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.tablePatient_search_view.Patient_name_kanaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMarriage_flagColumnNull()
            Me(Me.tablePatient_search_view.Marriage_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_nameColumnNull()
            Me(Me.tablePatient_search_view.Birth_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReceipt_nameColumnNull()
            Me(Me.tablePatient_search_view.Receipt_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSex_kbnColumnNull()
            Me(Me.tablePatient_search_view.Sex_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBirth_dateColumnNull()
            Me(Me.tablePatient_search_view.Birth_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAgeColumnNull()
            Me(Me.tablePatient_search_view.AgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetHome_phoneColumnNull()
            Me(Me.tablePatient_search_view.Home_phoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.tablePatient_search_view.Contactable_home_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMobile_phoneColumnNull()
            Me(Me.tablePatient_search_view.Mobile_phoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.tablePatient_search_view.Contactable_mobile_phone_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetRegular_mail_allowed_flagColumnNull()
            Me(Me.tablePatient_search_view.Regular_mail_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFaxColumnNull()
            Me(Me.tablePatient_search_view.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.tablePatient_search_view.Contactable_fax_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.tablePatient_search_view.Call_by_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCall_by_memoColumnNull()
            Me(Me.tablePatient_search_view.Call_by_memoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personalColumnNull()
            Me(Me.tablePatient_search_view.Mail_personalColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.tablePatient_search_view.Mail_personal_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobileColumnNull()
            Me(Me.tablePatient_search_view.Mail_mobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.tablePatient_search_view.Mail_mobile_allowed_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_homeColumnNull()
            Me(Me.tablePatient_search_view.Zip_code_homeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home1ColumnNull()
            Me(Me.tablePatient_search_view.Address_home1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_home2ColumnNull()
            Me(Me.tablePatient_search_view.Address_home2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.tablePatient_search_view.Dm_home_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_nameColumnNull()
            Me(Me.tablePatient_search_view.Other_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetZip_code_otherColumnNull()
            Me(Me.tablePatient_search_view.Zip_code_otherColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other1ColumnNull()
            Me(Me.tablePatient_search_view.Address_other1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAddress_other2ColumnNull()
            Me(Me.tablePatient_search_view.Address_other2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDm_other_flagColumnNull()
            Me(Me.tablePatient_search_view.Dm_other_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.tablePatient_search_view.First_visit_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPrecautionsColumnNull()
            Me(Me.tablePatient_search_view.PrecautionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOccupation_idColumnNull()
            Me(Me.tablePatient_search_view.Occupation_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOccupation_nameColumnNull()
            Me(Me.tablePatient_search_view.Occupation_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDeath_flagColumnNull()
            Me(Me.tablePatient_search_view.Death_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDeath_dateColumnNull()
            Me(Me.tablePatient_search_view.Death_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.tablePatient_search_view.Point_member_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_idColumnNull()
            Me(Me.tablePatient_search_view.Introduce_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.tablePatient_search_view.Introduce_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id1ColumnNull()
            Me(Me.tablePatient_search_view.Special_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.tablePatient_search_view.Special_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id2ColumnNull()
            Me(Me.tablePatient_search_view.Special_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.tablePatient_search_view.Special_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_id3ColumnNull()
            Me(Me.tablePatient_search_view.Special_id3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.tablePatient_search_view.Special_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetHeightColumnNull()
            Me(Me.tablePatient_search_view.HeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetWeightColumnNull()
            Me(Me.tablePatient_search_view.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.tablePatient_search_view.Blood_rhway_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.tablePatient_search_view.Blood_abway_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_flagColumnNull()
            Me(Me.tablePatient_search_view.Smoking_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSmoking_detailColumnNull()
            Me(Me.tablePatient_search_view.Smoking_detailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_flagColumnNull()
            Me(Me.tablePatient_search_view.Drinking_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDrinking_detailColumnNull()
            Me(Me.tablePatient_search_view.Drinking_detailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id1ColumnNull()
            Me(Me.tablePatient_search_view.Infection_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name1ColumnNull()
            Me(Me.tablePatient_search_view.Infection_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id2ColumnNull()
            Me(Me.tablePatient_search_view.Infection_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name2ColumnNull()
            Me(Me.tablePatient_search_view.Infection_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_id3ColumnNull()
            Me(Me.tablePatient_search_view.Infection_id3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_name3ColumnNull()
            Me(Me.tablePatient_search_view.Infection_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_id1ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_id2ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_id3ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_id3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.tablePatient_search_view.Allergy_name3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetInfection_remarksColumnNull()
            Me(Me.tablePatient_search_view.Infection_remarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_historyColumnNull()
            Me(Me.tablePatient_search_view.Medical_historyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.tablePatient_search_view.Other_clinic_time_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.tablePatient_search_view.Other_clinic_content_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.tablePatient_search_view.Other_clinic_time_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.tablePatient_search_view.Other_clinic_content_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_1ColumnNull()
            Me(Me.tablePatient_search_view.Staff_job_1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.tablePatient_search_view.Staff_job_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_id1ColumnNull()
            Me(Me.tablePatient_search_view.Staff_id1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name1ColumnNull()
            Me(Me.tablePatient_search_view.Staff_name1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_2ColumnNull()
            Me(Me.tablePatient_search_view.Staff_job_2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.tablePatient_search_view.Staff_job_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_id2ColumnNull()
            Me(Me.tablePatient_search_view.Staff_id2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_name2ColumnNull()
            Me(Me.tablePatient_search_view.Staff_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetImage_idColumnNull()
            Me(Me.tablePatient_search_view.Image_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReception_dateColumnNull()
            Me(Me.tablePatient_search_view.Reception_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.tablePatient_search_view.Patient_pconnect_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.tablePatient_search_view.Patient_pconnect_create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetForeigner_flagColumnNull()
            Me(Me.tablePatient_search_view.Foreigner_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMonitor_flagColumnNull()
            Me(Me.tablePatient_search_view.Monitor_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tablePatient_search_view.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tablePatient_search_view.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tablePatient_search_view.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tablePatient_search_view.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tablePatient_search_view.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tablePatient_search_view.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
