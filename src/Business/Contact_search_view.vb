Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' 問い合わせ（ビュー）ビジネスクラス
''' </summary>
<BusinessObjectProperty(0, "問い合わせ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
Public Class Contact_search_view
    Inherits FENDAZA.Models.Contact_search_view

#Region " Constructors "

    ''' <summary>
    ''' Only this constructor runs InitializeClass. The value and row constructors skip it, so setup
    ''' added there will not reach objects built from values or from a row.
    ''' </summary>
    Public Sub New()
        ' The call runs inside New, before an object initializer or any later property set made by
        ' the caller. Values written by InitializeClass can therefore be overwritten straight
        ' after construction.
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' Builds the view from 85 positional values. It leaves treatment_p1_name through
    ''' treatment_p5_name at their defaults. Every Date parameter is a non-nullable value type, so a
    ''' date that has no value must still be passed, for example Date.MinValue.
    ''' </summary>
    Public Sub New( _
        contact_id As Integer, _
        patient_id As Integer, _
        medical_no As String, _
        patient_name As String, _
        contact_date As Date, _
        contact_time As String, _
        contact_category_kbn As ContactCategory, _
        treatment_id As Integer, _
        treatment_name As String, _
        advertise_id As Integer, _
        advertise_name As String, _
        contact_media_kbn As ContactMedia, _
        content As String, _
        content_text As String, _
        patient_name_kana As String, _
        marriage_flag As Boolean, _
        birth_name As String, _
        receipt_name As String, _
        sex_kbn As [Sex], _
        birth_date As Date, _
        age As Integer, _
        home_phone As String, _
        contactable_home_phone_flag As Boolean, _
        mobile_phone As String, _
        contactable_mobile_phone_flag As Boolean, _
        fax As String, _
        contactable_fax_flag As Boolean, _
        call_by_kbn As CallBy, _
        call_by_memo As String, _
        mail_personal As String, _
        mail_personal_allowed_flag As Boolean, _
        mail_mobile As String, _
        mail_mobile_allowed_flag As Boolean, _
        zip_code_home As String, _
        address_home1 As String, _
        address_home2 As String, _
        dm_home_flag As Boolean, _
        other_name As String, _
        zip_code_other As String, _
        address_other1 As String, _
        address_other2 As String, _
        dm_other_flag As Boolean, _
        first_visit_date As Date, _
        precautions As String, _
        occupation_name As String, _
        death_flag As Boolean, _
        death_date As Date, _
        point_member_flag As Boolean, _
        introduce_name As String, _
        special_name1 As String, _
        special_name2 As String, _
        special_name3 As String, _
        height As Decimal, _
        weight As Decimal, _
        blood_rhway_kbn As BloodRhway, _
        blood_abway_kbn As BloodAbway, _
        smoking_flag As Boolean, _
        smoking_detail As String, _
        drinking_flag As Boolean, _
        drinking_detail As String, _
        infection_name1 As String, _
        infection_name2 As String, _
        infection_name3 As String, _
        allergy_name1 As String, _
        allergy_name2 As String, _
        allergy_name3 As String, _
        infection_remarks As String, _
        medical_history As String, _
        other_clinic_time_1 As String, _
        other_clinic_content_1 As String, _
        other_clinic_time_2 As String, _
        other_clinic_content_2 As String, _
        staff_job_name1 As String, _
        staff_name1 As String, _
        staff_job_name2 As String, _
        staff_name2 As String, _
        reception_date As Date, _
        patient_pconnect_id As Integer, _
        patient_pconnect_create_date As Date, _
        base_id As Integer, _
        create_date As Date, _
        create_user_id As Integer, _
        update_date As Date, _
        update_user_id As Integer, _
        data_state As DataState)

        ' The Me. qualifier is required because each parameter has the same name as the inherited
        ' member, and Visual Basic names are case-insensitive. Without it, the parameter would be
        ' assigned to itself and the member would stay unset.
        Me.contact_id = contact_id
        ' Every assignment copies one parameter into the member of the same name, and no
        ' assignment reads another member. Their order therefore has no effect. What matters is
        ' the parameter order, because callers pass all 85 values by position.
        Me.patient_id = patient_id
        Me.medical_no = medical_no
        Me.patient_name = patient_name
        ' contact_date and contact_time are kept apart, a Date and a String. Nothing here combines
        ' them, parses the time text or checks that it is well formed. A Nothing or empty
        ' contact_time is stored as it is.
        Me.contact_date = contact_date
        Me.contact_time = contact_time
        ' ContactCategory is an enum, and an enum parameter accepts any value of its underlying
        ' integer type through conversion. A number that is not a defined member is stored without
        ' complaint.
        Me.contact_category_kbn = contact_category_kbn
        ' treatment_id and treatment_name are stored separately, with no lookup. A name that does
        ' not match the id is kept as given.
        Me.treatment_id = treatment_id
        Me.treatment_name = treatment_name
        ' As with treatment, advertise_id and advertise_name are independent inputs that nothing
        ' cross-checks.
        Me.advertise_id = advertise_id
        Me.advertise_name = advertise_name
        Me.contact_media_kbn = contact_media_kbn
        ' content and content_text are two separate strings. Neither is derived from the other
        ' here, so a caller that wants them in step must pass both.
        Me.content = content
        Me.content_text = content_text
        Me.patient_name_kana = patient_name_kana
        ' A Boolean parameter always holds True or False, since passing Nothing for a Boolean
        ' yields False. Every *_flag member set by this constructor is therefore defined.
        Me.marriage_flag = marriage_flag
        Me.birth_name = birth_name
        Me.receipt_name = receipt_name
        ' The bracket form [Sex] in the parameter list only escapes the type name. The value is a
        ' Sex enum and, like the other enums, is not range-checked.
        Me.sex_kbn = sex_kbn
        ' age is stored as passed and is not derived from birth_date here. The caller must keep
        ' the two consistent.
        Me.birth_date = birth_date
        Me.age = age
        ' Each phone number is followed by its contactable flag, but the pair is not validated
        ' together. A True flag with an empty or Nothing number is accepted, and so is a number
        ' with a False flag.
        Me.home_phone = home_phone
        Me.contactable_home_phone_flag = contactable_home_phone_flag
        Me.mobile_phone = mobile_phone
        Me.contactable_mobile_phone_flag = contactable_mobile_phone_flag
        Me.fax = fax
        Me.contactable_fax_flag = contactable_fax_flag
        ' call_by_kbn and call_by_memo are set independently. The memo is kept whatever the enum
        ' value is.
        Me.call_by_kbn = call_by_kbn
        Me.call_by_memo = call_by_memo
        ' The two mail addresses are stored with no format check. Each allowed flag is separate
        ' from its address, as with the phone pairs.
        Me.mail_personal = mail_personal
        Me.mail_personal_allowed_flag = mail_personal_allowed_flag
        Me.mail_mobile = mail_mobile
        Me.mail_mobile_allowed_flag = mail_mobile_allowed_flag
        ' The home address is three strings plus dm_home_flag. Zip code and address lines are not
        ' checked against each other.
        Me.zip_code_home = zip_code_home
        Me.address_home1 = address_home1
        Me.address_home2 = address_home2
        Me.dm_home_flag = dm_home_flag
        ' The second address block (other_name through dm_other_flag) mirrors the home block and
        ' is filled whether or not the home block is empty.
        Me.other_name = other_name
        Me.zip_code_other = zip_code_other
        Me.address_other1 = address_other1
        Me.address_other2 = address_other2
        Me.dm_other_flag = dm_other_flag
        ' first_visit_date is a Date value type. A caller with no first visit must still pass a
        ' concrete date, which is stored as is.
        Me.first_visit_date = first_visit_date
        Me.precautions = precautions
        Me.occupation_name = occupation_name
        Me.death_flag = death_flag
        ' death_date is stored whatever death_flag holds. Nothing here clears it when the flag is
        ' false.
        Me.death_date = death_date
        Me.point_member_flag = point_member_flag
        Me.introduce_name = introduce_name
        ' The three special_name slots are stored in order with no compaction. An empty slot 1
        ' followed by a filled slot 2 stays that way.
        Me.special_name1 = special_name1
        Me.special_name2 = special_name2
        Me.special_name3 = special_name3
        ' height and weight pass through unchanged, with no range check or unit conversion.
        Me.height = height
        Me.weight = weight
        ' Both blood-type values are enums and take the same unchecked conversion as the other
        ' enum parameters.
        Me.blood_rhway_kbn = blood_rhway_kbn
        Me.blood_abway_kbn = blood_abway_kbn
        ' Each detail string is stored whatever its flag holds. A False smoking_flag with a
        ' non-empty smoking_detail is kept as passed.
        Me.smoking_flag = smoking_flag
        Me.smoking_detail = smoking_detail
        Me.drinking_flag = drinking_flag
        Me.drinking_detail = drinking_detail
        ' The infection and allergy names are three fixed slots each, copied positionally. No slot
        ' is cleared or shifted when an earlier one is empty.
        Me.infection_name1 = infection_name1
        Me.infection_name2 = infection_name2
        Me.infection_name3 = infection_name3
        Me.allergy_name1 = allergy_name1
        Me.allergy_name2 = allergy_name2
        Me.allergy_name3 = allergy_name3
        Me.infection_remarks = infection_remarks
        Me.medical_history = medical_history
        ' The other-clinic values come in numbered time and content pairs. Time is text, not a
        ' Date, so no parsing happens.
        Me.other_clinic_time_1 = other_clinic_time_1
        Me.other_clinic_content_1 = other_clinic_content_1
        Me.other_clinic_time_2 = other_clinic_time_2
        Me.other_clinic_content_2 = other_clinic_content_2
        ' Staff job names and staff names are paired by number, 1 with 1 and 2 with 2. A caller
        ' swapping pair positions swaps them in the object too.
        Me.staff_job_name1 = staff_job_name1
        Me.staff_name1 = staff_name1
        Me.staff_job_name2 = staff_job_name2
        Me.staff_name2 = staff_name2
        ' reception_date, like the other Date parameters, cannot be Nothing and is stored
        ' unchanged.
        Me.reception_date = reception_date
        ' patient_pconnect_id and its create date are stored independently. A zero id with a real
        ' date, or the reverse, is accepted.
        Me.patient_pconnect_id = patient_pconnect_id
        Me.patient_pconnect_create_date = patient_pconnect_create_date
        Me.base_id = base_id
        ' The audit members are not stamped with the current time or user here. Whatever the
        ' caller passes, including Date.MinValue and 0, becomes the stored value.
        Me.create_date = create_date
        Me.create_user_id = create_user_id
        Me.update_date = update_date
        Me.update_user_id = update_user_id
        ' data_state is set last but is not computed from any other member. The caller decides the
        ' state of the object.
        Me.data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each row column to the member of the same name. This overload does not set
    ''' treatment_p1_name through treatment_p5_name, so they keep their defaults. A Nothing row
    ''' raises NullReferenceException on the first read, before any member is set.
    ''' </summary>
    Public Sub New(ByVal row As Contact_search_viewRow)

        ' Each right-hand side is read from the row as it stands. No default is substituted here,
        ' so whatever the row property returns or throws for an empty column reaches the caller
        ' unchanged.
        Me.Contact_id = row.Contact_id
        ' Members here are written with a capital first letter, while the value constructors use
        ' lower case. Visual Basic ignores case, so both forms refer to the same inherited
        ' members.
        Me.Patient_id = row.Patient_id
        Me.Medical_no = row.Medical_no
        Me.Patient_name = row.Patient_name
        ' The left side takes the member's declared type. If a row property returns a type that
        ' needs conversion, that conversion happens on this assignment and can fail here.
        Me.Contact_date = row.Contact_date
        Me.Contact_time = row.Contact_time
        Me.Contact_category_kbn = row.Contact_category_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Treatment_name = row.Treatment_name
        Me.Advertise_id = row.Advertise_id
        Me.Advertise_name = row.Advertise_name
        Me.Contact_media_kbn = row.Contact_media_kbn
        Me.Content = row.Content
        Me.Content_text = row.Content_text
        Me.Patient_name_kana = row.Patient_name_kana
        Me.Marriage_flag = row.Marriage_flag
        Me.Birth_name = row.Birth_name
        Me.Receipt_name = row.Receipt_name
        Me.Sex_kbn = row.Sex_kbn
        ' Birth_date and Age are both copied from the row. Age is not recomputed from Birth_date,
        ' so it reflects whatever the row held when it was read.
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
        ' If any row read throws partway through, the exception leaves New. The partly filled
        ' object is never handed to the caller.
        Me.Death_flag = row.Death_flag
        ' Death_date is copied even when Death_flag is False, so a stale date in the row carries
        ' through.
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
        ' Reception and pconnect values come straight from the row with no fallback value.
        Me.Reception_date = row.Reception_date
        Me.Patient_pconnect_id = row.Patient_pconnect_id
        Me.Patient_pconnect_create_date = row.Patient_pconnect_create_date
        Me.Base_id = row.Base_id
        ' The audit dates and user ids are taken from the row, not from the current time or
        ' session. Building from a row keeps the stored audit trail as it was.
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        ' Data_state comes from the row. A caller that wants a different state for an object built
        ' from a row must set it afterwards.
        Me.Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' This overload differs from the one above only by five extra strings inserted between
    ''' treatment_name and advertise_id: 90 arguments instead of 85. Overload resolution therefore
    ''' depends on the argument count. An argument list written for one overload shifts every later
    ''' value by five positions if moved to the other.
    ''' </summary>
    Public Sub New( _
        contact_id As Integer, _
        patient_id As Integer, _
        medical_no As String, _
        patient_name As String, _
        contact_date As Date, _
        contact_time As String, _
        contact_category_kbn As ContactCategory, _
        treatment_id As Integer, _
        treatment_name As String, _
        treatment_p1_name As String, _
        treatment_p2_name As String, _
        treatment_p3_name As String, _
        treatment_p4_name As String, _
        treatment_p5_name As String, _
        advertise_id As Integer, _
        advertise_name As String, _
        contact_media_kbn As ContactMedia, _
        content As String, _
        content_text As String, _
        patient_name_kana As String, _
        marriage_flag As Boolean, _
        birth_name As String, _
        receipt_name As String, _
        sex_kbn As [Sex], _
        birth_date As Date, _
        age As Integer, _
        home_phone As String, _
        contactable_home_phone_flag As Boolean, _
        mobile_phone As String, _
        contactable_mobile_phone_flag As Boolean, _
        fax As String, _
        contactable_fax_flag As Boolean, _
        call_by_kbn As CallBy, _
        call_by_memo As String, _
        mail_personal As String, _
        mail_personal_allowed_flag As Boolean, _
        mail_mobile As String, _
        mail_mobile_allowed_flag As Boolean, _
        zip_code_home As String, _
        address_home1 As String, _
        address_home2 As String, _
        dm_home_flag As Boolean, _
        other_name As String, _
        zip_code_other As String, _
        address_other1 As String, _
        address_other2 As String, _
        dm_other_flag As Boolean, _
        first_visit_date As Date, _
        precautions As String, _
        occupation_name As String, _
        death_flag As Boolean, _
        death_date As Date, _
        point_member_flag As Boolean, _
        introduce_name As String, _
        special_name1 As String, _
        special_name2 As String, _
        special_name3 As String, _
        height As Decimal, _
        weight As Decimal, _
        blood_rhway_kbn As BloodRhway, _
        blood_abway_kbn As BloodAbway, _
        smoking_flag As Boolean, _
        smoking_detail As String, _
        drinking_flag As Boolean, _
        drinking_detail As String, _
        infection_name1 As String, _
        infection_name2 As String, _
        infection_name3 As String, _
        allergy_name1 As String, _
        allergy_name2 As String, _
        allergy_name3 As String, _
        infection_remarks As String, _
        medical_history As String, _
        other_clinic_time_1 As String, _
        other_clinic_content_1 As String, _
        other_clinic_time_2 As String, _
        other_clinic_content_2 As String, _
        staff_job_name1 As String, _
        staff_name1 As String, _
        staff_job_name2 As String, _
        staff_name2 As String, _
        reception_date As Date, _
        patient_pconnect_id As Integer, _
        patient_pconnect_create_date As Date, _
        base_id As Integer, _
        create_date As Date, _
        create_user_id As Integer, _
        update_date As Date, _
        update_user_id As Integer, _
        data_state As DataState)

        ' The assignment list matches the 85-argument overload except for the five
        ' treatment_pN_name lines. A member added to one constructor must be added to both value
        ' constructors and to the row constructor, or some construction paths will leave it at its
        ' default.
        Me.contact_id = contact_id
        Me.patient_id = patient_id
        Me.medical_no = medical_no
        Me.patient_name = patient_name
        Me.contact_date = contact_date
        Me.contact_time = contact_time
        Me.contact_category_kbn = contact_category_kbn
        ' treatment_id and treatment_name are stored with no lookup, just as in the shorter
        ' overload.
        Me.treatment_id = treatment_id
        Me.treatment_name = treatment_name
        ' Only this overload sets the five treatment_pN_name members.
        Me.treatment_p1_name = treatment_p1_name
        ' The five name slots are copied positionally with no compaction or check. Empty or
        ' Nothing values in any slot are kept as passed.
        Me.treatment_p2_name = treatment_p2_name
        Me.treatment_p3_name = treatment_p3_name
        Me.treatment_p4_name = treatment_p4_name
        Me.treatment_p5_name = treatment_p5_name
        ' From here on, each assignment matches the shorter overload one for one, so the same
        ' rules apply: no range checks, no derived values and no cross-field checks.
        Me.advertise_id = advertise_id
        Me.advertise_name = advertise_name
        Me.contact_media_kbn = contact_media_kbn
        Me.content = content
        Me.content_text = content_text
        Me.patient_name_kana = patient_name_kana
        Me.marriage_flag = marriage_flag
        Me.birth_name = birth_name
        Me.receipt_name = receipt_name
        Me.sex_kbn = sex_kbn
        ' birth_date and age are independent inputs here as well. Passing an age that disagrees
        ' with birth_date produces an object holding both as given.
        Me.birth_date = birth_date
        Me.age = age
        Me.home_phone = home_phone
        Me.contactable_home_phone_flag = contactable_home_phone_flag
        Me.mobile_phone = mobile_phone
        Me.contactable_mobile_phone_flag = contactable_mobile_phone_flag
        Me.fax = fax
        Me.contactable_fax_flag = contactable_fax_flag
        Me.call_by_kbn = call_by_kbn
        Me.call_by_memo = call_by_memo
        Me.mail_personal = mail_personal
        Me.mail_personal_allowed_flag = mail_personal_allowed_flag
        Me.mail_mobile = mail_mobile
        Me.mail_mobile_allowed_flag = mail_mobile_allowed_flag
        Me.zip_code_home = zip_code_home
        Me.address_home1 = address_home1
        Me.address_home2 = address_home2
        Me.dm_home_flag = dm_home_flag
        Me.other_name = other_name
        Me.zip_code_other = zip_code_other
        Me.address_other1 = address_other1
        Me.address_other2 = address_other2
        Me.dm_other_flag = dm_other_flag
        Me.first_visit_date = first_visit_date
        Me.precautions = precautions
        Me.occupation_name = occupation_name
        Me.death_flag = death_flag
        ' death_date is set whatever death_flag holds, the same as in the 85-argument overload.
        Me.death_date = death_date
        Me.point_member_flag = point_member_flag
        Me.introduce_name = introduce_name
        Me.special_name1 = special_name1
        Me.special_name2 = special_name2
        Me.special_name3 = special_name3
        ' height and weight are Decimal values stored unchanged, the same as in the shorter
        ' overload.
        Me.height = height
        Me.weight = weight
        Me.blood_rhway_kbn = blood_rhway_kbn
        Me.blood_abway_kbn = blood_abway_kbn
        Me.smoking_flag = smoking_flag
        Me.smoking_detail = smoking_detail
        Me.drinking_flag = drinking_flag
        Me.drinking_detail = drinking_detail
        Me.infection_name1 = infection_name1
        Me.infection_name2 = infection_name2
        Me.infection_name3 = infection_name3
        Me.allergy_name1 = allergy_name1
        Me.allergy_name2 = allergy_name2
        Me.allergy_name3 = allergy_name3
        Me.infection_remarks = infection_remarks
        Me.medical_history = medical_history
        Me.other_clinic_time_1 = other_clinic_time_1
        Me.other_clinic_content_1 = other_clinic_content_1
        Me.other_clinic_time_2 = other_clinic_time_2
        Me.other_clinic_content_2 = other_clinic_content_2
        Me.staff_job_name1 = staff_job_name1
        Me.staff_name1 = staff_name1
        Me.staff_job_name2 = staff_job_name2
        Me.staff_name2 = staff_name2
        Me.reception_date = reception_date
        Me.patient_pconnect_id = patient_pconnect_id
        Me.patient_pconnect_create_date = patient_pconnect_create_date
        Me.base_id = base_id
        ' The audit values are taken as passed. This constructor sets no timestamp or user of its
        ' own.
        Me.create_date = create_date
        Me.create_user_id = create_user_id
        Me.update_date = update_date
        Me.update_user_id = update_user_id
        ' data_state is taken from the caller here too, so every value constructor leaves the
        ' choice of state to the code that builds the object.
        Me.data_state = data_state
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Empty. The parameterless constructor currently leaves every member at its type default: 0,
    ''' False, Nothing or Date.MinValue.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

#End Region

End Class
End Namespace
