' Wraps the model type for a receipt search result, which carries division receipt line fields
' next to patient contact, profile and audit fields, in a Business-namespace class that can be
' built three ways: empty, from one argument per property, or from a schema row. Both filled
' constructors write straight into the properties inherited from the model, in the same order, so
' the base class holds all state and this class adds none. InitializeClass runs only from the
' empty constructor. A property added to the model needs a line in both filled constructors, or
' objects built from arguments and from rows will differ.
Namespace Business
''' <summary>
''' Business-side subclass of FENDAZA.Models.Division_receipt_search_view. It adds only
''' constructors, so every property and its storage come from the model base. The attribute tags the
''' class with index 0, the label "診療行為" and VisibleEnum.Show.
''' </summary>
<BusinessObjectProperty(0, "診療行為", BusinessObjectPropertyAttribute.VisibleEnum.Show)> Public Class Division_receipt_search_view
    Inherits FENDAZA.Models.Division_receipt_search_view
    ''' <summary>
    ''' Empty hook called only by the parameterless constructor; the argument and row constructors
    ''' never call it, so setup placed here would not run for objects built from data.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub
#Region "Constructors"
    ''' <summary>
    ''' Leaves every inherited property at whatever the model base class gives it. Like every
    ''' constructor here that names no base constructor, the base's parameterless constructor runs
    ''' before this body.
    ''' </summary>
    Public Sub New()
        Call Me.InitializeClass()
        Return
    End Sub

    ''' <summary>
    ''' Copies each argument into the like-named inherited property with no validation, conversion
    ''' or null check, so strings may arrive as Nothing. DateTime cannot be Nothing, so every date
    ''' argument must be some real value. Arguments are positional and many share a type (Integer
    ''' ids, String names, Boolean flags), so swapping two of the same type still compiles; named
    ''' arguments at the call make each one visible.
    ''' </summary>
    Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal examination_date As DateTime, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal master_kind As String, ByVal master_code As String, ByVal input_comment As String, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As FENDAZA.Common.EnumsReceipt.divisionCategory, ByVal syoho_kbn As FENDAZA.Common.Enums.ShohoKbn, ByVal division_code As String, ByVal suryo As Decimal, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal amount As Decimal, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As DateTime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As DateTime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As DateTime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As DateTime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        ' Visual Basic names are case-insensitive, so each parameter such as division_receipt_id
        ' hides the property Division_receipt_id inside this body. The Me. qualifier is what makes
        ' the left side the property; without it the parameter would be assigned to itself and the
        ' property left unset.
        Me.Division_receipt_id = division_receipt_id
        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        Me.Examination_date = examination_date
        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        Me.Master_kind = master_kind
        Me.Master_code = master_code
        Me.Input_comment = input_comment
        Me.Zainum = zainum
        Me.Rennum = rennum
        ' Division_category and Syoho_kbn take enum values as passed; an integer cast to one of
        ' these enums that matches no declared member is still stored.
        Me.Division_category = division_category
        Me.Syoho_kbn = syoho_kbn
        Me.Division_code = division_code
        ' Suryo, Tensu and Amount are Decimal and are stored as given, none derived from another;
        ' for example Suryo 2, Tensu 10 and Amount 0 are kept as 2, 10 and 0.
        Me.Suryo = suryo
        ' Parameter and property share the spelling AUTO_KBN; Me.AUTO_KBN is the property and the
        ' bare AUTO_KBN on the right is the argument.
        Me.AUTO_KBN = AUTO_KBN
        Me.Tensu_discrimination = tensu_discrimination
        Me.Tensu = tensu
        Me.Amount = amount
        Me.Input_1 = input_1
        Me.Input_2 = input_2
        Me.Input_3 = input_3
        Me.Input_4 = input_4
        Me.Patient_name_kana = patient_name_kana
        Me.Marriage_flag = marriage_flag
        Me.Birth_name = birth_name
        Me.Receipt_name = receipt_name
        Me.Sex_kbn = sex_kbn
        Me.Birth_date = birth_date
        ' Age is stored as passed and is not worked out from Birth_date here, so the two can
        ' disagree when callers pass mismatched values.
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
        ' Death_date is a non-nullable DateTime, so a caller with no date must still pass a value;
        ' Death_flag is not checked against it here.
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
        ' Base_id and the create and update audit fields are copied like any other value; nothing
        ' here stamps the current time or user.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is set last. If any earlier setter throws, the properties already assigned
        ' keep their new values and nothing is rolled back.
        Me.Data_state = data_state
        Return
    End Sub

    ''' <summary>
    ''' Builds the object from a schema row by reading each row member of the same name, in the same
    ''' order as the argument constructor. A row of Nothing throws a NullReferenceException on the
    ''' first read, before any property is set.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Division_receipt_search_viewRow)
        ' Values are read from the row one at a time; if reading a member throws, the properties
        ' assigned before it keep their new values.
        Me.Division_receipt_id = row.Division_receipt_id
        Me.Division_receipt_sum_id = row.Division_receipt_sum_id
        Me.Patient_id = row.Patient_id
        Me.Medical_no = row.Medical_no
        Me.Patient_name = row.Patient_name
        Me.Examination_date = row.Examination_date
        Me.Treatment_user_id = row.Treatment_user_id
        Me.Treatment_user_name = row.Treatment_user_name
        Me.Master_kind = row.Master_kind
        Me.Master_code = row.Master_code
        Me.Input_comment = row.Input_comment
        Me.Zainum = row.Zainum
        Me.Rennum = row.Rennum
        Me.Division_category = row.Division_category
        Me.Syoho_kbn = row.Syoho_kbn
        Me.Division_code = row.Division_code
        Me.Suryo = row.Suryo
        Me.AUTO_KBN = row.AUTO_KBN
        Me.Tensu_discrimination = row.Tensu_discrimination
        Me.Tensu = row.Tensu
        Me.Amount = row.Amount
        Me.Input_1 = row.Input_1
        Me.Input_2 = row.Input_2
        Me.Input_3 = row.Input_3
        Me.Input_4 = row.Input_4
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
        ' Data_state is copied last, so a row whose earlier members all read cleanly reaches this
        ' line with every other property already filled.
        Me.Data_state = row.Data_state
        Return
    End Sub
#End Region
End Class
End Namespace
