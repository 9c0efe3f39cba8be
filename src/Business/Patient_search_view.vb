' Gives the patient search result model three constructors: an empty one, one taking every
' flattened field in a fixed order, and one copying a schema row column by column. Values pass
' through unchanged; nothing here derives one field from another, so names and age are stored
' exactly as supplied. The base constructor always runs first, and only the empty constructor
' reaches InitializeClass. The row path sets everything except Advertise_name, which only the
' value constructor assigns.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    ''' <summary>
    ''' Holds one patient search result with the patient's profile flattened into plain fields; this
    ''' subclass adds only constructors to FENDAZA.Models.Patient_search_view.
    ''' </summary>
    <BusinessObjectProperty(0, "患者情報", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Class Patient_search_view
        Inherits FENDAZA.Models.Patient_search_view

        ''' <summary>
        ''' Leaves every field at the base defaults before InitializeClass runs.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A long positional list with runs of the same type: String for names and addresses,
        ''' Boolean for flags, and Integer followed by String for id and name pairs. A shifted
        ''' argument usually still compiles, and advertise_name is the one Optional parameter, so it
        ''' must stay last.
        ''' </summary>
        Public Sub New(ByVal patient_id As Integer _
                        , ByVal medical_no As String _
                        , ByVal first_name As String _
                        , ByVal last_name As String _
                        , ByVal patient_name As String _
                        , ByVal first_name_kana As String _
                        , ByVal last_name_kana As String _
                        , ByVal patient_name_kana As String _
                        , ByVal marriage_flag As Boolean _
                        , ByVal birth_name As String _
                        , ByVal receipt_name As String _
                        , ByVal sex_kbn As Enums.Sex _
                        , ByVal birth_date As Date _
                        , ByVal age As Integer _
                        , ByVal home_phone As String _
                        , ByVal contactable_home_phone_flag As Boolean _
                        , ByVal mobile_phone As String _
                        , ByVal contactable_mobile_phone_flag As Boolean _
                        , ByVal regular_mail_allowed_flag As Boolean _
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
                        , ByVal occupation_id As Integer _
                        , ByVal occupation_name As String _
                        , ByVal death_flag As Boolean _
                        , ByVal death_date As Date _
                        , ByVal point_member_flag As Boolean _
                        , ByVal introduce_id As Integer _
                        , ByVal introduce_name As String _
                        , ByVal special_id1 As Integer _
                        , ByVal special_name1 As String _
                        , ByVal special_id2 As Integer _
                        , ByVal special_name2 As String _
                        , ByVal special_id3 As Integer _
                        , ByVal special_name3 As String _
                        , ByVal height As Decimal _
                        , ByVal weight As Decimal _
                        , ByVal blood_rhway_kbn As Enums.BloodRhway _
                        , ByVal blood_abway_kbn As Enums.BloodAbway _
                        , ByVal smoking_flag As Boolean _
                        , ByVal smoking_detail As String _
                        , ByVal drinking_flag As Boolean _
                        , ByVal drinking_detail As String _
                        , ByVal infection_id1 As Integer _
                        , ByVal infection_name1 As String _
                        , ByVal infection_id2 As Integer _
                        , ByVal infection_name2 As String _
                        , ByVal infection_id3 As Integer _
                        , ByVal infection_name3 As String _
                        , ByVal allergy_id1 As Integer _
                        , ByVal allergy_name1 As String _
                        , ByVal allergy_id2 As Integer _
                        , ByVal allergy_name2 As String _
                        , ByVal allergy_id3 As Integer _
                        , ByVal allergy_name3 As String _
                        , ByVal infection_remarks As String _
                        , ByVal medical_history As String _
                        , ByVal other_clinic_time_1 As String _
                        , ByVal other_clinic_content_1 As String _
                        , ByVal other_clinic_time_2 As String _
                        , ByVal other_clinic_content_2 As String _
                        , ByVal staff_job_1 As Integer _
                        , ByVal staff_job_name1 As String _
                        , ByVal staff_id1 As Integer _
                        , ByVal staff_name1 As String _
                        , ByVal staff_job_2 As Integer _
                        , ByVal staff_job_name2 As String _
                        , ByVal staff_id2 As Integer _
                        , ByVal staff_name2 As String _
                        , ByVal image_id As Integer _
                        , ByVal reception_date As Date _
                        , ByVal patient_pconnect_id As Integer _
                        , ByVal patient_pconnect_create_date As Date _
                        , ByVal foreigner_flag As Boolean _
                        , ByVal monitor_flag As Boolean _
                        , ByVal base_id As Integer _
                        , ByVal create_date As Date _
                        , ByVal create_user_id As Integer _
                        , ByVal update_date As Date _
                        , ByVal update_user_id As Integer _
                        , ByVal data_state As Enums.DataState _
                        , Optional ByVal advertise_name As String = "")

            MyBase.New()

            Me.Patient_id = patient_id
            ' Medical_no is a String, so leading zeros or letters in the number are preserved.
            Me.Medical_no = medical_no
            Me.First_name = first_name
            Me.Last_name = last_name
            ' Patient_name is taken as given and is not built from first_name and last_name.
            ' Passing first 'A', last 'B' and patient_name 'X' stores 'X'.
            Me.Patient_name = patient_name
            Me.First_name_kana = first_name_kana
            Me.Last_name_kana = last_name_kana
            ' Likewise the full kana name is stored independently of its two parts.
            Me.Patient_name_kana = patient_name_kana
            ' Marriage_flag sits beside Birth_name and Receipt_name; the constructor does not
            ' choose between the names based on the flag.
            Me.Marriage_flag = marriage_flag
            Me.Birth_name = birth_name
            Me.Receipt_name = receipt_name
            Me.Sex_kbn = sex_kbn
            Me.Birth_date = birth_date
            ' Age is stored as passed and is not recalculated from birth_date. The two agree only
            ' if the caller computed them consistently.
            Me.Age = age
            Me.Home_phone = home_phone
            ' Each contact channel arrives as a value plus its own Boolean permission flag. The
            ' pairs are independent, so a phone number may be set while its flag is False.
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Regular_mail_allowed_flag = regular_mail_allowed_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            ' Call_by_kbn is an enum and Call_by_memo free text; both are copied without
            ' validation.
            Me.Call_by_kbn = call_by_kbn
            Me.Call_by_memo = call_by_memo
            Me.Mail_personal = mail_personal
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' Home address fields and Dm_home_flag form one block; the 'other' block below has the
            ' same shape plus Other_name.
            Me.Zip_code_home = zip_code_home
            Me.Address_home1 = address_home1
            Me.Address_home2 = address_home2
            ' Dm_home_flag and Dm_other_flag are separate, so each address carries its own flag.
            Me.Dm_home_flag = dm_home_flag
            Me.Other_name = other_name
            Me.Zip_code_other = zip_code_other
            Me.Address_other1 = address_other1
            Me.Address_other2 = address_other2
            Me.Dm_other_flag = dm_other_flag
            ' Date is a value type, so a caller with no first visit cannot pass a null here;
            ' passing Nothing stores Date.MinValue.
            Me.First_visit_date = first_visit_date
            Me.Precautions = precautions
            Me.Occupation_id = occupation_id
            Me.Occupation_name = occupation_name
            ' Death_flag and Death_date are kept separately, so the date carries a value even when
            ' the flag is False.
            Me.Death_flag = death_flag
            Me.Death_date = death_date
            ' Point_member_flag and the introducer id and name are copied as-is; the name is not
            ' resolved from the id here.
            Me.Point_member_flag = point_member_flag
            Me.Introduce_id = introduce_id
            Me.Introduce_name = introduce_name
            ' Special, infection and allergy entries each come as three fixed slots of id plus
            ' display name. The slots are independent, so slot 2 can be filled while slot 1 is
            ' not.
            Me.Special_id1 = special_id1
            Me.Special_name1 = special_name1
            Me.Special_id2 = special_id2
            Me.Special_name2 = special_name2
            Me.Special_id3 = special_id3
            Me.Special_name3 = special_name3
            ' Height and Weight are Decimal and stored unrounded.
            Me.Height = height
            Me.Weight = weight
            ' The two blood type halves are separate enums, assigned independently.
            Me.Blood_rhway_kbn = blood_rhway_kbn
            Me.Blood_abway_kbn = blood_abway_kbn
            ' Smoking and drinking each pair a Boolean with a free-text detail.
            Me.Smoking_flag = smoking_flag
            Me.Smoking_detail = smoking_detail
            Me.Drinking_flag = drinking_flag
            Me.Drinking_detail = drinking_detail
            ' Three infection slots, id and name each; a slot's id and name are never
            ' cross-checked here.
            Me.Infection_id1 = infection_id1
            Me.Infection_name1 = infection_name1
            Me.Infection_id2 = infection_id2
            Me.Infection_name2 = infection_name2
            Me.Infection_id3 = infection_id3
            Me.Infection_name3 = infection_name3
            ' Same three-slot pattern for allergies; the name is a display copy passed by the
            ' caller and not looked up from the id.
            Me.Allergy_id1 = allergy_id1
            Me.Allergy_name1 = allergy_name1
            Me.Allergy_id2 = allergy_id2
            Me.Allergy_name2 = allergy_name2
            Me.Allergy_id3 = allergy_id3
            Me.Allergy_name3 = allergy_name3
            ' Infection_remarks and Medical_history are free text beside the slot fields.
            Me.Infection_remarks = infection_remarks
            Me.Medical_history = medical_history
            ' The other-clinic times are Strings, not Dates, so any format the caller uses is kept
            ' as is.
            Me.Other_clinic_time_1 = other_clinic_time_1
            Me.Other_clinic_content_1 = other_clinic_content_1
            Me.Other_clinic_time_2 = other_clinic_time_2
            Me.Other_clinic_content_2 = other_clinic_content_2
            ' Two staff slots, each with a job id, job name, staff id and staff name, copied as
            ' four separate values.
            Me.Staff_job_1 = staff_job_1
            Me.Staff_job_name1 = staff_job_name1
            Me.Staff_id1 = staff_id1
            Me.Staff_name1 = staff_name1
            Me.Staff_job_2 = staff_job_2
            Me.Staff_job_name2 = staff_job_name2
            Me.Staff_id2 = staff_id2
            Me.Staff_name2 = staff_name2
            ' Image_id is only an integer reference; no image data is loaded.
            Me.Image_id = image_id
            ' Reception_date is a Date and, like the other dates, cannot be null here.
            Me.Reception_date = reception_date
            ' The pconnect link id and its creation date travel together with the patient row.
            Me.Patient_pconnect_id = patient_pconnect_id
            Me.Patient_pconnect_create_date = patient_pconnect_create_date
            ' Foreigner_flag and Monitor_flag are plain Booleans with no effect on other fields
            ' here.
            Me.Foreigner_flag = foreigner_flag
            Me.Monitor_flag = monitor_flag
            ' Audit fields are stamped from the arguments, not from the clock or the current user.
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is whatever the caller passes; the constructor never sets it on its own.
            Me.Data_state = data_state
            ' Set only on this path; callers omitting the argument get the default of the Optional
            ' parameter.
            Me.Advertise_name = advertise_name
        End Sub

        ''' <summary>
        ''' Copies each column of the schema row into the matching property, in the same order as
        ''' the value constructor. Reading the columns and any null handling belong to the row type.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Patient_search_viewRow)
            MyBase.New()

            ' Patient_id comes first, matching the value constructor, so the two paths can be
            ' compared line by line.
            Me.Patient_id = row.Patient_id
            Me.Medical_no = row.Medical_no
            Me.First_name = row.First_name
            Me.Last_name = row.Last_name
            Me.Patient_name = row.Patient_name
            Me.First_name_kana = row.First_name_kana
            Me.Last_name_kana = row.Last_name_kana
            Me.Patient_name_kana = row.Patient_name_kana
            Me.Marriage_flag = row.Marriage_flag
            Me.Birth_name = row.Birth_name
            Me.Receipt_name = row.Receipt_name
            Me.Sex_kbn = row.Sex_kbn
            Me.Birth_date = row.Birth_date
            ' Age again comes straight from the row with no recomputation.
            Me.Age = row.Age
            Me.Home_phone = row.Home_phone
            Me.Contactable_home_phone_flag = row.Contactable_home_phone_flag
            Me.Mobile_phone = row.Mobile_phone
            Me.Contactable_mobile_phone_flag = row.Contactable_mobile_phone_flag
            Me.Regular_mail_allowed_flag = row.Regular_mail_allowed_flag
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
            Me.Occupation_id = row.Occupation_id
            Me.Occupation_name = row.Occupation_name
            Me.Death_flag = row.Death_flag
            ' Death_date is read from the row even when Death_flag is False.
            Me.Death_date = row.Death_date
            Me.Point_member_flag = row.Point_member_flag
            Me.Introduce_id = row.Introduce_id
            Me.Introduce_name = row.Introduce_name
            Me.Special_id1 = row.Special_id1
            Me.Special_name1 = row.Special_name1
            Me.Special_id2 = row.Special_id2
            Me.Special_name2 = row.Special_name2
            Me.Special_id3 = row.Special_id3
            Me.Special_name3 = row.Special_name3
            Me.Height = row.Height
            Me.Weight = row.Weight
            Me.Blood_rhway_kbn = row.Blood_rhway_kbn
            Me.Blood_abway_kbn = row.Blood_abway_kbn
            Me.Smoking_flag = row.Smoking_flag
            Me.Smoking_detail = row.Smoking_detail
            Me.Drinking_flag = row.Drinking_flag
            Me.Drinking_detail = row.Drinking_detail
            Me.Infection_id1 = row.Infection_id1
            Me.Infection_name1 = row.Infection_name1
            Me.Infection_id2 = row.Infection_id2
            Me.Infection_name2 = row.Infection_name2
            Me.Infection_id3 = row.Infection_id3
            Me.Infection_name3 = row.Infection_name3
            Me.Allergy_id1 = row.Allergy_id1
            Me.Allergy_name1 = row.Allergy_name1
            Me.Allergy_id2 = row.Allergy_id2
            Me.Allergy_name2 = row.Allergy_name2
            Me.Allergy_id3 = row.Allergy_id3
            Me.Allergy_name3 = row.Allergy_name3
            Me.Infection_remarks = row.Infection_remarks
            Me.Medical_history = row.Medical_history
            Me.Other_clinic_time_1 = row.Other_clinic_time_1
            Me.Other_clinic_content_1 = row.Other_clinic_content_1
            Me.Other_clinic_time_2 = row.Other_clinic_time_2
            Me.Other_clinic_content_2 = row.Other_clinic_content_2
            Me.Staff_job_1 = row.Staff_job_1
            Me.Staff_job_name1 = row.Staff_job_name1
            Me.Staff_id1 = row.Staff_id1
            Me.Staff_name1 = row.Staff_name1
            Me.Staff_job_2 = row.Staff_job_2
            Me.Staff_job_name2 = row.Staff_job_name2
            Me.Staff_id2 = row.Staff_id2
            Me.Staff_name2 = row.Staff_name2
            Me.Image_id = row.Image_id
            Me.Reception_date = row.Reception_date
            Me.Patient_pconnect_id = row.Patient_pconnect_id
            Me.Patient_pconnect_create_date = row.Patient_pconnect_create_date
            Me.Foreigner_flag = row.Foreigner_flag
            Me.Monitor_flag = row.Monitor_flag
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            ' Advertise_name is not read from the row, so it keeps whatever value the base class
            ' gave it.
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty; reached only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
