' Holds one flat row of values for a medical record search result: the record's ID, number and
' category, then the patient's profile, contact, lifestyle, history, staff and audit values. Each
' property is a plain get/set over its own private field, with no validation, conversion or
' cross-field logic, so values come back exactly as a caller stored them. Each property carries a
' BusinessObjectProperty tag made of a number in declaration order, a Japanese caption and a
' VisibleEnum value. PrimaryID, which overrides Common.Model, reads the same field as
' Medicalrecord72_id, the one property marked as the data-object key.
Imports FENDAZA.Common

Namespace Models
''' <summary>モデルクラス</summary>
<Serializable(), System.ComponentModel.DataObject()> Public Class Medicalrecord72_search_view
    Inherits Common.Model

#Region "プロパティ"
    ''' <summary>カルテID</summary>
    Private m_Medicalrecord72_id As Integer
    ''' <summary>
    ''' Passes 0, the lowest number in this class, and VisibleEnum.Hidden. Hidden is also given to
    ''' Patient_id, Medicalrecord_category_id, Base_id and the four create/update properties near
    ''' the end.
    ''' </summary>
    <BusinessObjectProperty(0, "カルテID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Medicalrecord72_id() As Integer
        Get
            ' The DataObjectField(True, True, False) above marks this property for
            ' System.ComponentModel data binding as primary key, identity and non-nullable.
            ' PrimaryID returns this same field, so a value set here also changes what PrimaryID
            ' reports.
            Return m_Medicalrecord72_id
        End Get
        Set(ByVal Value As Integer)
            ' No check is made, so 0 or a negative number is stored as given. A new instance holds
            ' 0 until a caller sets it.
            m_Medicalrecord72_id = Value
        End Set
    End Property

    ''' <summary>患者ID</summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Passes number 2, the same number Medical_no passes below, together with Hidden. This class
    ''' only declares the values; it does nothing with either one itself.
    ''' </summary>
    <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            ' Stored independently of Medicalrecord72_id; nothing here checks that the patient and
            ' the record belong together.
            m_Patient_id = value
        End Set
    End Property

    ''' <summary>カルテNO</summary>
    Private m_Medical_no As String
    ''' <summary>
    ''' Medical_no, Patient_name and Medicalrecord_category_name are the only three properties
    ''' tagged VisibleEnum.Show. Every other property is Hidden, PatientBasic or PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
        Set(ByVal Value As String)
            ' Held as a String, so leading zeros or letters in the number are kept as typed. It is
            ' Nothing until set.
            m_Medical_no = Value
        End Set
    End Property

    ''' <summary>氏名</summary>
    Private m_Patient_name As String
    <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
        Set(ByVal Value As String)
            ' Stored as given. Nothing here keeps it in step with Patient_name_kana, Birth_name or
            ' Receipt_name, which are separate fields.
            m_Patient_name = Value
        End Set
    End Property

    ''' <summary>カルテ種類ID</summary>
    Private m_Medicalrecord_category_id As Integer
    ''' <summary>
    ''' The category ID is Hidden while its name at number 5 is Show. The two are independent
    ''' fields, so a caller that changes one must also change the other, or the row will show a name
    ''' for a different category.
    ''' </summary>
    <BusinessObjectProperty(4, "カルテ種類ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Medicalrecord_category_id() As Integer
        Get
            Return m_Medicalrecord_category_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalrecord_category_id = value
        End Set
    End Property

    ''' <summary>カルテ種類</summary>
    Private m_Medicalrecord_category_name As String
    <BusinessObjectProperty(5, "カルテ種類", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medicalrecord_category_name() As String
        Get
            Return m_Medicalrecord_category_name
        End Get
        Set(ByVal Value As String)
            m_Medicalrecord_category_name = Value
        End Set
    End Property

    ''' <summary>フリガナ</summary>
    Private m_Patient_name_kana As String
    ''' <summary>
    ''' PatientBasic goes to the reading, sex, birth date, age, home and mobile numbers with their
    ''' contact flags, the home postal code, both home address lines, the home DM flag, Precautions
    ''' and Reception_date. Patient fields that are neither in this list nor Hidden use
    ''' PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(6, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
        Set(ByVal value As String)
            m_Patient_name_kana = value
        End Set
    End Property

    ''' <summary>既婚</summary>
    Private m_Marriage_flag As Boolean
    ''' <summary>
    ''' Marriage_flag and Birth_name at number 8 are separate values. Birth_name is stored whether
    ''' this flag is True or False.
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

    ''' <summary>旧姓</summary>
    Private m_Birth_name As String
    <BusinessObjectProperty(8, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
        Set(ByVal Value As String)
            m_Birth_name = Value
        End Set
    End Property

    ''' <summary>領収書宛名</summary>
    Private m_Receipt_name As String
    ''' <summary>
    ''' The receipt addressee is a separate string and is not filled from Patient_name when left
    ''' unset.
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

    ''' <summary>性別</summary>
    Private m_Sex_kbn As Enums.Sex
    ''' <summary>
    ''' Typed as Enums.Sex, so a new instance holds the enum's zero value until set. Like any VB
    ''' enum variable, it can also hold an underlying value the enum does not declare.
    ''' </summary>
    <BusinessObjectProperty(10, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As Enums.Sex
        Get
            Return m_Sex_kbn
        End Get
        Set(ByVal Value As Enums.Sex)
            m_Sex_kbn = Value
        End Set
    End Property

    ''' <summary>生年月日</summary>
    Private m_Birth_date As Date
    ''' <summary>
    ''' Date is a value type, so an unset birth date reads as Date.MinValue, the Date meaning of
    ''' Nothing. Code that shows or compares it has to treat that value as empty itself.
    ''' </summary>
    <BusinessObjectProperty(11, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As Date
        Get
            Return m_Birth_date
        End Get
        Set(ByVal Value As Date)
            m_Birth_date = Value
        End Set
    End Property

    ''' <summary>年齢</summary>
    Private m_Age As Integer
    ''' <summary>
    ''' Age is stored, not computed. Nothing here derives it from Birth_date, so the two agree only
    ''' if whoever fills the object supplies matching values.
    ''' </summary>
    <BusinessObjectProperty(12, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            Return m_Age
        End Get
        Set(ByVal Value As Integer)
            m_Age = Value
        End Set
    End Property

    ''' <summary>電話番号（自宅）</summary>
    Private m_Home_phone As String
    ''' <summary>
    ''' Home_phone is paired with Contactable_home_phone_flag at 14. The two are independent: a
    ''' False flag does not clear the number, and a True flag is kept even when the number is
    ''' Nothing.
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

    ''' <summary>連絡可否（自宅）</summary>
    Private m_Contactable_home_phone_flag As Boolean
    <BusinessObjectProperty(14, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return m_Contactable_home_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_home_phone_flag = Value
        End Set
    End Property

    ''' <summary>電話番号（携帯）</summary>
    Private m_Mobile_phone As String
    ''' <summary>
    ''' Uses the same pairing as the home phone: Mobile_phone at 15 goes with
    ''' Contactable_mobile_phone_flag at 16, both PatientBasic.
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

    ''' <summary>連絡可否（携帯）</summary>
    Private m_Contactable_mobile_phone_flag As Boolean
    <BusinessObjectProperty(16, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_mobile_phone_flag = Value
        End Set
    End Property

    ''' <summary>電話番号（FAX）</summary>
    Private m_Fax As String
    ''' <summary>
    ''' Fax and its flag at 18 follow the phone pattern but are tagged PatientDetail instead of
    ''' PatientBasic.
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

    ''' <summary>連絡可否（FAX）</summary>
    Private m_Contactable_fax_flag As Boolean
    <BusinessObjectProperty(18, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_fax_flag = Value
        End Set
    End Property

    ''' <summary>呼出し方法</summary>
    Private m_Call_by_kbn As Enums.CallBy
    ''' <summary>
    ''' Enums.CallBy holds the chosen method, while Call_by_memo at 20 holds free text. No rule here
    ''' ties the memo to any particular enum value.
    ''' </summary>
    <BusinessObjectProperty(19, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As Enums.CallBy
        Get
            Return m_Call_by_kbn
        End Get
        Set(ByVal Value As Enums.CallBy)
            m_Call_by_kbn = Value
        End Set
    End Property

    ''' <summary>呼出し方法メモ</summary>
    Private m_Call_by_memo As String
    <BusinessObjectProperty(20, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
        Set(ByVal Value As String)
            m_Call_by_memo = Value
        End Set
    End Property

    ''' <summary>メール（個人）</summary>
    Private m_Mail_personal As String
    ''' <summary>
    ''' Each mail address is paired with an _allowed_flag one number later: 21 with 22, and 23 with
    ''' 24. The flag is a separate Boolean that is False on a new instance.
    ''' </summary>
    <BusinessObjectProperty(21, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
        Set(ByVal Value As String)
            m_Mail_personal = Value
        End Set
    End Property

    ''' <summary>メール送付（個人）</summary>
    Private m_Mail_personal_allowed_flag As Boolean
    <BusinessObjectProperty(22, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_personal_allowed_flag = Value
        End Set
    End Property

    ''' <summary>メール（携帯）</summary>
    Private m_Mail_mobile As String
    <BusinessObjectProperty(23, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
        Set(ByVal Value As String)
            m_Mail_mobile = Value
        End Set
    End Property

    ''' <summary>メール送付（携帯）</summary>
    Private m_Mail_mobile_allowed_flag As Boolean
    <BusinessObjectProperty(24, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_mobile_allowed_flag = Value
        End Set
    End Property

    ''' <summary>郵便番号（自宅）</summary>
    Private m_Zip_code_home As String
    ''' <summary>
    ''' The postal code and the two home address lines are kept as three separate strings. Nothing
    ''' here formats them or joins Address_home1 with Address_home2.
    ''' </summary>
    <BusinessObjectProperty(25, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
        Set(ByVal Value As String)
            m_Zip_code_home = Value
        End Set
    End Property

    ''' <summary>住所1（自宅）</summary>
    Private m_Address_home1 As String
    <BusinessObjectProperty(26, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
        Set(ByVal Value As String)
            m_Address_home1 = Value
        End Set
    End Property

    ''' <summary>住所2（自宅）</summary>
    Private m_Address_home2 As String
    <BusinessObjectProperty(27, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
        Set(ByVal Value As String)
            m_Address_home2 = Value
        End Set
    End Property

    ''' <summary>DM可否（自宅）</summary>
    Private m_Dm_home_flag As Boolean
    ''' <summary>
    ''' False on a new instance, so a row that never had this value set reads the same as one
    ''' explicitly set to False.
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

    ''' <summary>その他名</summary>
    Private m_Other_name As String
    ''' <summary>
    ''' Other_name, Zip_code_other, Address_other1, Address_other2 and Dm_other_flag (29 to 33) form
    ''' a second address group. It mirrors the home group at 25 to 28, but every member is
    ''' PatientDetail.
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

    ''' <summary>郵便番号（その他）</summary>
    Private m_Zip_code_other As String
    <BusinessObjectProperty(30, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
        Set(ByVal Value As String)
            m_Zip_code_other = Value
        End Set
    End Property

    ''' <summary>住所1（その他）</summary>
    Private m_Address_other1 As String
    <BusinessObjectProperty(31, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
        Set(ByVal Value As String)
            m_Address_other1 = Value
        End Set
    End Property

    ''' <summary>住所2（その他）</summary>
    Private m_Address_other2 As String
    <BusinessObjectProperty(32, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
        Set(ByVal Value As String)
            m_Address_other2 = Value
        End Set
    End Property

    ''' <summary>DM可否（その他）</summary>
    Private m_Dm_other_flag As Boolean
    <BusinessObjectProperty(33, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_other_flag = Value
        End Set
    End Property

    ''' <summary>初診日</summary>
    Private m_First_visit_date As Date
    ''' <summary>
    ''' Unset, this holds Date.MinValue like every Date property here. No ordering against
    ''' Reception_date or Death_date is enforced.
    ''' </summary>
    <BusinessObjectProperty(34, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As Date
        Get
            Return m_First_visit_date
        End Get
        Set(ByVal Value As Date)
            m_First_visit_date = Value
        End Set
    End Property

    ''' <summary>注意事項</summary>
    Private m_Precautions As String
    ''' <summary>
    ''' Unlike Call_by_memo, Infection_remarks and Medical_history, which are PatientDetail, this
    ''' free-text field is tagged PatientBasic.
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

    ''' <summary>職業</summary>
    Private m_Occupation_name As String
    <BusinessObjectProperty(36, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
        Set(ByVal Value As String)
            m_Occupation_name = Value
        End Set
    End Property

    ''' <summary>死亡</summary>
    Private m_Death_flag As Boolean
    ''' <summary>
    ''' Death_flag and Death_date at 38 are set independently. A True flag can sit beside an unset
    ''' Date.MinValue, and a death date can be stored while the flag stays False.
    ''' </summary>
    <BusinessObjectProperty(37, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            Return m_Death_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Death_flag = Value
        End Set
    End Property

    ''' <summary>死亡日</summary>
    Private m_Death_date As Date
    <BusinessObjectProperty(38, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As Date
        Get
            Return m_Death_date
        End Get
        Set(ByVal Value As Date)
            m_Death_date = Value
        End Set
    End Property

    ''' <summary>ポイント会員</summary>
    Private m_Point_member_flag As Boolean
    <BusinessObjectProperty(39, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Point_member_flag = Value
        End Set
    End Property

    ''' <summary>紹介元</summary>
    Private m_Introduce_name As String
    ''' <summary>
    ''' Stored as a name string, not an ID, so no lookup of the referral source happens here.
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

    ''' <summary>特記1</summary>
    Private m_Special_name1 As String
    ''' <summary>
    ''' Special notes use three numbered slots (41 to 43) rather than a collection. Callers address
    ''' each slot by name, and a fourth slot would need a new field and property.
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

    ''' <summary>特記2</summary>
    Private m_Special_name2 As String
    <BusinessObjectProperty(42, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
        Set(ByVal Value As String)
            m_Special_name2 = Value
        End Set
    End Property

    ''' <summary>特記3</summary>
    Private m_Special_name3 As String
    <BusinessObjectProperty(43, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
        Set(ByVal Value As String)
            m_Special_name3 = Value
        End Set
    End Property

    ''' <summary>身長</summary>
    Private m_Height As Decimal
    ''' <summary>
    ''' Decimal keeps the entered value without binary rounding. Units and range are not checked, so
    ''' the 0 on a new instance reads the same as an entered 0; Weight at 45 behaves the same way.
    ''' </summary>
    <BusinessObjectProperty(44, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            Return m_Height
        End Get
        Set(ByVal Value As Decimal)
            m_Height = Value
        End Set
    End Property

    ''' <summary>体重</summary>
    Private m_Weight As Decimal
    <BusinessObjectProperty(45, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get
        Set(ByVal Value As Decimal)
            m_Weight = Value
        End Set
    End Property

    ''' <summary>血液型（RH形式）</summary>
    Private m_Blood_rhway_kbn As Enums.BloodRhway
    ''' <summary>
    ''' Blood type is split into two enums, Rh at 46 and ABO at 47. Each holds its own zero value
    ''' until set, so one can be filled while the other is not.
    ''' </summary>
    <BusinessObjectProperty(46, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As Enums.BloodRhway
        Get
            Return m_Blood_rhway_kbn
        End Get
        Set(ByVal Value As Enums.BloodRhway)
            m_Blood_rhway_kbn = Value
        End Set
    End Property

    ''' <summary>血液型（AB形式）</summary>
    Private m_Blood_abway_kbn As Enums.BloodAbway
    <BusinessObjectProperty(47, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As Enums.BloodAbway
        Get
            Return m_Blood_abway_kbn
        End Get
        Set(ByVal Value As Enums.BloodAbway)
            m_Blood_abway_kbn = Value
        End Set
    End Property

    ''' <summary>喫煙</summary>
    Private m_Smoking_flag As Boolean
    ''' <summary>
    ''' Smoking_flag pairs with Smoking_detail at 49, and Drinking_flag at 50 with Drinking_detail
    ''' at 51. A detail string is stored even while its flag is False.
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

    ''' <summary>喫煙詳細</summary>
    Private m_Smoking_detail As String
    <BusinessObjectProperty(49, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
        Set(ByVal Value As String)
            m_Smoking_detail = Value
        End Set
    End Property

    ''' <summary>飲酒</summary>
    Private m_Drinking_flag As Boolean
    <BusinessObjectProperty(50, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Drinking_flag = Value
        End Set
    End Property

    ''' <summary>飲酒詳細</summary>
    Private m_Drinking_detail As String
    <BusinessObjectProperty(51, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
        Set(ByVal Value As String)
            m_Drinking_detail = Value
        End Set
    End Property

    ''' <summary>感染症1</summary>
    Private m_Infection_name1 As String
    ''' <summary>
    ''' Infections use slots 52 to 54 and allergies use 55 to 57, each as a plain string with no
    ''' de-duplication across slots.
    ''' </summary>
    <BusinessObjectProperty(52, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
        Set(ByVal Value As String)
            m_Infection_name1 = Value
        End Set
    End Property

    ''' <summary>感染症2</summary>
    Private m_Infection_name2 As String
    <BusinessObjectProperty(53, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
        Set(ByVal Value As String)
            m_Infection_name2 = Value
        End Set
    End Property

    ''' <summary>感染症3</summary>
    Private m_Infection_name3 As String
    <BusinessObjectProperty(54, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
        Set(ByVal Value As String)
            m_Infection_name3 = Value
        End Set
    End Property

    ''' <summary>アレルギー1</summary>
    Private m_Allergy_name1 As String
    <BusinessObjectProperty(55, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
        Set(ByVal Value As String)
            m_Allergy_name1 = Value
        End Set
    End Property

    ''' <summary>アレルギー2</summary>
    Private m_Allergy_name2 As String
    <BusinessObjectProperty(56, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
        Set(ByVal Value As String)
            m_Allergy_name2 = Value
        End Set
    End Property

    ''' <summary>アレルギー3</summary>
    Private m_Allergy_name3 As String
    <BusinessObjectProperty(57, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
        Set(ByVal Value As String)
            m_Allergy_name3 = Value
        End Set
    End Property

    ''' <summary>感染症・アレルギー備考</summary>
    Private m_Infection_remarks As String
    ''' <summary>
    ''' Its caption covers both infections and allergies, although the property name mentions only
    ''' infection.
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

    ''' <summary>既往歴</summary>
    Private m_Medical_history As String
    <BusinessObjectProperty(59, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
        Set(ByVal Value As String)
            m_Medical_history = Value
        End Set
    End Property

    ''' <summary>他院履歴（時期）1</summary>
    Private m_Other_clinic_time_1 As String
    ''' <summary>
    ''' The time and content of each other-clinic entry are paired by suffix: _1 at 60 and 61, _2 at
    ''' 62 and 63. The time is a String, so no date parsing or ordering happens.
    ''' </summary>
    <BusinessObjectProperty(60, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_1 = Value
        End Set
    End Property

    ''' <summary>他院履歴（内容）1</summary>
    Private m_Other_clinic_content_1 As String
    <BusinessObjectProperty(61, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_1 = Value
        End Set
    End Property

    ''' <summary>他院履歴（時期）2</summary>
    Private m_Other_clinic_time_2 As String
    <BusinessObjectProperty(62, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_2 = Value
        End Set
    End Property

    ''' <summary>他院履歴（内容）2</summary>
    Private m_Other_clinic_content_2 As String
    <BusinessObjectProperty(63, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_2 = Value
        End Set
    End Property

    ''' <summary>担当スタッフ職種1</summary>
    Private m_Staff_job_name1 As String
    ''' <summary>
    ''' Staff job and name are paired by suffix: 64 with 65, and 66 with 67. Both are plain strings,
    ''' so no staff ID links them to another row.
    ''' </summary>
    <BusinessObjectProperty(64, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name1 = Value
        End Set
    End Property

    ''' <summary>担当スタッフ1</summary>
    Private m_Staff_name1 As String
    <BusinessObjectProperty(65, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_name1 = Value
        End Set
    End Property

    ''' <summary>担当スタッフ職種2</summary>
    Private m_Staff_job_name2 As String
    <BusinessObjectProperty(66, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name2 = Value
        End Set
    End Property

    ''' <summary>担当スタッフ2</summary>
    Private m_Staff_name2 As String
    <BusinessObjectProperty(67, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_name2 = Value
        End Set
    End Property

    ''' <summary>受付日時</summary>
    Private m_Reception_date As Date
    ''' <summary>
    ''' Apart from Birth_date, this is the only Date property tagged PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(68, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As Date
        Get
            Return m_Reception_date
        End Get
        Set(ByVal Value As Date)
            m_Reception_date = Value
        End Set
    End Property

    ''' <summary>診察券アプリID</summary>
    Private m_Patient_pconnect_id As Integer
    ''' <summary>
    ''' A new instance holds 0 here and Date.MinValue in Patient_pconnect_create_date at 70. Nothing
    ''' in this class marks the pair as absent in any other way.
    ''' </summary>
    <BusinessObjectProperty(69, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            Return m_Patient_pconnect_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_pconnect_id = value
        End Set
    End Property

    ''' <summary>診察券アプリ登録日時</summary>
    Private m_Patient_pconnect_create_date As Date
    <BusinessObjectProperty(70, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As Date
        Get
            Return m_Patient_pconnect_create_date
        End Get
        Set(ByVal value As Date)
            m_Patient_pconnect_create_date = value
        End Set
    End Property

    ''' <summary>拠点ID</summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' Tagged Hidden like the key columns. It is stored as given and not checked against any other
    ''' value here.
    ''' </summary>
    <BusinessObjectProperty(71, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property

    ''' <summary>登録日時</summary>
    Private m_Create_date As Date
    ''' <summary>
    ''' Numbers 72 to 75 are the create and update values, all Hidden. The class does not stamp them
    ''' itself, so they stay Date.MinValue or 0 unless whoever fills the object sets them.
    ''' </summary>
    <BusinessObjectProperty(72, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    ''' <summary>登録ユーザーID</summary>
    Private m_Create_user_id As Integer
    <BusinessObjectProperty(73, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    ''' <summary>更新日時</summary>
    Private m_Update_date As Date
    <BusinessObjectProperty(74, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    ''' <summary>更新ユーザID</summary>
    Private m_Update_user_id As Integer
    <BusinessObjectProperty(75, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary>一時保存</summary>
    Private m_Data_state As Enums.DataState
    ''' <summary>
    ''' Has the last number, 76. Unlike Base_id and the create/update properties just above it, it
    ''' is tagged PatientDetail, not Hidden.
    ''' </summary>
    <BusinessObjectProperty(76, "一時保存", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>コンストラクタ</summary>
    Sub New()
    End Sub

    ''' <summary>コンストラクタ</summary>
    Sub New(ByVal medicalrecord72_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medical_no As String, _
            ByVal patient_name As String, _
            ByVal medicalrecord_category_id As Integer, _
            ByVal medicalrecord_category_name As String, _
            ByVal patient_name_kana As String, _
            ByVal marriage_flag As Boolean, _
            ByVal birth_name As String, _
            ByVal receipt_name As String, _
            ByVal sex_kbn As Enums.Sex, _
            ByVal birth_date As Date, _
            ByVal age As Integer, _
            ByVal home_phone As String, _
            ByVal contactable_home_phone_flag As Boolean, _
            ByVal mobile_phone As String, _
            ByVal contactable_mobile_phone_flag As Boolean, _
            ByVal fax As String, _
            ByVal contactable_fax_flag As Boolean, _
            ByVal call_by_kbn As Enums.CallBy, _
            ByVal call_by_memo As String, _
            ByVal mail_personal As String, _
            ByVal mail_personal_allowed_flag As Boolean, _
            ByVal mail_mobile As String, _
            ByVal mail_mobile_allowed_flag As Boolean, _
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
            ByVal precautions As String, _
            ByVal occupation_name As String, _
            ByVal death_flag As Boolean, _
            ByVal death_date As Date, _
            ByVal point_member_flag As Boolean, _
            ByVal introduce_name As String, _
            ByVal special_name1 As String, _
            ByVal special_name2 As String, _
            ByVal special_name3 As String, _
            ByVal height As Decimal, _
            ByVal weight As Decimal, _
            ByVal blood_rhway_kbn As Enums.BloodRhway, _
            ByVal blood_abway_kbn As Enums.BloodAbway, _
            ByVal smoking_flag As Boolean, _
            ByVal smoking_detail As String, _
            ByVal drinking_flag As Boolean, _
            ByVal drinking_detail As String, _
            ByVal infection_name1 As String, _
            ByVal infection_name2 As String, _
            ByVal infection_name3 As String, _
            ByVal allergy_name1 As String, _
            ByVal allergy_name2 As String, _
            ByVal allergy_name3 As String, _
            ByVal infection_remarks As String, _
            ByVal medical_history As String, _
            ByVal other_clinic_time_1 As String, _
            ByVal other_clinic_content_1 As String, _
            ByVal other_clinic_time_2 As String, _
            ByVal other_clinic_content_2 As String, _
            ByVal staff_job_name1 As String, _
            ByVal staff_name1 As String, _
            ByVal staff_job_name2 As String, _
            ByVal staff_name2 As String, _
            ByVal reception_date As Date, _
            ByVal patient_pconnect_id As Integer, _
            ByVal patient_pconnect_create_date As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState)
    End Sub
#End Region

#Region "基本メソッド"
    ''' <summary>主キーを取得</summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reads the field directly instead of going through the Medicalrecord72_id property.
            ' Both paths return the same value, so callers using the base type's PrimaryID and
            ' callers using the property always agree.
            Return m_Medicalrecord72_id
        End Get
    End Property
#End Region

End Class
End Namespace
