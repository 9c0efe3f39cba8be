' Holds two record wrappers over Models base classes. Inspection_data holds a single result
' record, and Inspection_data_search_view holds a wider record with the same result columns plus
' patient names, contact and address fields, flags and free-text notes. Each class can be filled
' from positional values or from its matching Schema row, and in each class both constructors
' assign the same properties in the same order. Of the classes shown, only the search view carries
' the BusinessObjectProperty attribute. Nothing here reads, validates or derives values, and every
' property is copied as given.
Namespace Business
''' <summary>
''' Stores eighteen properties of one record; Patient_id is an Integer kept as passed, and no
''' patient is looked up here.
''' </summary>
Public Class Inspection_data
    Inherits Models.Inspection_data


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Result and Standard are Strings, so values are kept exactly as text and no numeric
    ''' comparison happens here. Doctor is also a String, whereas Inspection_order uses an Integer
    ''' Doctor_id.
    ''' </summary>
    Public Sub New(ByVal inspection_data_id As Integer, ByVal patient_id As Integer, ByVal accept_no As Integer, ByVal accept_date As Date, ByVal extract_date As Date, ByVal doctor As String, ByVal inspection As String, ByVal result As String, ByVal tani As String, ByVal standard As String, ByVal comment As String, ByVal seq As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Inspection_data_id = inspection_data_id
        Me.Patient_id = patient_id
        Me.Accept_no = accept_no
        Me.Accept_date = accept_date
        Me.Extract_date = extract_date
        Me.Doctor = doctor
        Me.Inspection = inspection
        Me.Result = result
        Me.Tani = tani
        Me.Standard = standard
        Me.Comment = comment
        ' Seq is a String in both classes of this file, unlike the Integer Seq of Infection,
        ' Institution and Inspection_order_set. If it is ever ordered as text, "10" sorts before
        ' "9".
        Me.Seq = seq
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same eighteen properties from the row without checking any getter result. If a
    ''' getter throws, the exception leaves the constructor and no object is returned.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Inspection_dataRow)
        Me.Inspection_data_id = row.Inspection_data_id
        Me.Patient_id = row.Patient_id
        Me.Accept_no = row.Accept_no
        Me.Accept_date = row.Accept_date
        Me.Extract_date = row.Extract_date
        Me.Doctor = row.Doctor
        Me.Inspection = row.Inspection
        Me.Result = row.Result
        Me.Tani = row.Tani
        Me.Standard = row.Standard
        Me.Comment = row.Comment
        Me.Seq = row.Seq
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Called only by the parameterless constructor; the value and row constructors never reach it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class

''' <summary>
''' Passes 0, the label 検査データ and VisibleEnum.Show to BusinessObjectPropertyAttribute. It is the
''' only class shown with this attribute, and the plain Inspection_data class has none.
''' </summary>
<BusinessObjectProperty(0, "検査データ", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
Public Class Inspection_data_search_view
    Inherits Models.Inspection_data_search_view


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes eighty-five positional arguments, one per property, with long runs of Strings and
    ''' Booleans. An argument shifted by one place therefore still compiles and silently lands in a
    ''' neighbouring property.
    ''' </summary>
    Public Sub New(ByVal inspection_data_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal accept_no As Integer, ByVal accept_date As Date, ByVal extract_date As Date, ByVal doctor As String, ByVal inspection As String, ByVal result As String, ByVal tani As String, ByVal standard As String, ByVal comment As String, ByVal seq As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Common.Enums.BloodRhway, ByVal blood_abway_kbn As Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Inspection_data_id = inspection_data_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Accept_no = accept_no
        Me.Accept_date = accept_date
        Me.Extract_date = extract_date
        Me.Doctor = doctor
        Me.Inspection = inspection
        Me.Result = result
        Me.Tani = tani
        Me.Standard = standard
        Me.Comment = comment
        Me.Seq = seq
        Me.Patient_name_kana = patient_name_kana
        Me.Marriage_flag = marriage_flag
        Me.Birth_name = birth_name
        Me.Receipt_name = receipt_name
        Me.Sex_kbn = sex_kbn
        Me.Birth_date = birth_date
        ' Age is stored as passed and is not computed from Birth_date here, so the two agree only
        ' if the caller makes them agree.
        Me.Age = age
        Me.Home_phone = home_phone
        ' Each contact value is paired with its own Boolean flag (Contactable_..._flag,
        ' Mail_..._allowed_flag, Dm_..._flag). The constructor copies each pair without tying the
        ' flag to whether the value is empty.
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
        ' Death_date is a non-nullable Date, so a value must be supplied even when Death_flag is
        ' False; nothing here links the two.
        Me.Death_date = death_date
        Me.Point_member_flag = point_member_flag
        Me.Introduce_name = introduce_name
        Me.Special_name1 = special_name1
        Me.Special_name2 = special_name2
        Me.Special_name3 = special_name3
        ' Height and Weight are Decimal and are kept as passed, with no conversion or range check
        ' here.
        Me.Height = height
        Me.Weight = weight
        ' Sex_kbn, Call_by_kbn and both blood fields use typed enums from Common.Enums, so the
        ' compiler accepts only those enum types. A numeric value cast to the enum would still be
        ' stored even if it matches no named member.
        Me.Blood_rhway_kbn = blood_rhway_kbn
        Me.Blood_abway_kbn = blood_abway_kbn
        Me.Smoking_flag = smoking_flag
        Me.Smoking_detail = smoking_detail
        Me.Drinking_flag = drinking_flag
        Me.Drinking_detail = drinking_detail
        ' The infection, allergy, special-name, other-clinic and staff fields are fixed numbered
        ' slots, each copied on its own. Adding a slot means a new base property plus an
        ' assignment in both constructors.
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
        ' Patient_pconnect_id and Patient_pconnect_create_date are stored as plain values, and
        ' nothing here checks that they are set together.
        Me.Patient_pconnect_id = patient_pconnect_id
        Me.Patient_pconnect_create_date = patient_pconnect_create_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same eighty-five properties from the row in the same order as the value
    ''' constructor. Keeping the two lists aligned line for line makes a missed property easy to
    ''' spot.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Inspection_data_search_viewRow)
        Me.Inspection_data_id = row.Inspection_data_id
        Me.Patient_id = row.Patient_id
        Me.Medical_no = row.Medical_no
        Me.Patient_name = row.Patient_name
        Me.Accept_no = row.Accept_no
        Me.Accept_date = row.Accept_date
        Me.Extract_date = row.Extract_date
        Me.Doctor = row.Doctor
        Me.Inspection = row.Inspection
        Me.Result = row.Result
        Me.Tani = row.Tani
        Me.Standard = row.Standard
        Me.Comment = row.Comment
        Me.Seq = row.Seq
        Me.Patient_name_kana = row.Patient_name_kana
        Me.Marriage_flag = row.Marriage_flag
        Me.Birth_name = row.Birth_name
        Me.Receipt_name = row.Receipt_name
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
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only for the parameterless constructor of the search view.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
