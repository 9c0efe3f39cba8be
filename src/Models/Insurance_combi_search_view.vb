' Holds one row of an insurance-combination search result: the combination's key and sequence
' number, its primary insurance, four public-funding slots, the application window, and a wide
' copy of the patient's profile, contact, medical and audit data. Every property is a plain
' get/set over its own private field, with no validation, conversion or cross-field logic, so
' whatever a caller writes is read back unchanged. Each property carries a BusinessObjectProperty
' attribute with a running index from 0 to 111, a label and a VisibleEnum value. PrimaryID hands
' the combination ID to the Common.Model base, so the base and the Insurance_combi_id property
' always report the same key.
Imports FENDAZA.Common
Imports FENDAZA.Common.EnumsReceipt


Namespace Models
    ''' <summary>
    ''' Serializable makes every private field below part of the serialized state, so renaming,
    ''' retyping or removing a field changes that shape. DataObject lets System.ComponentModel
    ''' design-time tools, such as those that list object data sources, offer this type.
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Insurance_combi_search_view
        Inherits Common.Model

#Region "Column Parameter"
        ''' <summary>
        ''' Backing store for both Insurance_combi_id and PrimaryID. Both read this one field, so a
        ''' single assignment through the property also changes what the base class sees as the key.
        ''' </summary>
        Private m_Insurance_combi_id As Integer '保険組合せID   
        ''' <summary>
        ''' Patient identity is carried on the same row as the combination, so a search result can
        ''' show chart number and name without a second lookup. Nothing here ties Patient_id to the
        ''' other patient columns; they are set independently.
        ''' </summary>
        Private m_Patient_id As Integer '患者ID   
        Private m_Medical_no As String 'カルテNO   
        Private m_Patient_name As String '氏名   
        ''' <summary>
        ''' Only stored and returned; nothing in this class orders rows by it or checks that it is
        ''' unique per patient.
        ''' </summary>
        Private m_Insurance_combi_seq As Integer '組合せ通番   
        ''' <summary>
        ''' Primary-insurance block through m_Insurance_num: a link ID, then the displayable
        ''' numbers, names, family class and rate. All of them are independent values, so a row can
        ''' hold an ID of 0 beside filled-in text, or the other way round.
        ''' </summary>
        Private m_Primary_patient_insurance_id As Integer '主保険－患者保険情報ID   
        Private m_Insurance_no As String '保険番号   
        Private m_System_name As String '保険制度名   
        Private m_Insurer_no As String '保険者番号   
        Private m_Insurer_first_name As String '被保険者名（姓）   
        Private m_Insurer_last_name As String '被保険者名（名）   
        Private m_Family As String '本人家族区分   
        ''' <summary>
        ''' Integer, so a burden ratio is kept without a fractional part; the setter accepts any
        ''' Integer, including 0 and negative values, without a range check.
        ''' </summary>
        Private m_Rate As Integer '負担割合   
        Private m_Insurance_code As String '記号   
        Private m_Insurance_num As String '番号   
        ''' <summary>
        ''' First of four public-funding slots with the same five-part shape: link ID, public
        ''' number, system name, burden number and recipient number. Slot 1 is followed by
        ''' m_App_start_date before slot 2 starts, in both field order and attribute index order.
        ''' </summary>
        Private m_Patient_public_money_id1 As Integer '公費１－患者公費情報ID   
        Private m_Public_no1 As String '公費番号1   
        Private m_System_name1 As String '公費制度名1   
        Private m_Burden_no1 As String '負担者番号1   
        Private m_Recipient_no1 As String '受給者番号1   
        ''' <summary>
        ''' Distinct from m_Application_start_date further down; the two dates are separate fields
        ''' and are never copied into each other.
        ''' </summary>
        Private m_App_start_date As DateTime '保険適用開始日   
        ''' <summary>
        ''' Second public-funding slot, same shape as slot 1; an unused slot keeps an ID of 0 and
        ''' Nothing in its strings unless a caller sets them.
        ''' </summary>
        Private m_Patient_public_money_id2 As Integer '公費２－患者公費情報ID   
        Private m_Public_no2 As String '公費番号2   
        Private m_System_name2 As String '公費制度名2   
        Private m_Burden_no2 As String '負担者番号2   
        Private m_Recipient_no2 As String '受給者番号2   
        ''' <summary>
        ''' Third public-funding slot, same shape as slots 1 and 2.
        ''' </summary>
        Private m_Patient_public_money_id3 As Integer '公費３－患者公費情報ID   
        Private m_Public_no3 As String '公費番号3   
        Private m_System_name3 As String '公費制度名3   
        Private m_Burden_no3 As String '負担者番号3   
        Private m_Recipient_no3 As String '受給者番号3   
        ''' <summary>
        ''' Fourth and last public-funding slot; there is no fifth set of fields, so a combination
        ''' with more funding sources cannot be held by this class.
        ''' </summary>
        Private m_Patient_public_money_id4 As Integer '公費４－患者公費情報ID   
        Private m_Public_no4 As String '公費番号4   
        Private m_System_name4 As String '公費制度名4   
        Private m_Burden_no4 As String '負担者番号4   
        Private m_Recipient_no4 As String '受給者番号4   
        ''' <summary>
        ''' Start and end of the application window. No check keeps start on or before end, and an
        ''' unset date reads as DateTime.MinValue, which callers cannot tell apart from a real
        ''' stored MinValue.
        ''' </summary>
        Private m_Application_start_date As DateTime '適用開始日   
        Private m_Application_end_date As DateTime '適用終了日   
        ''' <summary>
        ''' Both are plain strings; this class does not interpret either one, so hiding or excluding
        ''' deleted rows is left entirely to whatever code reads them.
        ''' </summary>
        Private m_Display As String '表示区分   
        Private m_Delete_kbn As String '削除区分   
        ''' <summary>
        ''' Enum field; on a fresh instance it holds the member whose underlying value is 0,
        ''' whatever that member is.
        ''' </summary>
        Private m_Insurance_kind As InsuranceKind '保険種類   
        ''' <summary>
        ''' From here the fields mirror a patient profile. Their attribute indices start at 41 and
        ''' use PatientBasic or PatientDetail instead of Show, apart from the trailing audit
        ''' columns.
        ''' </summary>
        Private m_Patient_name_kana As String 'フリガナ   
        Private m_Marriage_flag As Boolean '既婚   
        Private m_Birth_name As String '旧姓   
        Private m_Receipt_name As String '領収書宛名   
        ''' <summary>
        ''' Enum field; left unset it holds the value 0 of Enums.Sex.
        ''' </summary>
        Private m_Sex_kbn As Enums.Sex '性別   
        ''' <summary>
        ''' Birth date and age are stored side by side with no link: setting Birth_date leaves m_Age
        ''' unchanged, so a new instance given only a birth date still reports an age of 0.
        ''' </summary>
        Private m_Birth_date As DateTime '生年月日   
        Private m_Age As Integer '年齢   
        ''' <summary>
        ''' Each contact channel is a value plus a Boolean permission flag. The flags default to
        ''' False, and the setters do not clear a flag when its number is emptied, or the reverse.
        ''' </summary>
        Private m_Home_phone As String '電話番号（自宅）   
        Private m_Contactable_home_phone_flag As Boolean '連絡可否（自宅）   
        Private m_Mobile_phone As String '電話番号（携帯）   
        Private m_Contactable_mobile_phone_flag As Boolean '連絡可否（携帯）   
        Private m_Fax As String '電話番号（FAX）   
        Private m_Contactable_fax_flag As Boolean '連絡可否（FAX）   
        ''' <summary>
        ''' Enum choice plus a free-text memo; the two are independent and neither is checked
        ''' against the other.
        ''' </summary>
        Private m_Call_by_kbn As Enums.CallBy '呼出し方法   
        Private m_Call_by_memo As String '呼出し方法メモ   
        ''' <summary>
        ''' Same value-plus-permission pattern as the phone fields, for the two mail addresses.
        ''' </summary>
        Private m_Mail_personal As String 'メール（個人）   
        Private m_Mail_personal_allowed_flag As Boolean 'メール送付（個人）   
        Private m_Mail_mobile As String 'メール（携帯）   
        Private m_Mail_mobile_allowed_flag As Boolean 'メール送付（携帯）   
        ''' <summary>
        ''' Home address as zip plus two lines with a DM flag; m_Other_name starts a second,
        ''' parallel address with the same layout.
        ''' </summary>
        Private m_Zip_code_home As String '郵便番号（自宅）   
        Private m_Address_home1 As String '住所1（自宅）   
        Private m_Address_home2 As String '住所2（自宅）   
        Private m_Dm_home_flag As Boolean 'DM可否（自宅）   
        Private m_Other_name As String 'その他名   
        Private m_Zip_code_other As String '郵便番号（その他）   
        Private m_Address_other1 As String '住所1（その他）   
        Private m_Address_other2 As String '住所2（その他）   
        Private m_Dm_other_flag As Boolean 'DM可否（その他）   
        ''' <summary>
        ''' Unset reads as DateTime.MinValue, as with every DateTime field in this class.
        ''' </summary>
        Private m_First_visit_date As DateTime '初診日   
        Private m_Precautions As String '注意事項   
        Private m_Occupation_name As String '職業   
        ''' <summary>
        ''' Flag and date are independent: Death_flag can be False while Death_date holds a value,
        ''' and a True flag does not require a date.
        ''' </summary>
        Private m_Death_flag As Boolean '死亡   
        Private m_Death_date As DateTime '死亡日   
        Private m_Point_member_flag As Boolean 'ポイント会員   
        Private m_Introduce_name As String '紹介元   
        Private m_Special_name1 As String '特記1   
        Private m_Special_name2 As String '特記2   
        Private m_Special_name3 As String '特記3   
        ''' <summary>
        ''' Decimal keeps the digits exactly as given, so a height of 172.5 reads back as 172.5 with
        ''' no binary rounding; unset, both read 0.
        ''' </summary>
        Private m_Height As Decimal '身長   
        Private m_Weight As Decimal '体重   
        ''' <summary>
        ''' Two enum fields for blood type; each defaults to its enum's 0 value.
        ''' </summary>
        Private m_Blood_rhway_kbn As Enums.BloodRhway '血液型（RH形式）   
        Private m_Blood_abway_kbn As Enums.BloodAbway '血液型（AB形式）   
        ''' <summary>
        ''' Smoking and drinking each pair a Boolean with a free-text detail; the detail is kept
        ''' even when the flag is False.
        ''' </summary>
        Private m_Smoking_flag As Boolean '喫煙   
        Private m_Smoking_detail As String '喫煙詳細   
        Private m_Drinking_flag As Boolean '飲酒   
        Private m_Drinking_detail As String '飲酒詳細   
        ''' <summary>
        ''' Three infection slots, three allergy slots and one shared remarks string; a fourth entry
        ''' has no field to go into.
        ''' </summary>
        Private m_Infection_name1 As String '感染症1   
        Private m_Infection_name2 As String '感染症2   
        Private m_Infection_name3 As String '感染症3   
        Private m_Allergy_name1 As String 'アレルギー1   
        Private m_Allergy_name2 As String 'アレルギー2   
        Private m_Allergy_name3 As String 'アレルギー3   
        Private m_Infection_remarks As String '感染症・アレルギー備考   
        Private m_Medical_history As String '既往歴   
        ''' <summary>
        ''' Two history entries, each a period string paired with a content string; the period is
        ''' text, not a DateTime, so no date parsing happens here.
        ''' </summary>
        Private m_Other_clinic_time_1 As String '他院履歴（時期）1   
        Private m_Other_clinic_content_1 As String '他院履歴（内容）1   
        Private m_Other_clinic_time_2 As String '他院履歴（時期）2   
        Private m_Other_clinic_content_2 As String '他院履歴（内容）2   
        ''' <summary>
        ''' Two staff assignments, each a job name paired with a staff name, both plain strings.
        ''' </summary>
        Private m_Staff_job_name1 As String '担当スタッフ職種1   
        Private m_Staff_name1 As String '担当スタッフ1   
        Private m_Staff_job_name2 As String '担当スタッフ職種2   
        Private m_Staff_name2 As String '担当スタッフ2   
        ''' <summary>
        ''' Reception time is the last field shown under PatientBasic (index 103); the fields around
        ''' it use PatientDetail or Hidden.
        ''' </summary>
        Private m_Reception_date As DateTime '受付日時   
        ''' <summary>
        ''' App ID and its registration time are separate fields; an ID of 0 with a MinValue date is
        ''' simply the unset default.
        ''' </summary>
        Private m_Patient_pconnect_id As Integer '診察券アプリID   
        Private m_Patient_pconnect_create_date As DateTime '診察券アプリ登録日時   
        Private m_Base_id As Integer '拠点ID   
        ''' <summary>
        ''' Audit columns: creation and update times and user IDs. No setter in this class stamps
        ''' them, so callers must fill them in.
        ''' </summary>
        Private m_Create_date As DateTime '登録日時   
        Private m_Create_user_id As Integer '登録ユーザーID   
        Private m_Update_date As DateTime '更新日時   
        Private m_Update_user_id As Integer '更新ユーザID   
        ''' <summary>
        ''' Setting any other property does not touch this field, so a change made through a setter
        ''' is not reflected in Data_state unless the caller also sets it.
        ''' </summary>
        Private m_Data_state As Enums.DataState 'データステータス   
#End Region

#Region "Constructor"
        ''' <summary>
        ''' Only the base constructor runs; every field keeps its language default (0, False,
        ''' Nothing, DateTime.MinValue or the enum's 0 value) until a property is set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal insurance_combi_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal insurance_combi_seq As Integer, ByVal primary_patient_insurance_id As Integer, ByVal insurance_no As String, ByVal system_name As String, ByVal insurer_no As String, ByVal insurer_first_name As String, ByVal insurer_last_name As String, ByVal family As String, ByVal rate As Integer, ByVal insurance_code As String, ByVal insurance_num As String, ByVal patient_public_money_id1 As Integer, ByVal public_no1 As String, ByVal system_name1 As String, ByVal burden_no1 As String, ByVal recipient_no1 As String, ByVal app_start_date As DateTime, ByVal patient_public_money_id2 As Integer, ByVal public_no2 As String, ByVal system_name2 As String, ByVal burden_no2 As String, ByVal recipient_no2 As String, ByVal patient_public_money_id3 As Integer, ByVal public_no3 As String, ByVal system_name3 As String, ByVal burden_no3 As String, ByVal recipient_no3 As String, ByVal patient_public_money_id4 As Integer, ByVal public_no4 As String, ByVal system_name4 As String, ByVal burden_no4 As String, ByVal recipient_no4 As String, ByVal application_start_date As DateTime, ByVal application_end_date As DateTime, ByVal display As String, ByVal delete_kbn As String, ByVal insurance_kind As InsuranceKind, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Enums.Sex, ByVal birth_date As DateTime, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As DateTime, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As DateTime, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Enums.BloodRhway, ByVal blood_abway_kbn As Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As DateTime, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As DateTime, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)
        End Sub
