Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' A flat search row: memo fields plus the patient's contact, health and visit fields, keyed by
''' Memo_id rather than Patient_id. Serializable writes every private field by name, so renaming any
''' of the 77 fields breaks reading rows serialized earlier.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Memo_search_view
    Inherits Model

    ''' <summary>
    ''' Fields are declared in the same order as the properties. That order also matches the
    ''' ordinals 0 to 76 in the BusinessObjectProperty attributes.
    ''' </summary>
    Private m_Memo_id As Integer
    ''' <summary>
    ''' The patient key is copied into each memo row. It defaults to 0, and nothing in this class
    ''' checks it against Memo_id or against any patient record.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Medical_no is a String, so any leading zeros or letters are kept exactly as given. An unset
    ''' value is Nothing, not an empty string.
    ''' </summary>
    Private m_Medical_no As String
    ''' <summary>
    ''' Patient_name is kept apart from Patient_name_kana, Birth_name and Receipt_name. Assigning
    ''' any one of them leaves the other three unchanged.
    ''' </summary>
    Private m_Patient_name As String
    Private m_Memo As String
    ''' <summary>
    ''' m_Memo_text is not derived from m_Memo in this class. A row can carry text in one and
    ''' Nothing in the other.
    ''' </summary>
    Private m_Memo_text As String
    Private m_Patient_name_kana As String
    ''' <summary>
    ''' Marriage_flag is the first Boolean field. Like every flag here, it starts False, which
    ''' cannot be told apart from an explicit False.
    ''' </summary>
    Private m_Marriage_flag As Boolean
    Private m_Birth_name As String
    Private m_Receipt_name As String
    ''' <summary>
    ''' Sex_kbn holds an Enums.Sex value. A fresh row holds the underlying 0 until the setter runs.
    ''' </summary>
    Private m_Sex_kbn As Enums.Sex
    Private m_Birth_date As DateTime
    ''' <summary>
    ''' Age is a plain Integer. It starts at 0, the same value as an age recorded as zero.
    ''' </summary>
    Private m_Age As Integer
    Private m_Home_phone As String
    ''' <summary>
    ''' This flag and the other two contactable flags below each sit right after the number they
    ''' describe, in field order and in ordinal order.
    ''' </summary>
    Private m_Contactable_home_phone_flag As Boolean
    Private m_Mobile_phone As String
    Private m_Contactable_mobile_phone_flag As Boolean
    Private m_Fax As String
    Private m_Contactable_fax_flag As Boolean
    ''' <summary>
    ''' Call_by_kbn holds an Enums.CallBy value, and m_Call_by_memo below holds free text. The two
    ''' are stored independently of each other.
    ''' </summary>
    Private m_Call_by_kbn As Enums.CallBy
    Private m_Call_by_memo As String
    Private m_Mail_personal As String
    Private m_Mail_personal_allowed_flag As Boolean
    Private m_Mail_mobile As String
    Private m_Mail_mobile_allowed_flag As Boolean
    ''' <summary>
    ''' The home address block runs from the zip code through m_Dm_home_flag. The other-address
    ''' block follows it, starting with m_Other_name.
    ''' </summary>
    Private m_Zip_code_home As String
    Private m_Address_home1 As String
    Private m_Address_home2 As String
    Private m_Dm_home_flag As Boolean
    Private m_Other_name As String
    Private m_Zip_code_other As String
    Private m_Address_other1 As String
    Private m_Address_other2 As String
    Private m_Dm_other_flag As Boolean
    ''' <summary>
    ''' m_First_visit_date is one of several DateTime fields. Each of them reads DateTime.MinValue
    ''' until assigned.
    ''' </summary>
    Private m_First_visit_date As DateTime
    Private m_Precautions As String
    Private m_Occupation_name As String
    Private m_Death_flag As Boolean
    Private m_Death_date As DateTime
    Private m_Point_member_flag As Boolean
    Private m_Introduce_name As String
    Private m_Special_name1 As String
    Private m_Special_name2 As String
    Private m_Special_name3 As String
    ''' <summary>
    ''' Height and weight are Decimal, so fractional values such as 170.5 are kept exactly, without
    ''' binary floating-point rounding.
    ''' </summary>
    Private m_Height As Decimal
    Private m_Weight As Decimal
    ''' <summary>
    ''' Two enums hold the blood type, one for the Rh system and one for the ABO system. Each is set
    ''' separately.
    ''' </summary>
    Private m_Blood_rhway_kbn As Enums.BloodRhway
    Private m_Blood_abway_kbn As Enums.BloodAbway
    Private m_Smoking_flag As Boolean
    Private m_Smoking_detail As String
    Private m_Drinking_flag As Boolean
    Private m_Drinking_detail As String
    ''' <summary>
    ''' Infection and allergy names use three numbered fields each, followed by one shared remarks
    ''' field, m_Infection_remarks.
    ''' </summary>
    Private m_Infection_name1 As String
    Private m_Infection_name2 As String
    Private m_Infection_name3 As String
    Private m_Allergy_name1 As String
    Private m_Allergy_name2 As String
    Private m_Allergy_name3 As String
    Private m_Infection_remarks As String
    Private m_Medical_history As String
    ''' <summary>
    ''' Other-clinic history is stored as two time and content pairs, held as Strings. Time 1 goes
    ''' with content 1, and time 2 with content 2.
    ''' </summary>
    Private m_Other_clinic_time_1 As String
    Private m_Other_clinic_content_1 As String
    Private m_Other_clinic_time_2 As String
    Private m_Other_clinic_content_2 As String
    Private m_Staff_job_name1 As String
    Private m_Staff_name1 As String
    Private m_Staff_job_name2 As String
    Private m_Staff_name2 As String
    Private m_Reception_date As DateTime
    ''' <summary>
    ''' The pconnect id and its create date form a pair. The id starts at 0 and the date starts at
    ''' DateTime.MinValue.
    ''' </summary>
    Private m_Patient_pconnect_id As Integer
    Private m_Patient_pconnect_create_date As DateTime
    ''' <summary>
    ''' From m_Base_id to the end, every field backs a Hidden property, at ordinals 71 to 76.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Data_state starts at the underlying 0 of Enums.DataState. None of the setters in this class
    ''' change it.
    ''' </summary>
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Creating a row through this constructor leaves every field at its default: Nothing for
    ''' Strings, 0 for numbers and enums, False for flags, and DateTime.MinValue for dates. Because
    ''' the class declares another constructor, Visual Basic would not supply this parameterless one
    ''' on its own.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal memo_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal memo As String, ByVal memo_text As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Enums.Sex, ByVal birth_date As DateTime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As DateTime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As DateTime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Enums.BloodRhway, ByVal blood_abway_kbn As Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As DateTime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

    End Sub

    ''' <summary>
    ''' Each BusinessObjectProperty gives an ordinal, a Japanese label and a visibility. The
    ''' ordinals run 0 to 76 with no gaps or repeats, in declaration order. A new property needs an
    ''' ordinal that keeps that sequence. This key is also the DataObjectField primary key, a
    ''' store-generated identity that is not nullable, yet it is kept Hidden.
    ''' </summary>
    <DataObjectField(True, True, False), _
     BusinessObjectProperty(0, "メモID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Memo_id() As Integer
        Get
            ' The getter reads 0 both when Memo_id was never set and when 0 was assigned to it.
            Return m_Memo_id
        End Get
        Set(ByVal Value As Integer)
            ' PrimaryID reads this same field, so assigning here changes it too. For example,
            ' setting 42 makes both Memo_id and PrimaryID return 42.
            m_Memo_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Patient_id is Hidden, and the same patient appears on one row per memo.
    ''' </summary>
    <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            ' The getter returns the stored value with no lookup. A fresh row reads 0.
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            ' Nothing ties Patient_id to Memo_id. Rows for memos 10 and 11 can both carry
            ' Patient_id 5, while PrimaryID still returns 10 and 11 for them.
            m_Patient_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Among ordinals 0 to 5, only 2, 3 and 5 are Show. Ordinals 0, 1 and 4 are Hidden.
    ''' </summary>
    <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            ' The getter returns the stored String unchanged. It applies no padding or formatting.
            Return m_Medical_no
        End Get
        Set(ByVal Value As String)
            ' The setter stores the value as given, with no trimming. As a result, " 123" and
            ' "123" are kept as different values.
            m_Medical_no = Value
        End Set
    End Property

    ''' <summary>
    ''' Patient_name is Show at ordinal 3. Its reading, Patient_name_kana, is PatientBasic at
    ''' ordinal 6, so the two fall into different visibility groups.
    ''' </summary>
    <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
        Set(ByVal Value As String)
            ' The setter accepts Nothing or an empty string. Either one is kept exactly as
            ' assigned.
            m_Patient_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Memo is carried in the row but Hidden, while Memo_text at ordinal 5 is shown. Both stay
    ''' populated independently.
    ''' </summary>
    <BusinessObjectProperty(4, "メモ", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Memo() As String
        Get
            ' The getter returns Nothing until Memo is assigned, even if Memo_text already holds a
            ' value.
            Return m_Memo
        End Get
        Set(ByVal Value As String)
            m_Memo = Value
        End Set
    End Property

    ''' <summary>
    ''' Memo_text is the only memo field marked Show. It is the last Show ordinal in the class.
    ''' </summary>
    <BusinessObjectProperty(5, "メモ（テキスト）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Memo_text() As String
        Get
            Return m_Memo_text
        End Get
        Set(ByVal Value As String)
            ' Assigning Memo_text leaves m_Memo untouched.
            m_Memo_text = Value
        End Set
    End Property

    ''' <summary>
    ''' From here on, visibility is PatientBasic or PatientDetail instead of Show or Hidden. Four
    ''' visibility values are used in this class.
    ''' </summary>
    <BusinessObjectProperty(6, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            ' Patient_name_kana at ordinal 6 opens the run of PatientBasic and PatientDetail
            ' properties, which ends at ordinal 70.
            Return m_Patient_name_kana
        End Get
        Set(ByVal Value As String)
            m_Patient_name_kana = Value
        End Set
    End Property

    ''' <summary>
    ''' Marriage_flag is PatientDetail, while the sex and birth-date fields at 10 and 11 are
    ''' PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(7, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag() As Boolean
        Get
            Return m_Marriage_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Marriage_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Birth_name is stored independently of Patient_name. Setting one leaves the other as it was.
    ''' </summary>
    <BusinessObjectProperty(8, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
        Set(ByVal Value As String)
            m_Birth_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here falls back to Patient_name when Receipt_name is unset. An unset receipt name
    ''' reads Nothing.
    ''' </summary>
    <BusinessObjectProperty(9, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
        Set(ByVal Value As String)
            m_Receipt_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Sex_kbn is PatientBasic, like Birth_date and Age right after it.
    ''' </summary>
    <BusinessObjectProperty(10, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As Enums.Sex
        Get
            Return m_Sex_kbn
        End Get
        Set(ByVal Value As Enums.Sex)
            ' The setter does not check the value against the enum's named members. An integer
            ' cast to Enums.Sex is stored as is.
            m_Sex_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' An unset birth date reads as DateTime.MinValue, because DateTime cannot be Nothing.
    ''' </summary>
    <BusinessObjectProperty(11, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As DateTime
        Get
            ' The getter returns the stored date, DateTime.MinValue when unset. It does no
            ' conversion.
            Return m_Birth_date
        End Get
        Set(ByVal Value As DateTime)
            m_Birth_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Age is stored as given and is not computed from Birth_date here. If only one of the two is
    ''' set, they can disagree.
    ''' </summary>
    <BusinessObjectProperty(12, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            ' The getter returns the stored Integer. It is not derived from Birth_date.
            Return m_Age
        End Get
        Set(ByVal Value As Integer)
            ' The setter accepts any Integer, including negatives. For example, Age 40 with
            ' Birth_date unset still reads 40.
            m_Age = Value
        End Set
    End Property

    ''' <summary>
    ''' Home phone and its contact flag, ordinals 13 and 14, are PatientBasic, as are the mobile
    ''' pair at 15 and 16.
    ''' </summary>
    <BusinessObjectProperty(13, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
        Set(ByVal Value As String)
            m_Home_phone = Value
        End Set
    End Property

    ''' <summary>
    ''' Booleans default to False. A row built without setting a contact flag therefore reads as not
    ''' contactable on that channel.
    ''' </summary>
    <BusinessObjectProperty(14, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return m_Contactable_home_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            ' The setter changes only the flag. It leaves Home_phone as it was.
            m_Contactable_home_phone_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Mobile_phone is stored as a String with no format check.
    ''' </summary>
    <BusinessObjectProperty(15, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
        Set(ByVal Value As String)
            m_Mobile_phone = Value
        End Set
    End Property

    <BusinessObjectProperty(16, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            ' Clearing the flag leaves Mobile_phone in place. The number stays even when the row
            ' reads as not contactable.
            m_Contactable_mobile_phone_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Fax and its flag, ordinals 17 and 18, are PatientDetail, unlike the home and mobile pairs
    ''' before them.
    ''' </summary>
    <BusinessObjectProperty(17, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get
        Set(ByVal Value As String)
            m_Fax = Value
        End Set
    End Property

    <BusinessObjectProperty(18, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get
        Set(ByVal Value As Boolean)
            ' The setter changes only the fax flag. It leaves Fax unchanged.
            m_Contactable_fax_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' An unset CallBy holds underlying value 0, whether or not that value is a named member.
    ''' </summary>
    <BusinessObjectProperty(19, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As Enums.CallBy
        Get
            Return m_Call_by_kbn
        End Get
        Set(ByVal Value As Enums.CallBy)
            ' The setter does not check the value against CallBy's named members. Any value of the
            ' enum type is stored.
            m_Call_by_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Call_by_memo is stored separately from Call_by_kbn. Changing one leaves the other as it was.
    ''' </summary>
    <BusinessObjectProperty(20, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
        Set(ByVal Value As String)
            m_Call_by_memo = Value
        End Set
    End Property

    ''' <summary>
    ''' Both mail addresses and both mail-allowed flags, ordinals 21 to 24, are PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(21, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
        Set(ByVal Value As String)
            ' The setter does not check the address format. Any String, including Nothing, is
            ' stored.
            m_Mail_personal = Value
        End Set
    End Property

    ''' <summary>
    ''' Each mail-allowed flag is independent of whether the matching address string is set. A True
    ''' flag can sit beside a Nothing address.
    ''' </summary>
    <BusinessObjectProperty(22, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_personal_allowed_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(23, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
        Set(ByVal Value As String)
            ' Mail_mobile is stored with no format check, like Mail_personal.
            m_Mail_mobile = Value
        End Set
    End Property

    <BusinessObjectProperty(24, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            ' The setter changes only the flag. It leaves Mail_mobile unchanged.
            m_Mail_mobile_allowed_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' The home address block, ordinals 25 to 28, is entirely PatientBasic. The other-address
    ''' block, 29 to 33, is entirely PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(25, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
        Set(ByVal Value As String)
            ' The zip code is kept as a String, so no numeric parsing or length check happens
            ' here.
            m_Zip_code_home = Value
        End Set
    End Property

    <BusinessObjectProperty(26, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
        Set(ByVal Value As String)
            m_Address_home1 = Value
        End Set
    End Property

    <BusinessObjectProperty(27, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
        Set(ByVal Value As String)
            m_Address_home2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Home and other addresses each carry their own DM flag. Ordinal 28 is PatientBasic while
    ''' ordinal 33 is PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(28, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag() As Boolean
        Get
            Return m_Dm_home_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_home_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Other_name starts the second address block, which mirrors the home block and adds this name
    ''' field.
    ''' </summary>
    <BusinessObjectProperty(29, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name() As String
        Get
            Return m_Other_name
        End Get
        Set(ByVal Value As String)
            m_Other_name = Value
        End Set
    End Property

    <BusinessObjectProperty(30, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
        Set(ByVal Value As String)
            ' The setter stores the zip code as given, with no format check, like the home zip
            ' code.
            m_Zip_code_other = Value
        End Set
    End Property

    <BusinessObjectProperty(31, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
        Set(ByVal Value As String)
            m_Address_other1 = Value
        End Set
    End Property

    <BusinessObjectProperty(32, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
        Set(ByVal Value As String)
            m_Address_other2 = Value
        End Set
    End Property

    <BusinessObjectProperty(33, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_other_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing compares First_visit_date with Birth_date or Reception_date. For example, a
    ''' first-visit date earlier than the birth date is stored without complaint.
    ''' </summary>
    <BusinessObjectProperty(34, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As DateTime
        Get
            Return m_First_visit_date
        End Get
        Set(ByVal Value As DateTime)
            m_First_visit_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Precautions is the only PatientBasic property between ordinals 29 and 67. All the others in
    ''' that range are PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(35, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions() As String
        Get
            Return m_Precautions
        End Get
        Set(ByVal Value As String)
            m_Precautions = Value
        End Set
    End Property

    ''' <summary>
    ''' Occupation_name is free text. It has no enum backing it.
    ''' </summary>
    <BusinessObjectProperty(36, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
        Set(ByVal Value As String)
            m_Occupation_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Death_flag and Death_date are set separately. Nothing here ties the date to the flag.
    ''' </summary>
    <BusinessObjectProperty(37, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            Return m_Death_flag
        End Get
        Set(ByVal Value As Boolean)
            ' Setting the flag to False leaves Death_date at whatever value it already held.
            m_Death_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' With no date set this reads as DateTime.MinValue, so the value alone cannot show whether a
    ''' date was recorded.
    ''' </summary>
    <BusinessObjectProperty(38, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As DateTime
        Get
            Return m_Death_date
        End Get
        Set(ByVal Value As DateTime)
            ' The setter accepts any DateTime, whatever the flag says. For example, a date can be
            ' stored while Death_flag is False.
            m_Death_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Point_member_flag is PatientDetail and starts False on a fresh row.
    ''' </summary>
    <BusinessObjectProperty(39, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Point_member_flag = Value
        End Set
    End Property

    ''' <summary>
    ''' Introduce_name is stored as free text, with no link to another row.
    ''' </summary>
    <BusinessObjectProperty(40, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
        Set(ByVal Value As String)
            m_Introduce_name = Value
        End Set
    End Property

    ''' <summary>
    ''' The three special-note fields, ordinals 41 to 43, are separate slots. Each is set on its
    ''' own.
    ''' </summary>
    <BusinessObjectProperty(41, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
        Set(ByVal Value As String)
            m_Special_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(42, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
        Set(ByVal Value As String)
            m_Special_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(43, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
        Set(ByVal Value As String)
            m_Special_name3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Height and Weight default to 0. A zero cannot be told apart from a value that was never set.
    ''' </summary>
    <BusinessObjectProperty(44, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            ' The getter returns the stored Decimal with no unit conversion or rounding. For
            ' example, 170.5 comes back as 170.5.
            Return m_Height
        End Get
        Set(ByVal Value As Decimal)
            ' The setter accepts any Decimal, including negatives. No range is enforced in this
            ' class.
            m_Height = Value
        End Set
    End Property

    ''' <summary>
    ''' Weight follows the same rules as Height. It defaults to 0 and accepts any Decimal.
    ''' </summary>
    <BusinessObjectProperty(45, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get
        Set(ByVal Value As Decimal)
            m_Weight = Value
        End Set
    End Property

    ''' <summary>
    ''' An unset blood type enum holds underlying value 0, whether or not that value is a named
    ''' member.
    ''' </summary>
    <BusinessObjectProperty(46, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As Enums.BloodRhway
        Get
            Return m_Blood_rhway_kbn
        End Get
        Set(ByVal Value As Enums.BloodRhway)
            ' The setter does not check the value against BloodRhway's named members.
            m_Blood_rhway_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' The ABO enum at ordinal 47 is set separately from the Rh enum at 46. Neither one constrains
    ''' the other.
    ''' </summary>
    <BusinessObjectProperty(47, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As Enums.BloodAbway
        Get
            Return m_Blood_abway_kbn
        End Get
        Set(ByVal Value As Enums.BloodAbway)
            m_Blood_abway_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Smoking_flag and Smoking_detail are independent. A False flag can still sit beside detail
    ''' text.
    ''' </summary>
    <BusinessObjectProperty(48, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag() As Boolean
        Get
            Return m_Smoking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Smoking_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(49, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
        Set(ByVal Value As String)
            m_Smoking_detail = Value
        End Set
    End Property

    ''' <summary>
    ''' Drinking_flag and Drinking_detail follow the same pattern as the smoking pair. Each is set
    ''' on its own.
    ''' </summary>
    <BusinessObjectProperty(50, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Drinking_flag = Value
        End Set
    End Property

    <BusinessObjectProperty(51, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
        Set(ByVal Value As String)
            m_Drinking_detail = Value
        End Set
    End Property

    ''' <summary>
    ''' Infections and allergies use three fixed slots each, not a list. A fourth entry has no field
    ''' to go in.
    ''' </summary>
    <BusinessObjectProperty(52, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            ' The getter returns the first infection slot as stored. Nothing moves later slots
            ' forward when this one is Nothing.
            Return m_Infection_name1
        End Get
        Set(ByVal Value As String)
            m_Infection_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(53, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
        Set(ByVal Value As String)
            m_Infection_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(54, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
        Set(ByVal Value As String)
            m_Infection_name3 = Value
        End Set
    End Property

    ''' <summary>
    ''' The allergy slots, ordinals 55 to 57, follow the infection slots at 52 to 54. Ordinal 58
    ''' holds the shared remarks.
    ''' </summary>
    <BusinessObjectProperty(55, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
        Set(ByVal Value As String)
            m_Allergy_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(56, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
        Set(ByVal Value As String)
            m_Allergy_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(57, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
        Set(ByVal Value As String)
            m_Allergy_name3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Infection_remarks covers both infections and allergies. It is one free-text field at ordinal
    ''' 58.
    ''' </summary>
    <BusinessObjectProperty(58, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
        Set(ByVal Value As String)
            m_Infection_remarks = Value
        End Set
    End Property

    ''' <summary>
    ''' Medical_history is one free-text String. It has no fixed slots.
    ''' </summary>
    <BusinessObjectProperty(59, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
        Set(ByVal Value As String)
            m_Medical_history = Value
        End Set
    End Property

    ''' <summary>
    ''' The other-clinic periods are String, not DateTime, so no date parsing or range check applies
    ''' to them.
    ''' </summary>
    <BusinessObjectProperty(60, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
        Set(ByVal Value As String)
            ' The setter stores the period text as given. For example, a value like "last spring"
            ' is stored as is.
            m_Other_clinic_time_1 = Value
        End Set
    End Property

    <BusinessObjectProperty(61, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_1 = Value
        End Set
    End Property

    ''' <summary>
    ''' The second other-clinic pair, ordinals 62 and 63, mirrors the first pair at 60 and 61.
    ''' </summary>
    <BusinessObjectProperty(62, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_2 = Value
        End Set
    End Property

    <BusinessObjectProperty(63, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Staff job and staff name come in two numbered pairs, with the job at the even ordinal and
    ''' the name at the odd one after it.
    ''' </summary>
    <BusinessObjectProperty(64, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            ' The staff job and staff name are stored separately. Setting the job leaves
            ' Staff_name1 unchanged.
            Return m_Staff_job_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name1 = Value
        End Set
    End Property

    <BusinessObjectProperty(65, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_name1 = Value
        End Set
    End Property

    ''' <summary>
    ''' The second staff pair, ordinals 66 and 67, follows the same even-job, odd-name pattern as
    ''' the first.
    ''' </summary>
    <BusinessObjectProperty(66, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name2 = Value
        End Set
    End Property

    <BusinessObjectProperty(67, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_name2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Reception_date is the only date marked PatientBasic. It reads DateTime.MinValue when unset.
    ''' </summary>
    <BusinessObjectProperty(68, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As DateTime
        Get
            ' The getter returns the stored date. It reads DateTime.MinValue when Reception_date
            ' was never assigned.
            Return m_Reception_date
        End Get
        Set(ByVal Value As DateTime)
            m_Reception_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so a row without this id reads 0. The paired registration date then reads
    ''' DateTime.MinValue.
    ''' </summary>
    <BusinessObjectProperty(69, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            Return m_Patient_pconnect_id
        End Get
        Set(ByVal Value As Integer)
            ' The setter does not touch Patient_pconnect_create_date. The id and its date change
            ' only through their own setters.
            m_Patient_pconnect_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the other dates, this one accepts any DateTime, with no check against
    ''' Patient_pconnect_id.
    ''' </summary>
    <BusinessObjectProperty(70, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As DateTime
        Get
            Return m_Patient_pconnect_create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Patient_pconnect_create_date = Value
        End Set
    End Property

    ''' <summary>
    ''' Base_id and the audit fields that follow, ordinals 71 to 76, are all Hidden.
    ''' </summary>
    <BusinessObjectProperty(71, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            ' Base_id reads 0 until set. Nothing in this class validates it.
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>
    ''' Unset audit dates read as DateTime.MinValue and unset user ids as 0.
    ''' </summary>
    <BusinessObjectProperty(72, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            ' The setter stores the date as given. Update_date is not set here, and nothing stamps
            ' the current time.
            m_Create_date = Value
        End Set
    End Property

    <BusinessObjectProperty(73, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            ' Create_user_id is a plain Integer, and nothing here fills it in automatically.
            m_Create_user_id = Value
        End Set
    End Property

    <BusinessObjectProperty(74, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            ' Nothing here checks that Update_date is on or after Create_date.
            m_Update_date = Value
        End Set
    End Property

    <BusinessObjectProperty(75, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            ' Update_user_id is independent of Create_user_id. Neither one is filled in
            ' automatically.
            m_Update_user_id = Value
        End Set
    End Property

    <BusinessObjectProperty(76, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state() As Enums.DataState
        Get
            ' The getter reads the underlying 0 on a fresh row, until Data_state is assigned.
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            ' No other setter in this class updates Data_state. Code that changes properties must
            ' set it explicitly if it relies on it.
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' This must return the same field as Memo_id. Two rows for the same patient differ here, so
    ''' the key stays unique per memo.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' This getter and the Memo_id getter read the same field, so they cannot disagree. For
            ' example, assigning Memo_id = 7 makes PrimaryID return 7 at once.
            Return m_Memo_id
        End Get
    End Property

End Class
End Namespace
