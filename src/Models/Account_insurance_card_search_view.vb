' Carries one record that joins a card payment against an insurance sale (its ids, pay date, card
' category, payment type and card amount) with a wide copy of the paying patient's profile. Each
' value lives in a private m_ field and is read and written only through a plain property that has
' no validation, conversion or cross-field logic, so the object is a passive carrier. Every
' property has a BusinessObjectProperty attribute whose ordinal runs 0 through 81 in declaration
' order, together with a Japanese label and a visibility group. PrimaryID, which overrides
' Common.Model, reads the same field as Account_insurance_card_id, so the card payment id alone
' identifies the record.
Imports FENDAZA.Common

Namespace Models
''' <summary>
''' Serializable lets the runtime's serializers copy every private m_ field, so any field added
''' later must itself be of a serializable type. DataObject marks the class as a data source that
''' design-time binding tools such as ObjectDataSource can offer.
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Account_insurance_card_search_view
    Inherits Common.Model

#Region "コンストラクター"

    ''' <summary>
    ''' Leaves every field at its type default until a setter runs: 0 for Integer, Decimal and the
    ''' enums, False for Boolean, Nothing for String, and DateTime.MinValue for DateTime. Tools that
    ''' build instances by reflection, such as ObjectDataSource or XmlSerializer, need this public
    ''' parameterless form.
    ''' </summary>
    Sub New()
        ' Runs Common.Model's parameterless constructor before anything else. The field defaults
        ' come from the language, not from this body.
        MyBase.New()
    End Sub

    Sub New( _
            ByVal account_insurance_card_id As Integer _
            , ByVal account_insurance_id As Integer _
            , ByVal patient_id As Integer _
            , ByVal medical_no As String _
            , ByVal patient_name As String _
            , ByVal pay_date As DateTime _
            , ByVal card_category_id As Integer _
            , ByVal card_category_name As String _
            , ByVal payment_type_id As Integer _
            , ByVal payment_type_name As String _
            , ByVal amount_card As Decimal _
            , ByVal patient_name_kana As String _
            , ByVal marriage_flag As Boolean _
            , ByVal birth_name As String _
            , ByVal receipt_name As String _
            , ByVal sex_kbn As Enums.Sex _
            , ByVal birth_date As DateTime _
            , ByVal age As Integer _
            , ByVal home_phone As String _
            , ByVal contactable_home_phone_flag As Boolean _
            , ByVal mobile_phone As String _
            , ByVal contactable_mobile_phone_flag As Boolean _
            , ByVal fax As String _
            , ByVal contactable_fax_flag As Boolean _
            , ByVal call_by_kbn As Enums.CallBy _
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
            , ByVal first_visit_date As DateTime _
            , ByVal precautions As String _
            , ByVal occupation_name As String _
            , ByVal death_flag As Boolean _
            , ByVal death_date As DateTime _
            , ByVal point_member_flag As Boolean _
            , ByVal introduce_name As String _
            , ByVal special_name1 As String _
            , ByVal special_name2 As String _
            , ByVal special_name3 As String _
            , ByVal height As Decimal _
            , ByVal weight As Decimal _
            , ByVal blood_rhway_kbn As Enums.BloodRhway _
            , ByVal blood_abway_kbn As Enums.BloodAbway _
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
            , ByVal reception_date As DateTime _
            , ByVal patient_pconnect_id As Integer _
            , ByVal patient_pconnect_create_date As DateTime _
            , ByVal base_id As Integer _
            , ByVal create_date As DateTime _
            , ByVal create_user_id As Integer _
            , ByVal update_date As DateTime _
            , ByVal update_user_id As Integer _
            , ByVal data_state As Enums.DataState _
    )
    End Sub

#End Region

