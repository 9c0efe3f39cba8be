' Builds business-layer instances of a flat record that combines patient details with insurance
' data and four numbered public-money slots, on top of the
' FENDAZA.Models.Insurance_combi_search_view base. Three constructors are the only entry points:
' an empty one that runs the private InitializeClass hook, one that takes all 112 values by
' position, and one that copies the same 112 properties from a
' FENDAZA.Schema.Insurance_combi_search_viewRow. Both filling constructors call MyBase.New() first
' and then assign the properties one by one, in the same order and without any checks. Instances
' share no state, and no call order is required after construction.
Namespace Business
	''' <summary>
	''' The attribute receives the index 0, the label 保険組合せ情報 and VisibleEnum.Show. Nothing in this
	''' class reads it, so its effect depends entirely on whatever code inspects
	''' BusinessObjectPropertyAttribute through reflection.
	''' </summary>
	<BusinessObjectProperty(0, "保険組合せ情報", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
	Public Class Insurance_combi_search_view
		Inherits FENDAZA.Models.Insurance_combi_search_view

#Region "定数、変数"

#End Region

#Region "コンストラクタ"
		''' <summary>初期値生成用のコンストラクタ</summary>
		Public Sub New()
			' There is no explicit MyBase.New call, so Visual Basic runs the base class's
			' parameterless constructor before this line. An object made here therefore holds only
			' the base defaults, because InitializeClass adds nothing to them.
			Call InitializeClass()
		End Sub

		''' <summary>
		''' Every argument is positional, and many neighbours share a type in long runs of String,
		''' Integer and Boolean. Two swapped arguments still compile and silently land in the wrong
		''' properties, and named arguments at call sites make such slips visible. Passing Nothing
		''' for a value-typed parameter stores that type's default: 0 for Integer, Decimal and the
		''' enum types, False for Boolean, and 1/1/0001 00:00:00 for Date.
		''' </summary>
		Public Sub New(ByVal insurance_combi_id As Integer, _
					   ByVal patient_id As Integer, _
					   ByVal medical_no As String, _
					   ByVal patient_name As String, _
					   ByVal insurance_combi_seq As Integer, _
					   ByVal primary_patient_insurance_id As Integer, _
					   ByVal insurance_no As String, _
					   ByVal system_name As String, _
					   ByVal insurer_no As String, _
					   ByVal insurer_first_name As String, _
					   ByVal insurer_last_name As String, _
					   ByVal family As String, _
					   ByVal rate As Integer, _
					   ByVal insurance_code As String, _
					   ByVal insurance_num As String, _
					   ByVal patient_public_money_id1 As Integer, _
					   ByVal public_no1 As String, _
					   ByVal system_name1 As String, _
					   ByVal burden_no1 As String, _
					   ByVal recipient_no1 As String, _
					   ByVal app_start_date As Date, _
					   ByVal patient_public_money_id2 As Integer, _
					   ByVal public_no2 As String, _
					   ByVal system_name2 As String, _
					   ByVal burden_no2 As String, _
					   ByVal recipient_no2 As String, _
					   ByVal patient_public_money_id3 As Integer, _
					   ByVal public_no3 As String, _
					   ByVal system_name3 As String, _
					   ByVal burden_no3 As String, _
					   ByVal recipient_no3 As String, _
					   ByVal patient_public_money_id4 As Integer, _
					   ByVal public_no4 As String, _
					   ByVal system_name4 As String, _
					   ByVal burden_no4 As String, _
					   ByVal recipient_no4 As String, _
					   ByVal application_start_date As Date, _
					   ByVal application_end_date As Date, _
					   ByVal display As String, _
					   ByVal delete_kbn As String, _
					   ByVal insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind, _
					   ByVal patient_name_kana As String, _
					   ByVal marriage_flag As Boolean, _
					   ByVal birth_name As String, _
					   ByVal receipt_name As String, _
					   ByVal sex_kbn As FENDAZA.Common.Enums.Sex, _
					   ByVal birth_date As Date, _
					   ByVal age As Integer, _
					   ByVal home_phone As String, _
					   ByVal contactable_home_phone_flag As Boolean, _
					   ByVal mobile_phone As String, _
					   ByVal contactable_mobile_phone_flag As Boolean, _
					   ByVal fax As String, _
					   ByVal contactable_fax_flag As Boolean, _
					   ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, _
					   ByVal call_by_memo As String, _
					   ByVal mail_personal As String, _
					   ByVal mail_personal_allowed_flag As Boolean, _
					   ByVal mail_mobile As String, _
					   ByVal mail_mobile_allowed_flag As Boolean, _
					   ByVal zip_code_home As String, _
					   ByVal address_home1 As String, _
					   ByVal address_home2 As String, _
					   ByVal dm_home_flag As Boolean, _
					   ByVal other_name As String, _
					   ByVal zip_code_other As String, _
					   ByVal address_other1 As String, _
					   ByVal address_other2 As String, _
					   ByVal dm_other_flag As Boolean, _
					   ByVal first_visit_date As Date, _
					   ByVal precautions As String, _
					   ByVal occupation_name As String, _
					   ByVal death_flag As Boolean, _
					   ByVal death_date As Date, _
					   ByVal point_member_flag As Boolean, _
					   ByVal introduce_name As String, _
					   ByVal special_name1 As String, _
					   ByVal special_name2 As String, _
					   ByVal special_name3 As String, _
					   ByVal height As Decimal, _
					   ByVal weight As Decimal, _
					   ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, _
					   ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, _
					   ByVal smoking_flag As Boolean, _
					   ByVal smoking_detail As String, _
					   ByVal drinking_flag As Boolean, _
					   ByVal drinking_detail As String, _
					   ByVal infection_name1 As String, _
					   ByVal infection_name2 As String, _
					   ByVal infection_name3 As String, _
					   ByVal allergy_name1 As String, _
					   ByVal allergy_name2 As String, _
					   ByVal allergy_name3 As String, _
					   ByVal infection_remarks As String, _
					   ByVal medical_history As String, _
					   ByVal other_clinic_time_1 As String, _
					   ByVal other_clinic_content_1 As String, _
					   ByVal other_clinic_time_2 As String, _
					   ByVal other_clinic_content_2 As String, _
					   ByVal staff_job_name1 As String, _
					   ByVal staff_name1 As String, _
					   ByVal staff_job_name2 As String, _
					   ByVal staff_name2 As String, _
					   ByVal reception_date As Date, _
					   ByVal patient_pconnect_id As Integer, _
					   ByVal patient_pconnect_create_date As Date, _
					   ByVal base_id As Integer, _
					   ByVal create_date As Date, _
					   ByVal create_user_id As Integer, _
					   ByVal update_date As Date, _
					   ByVal update_user_id As Integer, _
					   ByVal data_state As FENDAZA.Common.Enums.DataState)
			' The base constructor is called explicitly and has to stay the first statement, as
			' Visual Basic requires. Every assignment below therefore overwrites any value the
			' base constructor set.
			MyBase.New()
			' Visual Basic names are case-insensitive, so inside this constructor the parameter
			' insurance_combi_id hides the property Insurance_combi_id. The Me. prefix is what
			' reaches the property. Dropping it on any line would assign the parameter to itself
			' and leave the property untouched.
			Me.Insurance_combi_id = insurance_combi_id
			Me.Patient_id = patient_id
			Me.Medical_no = medical_no
			Me.Patient_name = patient_name
			Me.Insurance_combi_seq = insurance_combi_seq
			Me.Primary_patient_insurance_id = primary_patient_insurance_id
			Me.Insurance_no = insurance_no
			Me.System_name = system_name
			Me.Insurer_no = insurer_no
			Me.Insurer_first_name = insurer_first_name
			Me.Insurer_last_name = insurer_last_name
			Me.Family = family
			Me.Rate = rate
			Me.Insurance_code = insurance_code
			Me.Insurance_num = insurance_num
			' The public-money data comes in four parallel slots with suffixes 1 to 4. Each slot
			' is assigned as id, public number, system name, burden number and recipient number. A
			' slot the caller does not use still receives whatever values were passed for it.
			Me.Patient_public_money_id1 = patient_public_money_id1
			Me.Public_no1 = public_no1
			Me.System_name1 = system_name1
			Me.Burden_no1 = burden_no1
			Me.Recipient_no1 = recipient_no1
			' Only slot 1 has a date of its own, App_start_date, assigned between Recipient_no1
			' and the slot 2 fields. Slots 2 to 4 have no matching parameter.
			Me.App_start_date = app_start_date
			Me.Patient_public_money_id2 = patient_public_money_id2
			Me.Public_no2 = public_no2
			Me.System_name2 = system_name2
			Me.Burden_no2 = burden_no2
			Me.Recipient_no2 = recipient_no2
			Me.Patient_public_money_id3 = patient_public_money_id3
			Me.Public_no3 = public_no3
			Me.System_name3 = system_name3
			Me.Burden_no3 = burden_no3
			Me.Recipient_no3 = recipient_no3
			Me.Patient_public_money_id4 = patient_public_money_id4
			Me.Public_no4 = public_no4
			Me.System_name4 = system_name4
			Me.Burden_no4 = burden_no4
			Me.Recipient_no4 = recipient_no4
			Me.Application_start_date = application_start_date
			Me.Application_end_date = application_end_date
			Me.Display = display
			Me.Delete_kbn = delete_kbn
			Me.Insurance_kind = insurance_kind
			Me.Patient_name_kana = patient_name_kana
			Me.Marriage_flag = marriage_flag
			Me.Birth_name = birth_name
			Me.Receipt_name = receipt_name
			Me.Sex_kbn = sex_kbn
			Me.Birth_date = birth_date
			' Age is stored exactly as passed and is not derived from birth_date, so nothing here
			' keeps the two consistent. For example, a caller passing age 30 gets 30 whatever
			' birth date accompanies it.
			Me.Age = age
			Me.Home_phone = home_phone
			Me.Contactable_home_phone_flag = contactable_home_phone_flag
			Me.Mobile_phone = mobile_phone
			Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
			Me.Fax = fax
			Me.Contactable_fax_flag = contactable_fax_flag
			Me.Call_by_kbn = call_by_kbn
			Me.Call_by_memo = call_by_memo
			Me.Mail_personal = mail_personal
			Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
			Me.Mail_mobile = mail_mobile
			Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
			Me.Zip_code_home = zip_code_home
			Me.Address_home1 = address_home1
			Me.Address_home2 = address_home2
			Me.Dm_home_flag = dm_home_flag
			Me.Other_name = other_name
			Me.Zip_code_other = zip_code_other
			Me.Address_other1 = address_other1
			Me.Address_other2 = address_other2
			Me.Dm_other_flag = dm_other_flag
			Me.First_visit_date = first_visit_date
			Me.Precautions = precautions
			Me.Occupation_name = occupation_name
			Me.Death_flag = death_flag
			' Death_date is set independently of Death_flag. Because Date is a value type, a
			' caller passing Nothing for death_date stores Date.MinValue (1/1/0001) rather than an
			' empty value.
			Me.Death_date = death_date
			Me.Point_member_flag = point_member_flag
			Me.Introduce_name = introduce_name
			Me.Special_name1 = special_name1
			Me.Special_name2 = special_name2
			Me.Special_name3 = special_name3
			Me.Height = height
			Me.Weight = weight
			Me.Blood_rhway_kbn = blood_rhway_kbn
			Me.Blood_abway_kbn = blood_abway_kbn
			Me.Smoking_flag = smoking_flag
			Me.Smoking_detail = smoking_detail
			Me.Drinking_flag = drinking_flag
			Me.Drinking_detail = drinking_detail
			Me.Infection_name1 = infection_name1
			Me.Infection_name2 = infection_name2
			Me.Infection_name3 = infection_name3
			Me.Allergy_name1 = allergy_name1
			Me.Allergy_name2 = allergy_name2
			Me.Allergy_name3 = allergy_name3
			Me.Infection_remarks = infection_remarks
			Me.Medical_history = medical_history
			Me.Other_clinic_time_1 = other_clinic_time_1
			Me.Other_clinic_content_1 = other_clinic_content_1
			Me.Other_clinic_time_2 = other_clinic_time_2
			Me.Other_clinic_content_2 = other_clinic_content_2
			Me.Staff_job_name1 = staff_job_name1
			Me.Staff_name1 = staff_name1
			Me.Staff_job_name2 = staff_job_name2
			Me.Staff_name2 = staff_name2
			Me.Reception_date = reception_date
			Me.Patient_pconnect_id = patient_pconnect_id
			Me.Patient_pconnect_create_date = patient_pconnect_create_date
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			' Data_state is copied as received and not reset, so the object reports whatever state
			' the caller supplied. The creator, updater and date fields above are likewise taken
			' verbatim rather than stamped here.
			Me.Data_state = data_state
		End Sub
		''' <summary>ソースとなるRowを指定するコンストラクタ</summary>
		Public Sub New(ByVal row As FENDAZA.Schema.Insurance_combi_search_viewRow)
			' Copies the same 112 properties, in the same order, from a row object. The row itself
			' is not stored. If row is Nothing, the first read raises NullReferenceException after
			' the base constructor has already run. Any exception thrown by a row property escapes
			' the constructor, so the caller never receives a partly filled instance.
			' InitializeClass is not called on this path.
			MyBase.New()
			' These assignments mirror the parameter constructor one for one. A property added to
			' this record needs matching lines in both constructors, or the two construction paths
			' will fill different property sets.
			Me.Insurance_combi_id = row.Insurance_combi_id
			Me.Patient_id = row.Patient_id
			Me.Medical_no = row.Medical_no
			Me.Patient_name = row.Patient_name
			Me.Insurance_combi_seq = row.Insurance_combi_seq
			Me.Primary_patient_insurance_id = row.Primary_patient_insurance_id
			Me.Insurance_no = row.Insurance_no
			Me.System_name = row.System_name
			Me.Insurer_no = row.Insurer_no
			Me.Insurer_first_name = row.Insurer_first_name
			Me.Insurer_last_name = row.Insurer_last_name
			Me.Family = row.Family
			Me.Rate = row.Rate
			Me.Insurance_code = row.Insurance_code
			Me.Insurance_num = row.Insurance_num
			Me.Patient_public_money_id1 = row.Patient_public_money_id1
			Me.Public_no1 = row.Public_no1
			Me.System_name1 = row.System_name1
			Me.Burden_no1 = row.Burden_no1
			Me.Recipient_no1 = row.Recipient_no1
			Me.App_start_date = row.App_start_date
			Me.Patient_public_money_id2 = row.Patient_public_money_id2
			Me.Public_no2 = row.Public_no2
			Me.System_name2 = row.System_name2
			Me.Burden_no2 = row.Burden_no2
			Me.Recipient_no2 = row.Recipient_no2
			Me.Patient_public_money_id3 = row.Patient_public_money_id3
			Me.Public_no3 = row.Public_no3
			Me.System_name3 = row.System_name3
			Me.Burden_no3 = row.Burden_no3
			Me.Recipient_no3 = row.Recipient_no3
			Me.Patient_public_money_id4 = row.Patient_public_money_id4
			Me.Public_no4 = row.Public_no4
			Me.System_name4 = row.System_name4
			Me.Burden_no4 = row.Burden_no4
			Me.Recipient_no4 = row.Recipient_no4
			Me.Application_start_date = row.Application_start_date
			Me.Application_end_date = row.Application_end_date
			Me.Display = row.Display
			Me.Delete_kbn = row.Delete_kbn
			Me.Insurance_kind = row.Insurance_kind
			Me.Patient_name_kana = row.Patient_name_kana
			Me.Marriage_flag = row.Marriage_flag
			Me.Birth_name = row.Birth_name
			Me.Receipt_name = row.Receipt_name
			Me.Sex_kbn = row.Sex_kbn
			Me.Birth_date = row.Birth_date
			' Age comes from the row as stored and, as in the other constructor, is not recomputed
			' from Birth_date.
			Me.Age = row.Age
			Me.Home_phone = row.Home_phone
			Me.Contactable_home_phone_flag = row.Contactable_home_phone_flag
			Me.Mobile_phone = row.Mobile_phone
			Me.Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
			Me.Fax = row.Fax
			Me.Contactable_fax_flag = row.Contactable_fax_flag
			Me.Call_by_kbn = row.Call_by_kbn
			Me.Call_by_memo = row.Call_by_memo
			Me.Mail_personal = row.Mail_personal
			Me.Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
			Me.Mail_mobile = row.Mail_mobile
			Me.Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
			Me.Zip_code_home = row.Zip_code_home
			Me.Address_home1 = row.Address_home1
			Me.Address_home2 = row.Address_home2
			Me.Dm_home_flag = row.Dm_home_flag
			Me.Other_name = row.Other_name
			Me.Zip_code_other = row.Zip_code_other
			Me.Address_other1 = row.Address_other1
			Me.Address_other2 = row.Address_other2
			Me.Dm_other_flag = row.Dm_other_flag
			Me.First_visit_date = row.First_visit_date
			Me.Precautions = row.Precautions
			Me.Occupation_name = row.Occupation_name
			Me.Death_flag = row.Death_flag
			Me.Death_date = row.Death_date
			Me.Point_member_flag = row.Point_member_flag
			Me.Introduce_name = row.Introduce_name
			Me.Special_name1 = row.Special_name1
			Me.Special_name2 = row.Special_name2
			Me.Special_name3 = row.Special_name3
			Me.Height = row.Height
			Me.Weight = row.Weight
			Me.Blood_rhway_kbn = row.Blood_rhway_kbn
			Me.Blood_abway_kbn = row.Blood_abway_kbn
			Me.Smoking_flag = row.Smoking_flag
			Me.Smoking_detail = row.Smoking_detail
			Me.Drinking_flag = row.Drinking_flag
			Me.Drinking_detail = row.Drinking_detail
			Me.Infection_name1 = row.Infection_name1
			Me.Infection_name2 = row.Infection_name2
			Me.Infection_name3 = row.Infection_name3
			Me.Allergy_name1 = row.Allergy_name1
			Me.Allergy_name2 = row.Allergy_name2
			Me.Allergy_name3 = row.Allergy_name3
			Me.Infection_remarks = row.Infection_remarks
			Me.Medical_history = row.Medical_history
			Me.Other_clinic_time_1 = row.Other_clinic_time_1
			Me.Other_clinic_content_1 = row.Other_clinic_content_1
			Me.Other_clinic_time_2 = row.Other_clinic_time_2
			Me.Other_clinic_content_2 = row.Other_clinic_content_2
			Me.Staff_job_name1 = row.Staff_job_name1
			Me.Staff_name1 = row.Staff_name1
			Me.Staff_job_name2 = row.Staff_job_name2
			Me.Staff_name2 = row.Staff_name2
			Me.Reception_date = row.Reception_date
			Me.Patient_pconnect_id = row.Patient_pconnect_id
			Me.Patient_pconnect_create_date = row.Patient_pconnect_create_date
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			' Data_state is taken from the row's own value, so a row-built object starts in
			' whatever state the row reports rather than a fresh one.
			Me.Data_state = row.Data_state
		End Sub

#End Region

#Region "継承メソッドのオーバーライド"
#End Region

#Region "独自関数"

#End Region

#Region "内部処理"
		''' <summary>
		''' Only the parameterless constructor calls this. The value and row constructors skip it,
		''' so setup added here will not reach objects built from values or from a row unless those
		''' constructors call it too.
		''' </summary>
		Private Sub InitializeClass()
		End Sub
#End Region

	End Class
End Namespace
