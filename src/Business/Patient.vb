' Patient extends the Models patient type with three ways to build it: an empty instance, one
' filled from 91 positional arguments, and one copied field by field from a Schema PatientRow.
' Both filling constructors write the same inherited properties in the same order. A field added
' to the model must therefore be added to the argument list, the assignment block and the row copy
' together, or one path will leave it at its default. Neither path checks, converts or derives any
' value. With Option Strict On, each row property must already have the type of the property it is
' copied into, because implicit narrowing conversions are refused.
Option Explicit On
Option Infer Off
Option Strict On

Namespace Business

  ''' <summary>
  ''' Patient(患者)
  ''' </summary>
  Public Class Patient
    Inherits FENDAZA.Models.Patient

#Region "Constructors"

    ''' <summary>
    ''' The base class's parameterless constructor runs implicitly before this body, so every
    ''' property starts at whatever that constructor leaves and callers assign fields afterwards.
    ''' </summary>
    Public Sub New()
      ' InitializeClass is called only from here, so code placed in it does not run for objects
      ' made by the argument or row constructors.
      InitializeClass()
    End Sub

    ''' <summary>
    ''' Arguments are positional, and many neighbours share a type. Under Option Strict, a swapped
    ''' pair such as first_name and last_name, or staff_job_1 and staff_id1, still compiles and
    ''' silently stores the wrong values; named arguments make the mapping explicit. Date parameters
    ''' are value types, so passing Nothing for one stores Date.MinValue.
    ''' </summary>
    Public Sub New(ByVal patient_id As Integer, _
                   ByVal medical_no As String, _
                   ByVal first_name As String, _
                   ByVal last_name As String, _
                   ByVal first_name_kana As String, _
                   ByVal last_name_kana As String, _
                   ByVal marriage_flag As Boolean, _
                   ByVal birth_name As String, _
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
                   ByVal regular_mail_allowed_flag As Boolean, _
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
                   ByVal occupation_id As Integer, _
                   ByVal death_flag As Boolean, _
                   ByVal death_date As Date, _
                   ByVal point_member_flag As Boolean, _
                   ByVal introduce_id As Integer, _
                   ByVal special_id1 As Integer, _
                   ByVal special_id2 As Integer, _
                   ByVal special_id3 As Integer, _
                   ByVal height As Decimal, _
                   ByVal weight As Decimal, _
                   ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, _
                   ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, _
                   ByVal smoking_flag As Boolean, _
                   ByVal smoking_detail As String, _
                   ByVal drinking_flag As Boolean, _
                   ByVal drinking_detail As String, _
                   ByVal infection_id1 As Integer, _
                   ByVal infection_id2 As Integer, _
                   ByVal infection_id3 As Integer, _
                   ByVal allergy_id1 As Integer, _
                   ByVal allergy_id2 As Integer, _
                   ByVal allergy_id3 As Integer, _
                   ByVal infection_remarks As String, _
                   ByVal medical_history As String, _
                   ByVal other_clinic_time_1 As String, _
                   ByVal other_clinic_content_1 As String, _
                   ByVal other_clinic_time_2 As String, _
                   ByVal other_clinic_content_2 As String, _
                   ByVal staff_job_1 As Integer, _
                   ByVal staff_id1 As Integer, _
                   ByVal staff_job_2 As Integer, _
                   ByVal staff_id2 As Integer, _
                   ByVal image_id As Integer, _
                   ByVal reception_date As Date, _
                   ByVal precautions As String, _
                   ByVal receipt_name As String, _
                   ByVal initial_base_id As Integer, _
                   ByVal old_medical_no As String, _
                   ByVal pregnancy_flag As Boolean, _
                   ByVal pregnancy_detail As String, _
                   ByVal suckle_flag As Boolean, _
                   ByVal suckle_detail As String, _
                   ByVal update_flag As Boolean, _
                   ByVal foreigner_flag As Boolean, _
                   ByVal monitor_flag As Boolean, _
                   ByVal introduce_kbn_id As Integer, _
                   ByVal treatment_experience As String, _
                   ByVal season As String, _
                   ByVal cl_dr As String, _
                   ByVal advertise_id As Integer, _
                   ByVal extra_path As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

      ' Me. is required because Visual Basic ignores case in identifiers, so the parameter
      ' patient_id and the property Patient_id are the same name. Without Me., the parameter would
      ' shadow the property and the line would assign the argument to itself, leaving the property
      ' unset; the same holds for every line below.
      Me.Patient_id = patient_id
      Me.Medical_no = medical_no
      Me.First_name = first_name
      Me.Last_name = last_name
      Me.First_name_kana = first_name_kana
      Me.Last_name_kana = last_name_kana
      Me.Marriage_flag = marriage_flag
      Me.Birth_name = birth_name
      ' Sex_kbn, like Call_by_kbn and the two blood enums, is stored as given, and Visual Basic
      ' does not check that an enum value is a defined member.
      Me.Sex_kbn = sex_kbn
      Me.Birth_date = birth_date
      ' Age is stored as passed and is not computed from Birth_date, so the two can disagree. For
      ' example, a Birth_date implying age 40 together with age 0 stores both unchanged.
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
      Me.Regular_mail_allowed_flag = regular_mail_allowed_flag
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
      Me.Occupation_id = occupation_id
      ' Death_flag and Death_date are set independently, so a False flag with a real date, or True
      ' with Date.MinValue, is kept exactly as given.
      Me.Death_flag = death_flag
      Me.Death_date = death_date
      Me.Point_member_flag = point_member_flag
      Me.Introduce_id = introduce_id
      Me.Special_id1 = special_id1
      Me.Special_id2 = special_id2
      Me.Special_id3 = special_id3
      ' Height and Weight are Decimal and are copied without range or unit checks, so zero or
      ' negative values pass straight through.
      Me.Height = height
      Me.Weight = weight
      Me.Blood_rhway_kbn = blood_rhway_kbn
      Me.Blood_abway_kbn = blood_abway_kbn
      Me.Smoking_flag = smoking_flag
      Me.Smoking_detail = smoking_detail
      Me.Drinking_flag = drinking_flag
      Me.Drinking_detail = drinking_detail
      ' The three infection ids and the three allergy ids are fixed separate slots rather than a
      ' list. Nothing here orders them, removes duplicates or requires a later slot to be empty
      ' when an earlier one is.
      Me.Infection_id1 = infection_id1
      Me.Infection_id2 = infection_id2
      Me.Infection_id3 = infection_id3
      Me.Allergy_id1 = allergy_id1
      Me.Allergy_id2 = allergy_id2
      Me.Allergy_id3 = allergy_id3
      Me.Infection_remarks = infection_remarks
      Me.Medical_history = medical_history
      Me.Other_clinic_time_1 = other_clinic_time_1
      Me.Other_clinic_content_1 = other_clinic_content_1
      Me.Other_clinic_time_2 = other_clinic_time_2
      Me.Other_clinic_content_2 = other_clinic_content_2
      ' Staff_job_1/Staff_id1 and Staff_job_2/Staff_id2 are two independent Integer pairs, and no
      ' check ties a job value to its id.
      Me.Staff_job_1 = staff_job_1
      Me.Staff_id1 = staff_id1
      Me.Staff_job_2 = staff_job_2
      Me.Staff_id2 = staff_id2
      Me.Image_id = image_id
      Me.Reception_date = reception_date
      Me.Precautions = precautions
      Me.Receipt_name = receipt_name
      Me.Initial_base_id = initial_base_id
      Me.Old_medical_no = old_medical_no
      Me.Pregnancy_flag = pregnancy_flag
      Me.Pregnancy_detail = pregnancy_detail
      Me.Suckle_flag = suckle_flag
      Me.Suckle_detail = suckle_detail
      Me.Update_flag = update_flag
      Me.Foreigner_flag = foreigner_flag
      Me.Monitor_flag = monitor_flag
      Me.Introduce_kbn_id = introduce_kbn_id
      Me.Treatment_experience = treatment_experience
      Me.Season = season
      Me.Cl_dr = cl_dr
      Me.Advertise_id = advertise_id
      Me.Extra_path = extra_path
      Me.Base_id = base_id
      ' The creation and update fields come from the caller rather than being stamped here with
      ' the current time or user, so whoever builds the object owns their correctness.
      Me.Create_date = create_date
      Me.Create_user_id = create_user_id
      Me.Update_date = update_date
      Me.Update_user_id = update_user_id
      ' Data_state is last in both the argument list and the row copy, and it is passed through
      ' untouched, so this constructor does not itself mark the object as new or changed.
      Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' Copies each field from the row in the same order as the argument constructor, with no
    ''' conversion. A Nothing row raises a NullReferenceException on the first property read, before
    ''' any field is set.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.PatientRow)
      ' The copy runs strictly in sequence, so an exception from any row getter stops it partway,
      ' leaving earlier properties set and later ones at their defaults.
      Me.Patient_id = row.Patient_id
      Me.Medical_no = row.Medical_no
      Me.First_name = row.First_name
      Me.Last_name = row.Last_name
      Me.First_name_kana = row.First_name_kana
      Me.Last_name_kana = row.Last_name_kana
      Me.Marriage_flag = row.Marriage_flag
      Me.Birth_name = row.Birth_name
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
      Me.Regular_mail_allowed_flag = row.Regular_mail_allowed_flag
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
      Me.Occupation_id = row.Occupation_id
      Me.Death_flag = row.Death_flag
      ' Death_date is read whether or not Death_flag is set, so the row getter's handling of an
      ' empty value applies to every patient, not only deceased ones.
      Me.Death_date = row.Death_date
      Me.Point_member_flag = row.Point_member_flag
      Me.Introduce_id = row.Introduce_id
      Me.Special_id1 = row.Special_id1
      Me.Special_id2 = row.Special_id2
      Me.Special_id3 = row.Special_id3
      Me.Height = row.Height
      Me.Weight = row.Weight
      Me.Blood_rhway_kbn = row.Blood_rhway_kbn
      Me.Blood_abway_kbn = row.Blood_abway_kbn
      Me.Smoking_flag = row.Smoking_flag
      Me.Smoking_detail = row.Smoking_detail
      Me.Drinking_flag = row.Drinking_flag
      Me.Drinking_detail = row.Drinking_detail
      Me.Infection_id1 = row.Infection_id1
      Me.Infection_id2 = row.Infection_id2
      Me.Infection_id3 = row.Infection_id3
      Me.Allergy_id1 = row.Allergy_id1
      Me.Allergy_id2 = row.Allergy_id2
      Me.Allergy_id3 = row.Allergy_id3
      Me.Infection_remarks = row.Infection_remarks
      Me.Medical_history = row.Medical_history
      Me.Other_clinic_time_1 = row.Other_clinic_time_1
      Me.Other_clinic_content_1 = row.Other_clinic_content_1
      Me.Other_clinic_time_2 = row.Other_clinic_time_2
      Me.Other_clinic_content_2 = row.Other_clinic_content_2
      Me.Staff_job_1 = row.Staff_job_1
      Me.Staff_id1 = row.Staff_id1
      Me.Staff_job_2 = row.Staff_job_2
      Me.Staff_id2 = row.Staff_id2
      Me.Image_id = row.Image_id
      Me.Reception_date = row.Reception_date
      Me.Precautions = row.Precautions
      Me.Receipt_name = row.Receipt_name
      Me.Initial_base_id = row.Initial_base_id
      Me.Old_medical_no = row.Old_medical_no
      Me.Pregnancy_flag = row.Pregnancy_flag
      Me.Pregnancy_detail = row.Pregnancy_detail
      Me.Suckle_flag = row.Suckle_flag
      Me.Suckle_detail = row.Suckle_detail
      Me.Update_flag = row.Update_flag
      Me.Foreigner_flag = row.Foreigner_flag
      Me.Monitor_flag = row.Monitor_flag
      Me.Introduce_kbn_id = row.Introduce_kbn_id
      Me.Treatment_experience = row.Treatment_experience
      Me.Season = row.Season
      Me.Cl_dr = row.Cl_dr
      Me.Advertise_id = row.Advertise_id
      Me.Extra_path = row.Extra_path
      Me.Base_id = row.Base_id
      Me.Create_date = row.Create_date
      Me.Create_user_id = row.Create_user_id
      Me.Update_date = row.Update_date
      Me.Update_user_id = row.Update_user_id
      ' Data_state comes from the row as is rather than being reset, so an object built from a row
      ' carries the row's state forward.
      Me.Data_state = row.Data_state

    End Sub

#End Region

    ''' <summary>
    ''' Empty hook reached only through the parameterless constructor; objects from the argument and
    ''' row constructors never pass through it.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

  End Class

End Namespace
