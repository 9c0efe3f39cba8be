' Holds one row of a patient-disease search result: the disease columns, then a long run of
' patient columns, then id and bookkeeping columns, each kept in a private field behind a plain
' get/set property with no checks or conversions. Every property carries a BusinessObjectProperty
' attribute giving it an ordinal from 0 to 83, a Japanese caption and a category (Hidden, Show,
' PatientBasic or PatientDetail). The big constructor takes one parameter per property in that
' same ordinal order, and PrimaryID hands Patient_disease_id to the Common.Model base contract.
' Because the class is Serializable, the binary serializer writes the m_ backing fields, not the
' properties, so renaming a field changes the serialized shape. DataObject lets data-source
' designers find the class.
Namespace Models

    '====================================================
    ' プロジェクトアドイン：テンプレート「Model」より生成
    '----------------------------------------------------
    ' Model.Patient_disease_search_view
    ' 患者病名検索ビュー。一覧表示用
    '====================================================
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Patient_disease_search_view
        Inherits Common.Model

#Region "コンストラクタ"

        ''' <summary>
        ''' This constructor leaves every field at its declared default. A new instance therefore
        ''' reads 0 for Integer and Decimal columns, False for flags, Nothing for strings, the zero
        ''' value for enum-typed columns and Date.MinValue for dates. Callers then fill it through
        ''' the property setters. Reflective creators such as XmlSerializer or ObjectDataSource need
        ''' a public parameterless constructor like this one.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' There are 84 parameters, listed in the same order as the BusinessObjectProperty
        ''' ordinals: patient_disease_id is ordinal 0 and data_state is 83. Each has the type of its
        ''' matching property, including the shared Enums types for sex, call method, blood types
        ''' and data state. A column added to or removed from the property region must be mirrored
        ''' here in the same position. Otherwise callers that pass arguments by position will shift
        ''' every later value onto the wrong parameter without any type error whenever the
        ''' neighbouring types happen to match.
        ''' </summary>
        Public Sub New(ByVal patient_disease_id As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal medical_no As String, _
                       ByVal patient_name As String, _
                       ByVal patient_disease_name As String, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date, _
                       ByVal syu_flag As Boolean, _
                       ByVal disease_code As String, _
                       ByVal tokuteitaisyo_kbn As String, _
                       ByVal tenki_kbn As String, _
                       ByVal utagai_flag As Boolean, _
                       ByVal kyuusei_flag As Boolean, _
                       ByVal patient_name_kana As String, _
                       ByVal marriage_flag As Boolean, _
                       ByVal birth_name As String, _
                       ByVal receipt_name As String, _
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
                       ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, _
                       ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, _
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
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub

#End Region

#Region "プロパティ"

        '患者病名ID
        Private m_Patient_disease_id As Integer = Nothing
        ''' <summary>
        ''' Ordinal 0 with the Hidden category. DataObjectField(True, True, False) tells data-source
        ''' designers this is the primary key, an identity value and not nullable. It is the only
        ''' property given that attribute. PrimaryID at the end of the class returns the same
        ''' backing field, so the two can never disagree.
        ''' </summary>
        <BusinessObjectProperty(0, "患者病名ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Patient_disease_id() As Integer
            Get
                Return m_Patient_disease_id
            End Get
            Set(ByVal value As Integer)
                ' Like every setter in this class, this stores the value exactly as given: zero,
                ' negative or duplicate ids are accepted and read back unchanged. Nothing is
                ' raised or notified on change.
                m_Patient_disease_id = value
            End Set
        End Property

        '患者ID
        Private m_Patient_id As Integer = Nothing
        ''' <summary>
        ''' This is Hidden like the other id columns. Nothing in the class ties this id to the
        ''' patient columns that start at ordinal 13: whatever values the loader supplies are kept
        ''' side by side without any cross-check.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        'カルテNO
        Private m_Medical_no As String = Nothing
        ''' <summary>
        ''' Ordinals 2 to 8 and 10 to 12 are Show; ordinals 0, 1 and 9 are Hidden. The number is
        ''' held as a String, so leading zeros and non-digit characters survive. Sorting is textual,
        ''' though: "100" sorts before "99" because '1' precedes '9'.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal value As String)
                m_Medical_no = value
            End Set
        End Property

        '氏名
        Private m_Patient_name As String = Nothing
        ''' <summary>
        ''' String fields start as Nothing, not as an empty string. Code that formats or
        ''' concatenates this value must handle Nothing when the instance came from the
        ''' parameterless constructor and was never assigned.
        ''' </summary>
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property

        '患者病名
        Private m_Patient_disease_name As String = Nothing
        ''' <summary>
        ''' A plain String with no length or content rule, and Nothing when unset. Of the text
        ''' columns, only this one and Disease_code belong to the disease part of the row rather
        ''' than to the patient part.
        ''' </summary>
        <BusinessObjectProperty(4, "患者病名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_disease_name() As String
            Get
                Return m_Patient_disease_name
            End Get
            Set(ByVal value As String)
                m_Patient_disease_name = value
            End Set
        End Property

        '開始日
        Private m_Start_date As Date = Nothing
        ''' <summary>
        ''' Date is a value type, so "= Nothing" here yields Date.MinValue rather than a null
        ''' reference. An unset start date compares equal to Date.MinValue, and a test such as
        ''' Start_date &lt;= someDay is True for it, because Date.MinValue is earlier than any real
        ''' date.
        ''' </summary>
        <BusinessObjectProperty(5, "開始日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                m_Start_date = value
            End Set
        End Property

        '終了日
        Private m_End_date As Date = Nothing
        ''' <summary>
        ''' This has the same Date.MinValue default as Start_date, and no rule links the two. An
        ''' End_date earlier than Start_date is stored as given. An unset End_date alongside a real
        ''' Start_date sorts before it, so any comparison of the two must treat Date.MinValue
        ''' explicitly.
        ''' </summary>
        <BusinessObjectProperty(6, "終了日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property

        '主病
        Private m_Syu_flag As Boolean = Nothing
        ''' <summary>
        ''' A Boolean initialised with Nothing starts as False, so an unassigned flag cannot be told
        ''' apart from an explicit False. The same holds for every *_flag property further down.
        ''' </summary>
        <BusinessObjectProperty(7, "主病", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Syu_flag() As Boolean
            Get
                Return m_Syu_flag
            End Get
            Set(ByVal value As Boolean)
                m_Syu_flag = value
            End Set
        End Property

        '傷病名ｺｰﾄﾞ
        Private m_Disease_code As String = Nothing
        ''' <summary>
        ''' Kept as a String, so no format or lookup is enforced. Ordinal 8 is the last Show column
        ''' before the Hidden ordinal 9.
        ''' </summary>
        <BusinessObjectProperty(8, "傷病名ｺｰﾄﾞ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Disease_code() As String
            Get
                Return m_Disease_code
            End Get
            Set(ByVal value As String)
                m_Disease_code = value
            End Set
        End Property

        '特定疾患等対象区分
        Private m_Tokuteitaisyo_kbn As String = Nothing
        ''' <summary>
        ''' Ordinal 9 is Hidden even though its neighbours 8 and 10 are Show, so the Show columns
        ''' are not one contiguous run of ordinals. It is a String code, unlike Sex_kbn or
        ''' Call_by_kbn, which use enum types, so this class enforces no set of allowed values for
        ''' it.
        ''' </summary>
        <BusinessObjectProperty(9, "特定疾患等対象区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return m_Tokuteitaisyo_kbn
            End Get
            Set(ByVal value As String)
                m_Tokuteitaisyo_kbn = value
            End Set
        End Property

        '転帰
        Private m_Tenki_kbn As String = Nothing
        ''' <summary>
        ''' Also a String code rather than an enum: any text, including Nothing, is accepted and
        ''' returned unchanged.
        ''' </summary>
        <BusinessObjectProperty(10, "転帰", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Tenki_kbn() As String
            Get
                Return m_Tenki_kbn
            End Get
            Set(ByVal value As String)
                m_Tenki_kbn = value
            End Set
        End Property

        '疑い
        Private m_Utagai_flag As Boolean = Nothing
        <BusinessObjectProperty(11, "疑い", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Utagai_flag() As Boolean
            Get
                Return m_Utagai_flag
            End Get
            Set(ByVal value As Boolean)
                m_Utagai_flag = value
            End Set
        End Property

        '急性
        Private m_Kyuusei_flag As Boolean = Nothing
        ''' <summary>
        ''' Ordinal 12 is the last Show column. From ordinal 13 onwards every property is tagged
        ''' PatientBasic or PatientDetail, until the Hidden block that starts at 78.
        ''' </summary>
        <BusinessObjectProperty(12, "急性", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Kyuusei_flag() As Boolean
            Get
                Return m_Kyuusei_flag
            End Get
            Set(ByVal value As Boolean)
                m_Kyuusei_flag = value
            End Set
        End Property

        'フリガナ
        Private m_Patient_name_kana As String = Nothing
        ''' <summary>
        ''' PatientBasic and PatientDetail alternate rather than forming two blocks. Fax at 24 is
        ''' PatientDetail while the phone numbers at 20 and 22 are PatientBasic. Precautions at 42
        ''' and Reception_date at 75 are PatientBasic among PatientDetail neighbours. Code that
        ''' groups columns must read the category from the attribute and not infer it from the
        ''' ordinal.
        ''' </summary>
        <BusinessObjectProperty(13, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
            Set(ByVal value As String)
                m_Patient_name_kana = value
            End Set
        End Property

        '既婚
        Private m_Marriage_flag As Boolean = Nothing
        ''' <summary>
        ''' This flag and the name columns next to it are independent: Birth_name may hold text
        ''' while this flag is False, or stay Nothing while it is True. The class stores whichever
        ''' combination it is given.
        ''' </summary>
        <BusinessObjectProperty(14, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                Return m_Marriage_flag
            End Get
            Set(ByVal value As Boolean)
                m_Marriage_flag = value
            End Set
        End Property

        '旧姓
        Private m_Birth_name As String = Nothing
        <BusinessObjectProperty(15, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
            Set(ByVal value As String)
                m_Birth_name = value
            End Set
        End Property

        '領収書宛名
        Private m_Receipt_name As String = Nothing
        <BusinessObjectProperty(16, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
            Set(ByVal value As String)
                m_Receipt_name = value
            End Set
        End Property

        '性別
        Private m_Sex_kbn As FENDAZA.Common.Enums.Sex = Nothing
        ''' <summary>
        ''' Because the field is enum-typed and initialised with Nothing, it starts at the enum's
        ''' zero value, whichever member that is. As with any VB enum, the setter also accepts an
        ''' integer cast to the enum type even when no named member has that value.
        ''' </summary>
        <BusinessObjectProperty(17, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                Return m_Sex_kbn
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Sex)
                m_Sex_kbn = value
            End Set
        End Property

        '生年月日
        Private m_Birth_date As Date = Nothing
        <BusinessObjectProperty(18, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                Return m_Birth_date
            End Get
            Set(ByVal value As Date)
                m_Birth_date = value
            End Set
        End Property

        '年齢
        Private m_Age As Integer = Nothing
        ''' <summary>
        ''' Age is stored separately from Birth_date, and the class never derives one from the
        ''' other. If a caller changes Birth_date, Age keeps its old value until the caller sets it
        ''' as well. An unset Age reads 0, which looks the same as a real age of zero.
        ''' </summary>
        <BusinessObjectProperty(19, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                Return m_Age
            End Get
            Set(ByVal value As Integer)
                m_Age = value
            End Set
        End Property

        '電話番号（自宅）
        Private m_Home_phone As String = Nothing
        <BusinessObjectProperty(20, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                Return m_Home_phone
            End Get
            Set(ByVal value As String)
                m_Home_phone = value
            End Set
        End Property

        '連絡可否（自宅）
        Private m_Contactable_home_phone_flag As Boolean = Nothing
        ''' <summary>
        ''' Each contact value has its own permission flag, and nothing links the pair. This flag
        ''' can be True while Home_phone is Nothing, and the class will hold that state without
        ''' complaint.
        ''' </summary>
        <BusinessObjectProperty(21, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_home_phone_flag = value
            End Set
        End Property

        '電話番号（携帯）
        Private m_Mobile_phone As String = Nothing
        <BusinessObjectProperty(22, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                Return m_Mobile_phone
            End Get
            Set(ByVal value As String)
                m_Mobile_phone = value
            End Set
        End Property

        '連絡可否（携帯）
        Private m_Contactable_mobile_phone_flag As Boolean = Nothing
        <BusinessObjectProperty(23, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_mobile_phone_flag = value
            End Set
        End Property

        '電話番号（FAX）
        Private m_Fax As String = Nothing
        ''' <summary>
        ''' Fax sits at ordinal 24 with PatientDetail, while the two phone numbers before it are
        ''' PatientBasic. Its flag at 25 follows the same category, so the number and its permission
        ''' stay in one group.
        ''' </summary>
        <BusinessObjectProperty(24, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                Return m_Fax
            End Get
            Set(ByVal value As String)
                m_Fax = value
            End Set
        End Property

        '連絡可否（FAX）
        Private m_Contactable_fax_flag As Boolean = Nothing
        <BusinessObjectProperty(25, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_fax_flag = value
            End Set
        End Property

        '呼出し方法
        Private m_Call_by_kbn As FENDAZA.Common.Enums.CallBy = Nothing
        ''' <summary>
        ''' This is an enum-typed category and starts at the enum's zero value. Call_by_memo, the
        ''' next ordinal, is a free-text String stored independently, so a memo can exist for any
        ''' Call_by_kbn value.
        ''' </summary>
        <BusinessObjectProperty(26, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                Return m_Call_by_kbn
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CallBy)
                m_Call_by_kbn = value
            End Set
        End Property

        '呼出し方法メモ
        Private m_Call_by_memo As String = Nothing
        <BusinessObjectProperty(27, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal value As String)
                m_Call_by_memo = value
            End Set
        End Property

        'メール（個人）
        Private m_Mail_personal As String = Nothing
        <BusinessObjectProperty(28, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                Return m_Mail_personal
            End Get
            Set(ByVal value As String)
                m_Mail_personal = value
            End Set
        End Property

        'メール送付（個人）
        Private m_Mail_personal_allowed_flag As Boolean = Nothing
        ''' <summary>
        ''' This flag is paired with Mail_personal at 28, as Mail_mobile_allowed_flag at 31 is
        ''' paired with Mail_mobile at 30. Like the phone permissions, each defaults to False and is
        ''' never checked against whether the address is present.
        ''' </summary>
        <BusinessObjectProperty(29, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_personal_allowed_flag = value
            End Set
        End Property

        'メール（携帯）
        Private m_Mail_mobile As String = Nothing
        <BusinessObjectProperty(30, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                Return m_Mail_mobile
            End Get
            Set(ByVal value As String)
                m_Mail_mobile = value
            End Set
        End Property

        'メール送付（携帯）
        Private m_Mail_mobile_allowed_flag As Boolean = Nothing
        <BusinessObjectProperty(31, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_mobile_allowed_flag = value
            End Set
        End Property

        '郵便番号（自宅）
        Private m_Zip_code_home As String = Nothing
        ''' <summary>
        ''' The home address is split across Zip_code_home, Address_home1 and Address_home2,
        ''' ordinals 32 to 34, all PatientBasic and all free Strings. Joining them for display is
        ''' left to the caller, which must allow for any part being Nothing.
        ''' </summary>
        <BusinessObjectProperty(32, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
            Set(ByVal value As String)
                m_Zip_code_home = value
            End Set
        End Property

        '住所1（自宅）
        Private m_Address_home1 As String = Nothing
        <BusinessObjectProperty(33, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal value As String)
                m_Address_home1 = value
            End Set
        End Property

        '住所2（自宅）
        Private m_Address_home2 As String = Nothing
        <BusinessObjectProperty(34, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                Return m_Address_home2
            End Get
            Set(ByVal value As String)
                m_Address_home2 = value
            End Set
        End Property

        'DM可否（自宅）
        Private m_Dm_home_flag As Boolean = Nothing
        <BusinessObjectProperty(35, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_home_flag = value
            End Set
        End Property

        'その他名
        Private m_Other_name As String = Nothing
        ''' <summary>
        ''' This is the start of the second address set, ordinals 36 to 40: a name, a zip code, two
        ''' address lines and a DM flag. It mirrors the home set at 32 to 35, but is tagged
        ''' PatientDetail instead of PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(36, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                Return m_Other_name
            End Get
            Set(ByVal value As String)
                m_Other_name = value
            End Set
        End Property

        '郵便番号（その他）
        Private m_Zip_code_other As String = Nothing
        <BusinessObjectProperty(37, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal value As String)
                m_Zip_code_other = value
            End Set
        End Property

        '住所1（その他）
        Private m_Address_other1 As String = Nothing
        <BusinessObjectProperty(38, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal value As String)
                m_Address_other1 = value
            End Set
        End Property

        '住所2（その他）
        Private m_Address_other2 As String = Nothing
        <BusinessObjectProperty(39, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal value As String)
                m_Address_other2 = value
            End Set
        End Property

        'DM可否（その他）
        Private m_Dm_other_flag As Boolean = Nothing
        <BusinessObjectProperty(40, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_other_flag = value
            End Set
        End Property

        '初診日
        Private m_First_visit_date As Date = Nothing
        ''' <summary>
        ''' Date.MinValue when unset. This value is not compared with Reception_date or Create_date
        ''' anywhere in the class.
        ''' </summary>
        <BusinessObjectProperty(41, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                Return m_First_visit_date
            End Get
            Set(ByVal value As Date)
                m_First_visit_date = value
            End Set
        End Property

        '注意事項
        Private m_Precautions As String = Nothing
        <BusinessObjectProperty(42, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                Return m_Precautions
            End Get
            Set(ByVal value As String)
                m_Precautions = value
            End Set
        End Property

        '職業
        Private m_Occupation_name As String = Nothing
        <BusinessObjectProperty(43, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
            Set(ByVal value As String)
                m_Occupation_name = value
            End Set
        End Property

        '死亡
        Private m_Death_flag As Boolean = Nothing
        ''' <summary>
        ''' Death_flag and Death_date at 45 are independent fields. A True flag with Death_date
        ''' still at Date.MinValue, or a real date with the flag False, is stored as given, so
        ''' readers must decide which of the two they trust.
        ''' </summary>
        <BusinessObjectProperty(44, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                Return m_Death_flag
            End Get
            Set(ByVal value As Boolean)
                m_Death_flag = value
            End Set
        End Property

        '死亡日
        Private m_Death_date As Date = Nothing
        <BusinessObjectProperty(45, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                Return m_Death_date
            End Get
            Set(ByVal value As Date)
                m_Death_date = value
            End Set
        End Property

        'ポイント会員
        Private m_Point_member_flag As Boolean = Nothing
        <BusinessObjectProperty(46, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                Return m_Point_member_flag
            End Get
            Set(ByVal value As Boolean)
                m_Point_member_flag = value
            End Set
        End Property

        '紹介元
        Private m_Introduce_name As String = Nothing
        <BusinessObjectProperty(47, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal value As String)
                m_Introduce_name = value
            End Set
        End Property

        '特記1
        Private m_Special_name1 As String = Nothing
        ''' <summary>
        ''' Special notes use three fixed slots, 48 to 50, rather than a collection. Unused slots
        ''' are Nothing, and a fourth note has no field in this model.
        ''' </summary>
        <BusinessObjectProperty(48, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                Return m_Special_name1
            End Get
            Set(ByVal value As String)
                m_Special_name1 = value
            End Set
        End Property

        '特記2
        Private m_Special_name2 As String = Nothing
        <BusinessObjectProperty(49, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal value As String)
                m_Special_name2 = value
            End Set
        End Property

        '特記3
        Private m_Special_name3 As String = Nothing
        <BusinessObjectProperty(50, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return m_Special_name3
            End Get
            Set(ByVal value As String)
                m_Special_name3 = value
            End Set
        End Property

        '身長
        Private m_Height As Decimal = Nothing
        ''' <summary>
        ''' A Decimal initialised with Nothing starts at 0D, so a height of 0 cannot be told apart
        ''' from an unrecorded one; Weight at 52 behaves the same way. Decimal keeps a value such as
        ''' 170.5 exact, with no binary rounding.
        ''' </summary>
        <BusinessObjectProperty(51, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                Return m_Height
            End Get
            Set(ByVal value As Decimal)
                m_Height = value
            End Set
        End Property

        '体重
        Private m_Weight As Decimal = Nothing
        <BusinessObjectProperty(52, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                Return m_Weight
            End Get
            Set(ByVal value As Decimal)
                m_Weight = value
            End Set
        End Property

        '血液型（RH形式）
        Private m_Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway = Nothing
        ''' <summary>
        ''' Blood type is split over two enum-typed columns, this one and Blood_abway_kbn at 54.
        ''' Both start at their enum's zero value, and no combination is rejected.
        ''' </summary>
        <BusinessObjectProperty(53, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
                m_Blood_rhway_kbn = value
            End Set
        End Property

        '血液型（AB形式）
        Private m_Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway = Nothing
        <BusinessObjectProperty(54, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
                m_Blood_abway_kbn = value
            End Set
        End Property

        '喫煙
        Private m_Smoking_flag As Boolean = Nothing
        ''' <summary>
        ''' Smoking_flag and Smoking_detail form a flag-plus-text pair, as do Drinking_flag and
        ''' Drinking_detail at 57 and 58. The detail text is kept even while its flag is False.
        ''' </summary>
        <BusinessObjectProperty(55, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                Return m_Smoking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Smoking_flag = value
            End Set
        End Property

        '喫煙詳細
        Private m_Smoking_detail As String = Nothing
        <BusinessObjectProperty(56, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal value As String)
                m_Smoking_detail = value
            End Set
        End Property

        '飲酒
        Private m_Drinking_flag As Boolean = Nothing
        <BusinessObjectProperty(57, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Drinking_flag = value
            End Set
        End Property

        '飲酒詳細
        Private m_Drinking_detail As String = Nothing
        <BusinessObjectProperty(58, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return m_Drinking_detail
            End Get
            Set(ByVal value As String)
                m_Drinking_detail = value
            End Set
        End Property

        '感染症1
        Private m_Infection_name1 As String = Nothing
        ''' <summary>
        ''' Infections and allergies each get three fixed String slots, 59 to 61 and 62 to 64, plus
        ''' one shared remarks column at 65. Empty slots read Nothing, and there is no place for a
        ''' fourth entry in either list.
        ''' </summary>
        <BusinessObjectProperty(59, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                Return m_Infection_name1
            End Get
            Set(ByVal value As String)
                m_Infection_name1 = value
            End Set
        End Property

        '感染症2
        Private m_Infection_name2 As String = Nothing
        <BusinessObjectProperty(60, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal value As String)
                m_Infection_name2 = value
            End Set
        End Property

        '感染症3
        Private m_Infection_name3 As String = Nothing
        <BusinessObjectProperty(61, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal value As String)
                m_Infection_name3 = value
            End Set
        End Property

        'アレルギー1
        Private m_Allergy_name1 As String = Nothing
        <BusinessObjectProperty(62, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                Return m_Allergy_name1
            End Get
            Set(ByVal value As String)
                m_Allergy_name1 = value
            End Set
        End Property

        'アレルギー2
        Private m_Allergy_name2 As String = Nothing
        <BusinessObjectProperty(63, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal value As String)
                m_Allergy_name2 = value
            End Set
        End Property

        'アレルギー3
        Private m_Allergy_name3 As String = Nothing
        <BusinessObjectProperty(64, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal value As String)
                m_Allergy_name3 = value
            End Set
        End Property

        '感染症・アレルギー備考
        Private m_Infection_remarks As String = Nothing
        <BusinessObjectProperty(65, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                Return m_Infection_remarks
            End Get
            Set(ByVal value As String)
                m_Infection_remarks = value
            End Set
        End Property

        '既往歴
        Private m_Medical_history As String = Nothing
        <BusinessObjectProperty(66, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                Return m_Medical_history
            End Get
            Set(ByVal value As String)
                m_Medical_history = value
            End Set
        End Property

        '他院履歴（時期）1
        Private m_Other_clinic_time_1 As String = Nothing
        ''' <summary>
        ''' The time of each other-clinic history entry is free text, not a Date. Ordering entries
        ''' by this column sorts by characters, not by time, and any wording is accepted.
        ''' </summary>
        <BusinessObjectProperty(67, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_1 = value
            End Set
        End Property

        '他院履歴（内容）1
        Private m_Other_clinic_content_1 As String = Nothing
        <BusinessObjectProperty(68, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_1 = value
            End Set
        End Property

        '他院履歴（時期）2
        Private m_Other_clinic_time_2 As String = Nothing
        <BusinessObjectProperty(69, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_2 = value
            End Set
        End Property

        '他院履歴（内容）2
        Private m_Other_clinic_content_2 As String = Nothing
        <BusinessObjectProperty(70, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_2 = value
            End Set
        End Property

        '担当スタッフ職種1
        Private m_Staff_job_name1 As String = Nothing
        ''' <summary>
        ''' Assigned staff are stored as two fixed pairs, job name then person name, at ordinals 71
        ''' to 74. The pairs are plain Strings with no link to any staff id.
        ''' </summary>
        <BusinessObjectProperty(71, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                Return m_Staff_job_name1
            End Get
            Set(ByVal value As String)
                m_Staff_job_name1 = value
            End Set
        End Property

        '担当スタッフ1
        Private m_Staff_name1 As String = Nothing
        <BusinessObjectProperty(72, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal value As String)
                m_Staff_name1 = value
            End Set
        End Property

        '担当スタッフ職種2
        Private m_Staff_job_name2 As String = Nothing
        <BusinessObjectProperty(73, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal value As String)
                m_Staff_job_name2 = value
            End Set
        End Property

        '担当スタッフ2
        Private m_Staff_name2 As String = Nothing
        <BusinessObjectProperty(74, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
            Set(ByVal value As String)
                m_Staff_name2 = value
            End Set
        End Property

        '受付日時
        Private m_Reception_date As Date = Nothing
        ''' <summary>
        ''' Ordinal 75 is PatientBasic, though it comes after a long PatientDetail run. It is a Date
        ''' holding date and time together, and it defaults to Date.MinValue when unset.
        ''' </summary>
        <BusinessObjectProperty(75, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                Return m_Reception_date
            End Get
            Set(ByVal value As Date)
                m_Reception_date = value
            End Set
        End Property

        '診察券アプリID
        Private m_Patient_pconnect_id As Integer = Nothing
        ''' <summary>
        ''' An Integer id that reads 0 when never assigned, the same default as every other id
        ''' column here. Its registration time at 77 is a separate Date and is not checked against
        ''' this id.
        ''' </summary>
        <BusinessObjectProperty(76, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_pconnect_id = value
            End Set
        End Property

        '診察券アプリ登録日時
        Private m_Patient_pconnect_create_date As Date = Nothing
        <BusinessObjectProperty(77, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal value As Date)
                m_Patient_pconnect_create_date = value
            End Set
        End Property

        '拠点ID
        Private m_Base_id As Integer = Nothing
        ''' <summary>
        ''' Ordinals 78 to 83, from Base_id through Data_state, are all Hidden. They hold the
        ''' location id, the creation and update timestamps, user ids and the data state.
        ''' </summary>
        <BusinessObjectProperty(78, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        '登録日時
        Private m_Create_date As Date = Nothing
        ''' <summary>
        ''' Create_date and Update_date at 81 both default to Date.MinValue. The class never sets
        ''' either of them, nor checks that the update follows the creation.
        ''' </summary>
        <BusinessObjectProperty(79, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        '登録ユーザーID
        Private m_Create_user_id As Integer = Nothing
        <BusinessObjectProperty(80, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        '更新日時
        Private m_Update_date As Date = Nothing
        <BusinessObjectProperty(81, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        '更新ユーザID
        Private m_Update_user_id As Integer = Nothing
        <BusinessObjectProperty(82, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        'データステータス
        Private m_Data_state As FENDAZA.Common.Enums.DataState = Nothing
        ''' <summary>
        ''' Data_state is enum-typed and starts at the enum's zero value. As the final ordinal, 83,
        ''' it also matches the last constructor parameter.
        ''' </summary>
        <BusinessObjectProperty(83, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' This fulfils the Common.Model contract with the row's integer key. It reads
        ''' m_Patient_disease_id directly, so it always equals Patient_disease_id, and it is 0 on an
        ''' instance that was never assigned. The property is read-only; to change the key, set
        ''' Patient_disease_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Patient_disease_id
            End Get
        End Property

    End Class

End Namespace
