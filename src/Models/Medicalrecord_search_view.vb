' Carries one row of the medical-record search view as a serializable data object: record keys and
' category, the patient's identity, contact details, addresses, clinical notes, assigned staff and
' audit columns. Each is a plain get/set over its own private field. No property computes,
' validates or synchronises anything, so pairs such as Age and Birth_date, or Death_flag and
' Death_date, agree only if the caller sets both. Every public property except PrimaryID carries a
' BusinessObjectProperty attribute giving an index, a label and a VisibleEnum value for code
' outside this class to read. PrimaryID returns the field behind Medicalrecord_id.
Imports System.ComponentModel
#Region "Namespaces"
Imports FENDAZA.Common.Enums
#End Region

Namespace Models

    ''' <summary>
    ''' カルテ検索ビューの基となるモデルクラス
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Medicalrecord_search_view : Inherits FENDAZA.Common.Model

#Region "Private Member"
        ''' <summary>カルテID</summary>
        Private m_Medicalrecord_id As Integer
        ''' <summary>患者ID</summary>
        Private m_Patient_id As Integer
        ''' <summary>カルテNO</summary>
        Private m_Medical_no As String
        ''' <summary>氏名</summary>
        Private m_Patient_name As String
        ''' <summary>カルテ種類ID</summary>
        Private m_Medicalrecord_category_id As Integer
        ''' <summary>カルテ種類</summary>
        Private m_Medicalrecord_category_name As String
        ''' <summary>連番</summary>
        Private m_Seq As Integer
        ''' <summary>ファイルID</summary>
        Private m_File_id As Integer
        ''' <summary>フリガナ</summary>
        Private m_Patient_name_kana As String
        ''' <summary>既婚</summary>
        Private m_Marriage_flag As Boolean
        ''' <summary>旧姓</summary>
        Private m_Birth_name As String
        ''' <summary>領収書宛名</summary>
        Private m_Receipt_name As String
        ''' <summary>性別</summary>
        Private m_Sex_kbn As Sex
        ''' <summary>生年月日</summary>
        Private m_Birth_date As Date
        ''' <summary>年齢</summary>
        Private m_Age As Integer
        ''' <summary>電話番号（自宅）</summary>
        Private m_Home_phone As String
        ''' <summary>連絡可否（自宅）</summary>
        Private m_Contactable_home_phone_flag As Boolean
        ''' <summary>電話番号（携帯）</summary>
        Private m_Mobile_phone As String
        ''' <summary>連絡可否（携帯）</summary>
        Private m_Contactable_mobile_phone_flag As Boolean
        ''' <summary>電話番号（FAX）</summary>
        Private m_Fax As String
        ''' <summary>連絡可否（FAX）</summary>
        Private m_Contactable_fax_flag As Boolean
        ''' <summary>呼出し方法</summary>
        Private m_Call_by_kbn As CallBy
        ''' <summary>呼出し方法メモ</summary>
        Private m_Call_by_memo As String
        ''' <summary>メール（個人）</summary>
        Private m_Mail_personal As String
        ''' <summary>メール送付（個人）</summary>
        Private m_Mail_personal_allowed_flag As Boolean
        ''' <summary>メール（携帯）</summary>
        Private m_Mail_mobile As String
        ''' <summary>メール送付（携帯）</summary>
        Private m_Mail_mobile_allowed_flag As Boolean
        ''' <summary>郵便番号（自宅）</summary>
        Private m_Zip_code_home As String
        ''' <summary>住所1（自宅）</summary>
        Private m_Address_home1 As String
        ''' <summary>住所2（自宅）</summary>
        Private m_Address_home2 As String
        ''' <summary>DM可否（自宅）</summary>
        Private m_Dm_home_flag As Boolean
        ''' <summary>その他名</summary>
        Private m_Other_name As String
        ''' <summary>郵便番号（その他）</summary>
        Private m_Zip_code_other As String
        ''' <summary>住所1（その他）</summary>
        Private m_Address_other1 As String
        ''' <summary>住所2（その他）</summary>
        Private m_Address_other2 As String
        ''' <summary>DM可否（その他）</summary>
        Private m_Dm_other_flag As Boolean
        ''' <summary>初診日</summary>
        Private m_First_visit_date As Date
        ''' <summary>注意事項</summary>
        Private m_Precautions As String
        ''' <summary>職業</summary>
        Private m_Occupation_name As String
        ''' <summary>死亡</summary>
        Private m_Death_flag As Boolean
        ''' <summary>死亡日</summary>
        Private m_Death_date As Date
        ''' <summary>ポイント会員</summary>
        Private m_Point_member_flag As Boolean
        ''' <summary>紹介元</summary>
        Private m_Introduce_name As String
        ''' <summary>特記1</summary>
        Private m_Special_name1 As String
        ''' <summary>特記2</summary>
        Private m_Special_name2 As String
        ''' <summary>特記3</summary>
        Private m_Special_name3 As String
        ''' <summary>身長</summary>
        Private m_Height As Decimal
        ''' <summary>体重</summary>
        Private m_Weight As Decimal
        ''' <summary>血液型（RH形式）</summary>
        Private m_Blood_rhway_kbn As BloodRhway
        ''' <summary>血液型（AB形式）</summary>
        Private m_Blood_abway_kbn As BloodAbway
        ''' <summary>喫煙</summary>
        Private m_Smoking_flag As Boolean
        ''' <summary>喫煙詳細</summary>
        Private m_Smoking_detail As String
        ''' <summary>飲酒</summary>
        Private m_Drinking_flag As Boolean
        ''' <summary>飲酒詳細</summary>
        Private m_Drinking_detail As String
        ''' <summary>感染症1</summary>
        Private m_Infection_name1 As String
        ''' <summary>感染症2</summary>
        Private m_Infection_name2 As String
        ''' <summary>感染症3</summary>
        Private m_Infection_name3 As String
        ''' <summary>アレルギー1</summary>
        Private m_Allergy_name1 As String
        ''' <summary>アレルギー2</summary>
        Private m_Allergy_name2 As String
        ''' <summary>アレルギー3</summary>
        Private m_Allergy_name3 As String
        ''' <summary>感染症・アレルギー備考</summary>
        Private m_Infection_remarks As String
        ''' <summary>既往歴</summary>
        Private m_Medical_history As String
        ''' <summary>他院履歴（時期）1</summary>
        Private m_Other_clinic_time_1 As String
        ''' <summary>他院履歴（内容）1</summary>
        Private m_Other_clinic_content_1 As String
        ''' <summary>他院履歴（時期）2</summary>
        Private m_Other_clinic_time_2 As String
        ''' <summary>他院履歴（内容）2</summary>
        Private m_Other_clinic_content_2 As String
        ''' <summary>担当スタッフ職種1</summary>
        Private m_Staff_job_name1 As String
        ''' <summary>担当スタッフ1</summary>
        Private m_Staff_name1 As String
        ''' <summary>担当スタッフ職種2</summary>
        Private m_Staff_job_name2 As String
        ''' <summary>担当スタッフ2</summary>
        Private m_Staff_name2 As String
        ''' <summary>受付日時</summary>
        Private m_Reception_date As Date
        ''' <summary>診察券アプリID</summary>
        Private m_Patient_pconnect_id As Integer
        ''' <summary>診察券アプリ登録日時</summary>
        Private m_Patient_pconnect_create_date As Date
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日時</summary>
        Private m_Create_date As Date
        ''' <summary>登録ユーザーID</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日時</summary>
        Private m_Update_date As Date
        ''' <summary>更新ユーザID</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データステータス</summary>
        Private m_Data_state As DataState
#End Region

#Region "Public Method"
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal medicalrecord_id As Integer, _
                        ByVal patient_id As Integer, _
                        ByVal medical_no As String, _
                        ByVal patient_name As String, _
                        ByVal medicalrecord_category_id As Integer, _
                        ByVal medicalrecord_category_name As String, _
                        ByVal seq As Integer, _
                        ByVal file_id As Integer, _
                        ByVal patient_name_kana As String, _
                        ByVal marriage_flag As Boolean, _
                        ByVal birth_name As String, _
                        ByVal receipt_name As String, _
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
                        ByVal blood_rhway_kbn As BloodRhway, _
                        ByVal blood_abway_kbn As BloodAbway, _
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
                        ByVal data_state As DataState)
        End Sub
#End Region

#Region "Public Property"
        ''' <summary>
        ''' カルテIDの取得/設定
        ''' </summary>
        ''' <value>カルテIDをを設定します。</value>
        ''' <returns>カルテIDを返します。</returns>
        <BusinessObjectProperty(0, "カルテID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), _
        DataObjectField(True, True, False)> _
        Public Property Medicalrecord_id() As Integer
            Get
                ' Medicalrecord_id is tagged Hidden by its BusinessObjectProperty attribute.
                ' DataObjectField(True, True, False) also declares it primary key, identity and
                ' not nullable. The getter returns 0 until a value is set.
                Return Me.m_Medicalrecord_id
            End Get
            Set(ByVal Value As Integer)
                ' PrimaryID reads this same field, so assigning a new ID here also changes the key
                ' reported by PrimaryID.
                Me.m_Medicalrecord_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 患者IDの取得/設定
        ''' </summary>
        ''' <value>患者IDをを設定します。</value>
        ''' <returns>患者IDを返します。</returns>
        <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                ' Patient_id identifies the patient by number only. The patient fields further
                ' down are values held in this row, not fetched through this ID.
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                ' No link to the other patient fields is kept, so changing Patient_id leaves
                ' Patient_name, Medical_no and the rest as they were.
                Me.m_Patient_id = Value
            End Set
        End Property
        ''' <summary>
        ''' カルテNOの取得/設定
        ''' </summary>
        ''' <value>カルテNOをを設定します。</value>
        ''' <returns>カルテNOを返します。</returns>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                ' Medical_no is a String, not an Integer, so leading zeros or non-digit characters
                ' are kept exactly as assigned.
                Return Me.m_Medical_no
            End Get
            Set(ByVal Value As String)
                ' No format check is made, and an empty string and Nothing are both stored as
                ' given.
                Me.m_Medical_no = Value
            End Set
        End Property
        ''' <summary>
        ''' 氏名の取得/設定
        ''' </summary>
        ''' <value>氏名をを設定します。</value>
        ''' <returns>氏名を返します。</returns>
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                ' Returns Nothing until a name is assigned. No trimming or formatting is applied
                ' on either get or set.
                Return Me.m_Patient_name
            End Get
            Set(ByVal Value As String)
                Me.m_Patient_name = Value
            End Set
        End Property
        ''' <summary>
        ''' カルテ種類IDの取得/設定
        ''' </summary>
        ''' <value>カルテ種類IDをを設定します。</value>
        ''' <returns>カルテ種類IDを返します。</returns>
        <BusinessObjectProperty(4, "カルテ種類ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Medicalrecord_category_id() As Integer
            Get
                ' The category ID and Medicalrecord_category_name are separate fields. Setting the
                ' ID does not look up or change the name.
                Return Me.m_Medicalrecord_category_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Medicalrecord_category_id = Value
            End Set
        End Property
        ''' <summary>
        ''' カルテ種類の取得/設定
        ''' </summary>
        ''' <value>カルテ種類をを設定します。</value>
        ''' <returns>カルテ種類を返します。</returns>
        <BusinessObjectProperty(5, "カルテ種類", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medicalrecord_category_name() As String
            Get
                ' Holds the category name as text, so a caller that updates
                ' Medicalrecord_category_id must set this too, or the two disagree.
                Return Me.m_Medicalrecord_category_name
            End Get
            Set(ByVal Value As String)
                Me.m_Medicalrecord_category_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 連番の取得/設定
        ''' </summary>
        ''' <value>連番をを設定します。</value>
        ''' <returns>連番を返します。</returns>
        <BusinessObjectProperty(6, "連番", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Seq() As Integer
            Get
                ' Seq is stored as given. This class neither assigns it nor compares it with other
                ' rows.
                Return Me.m_Seq
            End Get
            Set(ByVal Value As Integer)
                Me.m_Seq = Value
            End Set
        End Property
        ''' <summary>
        ''' ファイルIDの取得/設定
        ''' </summary>
        ''' <value>ファイルIDをを設定します。</value>
        ''' <returns>ファイルIDを返します。</returns>
        <BusinessObjectProperty(1, "ファイルID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property File_id() As Integer
            Get
                ' File_id carries index 1 in its attribute, although it is declared after
                ' properties with indexes 2 to 6. Declaration order and the attribute's numbers
                ' therefore differ.
                Return Me.m_File_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_File_id = Value
            End Set
        End Property
        ''' <summary>
        ''' フリガナの取得/設定
        ''' </summary>
        ''' <value>フリガナをを設定します。</value>
        ''' <returns>フリガナを返します。</returns>
        <BusinessObjectProperty(8, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                ' The kana reading is kept separately from Patient_name. Neither is derived from
                ' the other.
                Return Me.m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                Me.m_Patient_name_kana = Value
            End Set
        End Property
        ''' <summary>
        ''' 既婚の取得/設定
        ''' </summary>
        ''' <value>既婚をを設定します。</value>
        ''' <returns>既婚を返します。</returns>
        <BusinessObjectProperty(9, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                ' Marriage_flag defaults to False and is independent of Birth_name, which can hold
                ' a value whether or not the flag is set.
                Return Me.m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Marriage_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 旧姓の取得/設定
        ''' </summary>
        ''' <value>旧姓をを設定します。</value>
        ''' <returns>旧姓を返します。</returns>
        <BusinessObjectProperty(10, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return Me.m_Birth_name
            End Get
            Set(ByVal Value As String)
                ' Birth_name is stored as given and is Nothing until assigned. It is not cleared
                ' when Marriage_flag changes.
                Me.m_Birth_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 領収書宛名の取得/設定
        ''' </summary>
        ''' <value>領収書宛名をを設定します。</value>
        ''' <returns>領収書宛名を返します。</returns>
        <BusinessObjectProperty(11, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                ' Receipt_name is not filled from Patient_name when empty. A caller wanting that
                ' fallback must apply it outside this class.
                Return Me.m_Receipt_name
            End Get
            Set(ByVal Value As String)
                Me.m_Receipt_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 性別の取得/設定
        ''' </summary>
        ''' <value>性別をを設定します。</value>
        ''' <returns>性別を返します。</returns>
        <BusinessObjectProperty(12, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Sex
            Get
                ' Sex_kbn holds a value of the imported Sex type. A fresh instance holds that
                ' type's default value, not a choice made by this class.
                Return Me.m_Sex_kbn
            End Get
            Set(ByVal Value As Sex)
                Me.m_Sex_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' 生年月日の取得/設定
        ''' </summary>
        ''' <value>生年月日をを設定します。</value>
        ''' <returns>生年月日を返します。</returns>
        <BusinessObjectProperty(13, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                ' Birth_date is Date.MinValue until assigned, since Date cannot be Nothing.
                Return Me.m_Birth_date
            End Get
            Set(ByVal Value As Date)
                ' Assigning a birth date does not recalculate Age. The two fields are written
                ' separately.
                Me.m_Birth_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 年齢の取得/設定
        ''' </summary>
        ''' <value>年齢をを設定します。</value>
        ''' <returns>年齢を返します。</returns>
        <BusinessObjectProperty(14, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                ' Age is stored, not computed from Birth_date. A row carries whatever age was
                ' assigned to it, and later changes to Birth_date leave it unchanged.
                Return Me.m_Age
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted, so 0, the default, is returned when no age was
                ' supplied.
                Me.m_Age = Value
            End Set
        End Property
        ''' <summary>
        ''' 電話番号（自宅）の取得/設定
        ''' </summary>
        ''' <value>電話番号（自宅）をを設定します。</value>
        ''' <returns>電話番号（自宅）を返します。</returns>
        <BusinessObjectProperty(15, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                ' The phone number is kept as a String with its formatting untouched.
                Return Me.m_Home_phone
            End Get
            Set(ByVal Value As String)
                Me.m_Home_phone = Value
            End Set
        End Property
        ''' <summary>
        ''' 連絡可否（自宅）の取得/設定
        ''' </summary>
        ''' <value>連絡可否（自宅）をを設定します。</value>
        ''' <returns>連絡可否（自宅）を返します。</returns>
        <BusinessObjectProperty(16, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' Each contact number has its own Boolean flag. This flag defaults to False and is
                ' not tied to whether Home_phone is empty.
                Return Me.m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_home_phone_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 電話番号（携帯）の取得/設定
        ''' </summary>
        ''' <value>電話番号（携帯）をを設定します。</value>
        ''' <returns>電話番号（携帯）を返します。</returns>
        <BusinessObjectProperty(17, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                ' Mobile_phone is stored the same way as Home_phone, as a String exactly as
                ' assigned.
                Return Me.m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                Me.m_Mobile_phone = Value
            End Set
        End Property
        ''' <summary>
        ''' 連絡可否（携帯）の取得/設定
        ''' </summary>
        ''' <value>連絡可否（携帯）をを設定します。</value>
        ''' <returns>連絡可否（携帯）を返します。</returns>
        <BusinessObjectProperty(18, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' Independent of Mobile_phone, so True can sit beside an empty number and False
                ' beside a filled one.
                Return Me.m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_mobile_phone_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 電話番号（FAX）の取得/設定
        ''' </summary>
        ''' <value>電話番号（FAX）をを設定します。</value>
        ''' <returns>電話番号（FAX）を返します。</returns>
        <BusinessObjectProperty(19, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                ' Fax is stored like the phone numbers, but its attribute uses PatientDetail where
                ' the home and mobile numbers use PatientBasic.
                Return Me.m_Fax
            End Get
            Set(ByVal Value As String)
                Me.m_Fax = Value
            End Set
        End Property
        ''' <summary>
        ''' 連絡可否（FAX）の取得/設定
        ''' </summary>
        ''' <value>連絡可否（FAX）をを設定します。</value>
        ''' <returns>連絡可否（FAX）を返します。</returns>
        <BusinessObjectProperty(20, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                ' Defaults to False, like the other contact flags, until a value is assigned.
                Return Me.m_Contactable_fax_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_fax_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 呼出し方法の取得/設定
        ''' </summary>
        ''' <value>呼出し方法をを設定します。</value>
        ''' <returns>呼出し方法を返します。</returns>
        <BusinessObjectProperty(21, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As CallBy
            Get
                ' Call_by_kbn holds a value of the imported CallBy type. Call_by_memo is a
                ' separate free-text field that this property never reads.
                Return Me.m_Call_by_kbn
            End Get
            Set(ByVal Value As CallBy)
                Me.m_Call_by_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' 呼出し方法メモの取得/設定
        ''' </summary>
        ''' <value>呼出し方法メモをを設定します。</value>
        ''' <returns>呼出し方法メモを返します。</returns>
        <BusinessObjectProperty(22, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                ' The memo is not cleared or checked when Call_by_kbn changes.
                Return Me.m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                Me.m_Call_by_memo = Value
            End Set
        End Property
        ''' <summary>
        ''' メール（個人）の取得/設定
        ''' </summary>
        ''' <value>メール（個人）をを設定します。</value>
        ''' <returns>メール（個人）を返します。</returns>
        <BusinessObjectProperty(23, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                ' Mail_personal and Mail_personal_allowed_flag are separate, so the address is
                ' kept even while sending is not allowed.
                Return Me.m_Mail_personal
            End Get
            Set(ByVal Value As String)
                Me.m_Mail_personal = Value
            End Set
        End Property
        ''' <summary>
        ''' メール送付（個人）の取得/設定
        ''' </summary>
        ''' <value>メール送付（個人）をを設定します。</value>
        ''' <returns>メール送付（個人）を返します。</returns>
        <BusinessObjectProperty(24, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' False by default, so a fresh instance reports personal mail as not allowed.
                Return Me.m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Mail_personal_allowed_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' メール（携帯）の取得/設定
        ''' </summary>
        ''' <value>メール（携帯）をを設定します。</value>
        ''' <returns>メール（携帯）を返します。</returns>
        <BusinessObjectProperty(25, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                ' Mail_mobile is a second address, stored independently of Mail_personal.
                Return Me.m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                Me.m_Mail_mobile = Value
            End Set
        End Property
        ''' <summary>
        ''' メール送付（携帯）の取得/設定
        ''' </summary>
        ''' <value>メール送付（携帯）をを設定します。</value>
        ''' <returns>メール送付（携帯）を返します。</returns>
        <BusinessObjectProperty(26, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                ' This flag covers Mail_mobile alone and defaults to False.
                Return Me.m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Mail_mobile_allowed_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 郵便番号（自宅）の取得/設定
        ''' </summary>
        ''' <value>郵便番号（自宅）をを設定します。</value>
        ''' <returns>郵便番号（自宅）を返します。</returns>
        <BusinessObjectProperty(27, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                ' The postal code is a String, so its format, including any hyphen, is kept as
                ' given.
                Return Me.m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                Me.m_Zip_code_home = Value
            End Set
        End Property
        ''' <summary>
        ''' 住所1（自宅）の取得/設定
        ''' </summary>
        ''' <value>住所1（自宅）をを設定します。</value>
        ''' <returns>住所1（自宅）を返します。</returns>
        <BusinessObjectProperty(28, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                ' The home address is split over Address_home1 and Address_home2. This class never
                ' joins or splits them.
                Return Me.m_Address_home1
            End Get
            Set(ByVal Value As String)
                Me.m_Address_home1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 住所2（自宅）の取得/設定
        ''' </summary>
        ''' <value>住所2（自宅）をを設定します。</value>
        ''' <returns>住所2（自宅）を返します。</returns>
        <BusinessObjectProperty(29, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                ' Address_home2 may be Nothing while Address_home1 is set, and the reverse.
                Return Me.m_Address_home2
            End Get
            Set(ByVal Value As String)
                Me.m_Address_home2 = Value
            End Set
        End Property
        ''' <summary>
        ''' DM可否（自宅）の取得/設定
        ''' </summary>
        ''' <value>DM可否（自宅）をを設定します。</value>
        ''' <returns>DM可否（自宅）を返します。</returns>
        <BusinessObjectProperty(30, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                ' Dm_home_flag defaults to False and does not depend on whether the home address
                ' is filled.
                Return Me.m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Dm_home_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' その他名の取得/設定
        ''' </summary>
        ''' <value>その他名をを設定します。</value>
        ''' <returns>その他名を返します。</returns>
        <BusinessObjectProperty(31, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                ' Other_name and the four fields ending in _other that follow form a second set
                ' beside the home fields. Each is stored separately.
                Return Me.m_Other_name
            End Get
            Set(ByVal Value As String)
                Me.m_Other_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 郵便番号（その他）の取得/設定
        ''' </summary>
        ''' <value>郵便番号（その他）をを設定します。</value>
        ''' <returns>郵便番号（その他）を返します。</returns>
        <BusinessObjectProperty(32, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                ' Stored as text, like Zip_code_home.
                Return Me.m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                Me.m_Zip_code_other = Value
            End Set
        End Property
        ''' <summary>
        ''' 住所1（その他）の取得/設定
        ''' </summary>
        ''' <value>住所1（その他）をを設定します。</value>
        ''' <returns>住所1（その他）を返します。</returns>
        <BusinessObjectProperty(33, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                ' Address_other1 and Address_other2 split this address the same way as the home
                ' pair.
                Return Me.m_Address_other1
            End Get
            Set(ByVal Value As String)
                Me.m_Address_other1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 住所2（その他）の取得/設定
        ''' </summary>
        ''' <value>住所2（その他）をを設定します。</value>
        ''' <returns>住所2（その他）を返します。</returns>
        <BusinessObjectProperty(34, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return Me.m_Address_other2
            End Get
            Set(ByVal Value As String)
                Me.m_Address_other2 = Value
            End Set
        End Property
        ''' <summary>
        ''' DM可否（その他）の取得/設定
        ''' </summary>
        ''' <value>DM可否（その他）をを設定します。</value>
        ''' <returns>DM可否（その他）を返します。</returns>
        <BusinessObjectProperty(35, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                ' Dm_other_flag is kept apart from Dm_home_flag, so each address has its own
                ' setting. Both default to False.
                Return Me.m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Dm_other_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 初診日の取得/設定
        ''' </summary>
        ''' <value>初診日をを設定します。</value>
        ''' <returns>初診日を返します。</returns>
        <BusinessObjectProperty(36, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                ' First_visit_date is Date.MinValue until assigned. This class has no separate
                ' flag marking the date as unknown.
                Return Me.m_First_visit_date
            End Get
            Set(ByVal Value As Date)
                ' The first-visit date is not compared with Reception_date or Birth_date when set.
                Me.m_First_visit_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 注意事項の取得/設定
        ''' </summary>
        ''' <value>注意事項をを設定します。</value>
        ''' <returns>注意事項を返します。</returns>
        <BusinessObjectProperty(37, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                ' Unlike Medical_history and Infection_remarks, Precautions is tagged PatientBasic
                ' in its attribute.
                Return Me.m_Precautions
            End Get
            Set(ByVal Value As String)
                Me.m_Precautions = Value
            End Set
        End Property
        ''' <summary>
        ''' 職業の取得/設定
        ''' </summary>
        ''' <value>職業をを設定します。</value>
        ''' <returns>職業を返します。</returns>
        <BusinessObjectProperty(38, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                ' The occupation is kept as a name string, not an ID.
                Return Me.m_Occupation_name
            End Get
            Set(ByVal Value As String)
                Me.m_Occupation_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 死亡の取得/設定
        ''' </summary>
        ''' <value>死亡をを設定します。</value>
        ''' <returns>死亡を返します。</returns>
        <BusinessObjectProperty(39, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                ' Death_flag and Death_date are stored separately. Setting the flag does not set a
                ' date, and a Death_date can be present while the flag is False.
                Return Me.m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Death_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 死亡日の取得/設定
        ''' </summary>
        ''' <value>死亡日をを設定します。</value>
        ''' <returns>死亡日を返します。</returns>
        <BusinessObjectProperty(40, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                ' Returns Date.MinValue when no date was assigned.
                Return Me.m_Death_date
            End Get
            Set(ByVal Value As Date)
                ' The date is taken as given, with no check against Birth_date or Death_flag.
                Me.m_Death_date = Value
            End Set
        End Property
        ''' <summary>
        ''' ポイント会員の取得/設定
        ''' </summary>
        ''' <value>ポイント会員をを設定します。</value>
        ''' <returns>ポイント会員を返します。</returns>
        <BusinessObjectProperty(41, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                ' Point membership is a plain Boolean, False by default.
                Return Me.m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Point_member_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 紹介元の取得/設定
        ''' </summary>
        ''' <value>紹介元をを設定します。</value>
        ''' <returns>紹介元を返します。</returns>
        <BusinessObjectProperty(42, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                ' The referral source is held as a name, not an ID.
                Return Me.m_Introduce_name
            End Get
            Set(ByVal Value As String)
                Me.m_Introduce_name = Value
            End Set
        End Property
        ''' <summary>
        ''' 特記1の取得/設定
        ''' </summary>
        ''' <value>特記1をを設定します。</value>
        ''' <returns>特記1を返します。</returns>
        <BusinessObjectProperty(43, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                ' The three special notes are separate fields rather than a list, so a fourth
                ' would need a new field, property and attribute.
                Return Me.m_Special_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 特記2の取得/設定
        ''' </summary>
        ''' <value>特記2をを設定します。</value>
        ''' <returns>特記2を返します。</returns>
        <BusinessObjectProperty(44, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return Me.m_Special_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 特記3の取得/設定
        ''' </summary>
        ''' <value>特記3をを設定します。</value>
        ''' <returns>特記3を返します。</returns>
        <BusinessObjectProperty(45, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return Me.m_Special_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name3 = Value
            End Set
        End Property
        ''' <summary>
        ''' 身長の取得/設定
        ''' </summary>
        ''' <value>身長をを設定します。</value>
        ''' <returns>身長を返します。</returns>
        <BusinessObjectProperty(46, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                ' Height is a Decimal, so the stored value keeps its exact decimal digits without
                ' rounding. No unit is recorded here.
                Return Me.m_Height
            End Get
            Set(ByVal Value As Decimal)
                ' Zero and negative values are accepted unchanged.
                Me.m_Height = Value
            End Set
        End Property
        ''' <summary>
        ''' 体重の取得/設定
        ''' </summary>
        ''' <value>体重をを設定します。</value>
        ''' <returns>体重を返します。</returns>
        <BusinessObjectProperty(47, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                ' Weight is stored the same way as Height, and neither is checked against the
                ' other or against zero.
                Return Me.m_Weight
            End Get
            Set(ByVal Value As Decimal)
                Me.m_Weight = Value
            End Set
        End Property
        ''' <summary>
        ''' 血液型（RH形式）の取得/設定
        ''' </summary>
        ''' <value>血液型（RH形式）をを設定します。</value>
        ''' <returns>血液型（RH形式）を返します。</returns>
        <BusinessObjectProperty(48, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As BloodRhway
            Get
                ' Blood_rhway_kbn and Blood_abway_kbn are two independent values, each of its own
                ' imported type. A fresh instance holds each type's default.
                Return Me.m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As BloodRhway)
                Me.m_Blood_rhway_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' 血液型（AB形式）の取得/設定
        ''' </summary>
        ''' <value>血液型（AB形式）をを設定します。</value>
        ''' <returns>血液型（AB形式）を返します。</returns>
        <BusinessObjectProperty(49, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As BloodAbway
            Get
                Return Me.m_Blood_abway_kbn
            End Get
            Set(ByVal Value As BloodAbway)
                Me.m_Blood_abway_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' 喫煙の取得/設定
        ''' </summary>
        ''' <value>喫煙をを設定します。</value>
        ''' <returns>喫煙を返します。</returns>
        <BusinessObjectProperty(50, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking_flag does not require or clear Smoking_detail. The two are set
                ' independently.
                Return Me.m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Smoking_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 喫煙詳細の取得/設定
        ''' </summary>
        ''' <value>喫煙詳細をを設定します。</value>
        ''' <returns>喫煙詳細を返します。</returns>
        <BusinessObjectProperty(51, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return Me.m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                ' The detail text is kept even if Smoking_flag is False.
                Me.m_Smoking_detail = Value
            End Set
        End Property
        ''' <summary>
        ''' 飲酒の取得/設定
        ''' </summary>
        ''' <value>飲酒をを設定します。</value>
        ''' <returns>飲酒を返します。</returns>
        <BusinessObjectProperty(52, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                ' Drinking_flag pairs with Drinking_detail in the same loose way as the smoking
                ' fields.
                Return Me.m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Drinking_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' 飲酒詳細の取得/設定
        ''' </summary>
        ''' <value>飲酒詳細をを設定します。</value>
        ''' <returns>飲酒詳細を返します。</returns>
        <BusinessObjectProperty(53, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return Me.m_Drinking_detail
            End Get
            Set(ByVal Value As String)
                Me.m_Drinking_detail = Value
            End Set
        End Property
        ''' <summary>
        ''' 感染症1の取得/設定
        ''' </summary>
        ''' <value>感染症1をを設定します。</value>
        ''' <returns>感染症1を返します。</returns>
        <BusinessObjectProperty(54, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                ' Infections occupy three fixed slots, Infection_name1 to Infection_name3, and the
                ' slots may be filled in any order or left empty.
                Return Me.m_Infection_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 感染症2の取得/設定
        ''' </summary>
        ''' <value>感染症2をを設定します。</value>
        ''' <returns>感染症2を返します。</returns>
        <BusinessObjectProperty(55, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return Me.m_Infection_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 感染症3の取得/設定
        ''' </summary>
        ''' <value>感染症3をを設定します。</value>
        ''' <returns>感染症3を返します。</returns>
        <BusinessObjectProperty(56, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return Me.m_Infection_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name3 = Value
            End Set
        End Property
        ''' <summary>
        ''' アレルギー1の取得/設定
        ''' </summary>
        ''' <value>アレルギー1をを設定します。</value>
        ''' <returns>アレルギー1を返します。</returns>
        <BusinessObjectProperty(57, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                ' Allergies use the same three-slot layout as infections and share
                ' Infection_remarks as their combined free-text field.
                Return Me.m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name1 = Value
            End Set
        End Property
        ''' <summary>
        ''' アレルギー2の取得/設定
        ''' </summary>
        ''' <value>アレルギー2をを設定します。</value>
        ''' <returns>アレルギー2を返します。</returns>
        <BusinessObjectProperty(58, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return Me.m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' アレルギー3の取得/設定
        ''' </summary>
        ''' <value>アレルギー3をを設定します。</value>
        ''' <returns>アレルギー3を返します。</returns>
        <BusinessObjectProperty(59, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return Me.m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name3 = Value
            End Set
        End Property
        ''' <summary>
        ''' 感染症・アレルギー備考の取得/設定
        ''' </summary>
        ''' <value>感染症・アレルギー備考をを設定します。</value>
        ''' <returns>感染症・アレルギー備考を返します。</returns>
        <BusinessObjectProperty(60, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                ' Infection_remarks is a single String covering both infections and allergies.
                Return Me.m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_remarks = Value
            End Set
        End Property
        ''' <summary>
        ''' 既往歴の取得/設定
        ''' </summary>
        ''' <value>既往歴をを設定します。</value>
        ''' <returns>既往歴を返します。</returns>
        <BusinessObjectProperty(61, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                ' Medical_history is free text with no structure imposed by this class.
                Return Me.m_Medical_history
            End Get
            Set(ByVal Value As String)
                Me.m_Medical_history = Value
            End Set
        End Property
        ''' <summary>
        ''' 他院履歴（時期）1の取得/設定
        ''' </summary>
        ''' <value>他院履歴（時期）1をを設定します。</value>
        ''' <returns>他院履歴（時期）1を返します。</returns>
        <BusinessObjectProperty(62, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                ' Other-clinic history comes in two fixed pairs, each a time and a content text.
                ' The time is a String, not a Date, so any wording is kept.
                Return Me.m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_time_1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 他院履歴（内容）1の取得/設定
        ''' </summary>
        ''' <value>他院履歴（内容）1をを設定します。</value>
        ''' <returns>他院履歴（内容）1を返します。</returns>
        <BusinessObjectProperty(63, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                ' Pairs with Other_clinic_time_1, but nothing keeps the pair both filled or both
                ' empty.
                Return Me.m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_content_1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 他院履歴（時期）2の取得/設定
        ''' </summary>
        ''' <value>他院履歴（時期）2をを設定します。</value>
        ''' <returns>他院履歴（時期）2を返します。</returns>
        <BusinessObjectProperty(64, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                ' The second pair mirrors the first, with the time held as text.
                Return Me.m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_time_2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 他院履歴（内容）2の取得/設定
        ''' </summary>
        ''' <value>他院履歴（内容）2をを設定します。</value>
        ''' <returns>他院履歴（内容）2を返します。</returns>
        <BusinessObjectProperty(65, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return Me.m_Other_clinic_content_2
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_content_2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 担当スタッフ職種1の取得/設定
        ''' </summary>
        ''' <value>担当スタッフ職種1をを設定します。</value>
        ''' <returns>担当スタッフ職種1を返します。</returns>
        <BusinessObjectProperty(66, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                ' Assigned staff come in two pairs of job name and staff name, held as names
                ' rather than IDs.
                Return Me.m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_job_name1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 担当スタッフ1の取得/設定
        ''' </summary>
        ''' <value>担当スタッフ1をを設定します。</value>
        ''' <returns>担当スタッフ1を返します。</returns>
        <BusinessObjectProperty(67, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return Me.m_Staff_name1
            End Get
            Set(ByVal Value As String)
                ' Setting a staff name does not change its job name in Staff_job_name1.
                Me.m_Staff_name1 = Value
            End Set
        End Property
        ''' <summary>
        ''' 担当スタッフ職種2の取得/設定
        ''' </summary>
        ''' <value>担当スタッフ職種2をを設定します。</value>
        ''' <returns>担当スタッフ職種2を返します。</returns>
        <BusinessObjectProperty(68, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return Me.m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_job_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 担当スタッフ2の取得/設定
        ''' </summary>
        ''' <value>担当スタッフ2をを設定します。</value>
        ''' <returns>担当スタッフ2を返します。</returns>
        <BusinessObjectProperty(69, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return Me.m_Staff_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' 受付日時の取得/設定
        ''' </summary>
        ''' <value>受付日時をを設定します。</value>
        ''' <returns>受付日時を返します。</returns>
        <BusinessObjectProperty(70, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                ' Reception_date is a Date, so an unset value reads as Date.MinValue rather than
                ' Nothing.
                Return Me.m_Reception_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Reception_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 診察券アプリIDの取得/設定
        ''' </summary>
        ''' <value>診察券アプリIDをを設定します。</value>
        ''' <returns>診察券アプリIDを返します。</returns>
        <BusinessObjectProperty(71, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Patient_pconnect_id is an Integer defaulting to 0. Its registration date is a
                ' separate field that is not set when this ID changes.
                Return Me.m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_pconnect_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 診察券アプリ登録日時の取得/設定
        ''' </summary>
        ''' <value>診察券アプリ登録日時をを設定します。</value>
        ''' <returns>診察券アプリ登録日時を返します。</returns>
        <BusinessObjectProperty(72, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                ' Date.MinValue until assigned, whether or not Patient_pconnect_id is 0.
                Return Me.m_Patient_pconnect_create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Patient_pconnect_create_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 拠点IDの取得/設定
        ''' </summary>
        ''' <value>拠点IDをを設定します。</value>
        ''' <returns>拠点IDを返します。</returns>
        <BusinessObjectProperty(73, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                ' Base_id, like the audit fields after it, carries VisibleEnum.Hidden in its
                ' attribute.
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時の取得/設定
        ''' </summary>
        ''' <value>登録日時をを設定します。</value>
        ''' <returns>登録日時を返します。</returns>
        <BusinessObjectProperty(74, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                ' The audit columns are plain values, and nothing here stamps Create_date or
                ' Update_date automatically.
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 登録ユーザーIDの取得/設定
        ''' </summary>
        ''' <value>登録ユーザーIDをを設定します。</value>
        ''' <returns>登録ユーザーIDを返します。</returns>
        <BusinessObjectProperty(75, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                ' Create_user_id and Update_user_id are Integers that default to 0 until the
                ' caller assigns them.
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 更新日時の取得/設定
        ''' </summary>
        ''' <value>更新日時をを設定します。</value>
        ''' <returns>更新日時を返します。</returns>
        <BusinessObjectProperty(76, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property
        ''' <summary>
        ''' 更新ユーザIDの取得/設定
        ''' </summary>
        ''' <value>更新ユーザIDをを設定します。</value>
        ''' <returns>更新ユーザIDを返します。</returns>
        <BusinessObjectProperty(77, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' データステータスの取得/設定
        ''' </summary>
        ''' <value>データステータスをを設定します。</value>
        ''' <returns>データステータスを返します。</returns>
        <BusinessObjectProperty(78, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As DataState
            Get
                ' Returns the DataState last assigned, or that type's default on a fresh instance.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As DataState)
                Me.m_Data_state = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' 主キーの取得
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model's key with m_Medicalrecord_id, the field behind
                ' Medicalrecord_id. For example, after Medicalrecord_id = 7, PrimaryID returns 7.
                ' Rows of the same patient are therefore told apart by their Medicalrecord_id, not
                ' by Patient_id.
                Return Me.m_Medicalrecord_id
            End Get
        End Property
    End Class
End Namespace