#Region "プロパティー"

    ''' <summary>
    ''' This is the backing store for the key. Account_insurance_card_id and PrimaryID both read
    ''' this one field, so the two always report the same number.
    ''' </summary>
    Private m_Account_insurance_card_id As Integer
    ''' <summary>
    ''' An insurance sale id that is never set reads as 0, and nothing here tells that apart from a
    ''' stored 0.
    ''' </summary>
    Private m_Account_insurance_id As Integer
    ''' <summary>
    ''' The patient id sits beside the patient's copied profile, but nothing in the class checks
    ''' that the profile fields belong to this id.
    ''' </summary>
    Private m_Patient_id As Integer
    Private m_Medical_no As String
    Private m_Patient_name As String
    ''' <summary>
    ''' DateTime cannot be Nothing, so a pay date that is never assigned reads as DateTime.MinValue
    ''' rather than as an empty value.
    ''' </summary>
    Private m_Pay_date As DateTime
    ''' <summary>
    ''' Each id has a separate name field (111/112 and 113/114) with no lookup between them. Whoever
    ''' fills the object must set both from the same source, or the hidden id and the shown name
    ''' will disagree.
    ''' </summary>
    Private m_Card_category_id As Integer
    Private m_Card_category_name As String
    Private m_Payment_type_id As Integer
    Private m_Payment_type_name As String
    ''' <summary>
    ''' Decimal keeps the amount exact in base ten. For example, 0.1 + 0.2 gives exactly 0.3,
    ''' whereas Double would give 0.30000000000000004, so totals over many rows carry no binary
    ''' rounding error.
    ''' </summary>
    Private m_Amount_card As Decimal
    ''' <summary>
    ''' From here the fields copy the patient's profile. None of them is derived from the card
    ''' payment fields above, and none is derived from another profile field.
    ''' </summary>
    Private m_Patient_name_kana As String
    Private m_Marriage_flag As Boolean
    Private m_Birth_name As String
    Private m_Receipt_name As String
    ''' <summary>
    ''' Until it is set, an enum field holds the member whose underlying value is 0, whichever
    ''' member that is in Enums.Sex.
    ''' </summary>
    Private m_Sex_kbn As Enums.Sex
    ''' <summary>
    ''' The birth date and the age are stored separately, and setting one never updates the other.
    ''' </summary>
    Private m_Birth_date As DateTime
    Private m_Age As Integer
    Private m_Home_phone As String
    ''' <summary>
    ''' Each contact value (home, mobile, fax) has its own Boolean next to it. An empty number with
    ''' its flag set to True is a state that the class does not prevent.
    ''' </summary>
    Private m_Contactable_home_phone_flag As Boolean
    Private m_Mobile_phone As String
    Private m_Contactable_mobile_phone_flag As Boolean
    Private m_Fax As String
    Private m_Contactable_fax_flag As Boolean
    ''' <summary>
    ''' The call method is an enum choice plus a free-text memo. The two fields are independent, so
    ''' the memo may be filled whatever member is chosen.
    ''' </summary>
    Private m_Call_by_kbn As Enums.CallBy
    Private m_Call_by_memo As String
    Private m_Mail_personal As String
    ''' <summary>
    ''' The mail addresses and their allowed flags follow the same pairing as the phones: the flag
    ''' and the address are set separately.
    ''' </summary>
    Private m_Mail_personal_allowed_flag As Boolean
    Private m_Mail_mobile As String
    Private m_Mail_mobile_allowed_flag As Boolean
    ''' <summary>
    ''' Home and other addresses each use a zip code, two address lines and a DM flag. The two
    ''' blocks mirror each other but share no storage.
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
    Private m_First_visit_date As DateTime
    Private m_Precautions As String
    Private m_Occupation_name As String
    ''' <summary>
    ''' The death flag and the death date are independent. With the flag True and no date assigned,
    ''' the date still reads DateTime.MinValue.
    ''' </summary>
    Private m_Death_flag As Boolean
    Private m_Death_date As DateTime
    Private m_Point_member_flag As Boolean
    Private m_Introduce_name As String
    ''' <summary>
    ''' The special notes, infections and allergies each have exactly three numbered slots. A fourth
    ''' value has no place without a new field, a new property and a new ordinal.
    ''' </summary>
    Private m_Special_name1 As String
    Private m_Special_name2 As String
    Private m_Special_name3 As String
    ''' <summary>
    ''' Height and weight are stored as entered. No unit is fixed or converted here.
    ''' </summary>
    Private m_Height As Decimal
    Private m_Weight As Decimal
    ''' <summary>
    ''' The blood type is split over two enums, Rh and AB, which are set and read independently.
    ''' </summary>
    Private m_Blood_rhway_kbn As Enums.BloodRhway
    Private m_Blood_abway_kbn As Enums.BloodAbway
    Private m_Smoking_flag As Boolean
    Private m_Smoking_detail As String
    Private m_Drinking_flag As Boolean
    Private m_Drinking_detail As String
    Private m_Infection_name1 As String
    Private m_Infection_name2 As String
    Private m_Infection_name3 As String
    Private m_Allergy_name1 As String
    Private m_Allergy_name2 As String
    Private m_Allergy_name3 As String
    Private m_Infection_remarks As String
    Private m_Medical_history As String
    ''' <summary>
    ''' The other-clinic times are Strings, not DateTime, so the class does no date parsing.
    ''' Ordering them as text would put "10" before "9".
    ''' </summary>
    Private m_Other_clinic_time_1 As String
    Private m_Other_clinic_content_1 As String
    Private m_Other_clinic_time_2 As String
    Private m_Other_clinic_content_2 As String
    ''' <summary>
    ''' Each staff job name pairs by its number suffix with the staff name (1 with 1, 2 with 2).
    ''' Only the naming links them.
    ''' </summary>
    Private m_Staff_job_name1 As String
    Private m_Staff_name1 As String
    Private m_Staff_job_name2 As String
    Private m_Staff_name2 As String
    Private m_Reception_date As DateTime
    ''' <summary>
    ''' The pconnect id and its creation time are separate fields. A 0 id with a non-MinValue time,
    ''' or the reverse, is not prevented.
    ''' </summary>
    Private m_Patient_pconnect_id As Integer
    Private m_Patient_pconnect_create_date As DateTime
    ''' <summary>
    ''' The base id, the audit stamps and the data state close the field list. Their properties are
    ''' the last six ordinals, 76 to 81.
    ''' </summary>
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Until it is set, this holds the Enums.DataState member whose underlying value is 0.
    ''' </summary>
    Private m_Data_state As Enums.DataState


    ''' <summary>保険カード売上ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False), BusinessObjectProperty(0, "保険カード売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_insurance_card_id() As Integer
        Get
            ' The DataObjectField attribute above passes, in order, primaryKey = True, isIdentity
            ' = True and isNullable = False. This is the only property that carries that
            ' attribute.
            Return m_Account_insurance_card_id
        End Get
        Set(ByVal value As Integer)
            ' Writing here also changes what PrimaryID returns, because both use the same field.
            m_Account_insurance_card_id = value
        End Set
    End Property

    ''' <summary>保険売上ID</summary>
    <BusinessObjectProperty(1, "保険売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_insurance_id() As Integer
        Get
            ' Ordinals 0, 1 and 2 (the card payment id, the insurance sale id and the patient id)
            ' are all Hidden.
            Return m_Account_insurance_id
        End Get
        Set(ByVal value As Integer)
            m_Account_insurance_id = value
        End Set
    End Property

    ''' <summary>患者ID</summary>
    <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            ' The patient id is Hidden even though the patient's name and medical number beside it
            ' are Show.
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>カルテNO</summary>
    <BusinessObjectProperty(3, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            ' Show is given only to ordinals 3, 4, 5, 7, 9 and 10, the payment columns meant to be
            ' read. Their id partners at 6 and 8 are Hidden.
            Return m_Medical_no
        End Get
        Set(ByVal value As String)
            ' The setter stores the String reference unchanged, with no trimming, no
            ' Nothing-to-empty conversion and no length check, so a later read returns exactly
            ' what was written, Nothing included.
            m_Medical_no = value
        End Set
    End Property

    ''' <summary>氏名</summary>
    <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
        Set(ByVal value As String)
            m_Patient_name = value
        End Set
    End Property

    ''' <summary>支払日</summary>
    <BusinessObjectProperty(5, "支払日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Pay_date() As DateTime
        Get
            Return m_Pay_date
        End Get
        Set(ByVal value As DateTime)
            ' The full DateTime is kept, including its time of day and its Kind. Nothing here
            ' truncates it to a date.
            m_Pay_date = value
        End Set
    End Property

    ''' <summary>カード種類ID</summary>
    <BusinessObjectProperty(6, "カード種類ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Card_category_id() As Integer
        Get
            ' The category id at ordinal 6 is Hidden while its name at ordinal 7 is Show, so a
            ' displayed name depends on the caller having filled both.
            Return m_Card_category_id
        End Get
        Set(ByVal value As Integer)
            m_Card_category_id = value
        End Set
    End Property

    ''' <summary>カード種類</summary>
    <BusinessObjectProperty(7, "カード種類", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Card_category_name() As String
        Get
            Return m_Card_category_name
        End Get
        Set(ByVal value As String)
            m_Card_category_name = value
        End Set
    End Property

    ''' <summary>支払方法ID</summary>
    <BusinessObjectProperty(8, "支払方法ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Payment_type_id() As Integer
        Get
            Return m_Payment_type_id
        End Get
        Set(ByVal value As Integer)
            m_Payment_type_id = value
        End Set
    End Property

    ''' <summary>支払方法</summary>
    <BusinessObjectProperty(9, "支払方法", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Payment_type_name() As String
        Get
            Return m_Payment_type_name
        End Get
        Set(ByVal value As String)
            m_Payment_type_name = value
        End Set
    End Property

    ''' <summary>カード支払金額</summary>
    <BusinessObjectProperty(10, "カード支払金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_card() As Decimal
        Get
            Return m_Amount_card
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, including zero and negatives, and no rounding to currency
            ' units is applied. For example, 1234.567 is stored and returned as 1234.567.
            m_Amount_card = value
        End Set
    End Property

    ''' <summary>フリガナ</summary>
    <BusinessObjectProperty(11, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            ' From ordinal 11 the patient fields use PatientBasic or PatientDetail instead of Show
            ' or Hidden. Ordinals 11, 15 to 21, 30 to 33, 40 and 73 are PatientBasic, and the rest
            ' up to 75 are PatientDetail.
            Return m_Patient_name_kana
        End Get
        Set(ByVal value As String)
            m_Patient_name_kana = value
        End Set
    End Property

    ''' <summary>既婚</summary>
    <BusinessObjectProperty(12, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag() As Boolean
        Get
            ' The marriage flag does not depend on whether Birth_name is filled. Each is written
            ' on its own.
            Return m_Marriage_flag
        End Get
        Set(ByVal value As Boolean)
            m_Marriage_flag = value
        End Set
    End Property

    ''' <summary>旧姓</summary>
    <BusinessObjectProperty(13, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
        Set(ByVal value As String)
            m_Birth_name = value
        End Set
    End Property

    ''' <summary>領収書宛名</summary>
    <BusinessObjectProperty(14, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
        Set(ByVal value As String)
            m_Receipt_name = value
        End Set
    End Property

    ''' <summary>性別</summary>
    <BusinessObjectProperty(15, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As Enums.Sex
        Get
            Return m_Sex_kbn
        End Get
        Set(ByVal value As Enums.Sex)
            ' VB does not check enum values on assignment, so an Integer cast to Enums.Sex that is
            ' outside its defined members is stored as it is.
            m_Sex_kbn = value
        End Set
    End Property

    ''' <summary>生年月日</summary>
    <BusinessObjectProperty(16, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As DateTime
        Get
            ' The stored birth date is returned as it was set. DateTime.MinValue comes back if
            ' nothing was ever assigned.
            Return m_Birth_date
        End Get
        Set(ByVal value As DateTime)
            m_Birth_date = value
        End Set
    End Property

    ''' <summary>年齢</summary>
    <BusinessObjectProperty(17, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            ' The stored number is returned, not computed from Birth_date. For example, an age of
            ' 40 written a year ago still reads 40 after a birthday.
            Return m_Age
        End Get
        Set(ByVal value As Integer)
            ' Negative or implausible ages are accepted, and Birth_date is left untouched.
            m_Age = value
        End Set
    End Property

    ''' <summary>電話番号（自宅）</summary>
    <BusinessObjectProperty(18, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
        Set(ByVal value As String)
            m_Home_phone = value
        End Set
    End Property

    ''' <summary>連絡可否（自宅）</summary>
    <BusinessObjectProperty(19, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            ' The flag is read on its own and does not check whether Home_phone holds a number.
            Return m_Contactable_home_phone_flag
        End Get
        Set(ByVal value As Boolean)
            m_Contactable_home_phone_flag = value
        End Set
    End Property

    ''' <summary>電話番号（携帯）</summary>
    <BusinessObjectProperty(20, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
        Set(ByVal value As String)
            m_Mobile_phone = value
        End Set
    End Property

    ''' <summary>連絡可否（携帯）</summary>
    <BusinessObjectProperty(21, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal value As Boolean)
            m_Contactable_mobile_phone_flag = value
        End Set
    End Property

    ''' <summary>電話番号（FAX）</summary>
    <BusinessObjectProperty(22, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax() As String
        Get
            ' The fax number is PatientDetail while the home and mobile numbers are PatientBasic,
            ' so the three phones fall into different groups.
            Return m_Fax
        End Get
        Set(ByVal value As String)
            m_Fax = value
        End Set
    End Property

    ''' <summary>連絡可否（FAX）</summary>
    <BusinessObjectProperty(23, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get
        Set(ByVal value As Boolean)
            m_Contactable_fax_flag = value
        End Set
    End Property

    ''' <summary>呼出し方法</summary>
    <BusinessObjectProperty(24, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As Enums.CallBy
        Get
            Return m_Call_by_kbn
        End Get
        Set(ByVal value As Enums.CallBy)
            ' The setter does no enum range check, as with the other enum properties.
            m_Call_by_kbn = value
        End Set
    End Property

    ''' <summary>呼出し方法メモ</summary>
    <BusinessObjectProperty(25, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
        Set(ByVal value As String)
            m_Call_by_memo = value
        End Set
    End Property

    ''' <summary>メール（個人）</summary>
    <BusinessObjectProperty(26, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
        Set(ByVal value As String)
            m_Mail_personal = value
        End Set
    End Property

    ''' <summary>メール送付（個人）</summary>
    <BusinessObjectProperty(27, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            m_Mail_personal_allowed_flag = value
        End Set
    End Property

    ''' <summary>メール（携帯）</summary>
    <BusinessObjectProperty(28, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
        Set(ByVal value As String)
            m_Mail_mobile = value
        End Set
    End Property

    ''' <summary>メール送付（携帯）</summary>
    <BusinessObjectProperty(29, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            m_Mail_mobile_allowed_flag = value
        End Set
    End Property

    ''' <summary>郵便番号（自宅）</summary>
    <BusinessObjectProperty(30, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            ' The zip code is free text, with no format or length check at this layer.
            Return m_Zip_code_home
        End Get
        Set(ByVal value As String)
            m_Zip_code_home = value
        End Set
    End Property

    ''' <summary>住所1（自宅）</summary>
    <BusinessObjectProperty(31, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
        Set(ByVal value As String)
            m_Address_home1 = value
        End Set
    End Property

    ''' <summary>住所2（自宅）</summary>
    <BusinessObjectProperty(32, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
        Set(ByVal value As String)
            m_Address_home2 = value
        End Set
    End Property

    ''' <summary>DM可否（自宅）</summary>
    <BusinessObjectProperty(33, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag() As Boolean
        Get
            ' The home DM flag is PatientBasic, while the matching flag for the other address at
            ' ordinal 38 is PatientDetail.
            Return m_Dm_home_flag
        End Get
        Set(ByVal value As Boolean)
            m_Dm_home_flag = value
        End Set
    End Property

    ''' <summary>その他名</summary>
    <BusinessObjectProperty(34, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name() As String
        Get
            Return m_Other_name
        End Get
        Set(ByVal value As String)
            m_Other_name = value
        End Set
    End Property

    ''' <summary>郵便番号（その他）</summary>
    <BusinessObjectProperty(35, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
        Set(ByVal value As String)
            m_Zip_code_other = value
        End Set
    End Property

    ''' <summary>住所1（その他）</summary>
    <BusinessObjectProperty(36, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
        Set(ByVal value As String)
            m_Address_other1 = value
        End Set
    End Property

    ''' <summary>住所2（その他）</summary>
    <BusinessObjectProperty(37, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
        Set(ByVal value As String)
            m_Address_other2 = value
        End Set
    End Property

    ''' <summary>DM可否（その他）</summary>
    <BusinessObjectProperty(38, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get
        Set(ByVal value As Boolean)
            m_Dm_other_flag = value
        End Set
    End Property

    ''' <summary>初診日</summary>
    <BusinessObjectProperty(39, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As DateTime
        Get
            Return m_First_visit_date
        End Get
        Set(ByVal value As DateTime)
            m_First_visit_date = value
        End Set
    End Property

    ''' <summary>注意事項</summary>
    <BusinessObjectProperty(40, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions() As String
        Get
            ' Precautions is the only PatientBasic field between ordinals 34 and 72.
            Return m_Precautions
        End Get
        Set(ByVal value As String)
            m_Precautions = value
        End Set
    End Property

    ''' <summary>職業</summary>
    <BusinessObjectProperty(41, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
        Set(ByVal value As String)
            m_Occupation_name = value
        End Set
    End Property

    ''' <summary>死亡</summary>
    <BusinessObjectProperty(42, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            Return m_Death_flag
        End Get
        Set(ByVal value As Boolean)
            m_Death_flag = value
        End Set
    End Property

    ''' <summary>死亡日</summary>
    <BusinessObjectProperty(43, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As DateTime
        Get
            ' DateTime.MinValue is returned when no death date was set, even if Death_flag is
            ' True.
            Return m_Death_date
        End Get
        Set(ByVal value As DateTime)
            m_Death_date = value
        End Set
    End Property

    ''' <summary>ポイント会員</summary>
    <BusinessObjectProperty(44, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get
        Set(ByVal value As Boolean)
            m_Point_member_flag = value
        End Set
    End Property

    ''' <summary>紹介元</summary>
    <BusinessObjectProperty(45, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
        Set(ByVal value As String)
            m_Introduce_name = value
        End Set
    End Property

    ''' <summary>特記1</summary>
    <BusinessObjectProperty(46, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1() As String
        Get
            ' Special notes 1 to 3 occupy ordinals 46 to 48, one per slot, in numeric order.
            Return m_Special_name1
        End Get
        Set(ByVal value As String)
            m_Special_name1 = value
        End Set
    End Property

    ''' <summary>特記2</summary>
    <BusinessObjectProperty(47, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
        Set(ByVal value As String)
            m_Special_name2 = value
        End Set
    End Property

    ''' <summary>特記3</summary>
    <BusinessObjectProperty(48, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
        Set(ByVal value As String)
            m_Special_name3 = value
        End Set
    End Property

    ''' <summary>身長</summary>
    <BusinessObjectProperty(49, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            Return m_Height
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, including zero or negative, and no unit or range check is
            ' made.
            m_Height = value
        End Set
    End Property

    ''' <summary>体重</summary>
    <BusinessObjectProperty(50, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get
        Set(ByVal value As Decimal)
            m_Weight = value
        End Set
    End Property

    ''' <summary>血液型（RH形式）</summary>
    <BusinessObjectProperty(51, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As Enums.BloodRhway
        Get
            Return m_Blood_rhway_kbn
        End Get
        Set(ByVal value As Enums.BloodRhway)
            ' No check ties the Rh value to the AB value. Each enum is stored as it is given.
            m_Blood_rhway_kbn = value
        End Set
    End Property

    ''' <summary>血液型（AB形式）</summary>
    <BusinessObjectProperty(52, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As Enums.BloodAbway
        Get
            Return m_Blood_abway_kbn
        End Get
        Set(ByVal value As Enums.BloodAbway)
            m_Blood_abway_kbn = value
        End Set
    End Property

    ''' <summary>喫煙</summary>
    <BusinessObjectProperty(53, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag() As Boolean
        Get
            Return m_Smoking_flag
        End Get
        Set(ByVal value As Boolean)
            m_Smoking_flag = value
        End Set
    End Property

    ''' <summary>喫煙詳細</summary>
    <BusinessObjectProperty(54, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
        Set(ByVal value As String)
            m_Smoking_detail = value
        End Set
    End Property

    ''' <summary>飲酒</summary>
    <BusinessObjectProperty(55, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get
        Set(ByVal value As Boolean)
            m_Drinking_flag = value
        End Set
    End Property

    ''' <summary>飲酒詳細</summary>
    <BusinessObjectProperty(56, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
        Set(ByVal value As String)
            m_Drinking_detail = value
        End Set
    End Property

    ''' <summary>感染症1</summary>
    <BusinessObjectProperty(57, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            ' The infection slots (57 to 59) come right before the allergy slots (60 to 62), and
            ' the shared remarks field follows at 63.
            Return m_Infection_name1
        End Get
        Set(ByVal value As String)
            m_Infection_name1 = value
        End Set
    End Property

    ''' <summary>感染症2</summary>
    <BusinessObjectProperty(58, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
        Set(ByVal value As String)
            m_Infection_name2 = value
        End Set
    End Property

    ''' <summary>感染症3</summary>
    <BusinessObjectProperty(59, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
        Set(ByVal value As String)
            m_Infection_name3 = value
        End Set
    End Property

    ''' <summary>アレルギー1</summary>
    <BusinessObjectProperty(60, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
        Set(ByVal value As String)
            m_Allergy_name1 = value
        End Set
    End Property

    ''' <summary>アレルギー2</summary>
    <BusinessObjectProperty(61, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
        Set(ByVal value As String)
            m_Allergy_name2 = value
        End Set
    End Property

    ''' <summary>アレルギー3</summary>
    <BusinessObjectProperty(62, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
        Set(ByVal value As String)
            m_Allergy_name3 = value
        End Set
    End Property

    ''' <summary>感染症・アレルギー備考</summary>
    <BusinessObjectProperty(63, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
        Set(ByVal value As String)
            m_Infection_remarks = value
        End Set
    End Property

    ''' <summary>既往歴</summary>
    <BusinessObjectProperty(64, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
        Set(ByVal value As String)
            m_Medical_history = value
        End Set
    End Property

    ''' <summary>他院履歴（時期）1</summary>
    <BusinessObjectProperty(65, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            ' Text comes back exactly as it was stored, because the class never interprets the
            ' time text.
            Return m_Other_clinic_time_1
        End Get
        Set(ByVal value As String)
            m_Other_clinic_time_1 = value
        End Set
    End Property

    ''' <summary>他院履歴（内容）1</summary>
    <BusinessObjectProperty(66, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
        Set(ByVal value As String)
            m_Other_clinic_content_1 = value
        End Set
    End Property

    ''' <summary>他院履歴（時期）2</summary>
    <BusinessObjectProperty(67, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
        Set(ByVal value As String)
            m_Other_clinic_time_2 = value
        End Set
    End Property

    ''' <summary>他院履歴（内容）2</summary>
    <BusinessObjectProperty(68, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
        Set(ByVal value As String)
            m_Other_clinic_content_2 = value
        End Set
    End Property

    ''' <summary>担当スタッフ職種1</summary>
    <BusinessObjectProperty(69, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
        Set(ByVal value As String)
            m_Staff_job_name1 = value
        End Set
    End Property

    ''' <summary>担当スタッフ1</summary>
    <BusinessObjectProperty(70, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
        Set(ByVal value As String)
            m_Staff_name1 = value
        End Set
    End Property

    ''' <summary>担当スタッフ職種2</summary>
    <BusinessObjectProperty(71, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
        Set(ByVal value As String)
            m_Staff_job_name2 = value
        End Set
    End Property

    ''' <summary>担当スタッフ2</summary>
    <BusinessObjectProperty(72, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
        Set(ByVal value As String)
            m_Staff_name2 = value
        End Set
    End Property

    ''' <summary>受付日時</summary>
    <BusinessObjectProperty(73, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As DateTime
        Get
            ' Reception_date is PatientBasic while its neighbours at 74 and 75 are PatientDetail.
            Return m_Reception_date
        End Get
        Set(ByVal value As DateTime)
            m_Reception_date = value
        End Set
    End Property

    ''' <summary>診察券アプリID</summary>
    <BusinessObjectProperty(74, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            ' A pconnect id that is never set reads as 0.
            Return m_Patient_pconnect_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_pconnect_id = value
        End Set
    End Property

    ''' <summary>診察券アプリ登録日時</summary>
    <BusinessObjectProperty(75, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As DateTime
        Get
            Return m_Patient_pconnect_create_date
        End Get
        Set(ByVal value As DateTime)
            m_Patient_pconnect_create_date = value
        End Set
    End Property

    ''' <summary>拠点ID</summary>
    <BusinessObjectProperty(76, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            ' Ordinals 76 to 81 close the list, and all of them are Hidden. The ordinals run from
            ' 0 to 81 with no gap or repeat, so inserting a property in the middle means shifting
            ' every later ordinal by one to keep the sequence unbroken.
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    ''' <summary>登録日時</summary>
    <BusinessObjectProperty(77, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            ' The audit times are stored as given. Nothing here stamps the current time on create
            ' or update.
            m_Create_date = value
        End Set
    End Property

    ''' <summary>登録ユーザーID</summary>
    <BusinessObjectProperty(78, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            ' The user ids for create and update are plain Integers. A 0 cannot be told apart from
            ' an unset value.
            m_Create_user_id = value
        End Set
    End Property

    ''' <summary>更新日時</summary>
    <BusinessObjectProperty(79, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            m_Update_date = value
        End Set
    End Property

    ''' <summary>更新ユーザID</summary>
    <BusinessObjectProperty(80, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>データステータス</summary>
    <BusinessObjectProperty(81, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state() As Enums.DataState
        Get
            ' The data state is returned as it was stored, and this class never changes it itself.
            Return m_Data_state
        End Get
        Set(ByVal value As Enums.DataState)
            m_Data_state = value
        End Set
    End Property

#End Region

#Region "関連オブジェクト"

#End Region

#Region "コンテキストメニュー"

#End Region

#Region "固有フィールド"

#End Region

#Region "プライマリーキープロパティ値"

    ''' <summary>プライマリーキープロパティー</summary>
    ''' <remarks>プライマリーキーが複数場合はオーバライドすること</remarks>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' This reads the backing field directly instead of going through the property. For
            ' example, after Account_insurance_card_id is set to 15, PrimaryID returns 15.
            Return m_Account_insurance_card_id
        End Get
    End Property

#End Region

#Region "他のオブジェクトのプライマリキー参照(原則無し)"

#End Region


End Class
End Namespace
