Imports System
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Namespace Models
''' <summary>
''' One card payment row from the sales search, flattened with the patient's contact, medical and
''' administrative columns so a listing can show both without a second lookup. Every property is a
''' plain get/set over its backing field: nothing is computed, validated or cross-checked here, so
''' pairs such as an id and its name, or a flag and the value it qualifies, hold whatever the caller
''' put in.
''' </summary>
<Serializable(), DataObject()> _
Public Class Account_card_search_view
    Inherits Common.Model

#Region "メンバ変数"
    ''' <summary>
    ''' The Serializable attribute makes these private fields, not the properties, the serialized
    ''' shape. Renaming, retyping or removing one breaks reading data serialized under the old
    ''' layout, even though no public member changes.
    ''' </summary>
    Private m_Account_card_id As Integer
    ''' <summary>
    ''' Account_id and Patient_id are separate plain Integers. Nothing here checks them against each
    ''' other or against Account_card_id, so a row filled from mismatched sources keeps all three
    ''' values exactly as given.
    ''' </summary>
    Private m_Account_id As Integer
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Medical_no is a String rather than a number, so any leading zeros survive. Sorting on it is
    ''' textual, though: "10" sorts before "9" because the first characters compare as '1' against
    ''' '9'.
    ''' </summary>
    Private m_Medical_no As String
    ''' <summary>
    ''' Patient_name is the only name column shown with the payment data. The kana reading, birth
    ''' name and receipt name further down are separate fields, and none of them is ever derived
    ''' from this one.
    ''' </summary>
    Private m_Patient_name As String
    ''' <summary>
    ''' Date is a value type, so an unset date stays at Date.MinValue rather than Nothing. A missing
    ''' date and the minimum date look the same to every reader of this class.
    ''' </summary>
    Private m_Pay_date As Date
    ''' <summary>
    ''' Card_category_id and Payment_type_id default to 0 when never set. A row with no category and
    ''' a row whose category id really is 0 therefore carry the same value.
    ''' </summary>
    Private m_Card_category_id As Integer
    Private m_Card_category_name As String
    Private m_Payment_type_id As Integer
    Private m_Payment_type_name As String
    ''' <summary>
    ''' Decimal keeps the amount exact, so summing rows gives no binary rounding drift. An unset
    ''' amount reads as 0, which cannot be told apart from a real zero payment.
    ''' </summary>
    Private m_Amount_card As Decimal
    ''' <summary>
    ''' The kana reading is stored apart from Patient_name. Updating the name leaves this value
    ''' untouched, so the two match only if the caller sets both.
    ''' </summary>
    Private m_Patient_name_kana As String
    ''' <summary>
    ''' Marriage_flag and Birth_name are independent. A False flag can sit beside a filled birth
    ''' name, and this class makes no choice between them.
    ''' </summary>
    Private m_Marriage_flag As Boolean
    Private m_Birth_name As String
    ''' <summary>
    ''' Receipt_name has no fallback to Patient_name here and stays Nothing when unset. In VB,
    ''' comparing Nothing with "" using = gives True, so a check like Receipt_name = "" also catches
    ''' the unset case.
    ''' </summary>
    Private m_Receipt_name As String
    ''' <summary>
    ''' Enum fields default to the member numbered 0 when never set, which may not be a defined
    ''' member of the enum.
    ''' </summary>
    Private m_Sex_kbn As Sex
    Private m_Birth_date As Date
    ''' <summary>
    ''' Age has no range check, so a negative or implausible Integer passes through the setter
    ''' unchanged.
    ''' </summary>
    Private m_Age As Integer
    ''' <summary>
    ''' Phone, fax and mail values are kept exactly as set, with no trimming or normalising. A
    ''' number written with hyphens and the same digits written without them are therefore two
    ''' different strings to any comparison.
    ''' </summary>
    Private m_Home_phone As String
    Private m_Contactable_home_phone_flag As Boolean
    Private m_Mobile_phone As String
    ''' <summary>
    ''' Home, mobile and fax each pair one String with one Boolean, and the three pairs are
    ''' independent. Allowing contact on one channel says nothing about the other two.
    ''' </summary>
    Private m_Contactable_mobile_phone_flag As Boolean
    Private m_Fax As String
    Private m_Contactable_fax_flag As Boolean
    ''' <summary>
    ''' Call_by_kbn and Call_by_memo are stored separately. The memo is free text, and the enum
    ''' value places no limit on what it holds.
    ''' </summary>
    Private m_Call_by_kbn As CallBy
    Private m_Call_by_memo As String
    Private m_Mail_personal As String
    ''' <summary>
    ''' Both mail permission flags default to False. A row whose flags were never filled therefore
    ''' reads as sending not allowed, even when an address is present.
    ''' </summary>
    Private m_Mail_personal_allowed_flag As Boolean
    Private m_Mail_mobile As String
    Private m_Mail_mobile_allowed_flag As Boolean
    ''' <summary>
    ''' Zip codes are held as String, which keeps any leading zero or separator exactly as given.
    ''' Converting them to a number would drop both.
    ''' </summary>
    Private m_Zip_code_home As String
    Private m_Address_home1 As String
    Private m_Address_home2 As String
    ''' <summary>
    ''' Dm_home_flag defaults to False like every Boolean here, so an unfilled row reads as not
    ''' permitted for the home address.
    ''' </summary>
    Private m_Dm_home_flag As Boolean
    ''' <summary>
    ''' The second address block (name, zip, two lines, flag) mirrors the home block field for
    ''' field. The two blocks are independent, and the class never falls back from one to the other.
    ''' </summary>
    Private m_Other_name As String
    Private m_Zip_code_other As String
    Private m_Address_other1 As String
    Private m_Address_other2 As String
    Private m_Dm_other_flag As Boolean
    ''' <summary>
    ''' First_visit_date stays at Date.MinValue when never set. In an ascending sort, such a row
    ''' therefore comes before every real visit date.
    ''' </summary>
    Private m_First_visit_date As Date
    Private m_Precautions As String
    Private m_Occupation_name As String
    Private m_Death_flag As Boolean
    Private m_Death_date As Date
    ''' <summary>
    ''' Point_member_flag is a lone Boolean. It carries no member number or date, only whether the
    ''' flag was set.
    ''' </summary>
    Private m_Point_member_flag As Boolean
    Private m_Introduce_name As String
    ''' <summary>
    ''' The three special-note slots are fixed fields. A fourth would need its own field, property,
    ''' constructor parameter and an unused attribute position.
    ''' </summary>
    Private m_Special_name1 As String
    Private m_Special_name2 As String
    Private m_Special_name3 As String
    ''' <summary>
    ''' Height and Weight are Decimal with no unit recorded in this class and no range check. The
    ''' setters accept negative values as readily as plausible ones.
    ''' </summary>
    Private m_Height As Decimal
    Private m_Weight As Decimal
    Private m_Blood_rhway_kbn As BloodRhway
    Private m_Blood_abway_kbn As BloodAbway
    ''' <summary>
    ''' Smoking and drinking each pair a Boolean with a free-text detail. A detail can be present
    ''' while its flag is False, and neither property checks the other.
    ''' </summary>
    Private m_Smoking_flag As Boolean
    Private m_Smoking_detail As String
    Private m_Drinking_flag As Boolean
    Private m_Drinking_detail As String
    ''' <summary>
    ''' Infections and allergies each use three numbered slots plus one shared remarks field.
    ''' Nothing forces the slots to fill in order, so slot 1 may be Nothing while slot 2 holds a
    ''' value.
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
    ''' The other-clinic time fields are Strings, not Dates. They hold free text as entered and
    ''' cannot be compared chronologically without parsing.
    ''' </summary>
    Private m_Other_clinic_time_1 As String
    Private m_Other_clinic_content_1 As String
    Private m_Other_clinic_time_2 As String
    Private m_Other_clinic_content_2 As String
    ''' <summary>
    ''' Staff entries come as job-name and staff-name string pairs. No staff id is kept, so only the
    ''' text travels with the row.
    ''' </summary>
    Private m_Staff_job_name1 As String
    Private m_Staff_name1 As String
    Private m_Staff_job_name2 As String
    Private m_Staff_name2 As String
    ''' <summary>
    ''' Reception_date is a Date, which in .NET carries both a calendar day and a time of day, so
    ''' the full reception moment is kept rather than only the day.
    ''' </summary>
    Private m_Reception_date As Date
    ''' <summary>
    ''' The pconnect id and its registration date are separate fields. An id of 0 beside a real
    ''' date, or a real id beside Date.MinValue, passes through untouched.
    ''' </summary>
    Private m_Patient_pconnect_id As Integer
    Private m_Patient_pconnect_create_date As Date
    ''' <summary>
    ''' Base_id defaults to 0 when unset and is not checked against any list of valid values.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' The create and update columns each pair a timestamp with a user id. Setting Update_date
    ''' leaves Update_user_id alone, so a caller that stamps one has to stamp the other.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As DataState
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Parameterless constructor: instances can be built empty and filled one property at a time,
    ''' as reflection-based binding does. Every field then keeps its type's default: 0, False,
    ''' Nothing or Date.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal account_card_id As Integer, ByVal account_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal pay_date As Date, ByVal card_category_id As Integer, ByVal card_category_name As String, ByVal payment_type_id As Integer, ByVal payment_type_name As String, ByVal amount_card As Decimal, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As BloodRhway, ByVal blood_abway_kbn As BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' DataObjectField(True, True, False) marks this as the primary key, an identity value and not
    ''' nullable for data-binding tools. PrimaryID returns the same field, so if the key column
    ''' changes, both places must change together.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    <BusinessObjectProperty(0, "カード売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_card_id() As Integer
        Get
            ' The getter reads the backing field directly, and PrimaryID reads the same field. For
            ' example, after Account_card_id = 42, both return 42.
            Return m_Account_card_id
        End Get
        Set(ByVal Value As Integer)
            ' Any Integer is accepted here, including 0 and negative values. No uniqueness check
            ' happens, so two rows can carry the same id.
            m_Account_card_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Ids that only serve joins and lookups are marked Hidden. The payment columns (positions 3,
    ''' 4, 5, 7, 9 and 10) are the ones marked Show.
    ''' </summary>
    <BusinessObjectProperty(1, "売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_id() As Integer
        Get
            Return m_Account_id
        End Get
        Set(ByVal Value As Integer)
            m_Account_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Patient_id is position 2 and Hidden. The patient columns are filled as separate fields
    ''' rather than looked up through this id.
    ''' </summary>
    <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Medical_no is the first Show column, at position 3. The positions are explicit integers, so
    ''' reordering the properties in this file leaves them as they are, while editing a number moves
    ''' the column.
    ''' </summary>
    <BusinessObjectProperty(3, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
        Set(ByVal Value As String)
            m_Medical_no = Value
        End Set
    End Property
    ''' <summary>
    ''' Patient_name at position 4 is the only name column marked Show. The other name fields
    ''' further down are PatientBasic or PatientDetail.
    ''' </summary>
    <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
        Set(ByVal Value As String)
            m_Patient_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Pay_date is carried as-is. A row whose date was never set holds Date.MinValue, and any
    ''' display or range filter on this column sees exactly that value.
    ''' </summary>
    <BusinessObjectProperty(5, "支払日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Pay_date() As Date
        Get
            Return m_Pay_date
        End Get
        Set(ByVal Value As Date)
            m_Pay_date = Value
        End Set
    End Property
    ''' <summary>
    ''' The category id and the category name at position 7 are stored independently. Setting one
    ''' never updates the other, so whoever fills the row must keep them consistent.
    ''' </summary>
    <BusinessObjectProperty(6, "カード種類ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Card_category_id() As Integer
        Get
            ' The getter returns the stored id without consulting Card_category_name, so a changed
            ' id with a stale name goes unnoticed here.
            Return m_Card_category_id
        End Get
        Set(ByVal Value As Integer)
            m_Card_category_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Card_category_name is Show at position 7, while its id at 6 is Hidden. The visible text is
    ''' therefore whatever string was set, not something resolved from the id.
    ''' </summary>
    <BusinessObjectProperty(7, "カード種類", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Card_category_name() As String
        Get
            Return m_Card_category_name
        End Get
        Set(ByVal Value As String)
            m_Card_category_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Same pairing as the card category: this id and the name at position 9 are set separately,
    ''' and nothing here keeps them in step.
    ''' </summary>
    <BusinessObjectProperty(8, "支払方法ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Payment_type_id() As Integer
        Get
            ' Payment_type_id returns the stored Integer as-is, which is 0 when never set.
            Return m_Payment_type_id
        End Get
        Set(ByVal Value As Integer)
            m_Payment_type_id = Value
        End Set
    End Property
    <BusinessObjectProperty(9, "支払方法", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Payment_type_name() As String
        Get
            Return m_Payment_type_name
        End Get
        Set(ByVal Value As String)
            m_Payment_type_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Amount_card is the only money column, Show at position 10.
    ''' </summary>
    <BusinessObjectProperty(10, "カード支払金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_card() As Decimal
        Get
            Return m_Amount_card
        End Get
        Set(ByVal Value As Decimal)
            ' The setter takes any Decimal, including negative values and values with more decimal
            ' places than a currency uses. No rounding is applied here.
            m_Amount_card = Value
        End Set
    End Property
    ''' <summary>
    ''' From here on, patient columns are marked PatientBasic or PatientDetail rather than Show. The
    ''' split between the two is carried only by this attribute; the class itself treats both groups
    ''' the same way.
    ''' </summary>
    <BusinessObjectProperty(11, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            Return m_Patient_name_kana
        End Get
        Set(ByVal Value As String)
            m_Patient_name_kana = Value
        End Set
    End Property
    ''' <summary>
    ''' Marriage_flag at position 12 is PatientDetail, while its neighbour Patient_name_kana at 11
    ''' is PatientBasic. The group comes only from the third attribute argument.
    ''' </summary>
    <BusinessObjectProperty(12, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag() As Boolean
        Get
            Return m_Marriage_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Marriage_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(13, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
        Set(ByVal Value As String)
            m_Birth_name = Value
        End Set
    End Property
    <BusinessObjectProperty(14, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name() As String
        Get
            Return m_Receipt_name
        End Get
        Set(ByVal Value As String)
            m_Receipt_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Sex_kbn is PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(15, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As Sex
        Get
            Return m_Sex_kbn
        End Get
        Set(ByVal Value As Sex)
            ' VB enums are integers underneath, so a value such as CType(99, Sex) is stored here
            ' without complaint even when 99 matches no defined member.
            m_Sex_kbn = Value
        End Set
    End Property
    ''' <summary>
    ''' Birth_date is PatientBasic at position 16 and, like Age after it, is returned exactly as
    ''' set.
    ''' </summary>
    <BusinessObjectProperty(16, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As Date
        Get
            Return m_Birth_date
        End Get
        Set(ByVal Value As Date)
            m_Birth_date = Value
        End Set
    End Property
    ''' <summary>
    ''' The age is stored as given, not derived from Birth_date, so the two can disagree. For
    ''' example, a row filled at one time and read a year later still shows the old age.
    ''' </summary>
    <BusinessObjectProperty(17, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            Return m_Age
        End Get
        Set(ByVal Value As Integer)
            m_Age = Value
        End Set
    End Property
    <BusinessObjectProperty(18, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
        Set(ByVal Value As String)
            m_Home_phone = Value
        End Set
    End Property
    ''' <summary>
    ''' This contact-allowed flag is independent of Home_phone. It can be True with no number, or
    ''' False with one, and the class does not check which.
    ''' </summary>
    <BusinessObjectProperty(19, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            ' The getter returns only the stored flag and never looks at Home_phone.
            Return m_Contactable_home_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_home_phone_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(20, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
        Set(ByVal Value As String)
            m_Mobile_phone = Value
        End Set
    End Property
    <BusinessObjectProperty(21, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_mobile_phone_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(22, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax() As String
        Get
            Return m_Fax
        End Get
        Set(ByVal Value As String)
            m_Fax = Value
        End Set
    End Property
    <BusinessObjectProperty(23, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return m_Contactable_fax_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Contactable_fax_flag = Value
        End Set
    End Property
    ''' <summary>
    ''' Call_by_kbn holds a CallBy enum value, and the setter keeps any value cast to that type,
    ''' defined member or not.
    ''' </summary>
    <BusinessObjectProperty(24, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As CallBy
        Get
            Return m_Call_by_kbn
        End Get
        Set(ByVal Value As CallBy)
            m_Call_by_kbn = Value
        End Set
    End Property
    <BusinessObjectProperty(25, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return m_Call_by_memo
        End Get
        Set(ByVal Value As String)
            m_Call_by_memo = Value
        End Set
    End Property
    <BusinessObjectProperty(26, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
        Set(ByVal Value As String)
            m_Mail_personal = Value
        End Set
    End Property
    <BusinessObjectProperty(27, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return m_Mail_personal_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_personal_allowed_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(28, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
        Set(ByVal Value As String)
            m_Mail_mobile = Value
        End Set
    End Property
    <BusinessObjectProperty(29, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mail_mobile_allowed_flag = Value
        End Set
    End Property
    ''' <summary>
    ''' The home address group (positions 30 to 33) is PatientBasic, while the other address group
    ''' (34 to 38) is PatientDetail. The two blocks can therefore be grouped differently even though
    ''' their fields match.
    ''' </summary>
    <BusinessObjectProperty(30, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            Return m_Zip_code_home
        End Get
        Set(ByVal Value As String)
            m_Zip_code_home = Value
        End Set
    End Property
    <BusinessObjectProperty(31, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
        Set(ByVal Value As String)
            m_Address_home1 = Value
        End Set
    End Property
    <BusinessObjectProperty(32, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
        Set(ByVal Value As String)
            m_Address_home2 = Value
        End Set
    End Property
    <BusinessObjectProperty(33, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag() As Boolean
        Get
            Return m_Dm_home_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_home_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(34, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name() As String
        Get
            Return m_Other_name
        End Get
        Set(ByVal Value As String)
            m_Other_name = Value
        End Set
    End Property
    <BusinessObjectProperty(35, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
        Set(ByVal Value As String)
            m_Zip_code_other = Value
        End Set
    End Property
    <BusinessObjectProperty(36, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
        Set(ByVal Value As String)
            m_Address_other1 = Value
        End Set
    End Property
    <BusinessObjectProperty(37, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
        Set(ByVal Value As String)
            m_Address_other2 = Value
        End Set
    End Property
    <BusinessObjectProperty(38, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return m_Dm_other_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Dm_other_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(39, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As Date
        Get
            Return m_First_visit_date
        End Get
        Set(ByVal Value As Date)
            m_First_visit_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Precautions at position 40 is PatientBasic, though its neighbours at 39 and 41 are
    ''' PatientDetail. Moving this property in the file changes nothing unless the attribute
    ''' argument changes too.
    ''' </summary>
    <BusinessObjectProperty(40, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions() As String
        Get
            Return m_Precautions
        End Get
        Set(ByVal Value As String)
            m_Precautions = Value
        End Set
    End Property
    <BusinessObjectProperty(41, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return m_Occupation_name
        End Get
        Set(ByVal Value As String)
            m_Occupation_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Death_flag and Death_date are separate fields. With the flag False, the date usually stays
    ''' at Date.MinValue, and nothing here makes one depend on the other.
    ''' </summary>
    <BusinessObjectProperty(42, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            ' Reading Death_flag alone gives no date. Death_date has to be read separately and may
            ' still hold Date.MinValue.
            Return m_Death_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Death_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(43, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As Date
        Get
            Return m_Death_date
        End Get
        Set(ByVal Value As Date)
            m_Death_date = Value
        End Set
    End Property
    <BusinessObjectProperty(44, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return m_Point_member_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Point_member_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(45, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name() As String
        Get
            Return m_Introduce_name
        End Get
        Set(ByVal Value As String)
            m_Introduce_name = Value
        End Set
    End Property
    <BusinessObjectProperty(46, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1() As String
        Get
            Return m_Special_name1
        End Get
        Set(ByVal Value As String)
            m_Special_name1 = Value
        End Set
    End Property
    <BusinessObjectProperty(47, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return m_Special_name2
        End Get
        Set(ByVal Value As String)
            m_Special_name2 = Value
        End Set
    End Property
    <BusinessObjectProperty(48, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return m_Special_name3
        End Get
        Set(ByVal Value As String)
            m_Special_name3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal values default to 0 when unset, so a missing height or weight reads the same as a
    ''' recorded 0.
    ''' </summary>
    <BusinessObjectProperty(49, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            ' The getter returns the stored Decimal unchanged, with no rounding or unit
            ' conversion.
            Return m_Height
        End Get
        Set(ByVal Value As Decimal)
            m_Height = Value
        End Set
    End Property
    <BusinessObjectProperty(50, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            Return m_Weight
        End Get
        Set(ByVal Value As Decimal)
            m_Weight = Value
        End Set
    End Property
    ''' <summary>
    ''' Both blood type parts are enums. If neither is set, each holds its 0 member, which is
    ''' indistinguishable from a type that was actually recorded as that member.
    ''' </summary>
    <BusinessObjectProperty(51, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As BloodRhway
        Get
            Return m_Blood_rhway_kbn
        End Get
        Set(ByVal Value As BloodRhway)
            m_Blood_rhway_kbn = Value
        End Set
    End Property
    <BusinessObjectProperty(52, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As BloodAbway
        Get
            Return m_Blood_abway_kbn
        End Get
        Set(ByVal Value As BloodAbway)
            m_Blood_abway_kbn = Value
        End Set
    End Property
    <BusinessObjectProperty(53, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag() As Boolean
        Get
            Return m_Smoking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Smoking_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(54, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return m_Smoking_detail
        End Get
        Set(ByVal Value As String)
            m_Smoking_detail = Value
        End Set
    End Property
    <BusinessObjectProperty(55, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return m_Drinking_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Drinking_flag = Value
        End Set
    End Property
    <BusinessObjectProperty(56, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return m_Drinking_detail
        End Get
        Set(ByVal Value As String)
            m_Drinking_detail = Value
        End Set
    End Property
    ''' <summary>
    ''' Infection_name1 to 3 sit at positions 57 to 59, followed by the three allergy slots at 60 to
    ''' 62 and the shared remarks at 63. Adding a slot means finding an unused position number.
    ''' </summary>
    <BusinessObjectProperty(57, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            Return m_Infection_name1
        End Get
        Set(ByVal Value As String)
            m_Infection_name1 = Value
        End Set
    End Property
    <BusinessObjectProperty(58, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return m_Infection_name2
        End Get
        Set(ByVal Value As String)
            m_Infection_name2 = Value
        End Set
    End Property
    <BusinessObjectProperty(59, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return m_Infection_name3
        End Get
        Set(ByVal Value As String)
            m_Infection_name3 = Value
        End Set
    End Property
    <BusinessObjectProperty(60, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return m_Allergy_name1
        End Get
        Set(ByVal Value As String)
            m_Allergy_name1 = Value
        End Set
    End Property
    <BusinessObjectProperty(61, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return m_Allergy_name2
        End Get
        Set(ByVal Value As String)
            m_Allergy_name2 = Value
        End Set
    End Property
    <BusinessObjectProperty(62, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return m_Allergy_name3
        End Get
        Set(ByVal Value As String)
            m_Allergy_name3 = Value
        End Set
    End Property
    <BusinessObjectProperty(63, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks() As String
        Get
            Return m_Infection_remarks
        End Get
        Set(ByVal Value As String)
            m_Infection_remarks = Value
        End Set
    End Property
    <BusinessObjectProperty(64, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            Return m_Medical_history
        End Get
        Set(ByVal Value As String)
            m_Medical_history = Value
        End Set
    End Property
    ''' <summary>
    ''' The other-clinic entries alternate time and content at positions 65 to 68. Each time string
    ''' belongs to the content with the same suffix only by naming; nothing here binds them.
    ''' </summary>
    <BusinessObjectProperty(65, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            Return m_Other_clinic_time_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_1 = Value
        End Set
    End Property
    <BusinessObjectProperty(66, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return m_Other_clinic_content_1
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_1 = Value
        End Set
    End Property
    <BusinessObjectProperty(67, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return m_Other_clinic_time_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_time_2 = Value
        End Set
    End Property
    <BusinessObjectProperty(68, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return m_Other_clinic_content_2
        End Get
        Set(ByVal Value As String)
            m_Other_clinic_content_2 = Value
        End Set
    End Property
    ''' <summary>
    ''' The staff pairs at positions 69 to 72 alternate job name and staff name. The suffix 1 or 2
    ''' is the only thing that links the two halves of a pair.
    ''' </summary>
    <BusinessObjectProperty(69, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            Return m_Staff_job_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name1 = Value
        End Set
    End Property
    <BusinessObjectProperty(70, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return m_Staff_name1
        End Get
        Set(ByVal Value As String)
            m_Staff_name1 = Value
        End Set
    End Property
    <BusinessObjectProperty(71, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return m_Staff_job_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_job_name2 = Value
        End Set
    End Property
    <BusinessObjectProperty(72, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return m_Staff_name2
        End Get
        Set(ByVal Value As String)
            m_Staff_name2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Reception_date at 73 is the last PatientBasic column. Everything after it is PatientDetail
    ''' or Hidden.
    ''' </summary>
    <BusinessObjectProperty(73, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As Date
        Get
            Return m_Reception_date
        End Get
        Set(ByVal Value As Date)
            m_Reception_date = Value
        End Set
    End Property
    ''' <summary>
    ''' An Integer id with no value reads as 0, not Nothing. Callers that need to tell "no
    ''' registration" apart must rely on a value this class never produces on its own.
    ''' </summary>
    <BusinessObjectProperty(74, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            Return m_Patient_pconnect_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_pconnect_id = Value
        End Set
    End Property
    ''' <summary>
    ''' The registration date is PatientDetail like its id at 74, and it stays Date.MinValue when
    ''' never set.
    ''' </summary>
    <BusinessObjectProperty(75, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As Date
        Get
            Return m_Patient_pconnect_create_date
        End Get
        Set(ByVal Value As Date)
            m_Patient_pconnect_create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Audit and ownership columns from here to the end are all marked Hidden. They travel with the
    ''' row for updates and filtering but are not listing columns.
    ''' </summary>
    <BusinessObjectProperty(76, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            ' The getter returns whatever Base_id was set to, which is 0 if never set.
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    <BusinessObjectProperty(77, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property
    <BusinessObjectProperty(78, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property
    <BusinessObjectProperty(79, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id at position 80 is the last Integer column. Data_state at 81 closes the
    ''' numbering, which runs from 0 without gaps.
    ''' </summary>
    <BusinessObjectProperty(80, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' The DataState value is carried through unchanged. This class never sets or reads it apart
    ''' from the plain property accessors.
    ''' </summary>
    <BusinessObjectProperty(81, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state() As DataState
        Get
            ' The getter returns the stored enum value, which is the member numbered 0 if never
            ' set.
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property
#End Region

#Region "その他"
    ''' <summary>
    ''' Override of the base model's record key. It must return the same field that the
    ''' DataObjectField attribute marks as the primary key; here that is the card payment id, not
    ''' the account or patient id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' PrimaryID is ReadOnly, so the key can be changed only through Account_card_id.
            Return m_Account_card_id
        End Get
    End Property
#End Region

End Class
End Namespace
