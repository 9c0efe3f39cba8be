' Holds one card payment made against a medical-accounting entry, together with the paying
' patient's identifiers and full profile. The payment part is its pay date, card category, payment
' type and amount. The class declares only constructors and an empty private InitializeClass, and
' every value is kept in properties inherited from
' FENDAZA.Models.Account_insurance_card_search_view. An object starts blank, is filled from 82
' positional arguments, or is copied from a Schema.Account_insurance_card_search_viewRow. No
' constructor validates, derives or converts anything, so the object holds exactly what it was
' given.
Namespace Business
''' <summary>
''' Attaches three arguments to the class: 0, a Japanese caption meaning medical-accounting card
''' sales, and VisibleEnum.Show. The class itself never reads these values.
''' </summary>
<BusinessObjectProperty(0, "医事会計カード売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
Public Class Account_insurance_card_search_view
    Inherits FENDAZA.Models.Account_insurance_card_search_view
    ''' <summary>
    ''' Gives an object whose properties hold whatever the base class's construction leaves in them,
    ''' ready for callers to assign properties one at a time.
    ''' </summary>
    Public Sub New()
        ' Only this constructor calls InitializeClass. The two populating constructors skip it, so
        ' any setup added there will not reach objects built from arguments or from a row.
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' Fills the object from positional arguments in a fixed order: the card payment first (ids,
    ''' pay date, card category and payment type with their names, amount), then the patient
    ''' profile, then the audit fields and Data_state. Many parameters are Strings, so swapping two
    ''' of them, such as medical_no and patient_name, still compiles and quietly stores each value
    ''' in the wrong property. Named arguments guard against that.
    ''' </summary>
    Public Sub New( _
       ByVal account_insurance_card_id As Integer _
       , ByVal account_insurance_id As Integer _
       , ByVal patient_id As Integer _
       , ByVal medical_no As String _
       , ByVal patient_name As String _
       , ByVal pay_date As Date _
       , ByVal card_category_id As Integer _
       , ByVal card_category_name As String _
       , ByVal payment_type_id As Integer _
       , ByVal payment_type_name As String _
       , ByVal amount_card As Decimal _
       , ByVal patient_name_kana As String _
       , ByVal marriage_flag As Boolean _
       , ByVal birth_name As String _
       , ByVal receipt_name As String _
       , ByVal sex_kbn As Common.Enums.Sex _
       , ByVal birth_date As Date _
       , ByVal age As Integer _
       , ByVal home_phone As String _
       , ByVal contactable_home_phone_flag As Boolean _
       , ByVal mobile_phone As String _
       , ByVal contactable_mobile_phone_flag As Boolean _
       , ByVal fax As String _
       , ByVal contactable_fax_flag As Boolean _
       , ByVal call_by_kbn As Common.Enums.CallBy _
       , ByVal call_by_memo As String _
       , ByVal mail_personal As String _
       , ByVal mail_personal_allowed_flag As Boolean _
       , ByVal mail_mobile As String _
       , ByVal mail_mobile_allowed_flag As Boolean _
       , ByVal zip_code_home As String _
       , ByVal address_home1 As String _
       , ByVal address_home2 As String _
       , ByVal dm_home_flag As Boolean _
       , ByVal other_name As String _
       , ByVal zip_code_other As String _
       , ByVal address_other1 As String _
       , ByVal address_other2 As String _
       , ByVal dm_other_flag As Boolean _
       , ByVal first_visit_date As Date _
       , ByVal precautions As String _
       , ByVal occupation_name As String _
       , ByVal death_flag As Boolean _
       , ByVal death_date As Date _
       , ByVal point_member_flag As Boolean _
       , ByVal introduce_name As String _
       , ByVal special_name1 As String _
       , ByVal special_name2 As String _
       , ByVal special_name3 As String _
       , ByVal height As Decimal _
       , ByVal weight As Decimal _
       , ByVal blood_rhway_kbn As Common.Enums.BloodRhway _
       , ByVal blood_abway_kbn As Common.Enums.BloodAbway _
       , ByVal smoking_flag As Boolean _
       , ByVal smoking_detail As String _
       , ByVal drinking_flag As Boolean _
       , ByVal drinking_detail As String _
       , ByVal infection_name1 As String _
       , ByVal infection_name2 As String _
       , ByVal infection_name3 As String _
       , ByVal allergy_name1 As String _
       , ByVal allergy_name2 As String _
       , ByVal allergy_name3 As String _
       , ByVal infection_remarks As String _
       , ByVal medical_history As String _
       , ByVal other_clinic_time_1 As String _
       , ByVal other_clinic_content_1 As String _
       , ByVal other_clinic_time_2 As String _
       , ByVal other_clinic_content_2 As String _
       , ByVal staff_job_name1 As String _
       , ByVal staff_name1 As String _
       , ByVal staff_job_name2 As String _
       , ByVal staff_name2 As String _
       , ByVal reception_date As Date _
       , ByVal patient_pconnect_id As Integer _
       , ByVal patient_pconnect_create_date As Date _
       , ByVal base_id As Integer _
       , ByVal create_date As Date _
       , ByVal create_user_id As Integer _
       , ByVal update_date As Date _
       , ByVal update_user_id As Integer _
       , ByVal data_state As Common.Enums.DataState _
       )
        ' Me. is needed on every line of this constructor. Visual Basic names are
        ' case-insensitive, so each parameter hides the inherited property of the same name.
        ' Without Me., this line would assign the parameter to itself and leave the property
        ' unchanged.
        Me.Account_insurance_card_id = account_insurance_card_id
        Me.Account_insurance_id = account_insurance_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Patient_name = patient_name
        ' Pay_date is a non-nullable Date, so a caller must always supply one. Passing Nothing
        ' stores Date.MinValue, which anything reading the property will see as an ordinary date.
        Me.Pay_date = pay_date
        ' Each id is stored beside its display name and the two are never checked against each
        ' other. Card_category_name can therefore disagree with Card_category_id, and the same
        ' holds for Payment_type_id and Payment_type_name.
        Me.Card_category_id = card_category_id
        Me.Card_category_name = card_category_name
        Me.Payment_type_id = payment_type_id
        Me.Payment_type_name = payment_type_name
        ' The amount is copied as a Decimal with no rounding or sign check, so a zero or negative
        ' amount is kept exactly as passed.
        Me.Amount_card = amount_card
        Me.Patient_name_kana = patient_name_kana
        Me.Marriage_flag = marriage_flag
        Me.Birth_name = birth_name
        Me.Receipt_name = receipt_name
        ' Enum arguments are not range-checked, because Visual Basic lets any underlying integer
        ' be converted to Common.Enums.Sex. An undefined value is therefore stored unchanged, and
        ' Call_by_kbn, both blood-type values and Data_state behave the same way.
        Me.Sex_kbn = sex_kbn
        Me.Birth_date = birth_date
        ' Age is stored as passed and is not computed from Birth_date. A stale argument of 39
        ' stays 39 even when the birth date now gives 40.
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
        ' Death_flag and Death_date are set independently. Nothing here clears the date when the
        ' flag is False or requires one when it is True.
        Me.Death_flag = death_flag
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
        ' The audit values are kept as passed. This constructor stamps neither the current time
        ' nor a user, so rebuilding an object from saved values keeps its original creation and
        ' update information.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is taken only from the argument, and this constructor never chooses a state
        ' itself.
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each column of the row into the property of the same name, in the same order as the
    ''' argument constructor. Unqualified names work here because the only parameter is row, so each
    ''' left-hand name is the inherited property. There is no null or type handling, so whatever a
    ''' row property returns is stored. Any exception a row property raises leaves the constructor
    ''' and no object is created.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Account_insurance_card_search_viewRow)
        Account_insurance_card_id = row.Account_insurance_card_id
        Account_insurance_id = row.Account_insurance_id
        Patient_id = row.Patient_id
        Medical_no = row.Medical_no
        Patient_name = row.Patient_name
        Pay_date = row.Pay_date
        Card_category_id = row.Card_category_id
        Card_category_name = row.Card_category_name
        Payment_type_id = row.Payment_type_id
        Payment_type_name = row.Payment_type_name
        Amount_card = row.Amount_card
        Patient_name_kana = row.Patient_name_kana
        Marriage_flag = row.Marriage_flag
        Birth_name = row.Birth_name
        Receipt_name = row.Receipt_name
        Sex_kbn = row.Sex_kbn
        Birth_date = row.Birth_date
        Age = row.Age
        Home_phone = row.Home_phone
        Contactable_home_phone_flag = row.Contactable_home_phone_flag
        Mobile_phone = row.Mobile_phone
        Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
        Fax = row.Fax
        Contactable_fax_flag = row.Contactable_fax_flag
        Call_by_kbn = row.Call_by_kbn
        Call_by_memo = row.Call_by_memo
        Mail_personal = row.Mail_personal
        Mail_personal_allowed_flag = row.Mail_personal_allowed_flag
        Mail_mobile = row.Mail_mobile
        Mail_mobile_allowed_flag = row.Mail_mobile_allowed_flag
        Zip_code_home = row.Zip_code_home
        Address_home1 = row.Address_home1
        Address_home2 = row.Address_home2
        Dm_home_flag = row.Dm_home_flag
        Other_name = row.Other_name
        Zip_code_other = row.Zip_code_other
        Address_other1 = row.Address_other1
        Address_other2 = row.Address_other2
        Dm_other_flag = row.Dm_other_flag
        First_visit_date = row.First_visit_date
        Precautions = row.Precautions
        Occupation_name = row.Occupation_name
        Death_flag = row.Death_flag
        Death_date = row.Death_date
        Point_member_flag = row.Point_member_flag
        Introduce_name = row.Introduce_name
        Special_name1 = row.Special_name1
        Special_name2 = row.Special_name2
        Special_name3 = row.Special_name3
        Height = row.Height
        Weight = row.Weight
        Blood_rhway_kbn = row.Blood_rhway_kbn
        Blood_abway_kbn = row.Blood_abway_kbn
        Smoking_flag = row.Smoking_flag
        Smoking_detail = row.Smoking_detail
        Drinking_flag = row.Drinking_flag
        Drinking_detail = row.Drinking_detail
        Infection_name1 = row.Infection_name1
        Infection_name2 = row.Infection_name2
        Infection_name3 = row.Infection_name3
        Allergy_name1 = row.Allergy_name1
        Allergy_name2 = row.Allergy_name2
        Allergy_name3 = row.Allergy_name3
        Infection_remarks = row.Infection_remarks
        Medical_history = row.Medical_history
        Other_clinic_time_1 = row.Other_clinic_time_1
        Other_clinic_content_1 = row.Other_clinic_content_1
        Other_clinic_time_2 = row.Other_clinic_time_2
        Other_clinic_content_2 = row.Other_clinic_content_2
        Staff_job_name1 = row.Staff_job_name1
        Staff_name1 = row.Staff_name1
        Staff_job_name2 = row.Staff_job_name2
        Staff_name2 = row.Staff_name2
        Reception_date = row.Reception_date
        Patient_pconnect_id = row.Patient_pconnect_id
        Patient_pconnect_create_date = row.Patient_pconnect_create_date
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        ' The state comes from the row too, so an object read from data reports the row's stored
        ' state.
        Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This is an empty hook that runs only for blank objects, after the base constructor and
    ''' before any property is set.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class
End Namespace
