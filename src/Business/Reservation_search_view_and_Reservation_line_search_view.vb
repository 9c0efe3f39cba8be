' Holds one flattened record that puts a reservation's header fields, the patient's profile
' fields, audit fields and one reservation line's fields on a single object, on top of the model
' base class it inherits. The three constructors differ only in how much they fill: the
' parameterless one leaves every property at its default and runs InitializeClass, while the two
' long ones copy each argument into the matching property and skip InitializeClass. The longer
' overload also fills Treatment_p1_name through Treatment_p5_name. The class-level attribute gives
' a zero, a Japanese caption and the Show visibility value to whatever reads
' BusinessObjectPropertyAttribute.
Namespace Business
    ' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
    ' force regeneration of this file, delete it.
    ' The following class inherits the base definition with all the basic code.
    ' You can add your business logic into this class below.

    <BusinessObjectPropertyAttribute(0, "予約&予約明細", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Class Reservation_search_view_and_Reservation_line_search_view
        Inherits FENDAZA.Models.Reservation_search_view_and_Reservation_line_search_view

        ''' <summary>
        ''' Builds an empty instance: the base constructor runs first, then InitializeClass, so any
        ''' setup added to InitializeClass applies only to objects created through this overload.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Neither of the long constructors below calls InitializeClass, so logic placed there
            ' will not run for objects built from full argument lists unless a call is added to
            ' them too.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Fills every property from positional arguments and adds no checks of its own; each value
        ''' is stored as passed. Many neighbouring parameters share a type (runs of String, Integer,
        ''' Boolean and Date), so a caller that swaps two of them still compiles and silently stores
        ''' values in the wrong properties. This overload has no Treatment_pN_name parameters, so
        ''' those properties keep whatever the base constructor left in them.
        ''' </summary>
        Public Sub New(ByVal reservation_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal reservation_date As Date, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal cancel_reason As String, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal reservation_line_id As Integer, ByVal medical_item_kbn As FENDAZA.Common.Enums.MedicalItem, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal course_id As Integer, ByVal actions_id As Integer, ByVal actions_name As String, ByVal room_id As Integer, ByVal room_name As String, ByVal treatment_staff_id As Integer, ByVal treatment_staff_name As String, ByVal start_time As String, ByVal end_time As String, ByVal cancel_flag As Boolean, ByVal cancel_date As Date, ByVal current_status_id As Integer, ByVal current_status_name As String, ByVal accept_time As Date, ByVal accept_seq As Integer, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn)
            ' The explicit base call runs before any assignment, so the base class's own
            ' initialisation cannot overwrite the values set below.
            MyBase.New()
            ' The first group of arguments, from reservation_id through remarks, holds the
            ' reservation header; the patient profile fields follow from patient_name_kana onward.
            Me.Reservation_id = reservation_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            Me.Reservation_date = reservation_date
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Cancel_reason = cancel_reason
            Me.Remarks = remarks
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' Sex_kbn and the other _kbn properties take typed enums, so a raw integer from
            ' storage must be converted to the enum by the caller before it is passed in.
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is stored exactly as passed; it is not worked out from birth_date here, so the
            ' two values can disagree if the caller supplies them that way.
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
            ' Date is a value type and cannot be Nothing, so when death_flag is False the caller
            ' still has to pass some Date; passing Nothing stores the type's default (minimum)
            ' value. Nothing here ties Death_date to Death_flag.
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimal, so fractional values are kept exactly rather than
            ' rounded as floating point would be.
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
            ' Base_id and the create and update stamps that follow are stored as given; this
            ' constructor does not stamp the current time or user itself.
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state closes the header and patient part; everything after it describes the
            ' single reservation line joined to this reservation.
            Me.Data_state = data_state
            ' One instance carries exactly one reservation line, so a reservation with several
            ' lines appears as several objects that repeat the same header and patient values.
            Me.Reservation_line_id = reservation_line_id
            Me.Medical_item_kbn = medical_item_kbn
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            Me.Course_id = course_id
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            Me.Room_id = room_id
            Me.Room_name = room_name
            Me.Treatment_staff_id = treatment_staff_id
            Me.Treatment_staff_name = treatment_staff_name
            ' Start_time and End_time are strings while Accept_time is a Date, so any comparison
            ' or sorting of start and end times depends on how the caller formats those strings.
            Me.Start_time = start_time
            Me.End_time = end_time
            ' Cancel_flag and Cancel_date are stored independently; a False flag still needs some
            ' Date argument, in the same way as Death_date above.
            Me.Cancel_flag = cancel_flag
            Me.Cancel_date = cancel_date
            Me.Current_status_id = current_status_id
            Me.Current_status_name = current_status_name
            Me.Accept_time = accept_time
            Me.Accept_seq = accept_seq
            ' Course_account_kbn is the last argument in both long overloads, which keeps the two
            ' parameter lists identical except for the five treatment name strings.
            Me.Course_account_kbn = course_account_kbn
        End Sub

        ''' <summary>
        ''' Same as the overload above, plus five strings, Treatment_p1_name to Treatment_p5_name,
        ''' inserted right after treatment_name and before course_id. Because the overloads differ
        ''' in parameter count, VB picks one by how many arguments are supplied. A caller moving
        ''' from the shorter overload must put the five new strings in exactly that position:
        ''' shifting them one slot still compiles, because the neighbouring parameters are also
        ''' strings.
        ''' </summary>
        Public Sub New(ByVal reservation_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal reservation_date As Date, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal cancel_reason As String, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState, ByVal reservation_line_id As Integer, ByVal medical_item_kbn As FENDAZA.Common.Enums.MedicalItem, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal Treatment_p1_name As String, ByVal Treatment_p2_name As String, ByVal Treatment_p3_name As String, ByVal Treatment_p4_name As String, ByVal Treatment_p5_name As String, ByVal course_id As Integer, ByVal actions_id As Integer, ByVal actions_name As String, ByVal room_id As Integer, ByVal room_name As String, ByVal treatment_staff_id As Integer, ByVal treatment_staff_name As String, ByVal start_time As String, ByVal end_time As String, ByVal cancel_flag As Boolean, ByVal cancel_date As Date, ByVal current_status_id As Integer, ByVal current_status_name As String, ByVal accept_time As Date, ByVal accept_seq As Integer, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn)
            ' As in the other overload, the base constructor runs before the assignments and
            ' InitializeClass is not called.
            MyBase.New()
            Me.Reservation_id = reservation_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            Me.Reservation_date = reservation_date
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Cancel_reason = cancel_reason
            Me.Remarks = remarks
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            Me.Sex_kbn = sex_kbn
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
            Me.Data_state = data_state
            Me.Reservation_line_id = reservation_line_id
            Me.Medical_item_kbn = medical_item_kbn
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            ' The five treatment name parameters are capitalised like the properties. VB names are
            ' case-insensitive and a parameter hides a member of the same name, so the right-hand
            ' side is the parameter and only the Me. prefix makes the left side the property.
            ' Dropping Me. would assign the parameter to itself and leave the property unset.
            Me.Treatment_p1_name = Treatment_p1_name
            Me.Treatment_p2_name = Treatment_p2_name
            Me.Treatment_p3_name = Treatment_p3_name
            Me.Treatment_p4_name = Treatment_p4_name
            Me.Treatment_p5_name = Treatment_p5_name
            ' From Course_id onward the assignments match the shorter overload line for line.
            Me.Course_id = course_id
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            Me.Room_id = room_id
            Me.Room_name = room_name
            Me.Treatment_staff_id = treatment_staff_id
            Me.Treatment_staff_name = treatment_staff_name
            Me.Start_time = start_time
            Me.End_time = end_time
            Me.Cancel_flag = cancel_flag
            Me.Cancel_date = cancel_date
            Me.Current_status_id = current_status_id
            Me.Current_status_name = current_status_name
            Me.Accept_time = accept_time
            Me.Accept_seq = accept_seq
            Me.Course_account_kbn = course_account_kbn
        End Sub

        ''' <summary>
        ''' Empty hook that only the parameterless constructor calls. It is Public here, so outside
        ''' code can also call it on an instance that is already filled, and anything added to it
        ''' must cope with that.
        ''' </summary>
        Public Sub InitializeClass()

        End Sub
    End Class
End Namespace
