' Holds one row of the medical-record search view as a business object whose members are inherited
' from FENDAZA.Models.Medicalrecord_search_view. Unlike Medicalrecord72_search_view, it is keyed
' by Medicalrecord_id and adds Seq and File_id. The default constructor runs the empty
' InitializeClass. The parameter constructor takes 79 values by position, and the row constructor
' copies the same members from a Medicalrecord_search_viewRow; neither calls InitializeClass.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' Business Logic for 診療録
    ''' </summary>
    <BusinessObjectPropertyAttribute(0, "診療録", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Class Medicalrecord_search_view
        Inherits FENDAZA.Models.Medicalrecord_search_view

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' Setup added to InitializeClass reaches only objects created with New(), so the other
            ' two constructors would need to call it too if it must always run.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal medicalrecord_id As Integer _
                , ByVal patient_id As Integer _
                , ByVal medical_no As String _
                , ByVal patient_name As String _
                , ByVal medicalrecord_category_id As Integer _
                , ByVal medicalrecord_category_name As String _
                , ByVal seq As Integer _
                , ByVal file_id As Integer _
                , ByVal patient_name_kana As String _
                , ByVal marriage_flag As Boolean _
                , ByVal birth_name As String _
                , ByVal receipt_name As String _
                , ByVal sex_kbn As FENDAZA.Common.Enums.Sex _
                , ByVal birth_date As Date _
                , ByVal age As Integer _
                , ByVal home_phone As String _
                , ByVal contactable_home_phone_flag As Boolean _
                , ByVal mobile_phone As String _
                , ByVal contactable_mobile_phone_flag As Boolean _
                , ByVal fax As String _
                , ByVal contactable_fax_flag As Boolean _
                , ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy _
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
                , ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway _
                , ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway _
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
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Visual Basic ignores case in names, so medicalrecord_id here would mean the
            ' parameter. Me. is what directs each assignment to the inherited member.
            Me.Medicalrecord_id = medicalrecord_id
            Me.Patient_id = patient_id
            ' Long runs of same-typed parameters mean that swapped positional arguments compile
            ' silently; named arguments keep values in the right members.
            Me.Medical_no = medical_no
            Me.Patient_name = patient_name
            Me.Medicalrecord_category_id = medicalrecord_category_id
            Me.Medicalrecord_category_name = medicalrecord_category_name
            ' Seq and File_id are the two members this view has beyond the patient columns shared
            ' with Medicalrecord72_search_view. Both are stored without checks.
            Me.Seq = seq
            Me.File_id = file_id
            ' Kana, birth and receipt names are kept separately from Patient_name, with no
            ' derivation or comparison.
            Me.Patient_name_kana = patient_name_kana
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            ' Enum values such as Sex_kbn are stored without validation, so an undefined numeric
            ' value cast to the enum is kept.
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is taken as passed, not calculated from Birth_date, so the two may disagree.
            Me.Age = age
            Me.Home_phone = home_phone
            ' Contact flags and their values are independent. A number or address is stored even
            ' when its flag is False, and a flag can be True with an empty value.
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
            ' Date arguments cannot be Nothing, so callers without a date end up storing
            ' Date.MinValue.
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_name = occupation_name
            Me.Death_flag = death_flag
            ' Death_date is kept regardless of Death_flag, and no rule links them here.
            Me.Death_date = death_date
            Me.Point_member_flag = point_member_flag
            Me.Introduce_name = introduce_name
            Me.Special_name1 = special_name1
            Me.Special_name2 = special_name2
            Me.Special_name3 = special_name3
            ' Height and Weight accept any Decimal, including zero and negatives.
            Me.Height = height
            Me.Weight = weight
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            ' The numbered infection and allergy slots are independent, so gaps such as an empty
            ' first slot are preserved.
            Me.Infection_name1 = infection_name1
            Me.Infection_name2 = infection_name2
            Me.Infection_name3 = infection_name3
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_name3 = allergy_name3
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            ' Other clinic times are Strings and are not parsed, so their format is whatever the
            ' caller supplied.
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_name2 = staff_name2
            Me.Reception_date = reception_date
            ' Patient_pconnect_id and its create date are stored without any lookup.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            Me.Base_id = base_id
            ' Audit dates and user ids are copied from the caller, not set to the current time or
            ' user.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state comes from the caller; the constructor never chooses a state itself.
            Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Row constructor
        ''' </summary>
        Sub New(ByVal row As Medicalrecord_search_viewRow)

            ' Reads every member from row in the same order as the parameter constructor; a row of
            ' Nothing throws here before anything is assigned.
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Patient_id = row.Patient_id
            Me.Medical_no = row.Medical_no
            Me.Patient_name = row.Patient_name
            Me.Medicalrecord_category_id = row.Medicalrecord_category_id
            Me.Medicalrecord_category_name = row.Medicalrecord_category_name
            ' Seq and File_id come from the row as well, so the row type must expose them even
            ' though Medicalrecord72_search_viewRow is not read for them.
            Me.Seq = row.Seq
            Me.File_id = row.File_id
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
            ' Data_state is carried over from the row unchanged.
            Me.Data_state = row.Data_state

        End Sub

        ''' <summary>
        ''' Initialize the class when loading it
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

    End Class

End Namespace
