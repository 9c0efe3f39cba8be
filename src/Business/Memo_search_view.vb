' Wraps one row of the memo search view as a business object that adds only construction paths to
' the inherited model, whose properties hold every column. An object can start empty through the
' parameterless constructor, be filled from one argument per column, or be copied from a schema
' row. The two filled paths assign the same properties in the same column order. None of the paths
' converts, validates or cross-checks values, so every rule about the data lies with the caller or
' the source row. The class attribute passes an order setting, the label メモ and a visibility
' setting to whatever reads BusinessObjectPropertyAttribute.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：メモ（検索ビュー）<br/>
'''   (テーブル名：Memo_search_view，テーブル説明：メモ（検索ビュー）)
''' </summary>
'''---------------------------------------------------------------------------------------------------
<BusinessObjectProperty(BusinessObjectPropertyAttribute.OrderNumber.All, "メモ", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
Public Class Memo_search_view
  Inherits FENDAZA.Models.Memo_search_view

#Region " コンストラクタ "

  ''' <summary>
  ''' Creates an empty object whose properties keep the base model's defaults until something sets
  ''' them.
  ''' </summary>
  Public Sub New()
    MyBase.New()
    ' Runs after MyBase.New, so any setup added to InitializeClass can rely on the base model
    ' already being constructed.
    Me.InitializeClass()
  End Sub

  ''' <summary>
  ''' Takes one argument per view column, in the same order as the assignments below, and keeps each
  ''' value exactly as passed. The base model's parameterless constructor runs implicitly before the
  ''' body, even though it is not called here.
  ''' </summary>
  Public Sub New(
    memo_id As Integer,
    patient_id As Integer,
    medical_no As String,
    patient_name As String,
    memo As String,
    memo_text As String,
    patient_name_kana As String,
    marriage_flag As Boolean,
    birth_name As String,
    receipt_name As String,
    sex_kbn As FENDAZA.Common.Enums.Sex,
    birth_date As DateTime,
    age As Integer,
    home_phone As String,
    contactable_home_phone_flag As Boolean,
    mobile_phone As String,
    contactable_mobile_phone_flag As Boolean,
    fax As String,
    contactable_fax_flag As Boolean,
    call_by_kbn As FENDAZA.Common.Enums.CallBy,
    call_by_memo As String,
    mail_personal As String,
    mail_personal_allowed_flag As Boolean,
    mail_mobile As String,
    mail_mobile_allowed_flag As Boolean,
    zip_code_home As String,
    address_home1 As String,
    address_home2 As String,
    dm_home_flag As Boolean,
    other_name As String,
    zip_code_other As String,
    address_other1 As String,
    address_other2 As String,
    dm_other_flag As Boolean,
    first_visit_date As DateTime,
    precautions As String,
    occupation_name As String,
    death_flag As Boolean,
    death_date As DateTime,
    point_member_flag As Boolean,
    introduce_name As String,
    special_name1 As String,
    special_name2 As String,
    special_name3 As String,
    height As Decimal,
    weight As Decimal,
    blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway,
    blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway,
    smoking_flag As Boolean,
    smoking_detail As String,
    drinking_flag As Boolean,
    drinking_detail As String,
    infection_name1 As String,
    infection_name2 As String,
    infection_name3 As String,
    allergy_name1 As String,
    allergy_name2 As String,
    allergy_name3 As String,
    infection_remarks As String,
    medical_history As String,
    other_clinic_time_1 As String,
    other_clinic_content_1 As String,
    other_clinic_time_2 As String,
    other_clinic_content_2 As String,
    staff_job_name1 As String,
    staff_name1 As String,
    staff_job_name2 As String,
    staff_name2 As String,
    reception_date As DateTime,
    patient_pconnect_id As Integer,
    patient_pconnect_create_date As DateTime,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    ' Me. is needed on every line because Visual Basic names are case-insensitive. The parameter
    ' memo_id hides the property Memo_id, so without the qualifier the line would assign the
    ' parameter to itself and leave the property unset.
    Me.Memo_id = memo_id
    Me.Patient_id = patient_id
    Me.Medical_no = medical_no
    Me.Patient_name = patient_name
    Me.Memo = memo
    Me.Memo_text = memo_text
    Me.Patient_name_kana = patient_name_kana
    Me.Marriage_flag = marriage_flag
    Me.Birth_name = birth_name
    Me.Receipt_name = receipt_name
    Me.Sex_kbn = sex_kbn
    ' Birth_date and Age are stored independently, and nothing here derives the age from the birth
    ' date. A caller who passes a birth date and an age that disagree gets an object holding both
    ' values as given.
    Me.Birth_date = birth_date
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
    ' Death_date is a non-nullable DateTime, so a value must be supplied even when death_flag is
    ' False. No check ties the date to the flag.
    Me.Death_date = death_date
    Me.Point_member_flag = point_member_flag
    Me.Introduce_name = introduce_name
    Me.Special_name1 = special_name1
    Me.Special_name2 = special_name2
    Me.Special_name3 = special_name3
    ' Height and Weight arrive as Decimal and are copied without unit conversion or range checks.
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
    ' The audit columns and Data_state are copied from the arguments rather than stamped with the
    ' current time or user, so the caller decides what they hold.
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  ''' <summary>
  ''' Copies every column from a schema row, in the same order as the column-wise constructor. Each
  ''' value is read through the row's own property, so whatever that property returns is what the
  ''' object holds.
  ''' </summary>
  Public Sub New(
    ByVal row As FENDAZA.Schema.Memo_search_viewRow)

    ' Keep this list in step with the column-wise constructor and the row type. A column added to
    ' the view needs a line in both constructors, or objects built one way will lack it.
    Me.Memo_id = row.Memo_id
    Me.Patient_id = row.Patient_id
    Me.Medical_no = row.Medical_no
    Me.Patient_name = row.Patient_name
    Me.Memo = row.Memo
    Me.Memo_text = row.Memo_text
    Me.Patient_name_kana = row.Patient_name_kana
    Me.Marriage_flag = row.Marriage_flag
    Me.Birth_name = row.Birth_name
    Me.Receipt_name = row.Receipt_name
    ' Enum-typed columns such as Sex_kbn, Call_by_kbn, the two blood columns and Data_state are
    ' assigned straight from the row, with no lookup or mapping in this class.
    Me.Sex_kbn = row.Sex_kbn
    Me.Birth_date = row.Birth_date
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
    ' Data_state is the last value copied in both filled constructors, and nothing here changes it
    ' afterwards. A freshly built object reports the state that the row or the caller gave.
    Me.Data_state = row.Data_state
  End Sub

  ''' <summary>
  ''' This empty hook is reached only from the parameterless constructor. Logic added here will not
  ''' run for objects built from arguments or from a row.
  ''' </summary>
  Private Sub InitializeClass()


  End Sub

#End Region

End Class
End Namespace
