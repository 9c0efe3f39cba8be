' Holds one patient record as a serializable model derived from FENDAZA.Common.Model. Each private
' field in the Members region has a public read/write property that returns or assigns only that
' field, with no validation, trimming or conversion. Full_name, Full_name_kana and PrimaryID are
' read-only and only read fields. Flags and the values they go with are stored separately, so
' callers must keep them consistent themselves. Examples are each phone with its contactable flag,
' Death_flag with Death_date, and Pregnancy_flag with Pregnancy_detail.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Serializable makes runtime serialization copy every private field in the Members region, so
''' renaming, retyping or removing a field changes the serialized shape. DataObject lets design-time
''' data-source tools offer this class as a bindable object.
''' </summary>
<Serializable(), ComponentModel.DataObject()> _
Public Class Patient
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>
    ''' Leaves every field at its type default: Integer and Decimal fields are 0, Boolean flags
    ''' False, Date fields Date.MinValue, String fields Nothing, and enum fields the value 0.
    ''' Callers are expected to fill the record through the property setters afterwards.
    ''' </summary>
    Public Sub New()
        ' Default Constructor
    End Sub

    ''' <summary>
    ''' Parameters appear in the same order as the fields in the Members region, with matching
    ''' types.
    ''' </summary>
    Public Sub New(ByVal patient_id As Integer, _
                   ByVal medical_no As String, _
                   ByVal first_name As String, _
                   ByVal last_name As String, _
                   ByVal first_name_kana As String, _
                   ByVal last_name_kana As String, _
                   ByVal marriage_flag As Boolean, _
                   ByVal birth_name As String, _
                   ByVal sex_kbn As Sex, _
                   ByVal birth_date As Date, _
                   ByVal age As Integer, _
                   ByVal home_phone As String, _
                   ByVal contactable_home_phone_flag As Boolean, _
                   ByVal mobile_phone As String, _
                   ByVal contactable_mobile_phone_flag As Boolean, _
                   ByVal fax As String, _
                   ByVal contactable_fax_flag As Boolean, _
                   ByVal call_by_kbn As CallBy, _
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
                   ByVal blood_rhway_kbn As BloodRhway, _
                   ByVal blood_abway_kbn As BloodAbway, _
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
                   ByVal data_state As DataState)

    End Sub
#End Region

#Region "Properties"
    

    ''' <summary>
    ''' The attribute marks this property as primary key, identity and not nullable for data-binding
    ''' tools. PrimaryID reads the same field, so the two can never differ.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get

        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>
    ''' The current medical number, kept apart from Old_medical_no; assigning one never touches the
    ''' other.
    ''' </summary>
    Public Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get

        Set(ByVal value As String)
            m_Medical_no = value
        End Set
    End Property


    ''' <summary>
    ''' Builds the display name family-name first with one space between the parts, recomputed on
    ''' every read and never stored or serialized. With Last_name "A" and First_name "B" the result
    ''' is "A B". String.Format treats Nothing as empty, so an unfilled record yields " " (a single
    ''' space) rather than Nothing. A record with only Last_name "A" yields "A " with a trailing
    ''' space, so callers that test for emptiness should trim first.
    ''' </summary>
    Public ReadOnly Property Full_name() As String
        Get
            Return String.Format("{0} {1}", m_Last_name, m_First_name)
        End Get
    End Property

    Public Property First_name() As String
        Get
            Return m_First_name
        End Get

        Set(ByVal value As String)
            m_First_name = value
        End Set
    End Property

    Public Property Last_name() As String
        Get
            Return m_Last_name
        End Get

        Set(ByVal value As String)
            m_Last_name = value
        End Set
    End Property

    ''' <summary>
    ''' Same layout as Full_name but from the kana fields: Last_name_kana "C" and First_name_kana
    ''' "D" give "C D", and both unset give a single space.
    ''' </summary>
    Public ReadOnly Property Full_name_kana() As String
        Get
            Return String.Format("{0} {1}", m_Last_name_kana, m_First_name_kana)
        End Get
    End Property

    Public Property First_name_kana() As String
        Get
            Return m_First_name_kana
        End Get

        Set(ByVal value As String)
            m_First_name_kana = value
        End Set
    End Property

    Public Property Last_name_kana() As String
        Get
            Return m_Last_name_kana
        End Get

        Set(ByVal value As String)
            m_Last_name_kana = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of Birth_name; setting the flag does not require or clear a birth name.
    ''' </summary>
    Public Property Marriage_flag() As Boolean
        Get
            Return m_Marriage_flag
        End Get

        Set(ByVal value As Boolean)
            m_Marriage_flag = value
        End Set
    End Property

    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get

        Set(ByVal value As String)
            m_Birth_name = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any value of the Sex enum type, including numeric values with no named
    ''' member, because Visual Basic does not range-check enum assignments.
    ''' </summary>
    Public Property Sex_kbn() As Sex
        Get
            Return Me.m_Sex_kbn
        End Get
        Set(ByVal value As Sex)
            Me.m_Sex_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' When never assigned this reads Date.MinValue, so code that computes ages or sorts by birth
    ''' date must treat that value as "unknown".
    ''' </summary>
    Public Property Birth_date() As Date
        Get
            Return m_Birth_date
        End Get

        Set(ByVal value As Date)
            m_Birth_date = value
        End Set
    End Property

    ''' <summary>
    ''' Age is a stored number, not derived from Birth_date; changing Birth_date leaves Age
    ''' unchanged and vice versa, so both must be updated together.
    ''' </summary>
    Public Property Age() As Integer
        Get
            Return m_Age
        End Get

        Set(ByVal value As Integer)
            m_Age = value
        End Set
    End Property

    ''' <summary>
    ''' The number and Contactable_home_phone_flag are separate fields; setting a number does not
    ''' set the flag, and clearing it does not reset the flag.
    ''' </summary>
    Public Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get

        Set(ByVal value As String)
            m_Home_phone = value
        End Set
    End Property

    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return m_Contactable_home_phone_flag
        End Get

        Set(ByVal value As Boolean)
            m_Contactable_home_phone_flag = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with Contactable_mobile_phone_flag in the same independent way as the home phone and
    ''' its flag.
    ''' </summary>
    Public Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get

        Set(ByVal value As String)
            m_Mobile_phone = value
        End Set
    End Property

    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get

        Set(ByVal value As Boolean)
            m_Contactable_mobile_phone_flag = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with Contactable_fax_flag; the number is free text with no format check.
    ''' </summary>
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get

        Set(ByVal value As String)
            m_Fax = value
        End Set
    End Property

    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get

        Set(ByVal value As Boolean)
            m_Contactable_fax_flag = value
        End Set
    End Property

    ''' <summary>
    ''' The CallBy choice and Call_by_memo are independent fields; nothing here requires a memo for
    ''' any particular enum value.
    ''' </summary>
    Public Property Call_by_kbn() As CallBy
        Get
            Return Me.m_Call_by_kbn
        End Get
        Set(ByVal value As CallBy)
            Me.m_Call_by_kbn = value
        End Set
    End Property

    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get

        Set(ByVal value As String)
            m_Call_by_memo = value
        End Set
    End Property

    ''' <summary>
    ''' Each mail address has its own allowed flag, and Regular_mail_allowed_flag stands alone; none
    ''' of the three flags is derived from whether an address is filled in.
    ''' </summary>
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get

        Set(ByVal value As String)
            m_Mail_personal = value
        End Set
    End Property

    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get

        Set(ByVal value As Boolean)
            m_Mail_personal_allowed_flag = value
        End Set
    End Property

    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get

        Set(ByVal value As String)
            m_Mail_mobile = value
        End Set
    End Property

    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get

        Set(ByVal value As Boolean)
            m_Mail_mobile_allowed_flag = value
        End Set
    End Property

    ''' <summary>
    ''' Not tied to either address field; a record can have this True with both mail addresses
    ''' Nothing.
    ''' </summary>
    Public Property Regular_mail_allowed_flag() As Boolean
        Get
            Return m_Regular_mail_allowed_flag
        End Get

        Set(ByVal value As Boolean)
            m_Regular_mail_allowed_flag = value
        End Set
    End Property

    ''' <summary>
    ''' The home postcode, two address lines and Dm_home_flag form one group, but each is set
    ''' separately; an empty address with Dm_home_flag True is accepted.
    ''' </summary>
    Public Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get

        Set(ByVal value As String)
            m_Zip_code_home = value
        End Set
    End Property

    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get

        Set(ByVal value As String)
            m_Address_home1 = value
        End Set
    End Property

    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get

        Set(ByVal value As String)
            m_Address_home2 = value
        End Set
    End Property

    Public Property Dm_home_flag() As Boolean
        Get
            Return m_Dm_home_flag
        End Get

        Set(ByVal value As Boolean)
            m_Dm_home_flag = value
        End Set
    End Property

    ''' <summary>
    ''' The second address set mirrors the home set, with its own name, postcode, two lines and
    ''' Dm_other_flag, all stored independently of the home fields.
    ''' </summary>
    Public Property Other_name() As String
        Get
            Return m_Other_name
        End Get

        Set(ByVal value As String)
            m_Other_name = value
        End Set
    End Property

    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get

        Set(ByVal value As String)
            m_Zip_code_other = value
        End Set
    End Property

    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get

        Set(ByVal value As String)
            m_Address_other1 = value
        End Set
    End Property

    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get

        Set(ByVal value As String)
            m_Address_other2 = value
        End Set
    End Property

    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get

        Set(ByVal value As Boolean)
            m_Dm_other_flag = value
        End Set
    End Property

    ''' <summary>
    ''' Reads Date.MinValue until assigned, like every Date field in this class.
    ''' </summary>
    Public Property First_visit_date() As Date
        Get
            Return m_First_visit_date
        End Get

        Set(ByVal value As Date)
            m_First_visit_date = value
        End Set
    End Property

    Public Property Occupation_id() As Integer
        Get
            Return m_Occupation_id
        End Get

        Set(ByVal value As Integer)
            m_Occupation_id = value
        End Set
    End Property

    ''' <summary>
    ''' Death_flag and Death_date are independent: the flag can be True while Death_date is still
    ''' Date.MinValue, or False with a real date stored.
    ''' </summary>
    Public Property Death_flag() As Boolean
        Get
            Return m_Death_flag
        End Get

        Set(ByVal value As Boolean)
            m_Death_flag = value
        End Set
    End Property

    Public Property Death_date() As Date
        Get
            Return m_Death_date
        End Get

        Set(ByVal value As Date)
            m_Death_date = value
        End Set
    End Property

    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get

        Set(ByVal value As Boolean)
            m_Point_member_flag = value
        End Set
    End Property

    Public Property Introduce_id() As Integer
        Get
            Return m_Introduce_id
        End Get

        Set(ByVal value As Integer)
            m_Introduce_id = value
        End Set
    End Property

    ''' <summary>
    ''' Three fixed slots rather than a collection; an unused slot reads 0, and the same id may be
    ''' stored in more than one slot.
    ''' </summary>
    Public Property Special_id1() As Integer
        Get
            Return m_Special_id1
        End Get

        Set(ByVal value As Integer)
            m_Special_id1 = value
        End Set
    End Property

    Public Property Special_id2() As Integer
        Get
            Return m_Special_id2
        End Get

        Set(ByVal value As Integer)
            m_Special_id2 = value
        End Set
    End Property

    Public Property Special_id3() As Integer
        Get
            Return m_Special_id3
        End Get

        Set(ByVal value As Integer)
            m_Special_id3 = value
        End Set
    End Property

    ''' <summary>
    ''' Height and Weight are Decimal values stored as given, with no unit conversion or range
    ''' check; zero and negative values are accepted.
    ''' </summary>
    Public Property Height() As Decimal
        Get
            Return m_Height
        End Get

        Set(ByVal value As Decimal)
            m_Height = value
        End Set
    End Property

    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get

        Set(ByVal value As Decimal)
            m_Weight = value
        End Set
    End Property

    ''' <summary>
    ''' The RH and ABO blood values are separate enum fields, each defaulting to the enum value 0
    ''' when never set.
    ''' </summary>
    Public Property Blood_rhway_kbn() As BloodRhway
        Get
            Return Me.m_Blood_rhway_kbn
        End Get
        Set(ByVal value As BloodRhway)
            Me.m_Blood_rhway_kbn = value
        End Set
    End Property

    Public Property Blood_abway_kbn() As BloodAbway
        Get
            Return Me.m_Blood_abway_kbn
        End Get
        Set(ByVal value As BloodAbway)
            Me.m_Blood_abway_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' Each habit flag has its own free-text detail field; the detail is kept even when the flag is
    ''' False.
    ''' </summary>
    Public Property Smoking_flag() As Boolean
        Get
            Return m_Smoking_flag
        End Get

        Set(ByVal value As Boolean)
            m_Smoking_flag = value
        End Set
    End Property

    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get

        Set(ByVal value As String)
            m_Smoking_detail = value
        End Set
    End Property

    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get

        Set(ByVal value As Boolean)
            m_Drinking_flag = value
        End Set
    End Property

    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get

        Set(ByVal value As String)
            m_Drinking_detail = value
        End Set
    End Property

    ''' <summary>
    ''' Like the special ids, infections and allergies use three fixed Integer slots each; unused
    ''' slots read 0, and duplicates across slots are not prevented.
    ''' </summary>
    Public Property Infection_id1() As Integer
        Get
            Return m_Infection_id1
        End Get

        Set(ByVal value As Integer)
            m_Infection_id1 = value
        End Set
    End Property

    Public Property Infection_id2() As Integer
        Get
            Return m_Infection_id2
        End Get

        Set(ByVal value As Integer)
            m_Infection_id2 = value
        End Set
    End Property

    Public Property Infection_id3() As Integer
        Get
            Return m_Infection_id3
        End Get

        Set(ByVal value As Integer)
            m_Infection_id3 = value
        End Set
    End Property

    Public Property Allergy_id1() As Integer
        Get
            Return m_Allergy_id1
        End Get

        Set(ByVal value As Integer)
            m_Allergy_id1 = value
        End Set
    End Property

    Public Property Allergy_id2() As Integer
        Get
            Return m_Allergy_id2
        End Get

        Set(ByVal value As Integer)
            m_Allergy_id2 = value
        End Set
    End Property

    Public Property Allergy_id3() As Integer
        Get
            Return m_Allergy_id3
        End Get

        Set(ByVal value As Integer)
            m_Allergy_id3 = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text notes stored alongside the infection slots, not derived from them.
    ''' </summary>
    Public Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get

        Set(ByVal value As String)
            m_Infection_remarks = value
        End Set
    End Property

    Public Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get

        Set(ByVal value As String)
            m_Medical_history = value
        End Set
    End Property

    ''' <summary>
    ''' The time values of the two other-clinic entries are Strings, not Dates, so no date parsing
    ''' or ordering is applied. Each time/content pair is matched only by its numeric suffix.
    ''' </summary>
    Public Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get

        Set(ByVal value As String)
            m_Other_clinic_time_1 = value
        End Set
    End Property

    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get

        Set(ByVal value As String)
            m_Other_clinic_content_1 = value
        End Set
    End Property

    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get

        Set(ByVal value As String)
            m_Other_clinic_time_2 = value
        End Set
    End Property

    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get

        Set(ByVal value As String)
            m_Other_clinic_content_2 = value
        End Set
    End Property

    ''' <summary>
    ''' Two job/staff-id pairs matched by suffix; each value is set on its own, so a job can be
    ''' stored with staff id 0.
    ''' </summary>
    Public Property Staff_job_1() As Integer
        Get
            Return m_Staff_job_1
        End Get

        Set(ByVal value As Integer)
            m_Staff_job_1 = value
        End Set
    End Property

    Public Property Staff_id1() As Integer
        Get
            Return m_Staff_id1
        End Get

        Set(ByVal value As Integer)
            m_Staff_id1 = value
        End Set
    End Property

    Public Property Staff_job_2() As Integer
        Get
            Return m_Staff_job_2
        End Get

        Set(ByVal value As Integer)
            m_Staff_job_2 = value
        End Set
    End Property

    Public Property Staff_id2() As Integer
        Get
            Return m_Staff_id2
        End Get

        Set(ByVal value As Integer)
            m_Staff_id2 = value
        End Set
    End Property

    Public Property Image_id() As Integer
        Get
            Return m_Image_id
        End Get

        Set(ByVal value As Integer)
            m_Image_id = value
        End Set
    End Property

    ''' <summary>
    ''' Reads Date.MinValue until assigned, like First_visit_date, and has no link to it.
    ''' </summary>
    Public Property Reception_date() As Date
        Get
            Return m_Reception_date
        End Get

        Set(ByVal value As Date)
            m_Reception_date = value
        End Set
    End Property

    Public Property Precautions() As String
        Get
            Return m_Precautions
        End Get

        Set(ByVal value As String)
            m_Precautions = value
        End Set
    End Property

    Public Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get

        Set(ByVal value As String)
            m_Receipt_name = value
        End Set
    End Property

    Public Property Initial_base_id() As Integer
        Get
            Return m_Initial_base_id
        End Get

        Set(ByVal value As Integer)
            m_Initial_base_id = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a previous medical number independently of Medical_no; updating Medical_no does not
    ''' move the old value here.
    ''' </summary>
    Public Property Old_medical_no() As String
        Get
            Return m_Old_medical_no
        End Get

        Set(ByVal value As String)
            m_Old_medical_no = value
        End Set
    End Property

    ''' <summary>
    ''' Pregnancy_flag/Pregnancy_detail and Suckle_flag/Suckle_detail are flag-plus-text pairs
    ''' stored independently, with no check against Sex_kbn.
    ''' </summary>
    Public Property Pregnancy_flag() As Boolean
        Get
            Return m_Pregnancy_flag
        End Get

        Set(ByVal value As Boolean)
            m_Pregnancy_flag = value
        End Set
    End Property

    Public Property Pregnancy_detail() As String
        Get
            Return m_Pregnancy_detail
        End Get

        Set(ByVal value As String)
            m_Pregnancy_detail = value
        End Set
    End Property

    Public Property Suckle_flag() As Boolean
        Get
            Return m_Suckle_flag
        End Get

        Set(ByVal value As Boolean)
            m_Suckle_flag = value
        End Set
    End Property

    Public Property Suckle_detail() As String
        Get
            Return m_Suckle_detail
        End Get

        Set(ByVal value As String)
            m_Suckle_detail = value
        End Set
    End Property

    ''' <summary>
    ''' A plain stored Boolean; no setter in this class changes it when other properties are
    ''' assigned.
    ''' </summary>
    Public Property Update_flag() As Boolean
        Get
            Return m_Update_flag
        End Get

        Set(ByVal value As Boolean)
            m_Update_flag = value
        End Set
    End Property

    Public Property Foreigner_flag() As Boolean
        Get
            Return m_Foreigner_flag
        End Get

        Set(ByVal value As Boolean)
            m_Foreigner_flag = value
        End Set
    End Property

    Public Property Monitor_flag() As Boolean
        Get
            Return m_Monitor_flag
        End Get

        Set(ByVal value As Boolean)
            m_Monitor_flag = value
        End Set
    End Property

    Public Property Introduce_kbn_id() As Integer
        Get
            Return m_Introduce_kbn_id
        End Get

        Set(ByVal value As Integer)
            m_Introduce_kbn_id = value
        End Set
    End Property

    Public Property Treatment_experience() As String
        Get
            Return m_Treatment_experience
        End Get

        Set(ByVal value As String)
            m_Treatment_experience = value
        End Set
    End Property

    Public Property Season() As String
        Get
            Return m_Season
        End Get

        Set(ByVal value As String)
            m_Season = value
        End Set
    End Property

    Public Property Cl_dr() As String
        Get
            Return m_Cl_dr
        End Get

        Set(ByVal value As String)
            m_Cl_dr = value
        End Set
    End Property

    Public Property Advertise_id() As Integer
        Get
            Return m_Advertise_id
        End Get

        Set(ByVal value As Integer)
            m_Advertise_id = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; this class does not read, combine or check the path.
    ''' </summary>
    Public Property Extra_path() As String
        Get
            Return m_Extra_path
        End Get

        Set(ByVal value As String)
            m_Extra_path = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get

        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' The four audit fields are plain settable values; this class never stamps dates or user ids
    ''' itself, so whoever saves the record must fill them.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get

        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get

        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get

        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get

        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever DataState the caller assigns; no property setter updates it, so changes made
    ''' through setters are not tracked here automatically.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get

        Set(ByVal value As DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base class's PrimaryID with m_Patient_id, so it always equals Patient_id.
    ''' Because it is read-only, the key can only be changed through Patient_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Patient_id
        End Get
    End Property

#End Region

#Region "Members"

    ''' <summary>
    ''' Backing fields, one per property and in the constructor's parameter order; these are what
    ''' serialization writes, so their names and types form part of the stored shape.
    ''' </summary>
    Private m_Patient_id As Integer
        Private m_Medical_no As String
        Private m_First_name As String
        Private m_Last_name As String
        Private m_First_name_kana As String
        Private m_Last_name_kana As String
        Private m_Marriage_flag As Boolean
        Private m_Birth_name As String
        Private m_Sex_kbn As Sex
        Private m_Birth_date As Date
        Private m_Age As Integer
        Private m_Home_phone As String
        Private m_Contactable_home_phone_flag As Boolean
        Private m_Mobile_phone As String
        Private m_Contactable_mobile_phone_flag As Boolean
        Private m_Fax As String
        Private m_Contactable_fax_flag As Boolean
        Private m_Call_by_kbn As CallBy
        Private m_Call_by_memo As String
        Private m_Mail_personal As String
        Private m_Mail_personal_allowed_flag As Boolean
        Private m_Mail_mobile As String
        Private m_Mail_mobile_allowed_flag As Boolean
        Private m_Regular_mail_allowed_flag As Boolean
        Private m_Zip_code_home As String
        Private m_Address_home1 As String
        Private m_Address_home2 As String
        Private m_Dm_home_flag As Boolean
        Private m_Other_name As String
        Private m_Zip_code_other As String
        Private m_Address_other1 As String
        Private m_Address_other2 As String
        Private m_Dm_other_flag As Boolean
        Private m_First_visit_date As Date
        Private m_Occupation_id As Integer
        Private m_Death_flag As Boolean
        Private m_Death_date As Date
        Private m_Point_member_flag As Boolean
        Private m_Introduce_id As Integer
        Private m_Special_id1 As Integer
        Private m_Special_id2 As Integer
        Private m_Special_id3 As Integer
        Private m_Height As Decimal
        Private m_Weight As Decimal
        Private m_Blood_rhway_kbn As BloodRhway
        Private m_Blood_abway_kbn As BloodAbway
        Private m_Smoking_flag As Boolean
        Private m_Smoking_detail As String
        Private m_Drinking_flag As Boolean
        Private m_Drinking_detail As String
        Private m_Infection_id1 As Integer
        Private m_Infection_id2 As Integer
        Private m_Infection_id3 As Integer
        Private m_Allergy_id1 As Integer
        Private m_Allergy_id2 As Integer
        Private m_Allergy_id3 As Integer
        Private m_Infection_remarks As String
        Private m_Medical_history As String
        Private m_Other_clinic_time_1 As String
        Private m_Other_clinic_content_1 As String
        Private m_Other_clinic_time_2 As String
        Private m_Other_clinic_content_2 As String
        Private m_Staff_job_1 As Integer
        Private m_Staff_id1 As Integer
        Private m_Staff_job_2 As Integer
        Private m_Staff_id2 As Integer
        Private m_Image_id As Integer
        Private m_Reception_date As Date
        Private m_Precautions As String
        Private m_Receipt_name As String
        Private m_Initial_base_id As Integer
        Private m_Old_medical_no As String
        Private m_Pregnancy_flag As Boolean
        Private m_Pregnancy_detail As String
        Private m_Suckle_flag As Boolean
        Private m_Suckle_detail As String
        Private m_Update_flag As Boolean
        Private m_Foreigner_flag As Boolean
        Private m_Monitor_flag As Boolean
        Private m_Introduce_kbn_id As Integer
        Private m_Treatment_experience As String
        Private m_Season As String
        Private m_Cl_dr As String
        Private m_Advertise_id As Integer
        Private m_Extra_path As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region
End Class
End Namespace
