Imports FENDAZA.Common.Format
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' コース検索ビュー データオブジェクトクラス
    ''' </summary>
    <BusinessObjectProperty(0, "コース", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Class Course_search_view
        Inherits FENDAZA.Models.Course_search_view

#Region " constructor "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' The properties keep whatever defaults the base model gives them, because
            ' InitializeClass currently sets nothing.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Each argument is copied to the inherited property of the same name, with no check or
        ''' conversion. Treatment_p1_name to Treatment_p5_name are not set by this overload. They
        ''' keep their defaults unless the overload that takes them is used.
        ''' </summary>
        Public Sub New(ByVal course_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal amount As Decimal, ByVal contract_count As Decimal, ByVal all_count As Decimal, ByVal contract_date As DateTime, ByVal start_date As DateTime, ByVal expire_date As DateTime, ByVal tempreg_flag As Boolean, ByVal cancel_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As DateTime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As DateTime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As DateTime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As DateTime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            ' Visual Basic runs the base class's parameterless constructor implicitly before this
            ' line, so anything it sets is then replaced by the arguments below. Every line needs
            ' the Me. prefix. Each parameter name differs from its property name only by case, and
            ' Visual Basic ignores case, so an unqualified name would mean the parameter and would
            ' assign it to itself.
            Me.Course_id = course_id
            ' Ids are Integer and this constructor does not check them, so zero or a negative id
            ' is stored like any other. Nothing here confirms that Patient_id matches the medical
            ' number and name that follow.
            Me.Patient_id = patient_id
            ' String arguments such as medical_no may be Nothing. This constructor hands Nothing
            ' to the property as is and puts no empty string in its place.
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            ' Each id is copied next to its display name, and the name is not looked up from the
            ' id. For example, Accounting_unit_id 3 with the name of some other unit is stored
            ' without complaint, so both values must come from the same source.
            Me.Accounting_unit_id = accounting_unit_id
            Me.Accounting_unit_name = accounting_unit_name
            ' Treatment_id and Treatment_name follow the same rule as the accounting unit pair:
            ' both are taken as given and never compared.
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            ' Discount_id and Discount_name are also independent, so a discount name passed with
            ' an id of 0 is kept alongside it.
            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            ' Amount_before, Discount_rate, Discount_amount and Amount are stored exactly as
            ' passed. Nothing here derives Amount from the others, so the caller must pass values
            ' that agree with each other.
            Me.Amount_before = amount_before
            ' Discount_rate has no range check here, so a negative rate or any other Decimal is
            ' stored unchanged.
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Amount = amount
            ' Contract_count and All_count are Decimal, so fractional counts pass through
            ' unchanged.
            Me.Contract_count = contract_count
            Me.All_count = all_count
            ' These dates are DateTime values, which cannot be Nothing. A caller with no date must
            ' still pass some DateTime, and that value is stored as if it were real.
            Me.Contract_date = contract_date
            ' Start_date and Expire_date are not compared, so an expiry earlier than the start is
            ' accepted.
            Me.Start_date = start_date
            Me.Expire_date = expire_date
            ' Tempreg_flag and Cancel_flag are independent Booleans. Both True is stored as is,
            ' and neither flag changes any amount or date in this constructor.
            Me.Tempreg_flag = tempreg_flag
            Me.Cancel_flag = cancel_flag
            Me.Remarks = remarks
            ' Patient_name_kana is not derived from Patient_name. A caller that changes one must
            ' also pass a matching value for the other.
            Me.Patient_name_kana = patient_name_kana
            ' Marriage_flag does not decide whether Birth_name is kept; both are stored whatever
            ' their values.
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' Sex_kbn, Call_by_kbn and the blood type fields are enum-typed. Visual Basic allows
            ' any value of the underlying type here, so a value outside the defined members is
            ' stored without error.
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is taken as given and is not computed from Birth_date, so the two can disagree
            ' if the caller passes mismatched values.
            Me.Age = age
            ' Each phone and fax number is set apart from its contactable flag. A True flag with
            ' an empty number, or the reverse, is kept. The mail addresses and their allowed flags
            ' below work the same way.
            Me.Home_phone = home_phone
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            ' Call_by_memo is stored next to Call_by_kbn, with no check that the memo fits the
            ' chosen value.
            Me.Call_by_kbn = call_by_kbn
            Me.Call_by_memo = call_by_memo
            Me.Mail_personal = mail_personal
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' The zip codes and address lines are copied as separate strings. A zip code is
            ' neither validated nor used to fill in the address lines, and the same applies to the
            ' second block of name, zip code and address that follows.
            Me.Zip_code_home = zip_code_home
            Me.Address_home1 = address_home1
            Me.Address_home2 = address_home2
            ' Dm_home_flag and Dm_other_flag are stored whether or not the matching address lines
            ' are filled in.
            Me.Dm_home_flag = dm_home_flag
            Me.Other_name = other_name
            Me.Zip_code_other = zip_code_other
            Me.Address_other1 = address_other1
            Me.Address_other2 = address_other2
            Me.Dm_other_flag = dm_other_flag
            ' First_visit_date is not compared with Reception_date, Contract_date or Birth_date.
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_name = occupation_name
            Me.Death_flag = death_flag
            ' Death_date must be supplied even when death_flag is False, because a DateTime
            ' parameter cannot be left empty.
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            ' Special_name1 to Special_name3 go into their numbered slots in order, and empty
            ' slots are not closed up. A caller that passes only special_name3 leaves slots 1 and
            ' 2 exactly as passed.
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimal and are copied with no unit conversion or range check,
            ' so zero is stored as zero.
            Me.Height = height
            Me.Weight = weight
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            ' Smoking_detail and Drinking_detail are kept even when the matching flag is False.
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            ' Infection and allergy names 1 to 3 go into their numbered slots in parameter order.
            ' Gaps are not closed up, so a value passed for slot 3 stays in slot 3.
            Me.Infection_name1 = infection_name1
            Me.Infection_name2 = infection_name2
            Me.Infection_name3 = infection_name3
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_name3 = allergy_name3
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            ' The other-clinic time fields are Strings, so the text passed is kept as it is and
            ' never parsed as a date or time.
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            ' Each staff job name belongs to a staff name only by sharing its number. Swapping the
            ' two groups of arguments still compiles, because all four are Strings.
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_name2 = staff_name2
            Me.Reception_date = reception_date
            ' Patient_pconnect_id and its create date are copied as a pair, with no check that a
            ' nonzero id comes with a meaningful date.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            ' Base_id is an Integer copied without a check, like the other ids.
            Me.Base_id = base_id
            ' The create and update fields are copied as passed. This constructor does not stamp
            ' the current time or user.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is assigned last, but no property here depends on another, so the order
            ' of these assignments has no effect.
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Passing Nothing for row throws NullReferenceException at the first property read, before
        ''' any field is set. How an empty database column appears depends on the row class's own
        ''' properties, not on this code.
        ''' </summary>
        Public Sub New(ByVal row As Course_search_viewRow)
            ' Each property reads its matching row property exactly once, from top to bottom. If
            ' any read throws partway through, the exception leaves New, so the caller never
            ' receives a partly filled object.
            Me.Course_id = row.Course_id
            Me.Patient_id = row.Patient_id
            Me.Medical_no = row.Medical_no
            Me.Patient_name = row.Patient_name
            ' As in the value constructors, ids and their names are copied as separate columns. A
            ' name is never looked up from its id.
            Me.Accounting_unit_id = row.Accounting_unit_id
            Me.Accounting_unit_name = row.Accounting_unit_name
            Me.Treatment_id = row.Treatment_id
            Me.Treatment_name = row.Treatment_name
            Me.Discount_id = row.Discount_id
            Me.Discount_name = row.Discount_name
            ' The money and count columns are copied as read; no rounding or recalculation happens
            ' here.
            Me.Amount_before = row.Amount_before
            Me.Discount_rate = row.Discount_rate
            Me.Discount_amount = row.Discount_amount
            Me.Amount = row.Amount
            Me.Contract_count = row.Contract_count
            Me.All_count = row.All_count
            ' The row's dates are copied without comparison, so an Expire_date earlier than
            ' Start_date passes through.
            Me.Contract_date = row.Contract_date
            Me.Start_date = row.Start_date
            Me.Expire_date = row.Expire_date
            ' The temporary-registration and cancel flags are read as they are, and nothing here
            ' changes the amounts because of them.
            Me.Tempreg_flag = row.Tempreg_flag
            Me.Cancel_flag = row.Cancel_flag
            Me.Remarks = row.Remarks
            Me.Patient_name_kana = row.Patient_name_kana
            Me.Marriage_flag = row.Marriage_flag
            Me.Birth_name = row.Birth_name
            Me.Receipt_name = row.Receipt_name
            ' Enum columns are assigned straight from the row, without checking that the value is
            ' a defined member.
            Me.Sex_kbn = row.Sex_kbn
            ' Age comes from the row as stored and is not recalculated from Birth_date.
            Me.Birth_date = row.Birth_date
            Me.Age = row.Age
            Me.Home_phone = row.Home_phone
            ' Each contactable or allowed flag is read separately from its phone, fax or mail
            ' column, so the row's own pairing is kept.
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
            ' First_visit_date is taken from the row without comparison to the other dates.
            Me.First_visit_date = row.First_visit_date
            Me.Precautions = row.Precautions
            Me.Occupation_name = row.Occupation_name
            Me.Death_flag = row.Death_flag
            ' Death_date is read whatever Death_flag holds, so the row's value for it is kept even
            ' when the flag is False.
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
            ' The numbered infection, allergy and special-name columns go to the slots with the
            ' same number, without reordering.
            Me.Infection_name1 = row.Infection_name1
            Me.Infection_name2 = row.Infection_name2
            Me.Infection_name3 = row.Infection_name3
            Me.Allergy_name1 = row.Allergy_name1
            Me.Allergy_name2 = row.Allergy_name2
            Me.Allergy_name3 = row.Allergy_name3
            Me.Infection_remarks = row.Infection_remarks
            Me.Medical_history = row.Medical_history
            ' The other-clinic columns stay strings and are not parsed.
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
            ' The create and update columns are copied from the row. The object therefore keeps
            ' the row's recorded users and times, not the current ones.
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            ' Data_state is taken from the row, so the object reports whatever state the row holds
            ' rather than one chosen here.
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Only the parameterless constructor calls this method. Defaults added here will not apply
        ''' to objects built from values or from a row.
        ''' </summary>
        Private Sub InitializeClass()
            'デフォルト値の設定
        End Sub

#End Region


#Region " new constractor "

        ''' <summary>
        ''' This overload matches the one above except for treatment_p1_name to treatment_p5_name,
        ''' which come right after treatment_name. Most neighbouring parameters share the type
        ''' String or Integer. A positional call with the arguments shifted still compiles and
        ''' stores values in the wrong properties, so named arguments are safer here.
        ''' </summary>
        Public Sub New(ByVal course_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal treatment_p1_name As String, ByVal treatment_p2_name As String, ByVal treatment_p3_name As String, ByVal treatment_p4_name As String, ByVal treatment_p5_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal amount As Decimal, ByVal contract_count As Decimal, ByVal all_count As Decimal, ByVal contract_date As DateTime, ByVal start_date As DateTime, ByVal expire_date As DateTime, ByVal tempreg_flag As Boolean, ByVal cancel_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As DateTime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As DateTime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As DateTime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As DateTime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            ' Apart from the five treatment names, every assignment here matches the first value
            ' constructor one for one. A property added to or removed from the list must be
            ' changed in both value overloads and in the row constructor.
            Me.Course_id = course_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            Me.Accounting_unit_id = accounting_unit_id
            Me.Accounting_unit_name = accounting_unit_name
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            ' These five names are set only by this overload; the other constructors leave them
            ' unset.
            Me.Treatment_p1_name = treatment_p1_name
            ' Parameters p1 to p5 go to properties p1 to p5 in order. Passing Nothing or an empty
            ' string for the later ones simply stores that value.
            Me.Treatment_p2_name = treatment_p2_name
            Me.Treatment_p3_name = treatment_p3_name
            Me.Treatment_p4_name = treatment_p4_name
            Me.Treatment_p5_name = treatment_p5_name
            ' From here on, the order and the rules are the same as in the first value
            ' constructor: ids and names are paired but never cross-checked.
            Me.Discount_id = discount_id
            Me.Discount_name = discount_name
            ' The amounts are stored as passed, so the caller keeps Amount consistent with the
            ' amount before discount and the discount values.
            Me.Amount_before = amount_before
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Amount = amount
            Me.Contract_count = contract_count
            Me.All_count = all_count
            ' The contract, start and expiry dates are stored without comparison, as in the first
            ' overload.
            Me.Contract_date = contract_date
            Me.Start_date = start_date
            Me.Expire_date = expire_date
            Me.Tempreg_flag = tempreg_flag
            Me.Cancel_flag = cancel_flag
            Me.Remarks = remarks
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' Sex_kbn accepts any value of the enum's underlying type, the same as in the other
            ' constructors.
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is again taken as given and not derived from birth_date.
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
            ' Death_date has to be supplied even when death_flag is False, because a DateTime
            ' parameter cannot be left out.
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
            ' Reception_date is stored without any link to First_visit_date.
            Me.Reception_date = reception_date
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Base_id = base_id
            ' The create and update values are copied from the arguments; this overload does not
            ' stamp the current time or user either.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is stored as passed, so the caller decides which state the new object
            ' reports.
            Me.Data_state = data_state
        End Sub


#End Region


    End Class

End Namespace