#End Region

#Region "Property"
        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property as primary key, identity and not
        ''' nullable for System.ComponentModel consumers; it is the only property in the class with
        ''' this attribute. Index 0 and Hidden place it first but keep it out of view.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        <BusinessObjectProperty(0, "保険組合せID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Insurance_combi_id() As Integer '保険組合せID
            Get
                Return Me.m_Insurance_combi_id
            End Get
            Set(ByVal Value As Integer)
                ' Plain assignment; PrimaryID reads the same field, so the new value is at once
                ' the base class's key as well.
                Me.m_Insurance_combi_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Every Integer ID property in this class uses Hidden, while the readable numbers and
        ''' names next to them mostly use Show.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer '患者ID
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Show with index 2 places the chart number first among the visible columns, ahead of the
        ''' name at index 3.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String 'カルテNO
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal Value As String)
                Me.m_Medical_no = Value
            End Set
        End Property
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String '氏名
            Get
                Return Me.m_Patient_name
            End Get
            Set(ByVal Value As String)
                Me.m_Patient_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Hidden, like the primary-insurance link ID after it; the first visible insurance column
        ''' is Insurance_no at index 6.
        ''' </summary>
        <BusinessObjectProperty(4, "組合せ通番", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Insurance_combi_seq() As Integer '組合せ通番
            Get
                Return Me.m_Insurance_combi_seq
            End Get
            Set(ByVal Value As Integer)
                Me.m_Insurance_combi_seq = Value
            End Set
        End Property
        <BusinessObjectProperty(5, "主保険－患者保険情報ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Primary_patient_insurance_id() As Integer '主保険－患者保険情報ID
            Get
                Return Me.m_Primary_patient_insurance_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Primary_patient_insurance_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 6 to 14 cover the primary insurance. All of them use Show; the link ID at index
        ''' 5 is the only hidden one in that run.
        ''' </summary>
        <BusinessObjectProperty(6, "保険番号", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Insurance_no() As String '保険番号
            Get
                Return Me.m_Insurance_no
            End Get
            Set(ByVal Value As String)
                Me.m_Insurance_no = Value
            End Set
        End Property
        <BusinessObjectProperty(7, "保険制度名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property System_name() As String '保険制度名
            Get
                Return Me.m_System_name
            End Get
            Set(ByVal Value As String)
                Me.m_System_name = Value
            End Set
        End Property
        <BusinessObjectProperty(8, "保険者番号", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Insurer_no() As String '保険者番号
            Get
                Return Me.m_Insurer_no
            End Get
            Set(ByVal Value As String)
                Me.m_Insurer_no = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 9 holds the field whose label ends in （姓） and index 10 the one ending in （名）;
        ''' their positions follow the field order, not the property names.
        ''' </summary>
        <BusinessObjectProperty(9, "被保険者名（姓）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Insurer_first_name() As String '被保険者名（姓）
            Get
                Return Me.m_Insurer_first_name
            End Get
            Set(ByVal Value As String)
                Me.m_Insurer_first_name = Value
            End Set
        End Property
        <BusinessObjectProperty(10, "被保険者名（名）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Insurer_last_name() As String '被保険者名（名）
            Get
                Return Me.m_Insurer_last_name
            End Get
            Set(ByVal Value As String)
                Me.m_Insurer_last_name = Value
            End Set
        End Property
        <BusinessObjectProperty(11, "本人家族区分", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Family() As String '本人家族区分
            Get
                Return Me.m_Family
            End Get
            Set(ByVal Value As String)
                Me.m_Family = Value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns the stored Integer as is; any scaling of the ratio for display
        ''' happens outside this class.
        ''' </summary>
        <BusinessObjectProperty(12, "負担割合", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Rate() As Integer '負担割合
            Get
                Return Me.m_Rate
            End Get
            Set(ByVal Value As Integer)
                Me.m_Rate = Value
            End Set
        End Property
        <BusinessObjectProperty(13, "記号", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Insurance_code() As String '記号
            Get
                Return Me.m_Insurance_code
            End Get
            Set(ByVal Value As String)
                Me.m_Insurance_code = Value
            End Set
        End Property
        <BusinessObjectProperty(14, "番号", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Insurance_num() As String '番号
            Get
                Return Me.m_Insurance_num
            End Get
            Set(ByVal Value As String)
                Me.m_Insurance_num = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 15 opens slot 1: 15 is the hidden ID and 16 to 19 are shown. App_start_date takes
        ''' 20, so slot 2 runs 21 to 25, slot 3 26 to 30 and slot 4 31 to 35.
        ''' </summary>
        <BusinessObjectProperty(15, "公費１－患者公費情報ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Patient_public_money_id1() As Integer '公費１－患者公費情報ID
            Get
                Return Me.m_Patient_public_money_id1
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_public_money_id1 = Value
            End Set
        End Property
        <BusinessObjectProperty(16, "公費番号1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Public_no1() As String '公費番号1
            Get
                Return Me.m_Public_no1
            End Get
            Set(ByVal Value As String)
                Me.m_Public_no1 = Value
            End Set
        End Property
        <BusinessObjectProperty(17, "公費制度名1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property System_name1() As String '公費制度名1
            Get
                Return Me.m_System_name1
            End Get
            Set(ByVal Value As String)
                Me.m_System_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(18, "負担者番号1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Burden_no1() As String '負担者番号1
            Get
                Return Me.m_Burden_no1
            End Get
            Set(ByVal Value As String)
                Me.m_Burden_no1 = Value
            End Set
        End Property
        <BusinessObjectProperty(19, "受給者番号1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Recipient_no1() As String '受給者番号1
            Get
                Return Me.m_Recipient_no1
            End Get
            Set(ByVal Value As String)
                Me.m_Recipient_no1 = Value
            End Set
        End Property
        ''' <summary>
        ''' Hidden, and placed at index 20 between slot 1 and slot 2, which is why the later slots
        ''' start one index higher than a run of five per slot would give.
        ''' </summary>
        <BusinessObjectProperty(20, "保険適用開始日", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property App_start_date() As DateTime '保険適用開始日
            Get
                Return Me.m_App_start_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_App_start_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Slot 2 starts at index 21 with its hidden ID; its four text properties at 22 to 25 are
        ''' shown.
        ''' </summary>
        <BusinessObjectProperty(21, "公費２－患者公費情報ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Patient_public_money_id2() As Integer '公費２－患者公費情報ID
            Get
                Return Me.m_Patient_public_money_id2
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_public_money_id2 = Value
            End Set
        End Property
        <BusinessObjectProperty(22, "公費番号2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Public_no2() As String '公費番号2
            Get
                Return Me.m_Public_no2
            End Get
            Set(ByVal Value As String)
                Me.m_Public_no2 = Value
            End Set
        End Property
        <BusinessObjectProperty(23, "公費制度名2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property System_name2() As String '公費制度名2
            Get
                Return Me.m_System_name2
            End Get
            Set(ByVal Value As String)
                Me.m_System_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(24, "負担者番号2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Burden_no2() As String '負担者番号2
            Get
                Return Me.m_Burden_no2
            End Get
            Set(ByVal Value As String)
                Me.m_Burden_no2 = Value
            End Set
        End Property
        <BusinessObjectProperty(25, "受給者番号2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Recipient_no2() As String '受給者番号2
            Get
                Return Me.m_Recipient_no2
            End Get
            Set(ByVal Value As String)
                Me.m_Recipient_no2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Slot 3 starts at index 26, again with a hidden ID followed by four shown text columns.
        ''' </summary>
        <BusinessObjectProperty(26, "公費３－患者公費情報ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Patient_public_money_id3() As Integer '公費３－患者公費情報ID
            Get
                Return Me.m_Patient_public_money_id3
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_public_money_id3 = Value
            End Set
        End Property
        <BusinessObjectProperty(27, "公費番号3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Public_no3() As String '公費番号3
            Get
                Return Me.m_Public_no3
            End Get
            Set(ByVal Value As String)
                Me.m_Public_no3 = Value
            End Set
        End Property
        <BusinessObjectProperty(28, "公費制度名3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property System_name3() As String '公費制度名3
            Get
                Return Me.m_System_name3
            End Get
            Set(ByVal Value As String)
                Me.m_System_name3 = Value
            End Set
        End Property
        <BusinessObjectProperty(29, "負担者番号3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Burden_no3() As String '負担者番号3
            Get
                Return Me.m_Burden_no3
            End Get
            Set(ByVal Value As String)
                Me.m_Burden_no3 = Value
            End Set
        End Property
        <BusinessObjectProperty(30, "受給者番号3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Recipient_no3() As String '受給者番号3
            Get
                Return Me.m_Recipient_no3
            End Get
            Set(ByVal Value As String)
                Me.m_Recipient_no3 = Value
            End Set
        End Property
        ''' <summary>
        ''' Slot 4 starts at index 31; its text columns end at 35, the last index of the funding
        ''' block.
        ''' </summary>
        <BusinessObjectProperty(31, "公費４－患者公費情報ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Patient_public_money_id4() As Integer '公費４－患者公費情報ID
            Get
                Return Me.m_Patient_public_money_id4
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_public_money_id4 = Value
            End Set
        End Property
        <BusinessObjectProperty(32, "公費番号4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Public_no4() As String '公費番号4
            Get
                Return Me.m_Public_no4
            End Get
            Set(ByVal Value As String)
                Me.m_Public_no4 = Value
            End Set
        End Property
        <BusinessObjectProperty(33, "公費制度名4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property System_name4() As String '公費制度名4
            Get
                Return Me.m_System_name4
            End Get
            Set(ByVal Value As String)
                Me.m_System_name4 = Value
            End Set
        End Property
        <BusinessObjectProperty(34, "負担者番号4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Burden_no4() As String '負担者番号4
            Get
                Return Me.m_Burden_no4
            End Get
            Set(ByVal Value As String)
                Me.m_Burden_no4 = Value
            End Set
        End Property
        <BusinessObjectProperty(35, "受給者番号4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
       Public Property Recipient_no4() As String '受給者番号4
            Get
                Return Me.m_Recipient_no4
            End Get
            Set(ByVal Value As String)
                Me.m_Recipient_no4 = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 36 to 40 are the window dates, Display, Delete_kbn and Insurance_kind. All five
        ''' are Hidden and close the part of the row that uses Show and Hidden.
        ''' </summary>
        <BusinessObjectProperty(36, "適用開始日", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Application_start_date() As DateTime '適用開始日
            Get
                Return Me.m_Application_start_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Application_start_date = Value
            End Set
        End Property
        <BusinessObjectProperty(37, "適用終了日", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Application_end_date() As DateTime '適用終了日
            Get
                Return Me.m_Application_end_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Application_end_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Hidden string; the getter hands back exactly what was stored, with no mapping to a
        ''' display state.
        ''' </summary>
        <BusinessObjectProperty(38, "表示区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Display() As String '表示区分
            Get
                Return Me.m_Display
            End Get
            Set(ByVal Value As String)
                Me.m_Display = Value
            End Set
        End Property
        <BusinessObjectProperty(39, "削除区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Delete_kbn() As String '削除区分
            Get
                Return Me.m_Delete_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Delete_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 40 is the last one in the Hidden/Show range; from index 41 the attribute switches
        ''' to PatientBasic and PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(40, "保険種類", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Insurance_kind() As InsuranceKind '保険種類
            Get
                Return Me.m_Insurance_kind
            End Get
            Set(ByVal Value As InsuranceKind)
                Me.m_Insurance_kind = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 41 opens the patient-profile range with PatientBasic; the attribute values now
        ''' alternate in runs between PatientBasic and PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(41, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Patient_name_kana() As String 'フリガナ
            Get
                Return Me.m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                Me.m_Patient_name_kana = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 42 to 44 use PatientDetail, then 45 to 51 return to PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(42, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Marriage_flag() As Boolean '既婚
            Get
                Return Me.m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Marriage_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(43, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Birth_name() As String '旧姓
            Get
                Return Me.m_Birth_name
            End Get
            Set(ByVal Value As String)
                Me.m_Birth_name = Value
            End Set
        End Property
        <BusinessObjectProperty(44, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Receipt_name() As String '領収書宛名
            Get
                Return Me.m_Receipt_name
            End Get
            Set(ByVal Value As String)
                Me.m_Receipt_name = Value
            End Set
        End Property
        <BusinessObjectProperty(45, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Sex_kbn() As Enums.Sex '性別
            Get
                Return Me.m_Sex_kbn
            End Get
            Set(ByVal Value As Enums.Sex)
                Me.m_Sex_kbn = Value
            End Set
        End Property
        ''' <summary>
        ''' No conversion to a date-only value: any time portion on the DateTime passed in is kept
        ''' and returned.
        ''' </summary>
        <BusinessObjectProperty(46, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Birth_date() As DateTime '生年月日
            Get
                Return Me.m_Birth_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Birth_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Stored, not computed. The getter returns whatever was last set, regardless of Birth_date
        ''' or the current date.
        ''' </summary>
        <BusinessObjectProperty(47, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Age() As Integer '年齢
            Get
                Return Me.m_Age
            End Get
            Set(ByVal Value As Integer)
                Me.m_Age = Value
            End Set
        End Property
        <BusinessObjectProperty(48, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Home_phone() As String '電話番号（自宅）
            Get
                Return Me.m_Home_phone
            End Get
            Set(ByVal Value As String)
                Me.m_Home_phone = Value
            End Set
        End Property
        ''' <summary>
        ''' PatientBasic like the phone number it qualifies, so the number and its contact
        ''' permission sit in the same group.
        ''' </summary>
        <BusinessObjectProperty(49, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Contactable_home_phone_flag() As Boolean '連絡可否（自宅）
            Get
                Return Me.m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_home_phone_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(50, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Mobile_phone() As String '電話番号（携帯）
            Get
                Return Me.m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                Me.m_Mobile_phone = Value
            End Set
        End Property
        <BusinessObjectProperty(51, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Contactable_mobile_phone_flag() As Boolean '連絡可否（携帯）
            Get
                Return Me.m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_mobile_phone_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' The FAX pair at 52 and 53 uses PatientDetail, unlike the home and mobile pairs at 48 to
        ''' 51, which use PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(52, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Fax() As String '電話番号（FAX）
            Get
                Return Me.m_Fax
            End Get
            Set(ByVal Value As String)
                Me.m_Fax = Value
            End Set
        End Property
        <BusinessObjectProperty(53, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Contactable_fax_flag() As Boolean '連絡可否（FAX）
            Get
                Return Me.m_Contactable_fax_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Contactable_fax_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(54, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Call_by_kbn() As Enums.CallBy '呼出し方法
            Get
                Return Me.m_Call_by_kbn
            End Get
            Set(ByVal Value As Enums.CallBy)
                Me.m_Call_by_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(55, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Call_by_memo() As String '呼出し方法メモ
            Get
                Return Me.m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                Me.m_Call_by_memo = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 56 to 59 are the two mail address/permission pairs, all PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(56, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Mail_personal() As String 'メール（個人）
            Get
                Return Me.m_Mail_personal
            End Get
            Set(ByVal Value As String)
                Me.m_Mail_personal = Value
            End Set
        End Property
        <BusinessObjectProperty(57, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Mail_personal_allowed_flag() As Boolean 'メール送付（個人）
            Get
                Return Me.m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Mail_personal_allowed_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(58, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Mail_mobile() As String 'メール（携帯）
            Get
                Return Me.m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                Me.m_Mail_mobile = Value
            End Set
        End Property
        <BusinessObjectProperty(59, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Mail_mobile_allowed_flag() As Boolean 'メール送付（携帯）
            Get
                Return Me.m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Mail_mobile_allowed_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 60 to 63, the home zip, both address lines and the DM flag, use PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(60, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Zip_code_home() As String '郵便番号（自宅）
            Get
                Return Me.m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                Me.m_Zip_code_home = Value
            End Set
        End Property
        <BusinessObjectProperty(61, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Address_home1() As String '住所1（自宅）
            Get
                Return Me.m_Address_home1
            End Get
            Set(ByVal Value As String)
                Me.m_Address_home1 = Value
            End Set
        End Property
        <BusinessObjectProperty(62, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Address_home2() As String '住所2（自宅）
            Get
                Return Me.m_Address_home2
            End Get
            Set(ByVal Value As String)
                Me.m_Address_home2 = Value
            End Set
        End Property
        <BusinessObjectProperty(63, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Dm_home_flag() As Boolean 'DM可否（自宅）
            Get
                Return Me.m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Dm_home_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 64 to 68 mirror the home address for the other address and use PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(64, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Other_name() As String 'その他名
            Get
                Return Me.m_Other_name
            End Get
            Set(ByVal Value As String)
                Me.m_Other_name = Value
            End Set
        End Property
        <BusinessObjectProperty(65, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Zip_code_other() As String '郵便番号（その他）
            Get
                Return Me.m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                Me.m_Zip_code_other = Value
            End Set
        End Property
        <BusinessObjectProperty(66, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Address_other1() As String '住所1（その他）
            Get
                Return Me.m_Address_other1
            End Get
            Set(ByVal Value As String)
                Me.m_Address_other1 = Value
            End Set
        End Property
        <BusinessObjectProperty(67, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Address_other2() As String '住所2（その他）
            Get
                Return Me.m_Address_other2
            End Get
            Set(ByVal Value As String)
                Me.m_Address_other2 = Value
            End Set
        End Property
        <BusinessObjectProperty(68, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Dm_other_flag() As Boolean 'DM可否（その他）
            Get
                Return Me.m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Dm_other_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(69, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property First_visit_date() As DateTime '初診日
            Get
                Return Me.m_First_visit_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_First_visit_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 70 is the only PatientBasic entry between 64 and 102; the surrounding indices all
        ''' use PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(70, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Precautions() As String '注意事項
            Get
                Return Me.m_Precautions
            End Get
            Set(ByVal Value As String)
                Me.m_Precautions = Value
            End Set
        End Property
        <BusinessObjectProperty(71, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Occupation_name() As String '職業
            Get
                Return Me.m_Occupation_name
            End Get
            Set(ByVal Value As String)
                Me.m_Occupation_name = Value
            End Set
        End Property
        ''' <summary>
        ''' No setter logic links this flag to Death_date, so clearing the flag leaves any stored
        ''' date in place.
        ''' </summary>
        <BusinessObjectProperty(72, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Death_flag() As Boolean '死亡
            Get
                Return Me.m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Death_flag = Value
            End Set
        End Property
        ''' <summary>
        ''' An unset value reads as DateTime.MinValue, so a caller that displays this date has to
        ''' decide how to treat that value.
        ''' </summary>
        <BusinessObjectProperty(73, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Death_date() As DateTime '死亡日
            Get
                Return Me.m_Death_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Death_date = Value
            End Set
        End Property
        <BusinessObjectProperty(74, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Point_member_flag() As Boolean 'ポイント会員
            Get
                Return Me.m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Point_member_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(75, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Introduce_name() As String '紹介元
            Get
                Return Me.m_Introduce_name
            End Get
            Set(ByVal Value As String)
                Me.m_Introduce_name = Value
            End Set
        End Property
        <BusinessObjectProperty(76, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Special_name1() As String '特記1
            Get
                Return Me.m_Special_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(77, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Special_name2() As String '特記2
            Get
                Return Me.m_Special_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(78, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String '特記3
            Get
                Return Me.m_Special_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Special_name3 = Value
            End Set
        End Property
        ''' <summary>
        ''' Decimal, so no floating-point rounding is added between set and get.
        ''' </summary>
        <BusinessObjectProperty(79, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Height() As Decimal '身長
            Get
                Return Me.m_Height
            End Get
            Set(ByVal Value As Decimal)
                Me.m_Height = Value
            End Set
        End Property
        <BusinessObjectProperty(80, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Weight() As Decimal '体重
            Get
                Return Me.m_Weight
            End Get
            Set(ByVal Value As Decimal)
                Me.m_Weight = Value
            End Set
        End Property
        ''' <summary>
        ''' Both blood-type properties pass the enum value through unchanged, including values that
        ''' are not named members of the enum.
        ''' </summary>
        <BusinessObjectProperty(81, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Blood_rhway_kbn() As Enums.BloodRhway '血液型（RH形式）
            Get
                Return Me.m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As Enums.BloodRhway)
                Me.m_Blood_rhway_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(82, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Blood_abway_kbn() As Enums.BloodAbway '血液型（AB形式）
            Get
                Return Me.m_Blood_abway_kbn
            End Get
            Set(ByVal Value As Enums.BloodAbway)
                Me.m_Blood_abway_kbn = Value
            End Set
        End Property
        <BusinessObjectProperty(83, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Smoking_flag() As Boolean '喫煙
            Get
                Return Me.m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Smoking_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(84, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Smoking_detail() As String '喫煙詳細
            Get
                Return Me.m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                Me.m_Smoking_detail = Value
            End Set
        End Property
        <BusinessObjectProperty(85, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Drinking_flag() As Boolean '飲酒
            Get
                Return Me.m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Drinking_flag = Value
            End Set
        End Property
        <BusinessObjectProperty(86, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Drinking_detail() As String '飲酒詳細
            Get
                Return Me.m_Drinking_detail
            End Get
            Set(ByVal Value As String)
                Me.m_Drinking_detail = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 87 to 93 cover infections, allergies and their remarks, all PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(87, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Infection_name1() As String '感染症1
            Get
                Return Me.m_Infection_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(88, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Infection_name2() As String '感染症2
            Get
                Return Me.m_Infection_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(89, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Infection_name3() As String '感染症3
            Get
                Return Me.m_Infection_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_name3 = Value
            End Set
        End Property
        <BusinessObjectProperty(90, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Allergy_name1() As String 'アレルギー1
            Get
                Return Me.m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(91, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Allergy_name2() As String 'アレルギー2
            Get
                Return Me.m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(92, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Allergy_name3() As String 'アレルギー3
            Get
                Return Me.m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                Me.m_Allergy_name3 = Value
            End Set
        End Property
        <BusinessObjectProperty(93, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Infection_remarks() As String '感染症・アレルギー備考
            Get
                Return Me.m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                Me.m_Infection_remarks = Value
            End Set
        End Property
        <BusinessObjectProperty(94, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Medical_history() As String '既往歴
            Get
                Return Me.m_Medical_history
            End Get
            Set(ByVal Value As String)
                Me.m_Medical_history = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 95 to 98 are the two history pairs; each period comes directly before its
        ''' content.
        ''' </summary>
        <BusinessObjectProperty(95, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Other_clinic_time_1() As String '他院履歴（時期）1
            Get
                Return Me.m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_time_1 = Value
            End Set
        End Property
        <BusinessObjectProperty(96, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Other_clinic_content_1() As String '他院履歴（内容）1
            Get
                Return Me.m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_content_1 = Value
            End Set
        End Property
        <BusinessObjectProperty(97, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Other_clinic_time_2() As String '他院履歴（時期）2
            Get
                Return Me.m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_time_2 = Value
            End Set
        End Property
        <BusinessObjectProperty(98, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Other_clinic_content_2() As String '他院履歴（内容）2
            Get
                Return Me.m_Other_clinic_content_2
            End Get
            Set(ByVal Value As String)
                Me.m_Other_clinic_content_2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 99 to 102 are the two staff pairs; each job name comes directly before the staff
        ''' name.
        ''' </summary>
        <BusinessObjectProperty(99, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Staff_job_name1() As String '担当スタッフ職種1
            Get
                Return Me.m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_job_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(100, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Staff_name1() As String '担当スタッフ1
            Get
                Return Me.m_Staff_name1
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_name1 = Value
            End Set
        End Property
        <BusinessObjectProperty(101, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Staff_job_name2() As String '担当スタッフ職種2
            Get
                Return Me.m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_job_name2 = Value
            End Set
        End Property
        <BusinessObjectProperty(102, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Staff_name2() As String '担当スタッフ2
            Get
                Return Me.m_Staff_name2
            End Get
            Set(ByVal Value As String)
                Me.m_Staff_name2 = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 103 returns to PatientBasic for this single entry before the pconnect pair at 104
        ''' and 105 uses PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(103, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
       Public Property Reception_date() As DateTime '受付日時
            Get
                Return Me.m_Reception_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Reception_date = Value
            End Set
        End Property
        <BusinessObjectProperty(104, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Patient_pconnect_id() As Integer '診察券アプリID
            Get
                Return Me.m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_pconnect_id = Value
            End Set
        End Property
        <BusinessObjectProperty(105, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
       Public Property Patient_pconnect_create_date() As DateTime '診察券アプリ登録日時
            Get
                Return Me.m_Patient_pconnect_create_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Patient_pconnect_create_date = Value
            End Set
        End Property
        ''' <summary>
        ''' Indices 106 to 111 close the sequence with Hidden: base ID, the four audit columns and
        ''' Data_state. With 0 as the first index, the run covers all 112 properties without a gap.
        ''' </summary>
        <BusinessObjectProperty(106, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Base_id() As Integer '拠点ID
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' No setter in this class fills these audit values automatically; they change only when a
        ''' caller assigns them.
        ''' </summary>
        <BusinessObjectProperty(107, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Create_date() As DateTime '登録日時
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Create_date = Value
            End Set
        End Property
        <BusinessObjectProperty(108, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Create_user_id() As Integer '登録ユーザーID
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property
        <BusinessObjectProperty(109, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Update_date() As DateTime '更新日時
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                Me.m_Update_date = Value
            End Set
        End Property
        <BusinessObjectProperty(110, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Update_user_id() As Integer '更新ユーザID
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Index 111 is the last attribute index in the class; this property is set independently
        ''' of every other setter.
        ''' </summary>
        <BusinessObjectProperty(111, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
       Public Property Data_state() As Enums.DataState 'データステータス
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Overrides a member declared on Common.Model and has no setter; the key can only be
        ''' changed through Insurance_combi_id, which writes the same field this getter returns.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Insurance_combi_id
            End Get
        End Property
#End Region

    End Class
End Namespace
