' Holds one row of an account search result as a flat data object that carries sales amounts, the
' payment breakdown and the patient profile side by side. Each private field backs exactly one
' public property whose setter stores the value unchanged and whose getter returns it, so no
' property derives, validates or synchronizes another. Column order, display label and visibility
' group live only in each property's BusinessObjectProperty attribute. The account ID also serves
' as the PrimaryID required by the base model. Option Strict On makes every assignment type-exact,
' forbidding implicit narrowing conversions and late binding.
Option Strict On

Imports Microsoft.VisualBasic
Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Models

  ''' <summary>
  ''' Serializable lets the runtime serialize instances field by field. DataObject flags the class
  ''' to System.ComponentModel data-source tooling as a bindable business object. Inheriting
  ''' Common.Model requires the PrimaryID override at the end of the class, which is answered from
  ''' the account ID field.
  ''' </summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Account_search_view
    Inherits Common.Model
'---------------------------------------------------------------------
'Definition of properties corresponding to table columns
'---------------------------------------------------------------------

#Region " Propeties "

    '売上ID
    Private m_Account_id As Integer
    '患者ID
    Private m_Patient_id As Integer
    'カルテNO
    Private m_Medical_no As String
    '氏名
    Private m_Patient_name As String
    '支払日
    Private m_Pay_date As Date
    '支払時間
    Private m_Pay_time As String
    '広告媒体ID
    Private m_Advertise_id As Integer
    '広告媒体
    Private m_Advertise_name As String
    '会計単位ID
    Private m_Accounting_unit_id As Integer
    '会計単位
    Private m_Accounting_unit_name As String
    '割引きID
    Private m_Discount_id As Integer
    '割引き
    Private m_Discount_name As String
    '税別金額
    Private m_Amount_total_at As Decimal
    '消費税額
    Private m_Amount_total_tax As Decimal
    '売上金額
    Private m_Amount_total As Decimal
    '計上税別金額
    Private m_Amount_total_at_true As Decimal
    '計上消費税額
    Private m_Amount_total_tax_true As Decimal
    '計上売上金額
    Private m_Amount_total_true As Decimal
    'コース残高総額
    Private m_Course_balance_total As Decimal
    '前受金総額
    Private m_Amount_deposit As Decimal
    '未収金受取額
    Private m_Amount_receipt_uncollect As Decimal
    '追加消費税額
    Private m_Amount_add_tax As Decimal
    '総受取金額
    Private m_Amount_receipt_all As Decimal
    '現金受取額
    Private m_Amount_cash As Decimal
    'ポイント充当額
    Private m_Amount_point_appropriation As Decimal
    '振込入金額
    Private m_Amount_bank As Decimal
    '前受金充当現金総額
    Private m_Amount_deposit_appropriation_cash As Decimal
    '前受金充当振込総額
    Private m_Amount_deposit_appropriation_bank As Decimal
    '前受金充当カード総額
    Private m_Amount_deposit_appropriation_card As Decimal
    'カード支払総額
    Private m_Amount_card_total As Decimal
    '未収金入金予定日
    Private m_Uncollect_payment_date As Date
    '未収金額
    Private m_Amount_uncollect As Decimal
    '支払総額
    Private m_Amount_pay_all As Decimal
    'ポイント加算
    Private m_Point_add_flag As Boolean
    '紹介ポイント
    Private m_Introduce_point_flag As Boolean
    '誕生月ポイント
    Private m_Birthmonth_point_flag As Boolean
    '自費保険
    Private m_Insurance_kbn As Common.Enums.InsuranceKbn
    '仮登録
    Private m_Tempreg_flag As Boolean
    '領収書発行済フラグ
    Private m_Print_receipt_flag As Boolean
    '備考
    Private m_Remarks As String
    'フリガナ
    Private m_Patient_name_kana As String
    '既婚
    Private m_Marriage_flag As Boolean
    '旧姓
    Private m_Birth_name As String
    '領収書宛名
    Private m_Receipt_name As String
    '性別
    Private m_Sex_kbn As Common.Enums.Sex
    '生年月日
    Private m_Birth_date As Date
    '年齢
    Private m_Age As Integer
    '電話番号（自宅）
    Private m_Home_phone As String
    '連絡可否（自宅）
    Private m_Contactable_home_phone_flag As Boolean
    '電話番号（携帯）
    Private m_Mobile_phone As String
    '連絡可否（携帯）
    Private m_Contactable_mobile_phone_flag As Boolean
    '電話番号（FAX）
    Private m_Fax As String
    '連絡可否（FAX）
    Private m_Contactable_fax_flag As Boolean
    '呼出し方法
    Private m_Call_by_kbn As Common.Enums.CallBy
    '呼出し方法メモ
    Private m_Call_by_memo As String
    'メール（個人）
    Private m_Mail_personal As String
    'メール送付（個人）
    Private m_Mail_personal_allowed_flag As Boolean
    'メール（携帯）
    Private m_Mail_mobile As String
    'メール送付（携帯）
    Private m_Mail_mobile_allowed_flag As Boolean
    '郵便番号（自宅）
    Private m_Zip_code_home As String
    '住所1（自宅）
    Private m_Address_home1 As String
    '住所2（自宅）
    Private m_Address_home2 As String
    'DM可否（自宅）
    Private m_Dm_home_flag As Boolean
    'その他名
    Private m_Other_name As String
    '郵便番号（その他）
    Private m_Zip_code_other As String
    '住所1（その他）
    Private m_Address_other1 As String
    '住所2（その他）
    Private m_Address_other2 As String
    'DM可否（その他）
    Private m_Dm_other_flag As Boolean
    '初診日
    Private m_First_visit_date As Date
    '注意事項
    Private m_Precautions As String
    '職業
    Private m_Occupation_name As String
    '死亡
    Private m_Death_flag As Boolean
    '死亡日
    Private m_Death_date As Date
    'ポイント会員
    Private m_Point_member_flag As Boolean
    '紹介元
    Private m_Introduce_name As String
    '特記1
    Private m_Special_name1 As String
    '特記2
    Private m_Special_name2 As String
    '特記3
    Private m_Special_name3 As String
    '身長
    Private m_Height As Decimal
    '体重
    Private m_Weight As Decimal
    '血液型（RH形式）
    Private m_Blood_rhway_kbn As Common.Enums.BloodRhway
    '血液型（AB形式）
    Private m_Blood_abway_kbn As Common.Enums.BloodAbway
    '喫煙
    Private m_Smoking_flag As Boolean
    '喫煙詳細
    Private m_Smoking_detail As String
    '飲酒
    Private m_Drinking_flag As Boolean
    '飲酒詳細
    Private m_Drinking_detail As String
    '感染症1
    Private m_Infection_name1 As String
    '感染症2
    Private m_Infection_name2 As String
    '感染症3
    Private m_Infection_name3 As String
    'アレルギー1
    Private m_Allergy_name1 As String
    'アレルギー2
    Private m_Allergy_name2 As String
    'アレルギー3
    Private m_Allergy_name3 As String
    '感染症・アレルギー備考
    Private m_Infection_remarks As String
    '既往歴
    Private m_Medical_history As String
    '他院履歴（時期）1
    Private m_Other_clinic_time_1 As String
    '他院履歴（内容）1
    Private m_Other_clinic_content_1 As String
    '他院履歴（時期）2
    Private m_Other_clinic_time_2 As String
    '他院履歴（内容）2
    Private m_Other_clinic_content_2 As String
    '担当スタッフ職種1
    Private m_Staff_job_name1 As String
    '担当スタッフ1
    Private m_Staff_name1 As String
    '担当スタッフ職種2
    Private m_Staff_job_name2 As String
    '担当スタッフ2
    Private m_Staff_name2 As String
    '受付日時
    Private m_Reception_date As Date
    '診察券アプリID
    Private m_Patient_pconnect_id As Integer
    '診察券アプリ登録日時
    Private m_Patient_pconnect_create_date As Date
    '外国人
    Private m_Foreigner_flag As Boolean
    'モニター
    Private m_Monitor_flag As Boolean
    '拠点ID
    Private m_Base_id As Integer
    '登録日時
    Private m_Create_date As Date
    '登録ユーザーID
    Private m_Create_user_id As Integer
    '更新日時
    Private m_Update_date As Date
    '更新ユーザID
    Private m_Update_user_id As Integer
    'データステータス
    Private m_Data_state As Common.Enums.DataState

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Leaves every field at its language default: Integer, Decimal and enum fields are 0, Booleans
    ''' are False, strings are Nothing and Dates are Date.MinValue. Values arrive afterwards through
    ''' the property setters, so any property never assigned reads back as that default. For
    ''' example, Pay_date on an unfilled object equals Date.MinValue.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal account_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal accounting_unit_id As Integer, ByVal accounting_unit_name As String, ByVal discount_id As Integer, ByVal discount_name As String, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_add_tax As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As Date, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal point_add_flag As Boolean, ByVal introduce_point_flag As Boolean, ByVal birthmonth_point_flag As Boolean, ByVal insurance_kbn As Common.Enums.InsuranceKbn, ByVal tempreg_flag As Boolean, ByVal print_receipt_flag As Boolean, ByVal remarks As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Common.Enums.BloodRhway, ByVal blood_abway_kbn As Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal foreigner_flag As Boolean, ByVal monitor_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

#End Region


    ''' <summary>
    ''' DataObjectField(True, True, False) declares this column as primary key, identity and not
    ''' nullable to tooling that reads DataObjectFieldAttribute; no other property carries it. Index
    ''' 0 opens the BusinessObjectProperty sequence, which runs 0 to 112 without gaps in declaration
    ''' order. A property inserted mid-list would need every later index shifted to keep that
    ''' sequence unique.
    ''' </summary>
    <DataObjectField(True, True, False)>
    <BusinessObjectProperty(0, "売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Account_id As Integer
      Set(Value As Integer)
        ' The same field is returned by PrimaryID, so assigning here also changes the object's
        ' primary identity. Nothing rejects 0 or negative IDs, and 0 is also what a freshly
        ' constructed object reports.
        Me.m_Account_id = Value
      End Set
      Get
        Return Me.m_Account_id
      End Get
    End Property

    ''' <summary>
    ''' Hidden like the other ID columns at indexes 0, 6, 8 and 10. The visible way to identify the
    ''' patient in this row is Medical_no and Patient_name at indexes 2 and 3.
    ''' </summary>
    <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id As Integer
      Set(Value As Integer)
        Me.m_Patient_id = Value
      End Set
      Get
        Return Me.m_Patient_id
      End Get
    End Property

    ''' <summary>
    ''' First column in the Show group. It is kept as String rather than Integer, so leading zeros
    ''' or non-digit characters in the chart number pass through unchanged.
    ''' </summary>
    <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no As String
      Set(Value As String)
        ' Nothing is accepted and returned as Nothing, not converted to an empty string, so
        ' display code must handle both.
        Me.m_Medical_no = Value
      End Set
      Get
        Return Me.m_Medical_no
      End Get
    End Property

    <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name As String
      Set(Value As String)
        Me.m_Patient_name = Value
      End Set
      Get
        Return Me.m_Patient_name
      End Get
    End Property

    ''' <summary>
    ''' The payment day and its time of day are held apart. Pay_date is a Date and Pay_time is free
    ''' text, and nothing here combines them, so a time component inside Pay_date and the Pay_time
    ''' text can disagree.
    ''' </summary>
    <BusinessObjectProperty(4, "支払日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Pay_date As Date
      Set(Value As Date)
        Me.m_Pay_date = Value
      End Set
      Get
        Return Me.m_Pay_date
      End Get
    End Property

    ''' <summary>
    ''' No format is enforced on the time text. Any string, including Nothing, is stored as given.
    ''' </summary>
    <BusinessObjectProperty(5, "支払時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Pay_time As String
      Set(Value As String)
        Me.m_Pay_time = Value
      End Set
      Get
        Return Me.m_Pay_time
      End Get
    End Property

    ''' <summary>
    ''' Starts the first of three hidden-ID/visible-name pairs (6/7, 8/9, 10/11). In each pair the
    ''' ID immediately precedes the name it goes with.
    ''' </summary>
    <BusinessObjectProperty(6, "広告媒体ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Advertise_id As Integer
      Set(Value As Integer)
        ' Setting the ID does not look up or refresh Advertise_name, so the two stay consistent
        ' only if the caller assigns both.
        Me.m_Advertise_id = Value
      End Set
      Get
        Return Me.m_Advertise_id
      End Get
    End Property

    <BusinessObjectProperty(7, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Advertise_name As String
      Set(Value As String)
        Me.m_Advertise_name = Value
      End Set
      Get
        Return Me.m_Advertise_name
      End Get
    End Property

    ''' <summary>
    ''' Second ID/name pair. The ID is Hidden while Accounting_unit_name at index 9 carries the
    ''' visible text.
    ''' </summary>
    <BusinessObjectProperty(8, "会計単位ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Accounting_unit_id As Integer
      Set(Value As Integer)
        Me.m_Accounting_unit_id = Value
      End Set
      Get
        Return Me.m_Accounting_unit_id
      End Get
    End Property

    <BusinessObjectProperty(9, "会計単位", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Accounting_unit_name As String
      Set(Value As String)
        ' Stored as given with no tie to Accounting_unit_id. A name set alone leaves the ID at its
        ' previous value, 0 on a new object.
        Me.m_Accounting_unit_name = Value
      End Set
      Get
        Return Me.m_Accounting_unit_name
      End Get
    End Property

    ''' <summary>
    ''' Third ID/name pair. Like the others, the ID and Discount_name are independent fields.
    ''' </summary>
    <BusinessObjectProperty(10, "割引きID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Discount_id As Integer
      Set(Value As Integer)
        Me.m_Discount_id = Value
      End Set
      Get
        Return Me.m_Discount_id
      End Get
    End Property

    <BusinessObjectProperty(11, "割引き", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Discount_name As String
      Set(Value As String)
        Me.m_Discount_name = Value
      End Set
      Get
        Return Me.m_Discount_name
      End Get
    End Property

    ''' <summary>
    ''' Opens the run of Decimal amount columns, which represents currency exactly in base ten.
    ''' Nothing here adds the parts together. For example, setting this to 1000 and Amount_total_tax
    ''' to 100 leaves Amount_total at whatever was last assigned, 0 on a fresh object.
    ''' </summary>
    <BusinessObjectProperty(12, "税別金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total_at As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total_at = Value
      End Set
      Get
        Return Me.m_Amount_total_at
      End Get
    End Property

    ''' <summary>
    ''' Stored independently of the pre-tax and total amounts. Negative values are accepted because
    ''' there is no range check.
    ''' </summary>
    <BusinessObjectProperty(13, "消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total_tax As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total_tax = Value
      End Set
      Get
        Return Me.m_Amount_total_tax
      End Get
    End Property

    ''' <summary>
    ''' A plain stored value, not a computed sum. It is set separately from Amount_total_at and
    ''' Amount_total_tax and may differ from their total.
    ''' </summary>
    <BusinessObjectProperty(14, "売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total = Value
      End Set
      Get
        Return Me.m_Amount_total
      End Get
    End Property

    ''' <summary>
    ''' First of a second pre-tax/tax/total trio (indexes 15 to 17) whose labels mark them as booked
    ''' figures. They share no field with the trio at 12 to 14, so updating one trio leaves the
    ''' other untouched.
    ''' </summary>
    <BusinessObjectProperty(15, "計上税別金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total_at_true As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total_at_true = Value
      End Set
      Get
        Return Me.m_Amount_total_at_true
      End Get
    End Property

    ''' <summary>
    ''' Independent of Amount_total_tax. Both tax figures can be read side by side without one
    ''' overwriting the other.
    ''' </summary>
    <BusinessObjectProperty(16, "計上消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total_tax_true As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total_tax_true = Value
      End Set
      Get
        Return Me.m_Amount_total_tax_true
      End Get
    End Property

    ''' <summary>
    ''' Booked total held separately from Amount_total. For example, Amount_total 1100 and
    ''' Amount_total_true 0 can coexist on one object.
    ''' </summary>
    <BusinessObjectProperty(17, "計上売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_total_true As Decimal
      Set(Value As Decimal)
        Me.m_Amount_total_true = Value
      End Set
      Get
        Return Me.m_Amount_total_true
      End Get
    End Property

    ''' <summary>
    ''' Aggregate balance held as a single Decimal. There is no per-course breakdown on this object.
    ''' </summary>
    <BusinessObjectProperty(18, "コース残高総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Course_balance_total As Decimal
      Set(Value As Decimal)
        Me.m_Course_balance_total = Value
      End Set
      Get
        Return Me.m_Course_balance_total
      End Get
    End Property

    ''' <summary>
    ''' Advance-payment total. The three appropriation columns at 26 to 28 are stored separately and
    ''' are not checked against it.
    ''' </summary>
    <BusinessObjectProperty(19, "前受金総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_deposit As Decimal
      Set(Value As Decimal)
        Me.m_Amount_deposit = Value
      End Set
      Get
        Return Me.m_Amount_deposit
      End Get
    End Property

    ''' <summary>
    ''' Amount received against an earlier uncollected balance. It is independent of
    ''' Amount_uncollect at index 31.
    ''' </summary>
    <BusinessObjectProperty(20, "未収金受取額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_receipt_uncollect As Decimal
      Set(Value As Decimal)
        Me.m_Amount_receipt_uncollect = Value
      End Set
      Get
        Return Me.m_Amount_receipt_uncollect
      End Get
    End Property

    ''' <summary>
    ''' Extra tax amount kept apart from both tax columns above. Nothing folds it into any total.
    ''' </summary>
    <BusinessObjectProperty(21, "追加消費税額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_add_tax As Decimal
      Set(Value As Decimal)
        Me.m_Amount_add_tax = Value
      End Set
      Get
        Return Me.m_Amount_add_tax
      End Get
    End Property

    ''' <summary>
    ''' Overall received amount, stored rather than summed. For example, assigning Amount_cash 3000
    ''' and Amount_bank 2000 leaves this property unchanged until it is set directly.
    ''' </summary>
    <BusinessObjectProperty(22, "総受取金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_receipt_all As Decimal
      Set(Value As Decimal)
        Me.m_Amount_receipt_all = Value
      End Set
      Get
        Return Me.m_Amount_receipt_all
      End Get
    End Property

    ''' <summary>
    ''' Cash part of the payment. It is one of several method-specific amounts (cash, points, bank,
    ''' card) that the class keeps as separate fields.
    ''' </summary>
    <BusinessObjectProperty(23, "現金受取額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_cash As Decimal
      Set(Value As Decimal)
        Me.m_Amount_cash = Value
      End Set
      Get
        Return Me.m_Amount_cash
      End Get
    End Property

    ''' <summary>
    ''' Point appropriation is a Decimal amount, not a point count, and has no relation to the point
    ''' flags at 33 to 35 or Point_member_flag.
    ''' </summary>
    <BusinessObjectProperty(24, "ポイント充当額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_point_appropriation As Decimal
      Set(Value As Decimal)
        Me.m_Amount_point_appropriation = Value
      End Set
      Get
        Return Me.m_Amount_point_appropriation
      End Get
    End Property

    ''' <summary>
    ''' Bank transfer amount for this payment. It is distinct from the deposit appropriation via
    ''' bank at index 27.
    ''' </summary>
    <BusinessObjectProperty(25, "振込入金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_bank As Decimal
      Set(Value As Decimal)
        Me.m_Amount_bank = Value
      End Set
      Get
        Return Me.m_Amount_bank
      End Get
    End Property

    ''' <summary>
    ''' First of three deposit appropriation amounts split by method: cash, bank and card at indexes
    ''' 26, 27 and 28. Their sum is not compared to Amount_deposit anywhere here.
    ''' </summary>
    <BusinessObjectProperty(26, "前受金充当現金総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_deposit_appropriation_cash As Decimal
      Set(Value As Decimal)
        Me.m_Amount_deposit_appropriation_cash = Value
      End Set
      Get
        Return Me.m_Amount_deposit_appropriation_cash
      End Get
    End Property

    <BusinessObjectProperty(27, "前受金充当振込総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_deposit_appropriation_bank As Decimal
      Set(Value As Decimal)
        ' Stored verbatim. A zero here and a nonzero Amount_bank are both valid states, since they
        ' describe different money flows.
        Me.m_Amount_deposit_appropriation_bank = Value
      End Set
      Get
        Return Me.m_Amount_deposit_appropriation_bank
      End Get
    End Property

    ''' <summary>
    ''' Card portion of the deposit appropriation. It is held separately from Amount_card_total at
    ''' index 29.
    ''' </summary>
    <BusinessObjectProperty(28, "前受金充当カード総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_deposit_appropriation_card As Decimal
      Set(Value As Decimal)
        Me.m_Amount_deposit_appropriation_card = Value
      End Set
      Get
        Return Me.m_Amount_deposit_appropriation_card
      End Get
    End Property

    ''' <summary>
    ''' Card payment total. The class does not check whether it includes the deposit appropriation
    ''' card amount above.
    ''' </summary>
    <BusinessObjectProperty(29, "カード支払総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_card_total As Decimal
      Set(Value As Decimal)
        Me.m_Amount_card_total = Value
      End Set
      Get
        Return Me.m_Amount_card_total
      End Get
    End Property

    ''' <summary>
    ''' A non-nullable Date, so a row with no scheduled date reports Date.MinValue. Assigning
    ''' Nothing in Visual Basic also stores Date.MinValue, so callers should compare against
    ''' Date.MinValue to detect "no date".
    ''' </summary>
    <BusinessObjectProperty(30, "未収金入金予定日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Uncollect_payment_date As Date
      Set(Value As Date)
        Me.m_Uncollect_payment_date = Value
      End Set
      Get
        Return Me.m_Uncollect_payment_date
      End Get
    End Property

    ''' <summary>
    ''' Outstanding amount. No link to Uncollect_payment_date exists, so a nonzero amount with a
    ''' Date.MinValue date is representable.
    ''' </summary>
    <BusinessObjectProperty(31, "未収金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_uncollect As Decimal
      Set(Value As Decimal)
        Me.m_Amount_uncollect = Value
      End Set
      Get
        Return Me.m_Amount_uncollect
      End Get
    End Property

    ''' <summary>
    ''' Last of the Decimal amount run. Like every amount here it is assigned, not derived from the
    ''' receipts or the uncollected balance.
    ''' </summary>
    <BusinessObjectProperty(32, "支払総額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount_pay_all As Decimal
      Set(Value As Decimal)
        Me.m_Amount_pay_all = Value
      End Set
      Get
        Return Me.m_Amount_pay_all
      End Get
    End Property

    ''' <summary>
    ''' First of three Boolean point flags at 33 to 35. Each defaults to False and is set
    ''' independently of the others.
    ''' </summary>
    <BusinessObjectProperty(33, "ポイント加算", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Point_add_flag As Boolean
      Set(Value As Boolean)
        Me.m_Point_add_flag = Value
      End Set
      Get
        Return Me.m_Point_add_flag
      End Get
    End Property

    <BusinessObjectProperty(34, "紹介ポイント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Introduce_point_flag As Boolean
      Set(Value As Boolean)
        Me.m_Introduce_point_flag = Value
      End Set
      Get
        Return Me.m_Introduce_point_flag
      End Get
    End Property

    ''' <summary>
    ''' Stored as given. Nothing here compares Birth_date's month with the payment date to set this
    ''' flag.
    ''' </summary>
    <BusinessObjectProperty(35, "誕生月ポイント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Birthmonth_point_flag As Boolean
      Set(Value As Boolean)
        Me.m_Birthmonth_point_flag = Value
      End Set
      Get
        Return Me.m_Birthmonth_point_flag
      End Get
    End Property

    ''' <summary>
    ''' The only Hidden column inside the Show run from 2 to 39 that is not an ID. Its enum default
    ''' is the member with value 0 when unset.
    ''' </summary>
    <BusinessObjectProperty(36, "自費保険", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Insurance_kbn As Common.Enums.InsuranceKbn
      Set(Value As Common.Enums.InsuranceKbn)
        Me.m_Insurance_kbn = Value
      End Set
      Get
        Return Me.m_Insurance_kbn
      End Get
    End Property

    ''' <summary>
    ''' Displayed Boolean. It defaults to False on a new object because the parameterless
    ''' constructor assigns nothing.
    ''' </summary>
    <BusinessObjectProperty(37, "仮登録", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Tempreg_flag As Boolean
      Set(Value As Boolean)
        Me.m_Tempreg_flag = Value
      End Set
      Get
        Return Me.m_Tempreg_flag
      End Get
    End Property

    ''' <summary>
    ''' Set only through this setter. No method on this class flips it when a receipt is produced.
    ''' </summary>
    <BusinessObjectProperty(38, "領収書発行済フラグ", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Print_receipt_flag As Boolean
      Set(Value As Boolean)
        Me.m_Print_receipt_flag = Value
      End Set
      Get
        Return Me.m_Print_receipt_flag
      End Get
    End Property

    ''' <summary>
    ''' Last column of the Show group at index 39. From index 40 onward the groups switch to
    ''' PatientBasic and PatientDetail for the patient profile columns.
    ''' </summary>
    <BusinessObjectProperty(39, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Remarks As String
      Set(Value As String)
        Me.m_Remarks = Value
      End Set
      Get
        Return Me.m_Remarks
      End Get
    End Property

    ''' <summary>
    ''' First PatientBasic column. Basic and Detail columns are interleaved by index rather than
    ''' grouped in two contiguous blocks.
    ''' </summary>
    <BusinessObjectProperty(40, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana As String
      Set(Value As String)
        Me.m_Patient_name_kana = Value
      End Set
      Get
        Return Me.m_Patient_name_kana
      End Get
    End Property

    ''' <summary>
    ''' Stored apart from Birth_name. A True flag with Birth_name Nothing, or the reverse, is
    ''' accepted.
    ''' </summary>
    <BusinessObjectProperty(41, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag As Boolean
      Set(Value As Boolean)
        Me.m_Marriage_flag = Value
      End Set
      Get
        Return Me.m_Marriage_flag
      End Get
    End Property

    <BusinessObjectProperty(42, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name As String
      Set(Value As String)
        Me.m_Birth_name = Value
      End Set
      Get
        Return Me.m_Birth_name
      End Get
    End Property

    ''' <summary>
    ''' Receipt addressee text, kept separately from Patient_name. If it is unset, no fallback to
    ''' Patient_name happens here.
    ''' </summary>
    <BusinessObjectProperty(43, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name As String
      Set(Value As String)
        Me.m_Receipt_name = Value
      End Set
      Get
        Return Me.m_Receipt_name
      End Get
    End Property

    ''' <summary>
    ''' Enum-typed. An unset value reads as the Sex member whose underlying value is 0.
    ''' </summary>
    <BusinessObjectProperty(44, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn As Common.Enums.Sex
      Set(Value As Common.Enums.Sex)
        Me.m_Sex_kbn = Value
      End Set
      Get
        Return Me.m_Sex_kbn
      End Get
    End Property

    ''' <summary>
    ''' Non-nullable, so an unknown birth date appears as Date.MinValue.
    ''' </summary>
    <BusinessObjectProperty(45, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date As Date
      Set(Value As Date)
        Me.m_Birth_date = Value
      End Set
      Get
        Return Me.m_Birth_date
      End Get
    End Property

    ''' <summary>
    ''' Stored, not computed from Birth_date. Changing Birth_date leaves Age at its last assigned
    ''' value, 0 on a new object.
    ''' </summary>
    <BusinessObjectProperty(46, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age As Integer
      Set(Value As Integer)
        Me.m_Age = Value
      End Set
      Get
        Return Me.m_Age
      End Get
    End Property

    ''' <summary>
    ''' Each phone number is paired with a contact permission flag at the following index (47/48,
    ''' 49/50, 51/52). The number and the flag are independent fields.
    ''' </summary>
    <BusinessObjectProperty(47, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone As String
      Set(Value As String)
        Me.m_Home_phone = Value
      End Set
      Get
        Return Me.m_Home_phone
      End Get
    End Property

    <BusinessObjectProperty(48, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag As Boolean
      Set(Value As Boolean)
        ' Accepts True even when Home_phone is Nothing or empty, since no cross-check is made.
        Me.m_Contactable_home_phone_flag = Value
      End Set
      Get
        Return Me.m_Contactable_home_phone_flag
      End Get
    End Property

    <BusinessObjectProperty(49, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone As String
      Set(Value As String)
        Me.m_Mobile_phone = Value
      End Set
      Get
        Return Me.m_Mobile_phone
      End Get
    End Property

    <BusinessObjectProperty(50, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag As Boolean
      Set(Value As Boolean)
        Me.m_Contactable_mobile_phone_flag = Value
      End Set
      Get
        Return Me.m_Contactable_mobile_phone_flag
      End Get
    End Property

    ''' <summary>
    ''' The fax pair sits in PatientDetail while the home and mobile pairs above are PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(51, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax As String
      Set(Value As String)
        Me.m_Fax = Value
      End Set
      Get
        Return Me.m_Fax
      End Get
    End Property

    <BusinessObjectProperty(52, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag As Boolean
      Set(Value As Boolean)
        Me.m_Contactable_fax_flag = Value
      End Set
      Get
        Return Me.m_Contactable_fax_flag
      End Get
    End Property

    ''' <summary>
    ''' Enum choice with a free-text companion, Call_by_memo, at index 54. The memo is kept whatever
    ''' enum value is set.
    ''' </summary>
    <BusinessObjectProperty(53, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn As Common.Enums.CallBy
      Set(Value As Common.Enums.CallBy)
        Me.m_Call_by_kbn = Value
      End Set
      Get
        Return Me.m_Call_by_kbn
      End Get
    End Property

    <BusinessObjectProperty(54, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo As String
      Set(Value As String)
        Me.m_Call_by_memo = Value
      End Set
      Get
        Return Me.m_Call_by_memo
      End Get
    End Property

    ''' <summary>
    ''' Each email address is paired with a send-permission flag at the next index (55/56, 57/58),
    ''' both in PatientDetail. No address format is checked.
    ''' </summary>
    <BusinessObjectProperty(55, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal As String
      Set(Value As String)
        Me.m_Mail_personal = Value
      End Set
      Get
        Return Me.m_Mail_personal
      End Get
    End Property

    <BusinessObjectProperty(56, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag As Boolean
      Set(Value As Boolean)
        Me.m_Mail_personal_allowed_flag = Value
      End Set
      Get
        Return Me.m_Mail_personal_allowed_flag
      End Get
    End Property

    <BusinessObjectProperty(57, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile As String
      Set(Value As String)
        Me.m_Mail_mobile = Value
      End Set
      Get
        Return Me.m_Mail_mobile
      End Get
    End Property

    <BusinessObjectProperty(58, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag As Boolean
      Set(Value As Boolean)
        Me.m_Mail_mobile_allowed_flag = Value
      End Set
      Get
        Return Me.m_Mail_mobile_allowed_flag
      End Get
    End Property

    ''' <summary>
    ''' Postal code kept as String, so any separators or leading zeros are stored as given.
    ''' </summary>
    <BusinessObjectProperty(59, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home As String
      Set(Value As String)
        Me.m_Zip_code_home = Value
      End Set
      Get
        Return Me.m_Zip_code_home
      End Get
    End Property

    ''' <summary>
    ''' Home address split into two text lines (60 and 61). Both belong to PatientBasic together
    ''' with the zip code and the DM flag at 62.
    ''' </summary>
    <BusinessObjectProperty(60, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1 As String
      Set(Value As String)
        Me.m_Address_home1 = Value
      End Set
      Get
        Return Me.m_Address_home1
      End Get
    End Property

    <BusinessObjectProperty(61, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2 As String
      Set(Value As String)
        Me.m_Address_home2 = Value
      End Set
      Get
        Return Me.m_Address_home2
      End Get
    End Property

    <BusinessObjectProperty(62, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag As Boolean
      Set(Value As Boolean)
        Me.m_Dm_home_flag = Value
      End Set
      Get
        Return Me.m_Dm_home_flag
      End Get
    End Property

    ''' <summary>
    ''' Starts the alternate-address block (63 to 67): name, postal code, two address lines and a DM
    ''' flag. The whole block is PatientDetail, while the home counterpart is PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(63, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name As String
      Set(Value As String)
        Me.m_Other_name = Value
      End Set
      Get
        Return Me.m_Other_name
      End Get
    End Property

    <BusinessObjectProperty(64, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other As String
      Set(Value As String)
        Me.m_Zip_code_other = Value
      End Set
      Get
        Return Me.m_Zip_code_other
      End Get
    End Property

    <BusinessObjectProperty(65, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1 As String
      Set(Value As String)
        Me.m_Address_other1 = Value
      End Set
      Get
        Return Me.m_Address_other1
      End Get
    End Property

    <BusinessObjectProperty(66, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2 As String
      Set(Value As String)
        Me.m_Address_other2 = Value
      End Set
      Get
        Return Me.m_Address_other2
      End Get
    End Property

    ''' <summary>
    ''' Mail permission for the alternate address, independent of Dm_home_flag. Both may be True at
    ''' once.
    ''' </summary>
    <BusinessObjectProperty(67, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag As Boolean
      Set(Value As Boolean)
        Me.m_Dm_other_flag = Value
      End Set
      Get
        Return Me.m_Dm_other_flag
      End Get
    End Property

    ''' <summary>
    ''' Non-nullable Date. A patient with no recorded first visit reads Date.MinValue.
    ''' </summary>
    <BusinessObjectProperty(68, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date As Date
      Set(Value As Date)
        Me.m_First_visit_date = Value
      End Set
      Get
        Return Me.m_First_visit_date
      End Get
    End Property

    ''' <summary>
    ''' One of the few PatientBasic columns among the later indexes, alongside Reception_date at
    ''' 102.
    ''' </summary>
    <BusinessObjectProperty(69, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions As String
      Set(Value As String)
        Me.m_Precautions = Value
      End Set
      Get
        Return Me.m_Precautions
      End Get
    End Property

    <BusinessObjectProperty(70, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name As String
      Set(Value As String)
        Me.m_Occupation_name = Value
      End Set
      Get
        Return Me.m_Occupation_name
      End Get
    End Property

    ''' <summary>
    ''' Death_flag and Death_date at index 72 are separate fields. A True flag with Death_date at
    ''' Date.MinValue, or a set date with False, is accepted.
    ''' </summary>
    <BusinessObjectProperty(71, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag As Boolean
      Set(Value As Boolean)
        Me.m_Death_flag = Value
      End Set
      Get
        Return Me.m_Death_flag
      End Get
    End Property

    <BusinessObjectProperty(72, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date As Date
      Set(Value As Date)
        Me.m_Death_date = Value
      End Set
      Get
        Return Me.m_Death_date
      End Get
    End Property

    ''' <summary>
    ''' Membership flag with no tie to the point flags on the account side (33 to 35) or to
    ''' Amount_point_appropriation.
    ''' </summary>
    <BusinessObjectProperty(73, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag As Boolean
      Set(Value As Boolean)
        Me.m_Point_member_flag = Value
      End Set
      Get
        Return Me.m_Point_member_flag
      End Get
    End Property

    <BusinessObjectProperty(74, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name As String
      Set(Value As String)
        Me.m_Introduce_name = Value
      End Set
      Get
        Return Me.m_Introduce_name
      End Get
    End Property

    ''' <summary>
    ''' Three numbered special-note slots (75 to 77) of the same shape. Values are not shifted up
    ''' when an earlier slot is empty.
    ''' </summary>
    <BusinessObjectProperty(75, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1 As String
      Set(Value As String)
        Me.m_Special_name1 = Value
      End Set
      Get
        Return Me.m_Special_name1
      End Get
    End Property

    <BusinessObjectProperty(76, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2 As String
      Set(Value As String)
        Me.m_Special_name2 = Value
      End Set
      Get
        Return Me.m_Special_name2
      End Get
    End Property

    <BusinessObjectProperty(77, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3 As String
      Set(Value As String)
        Me.m_Special_name3 = Value
      End Set
      Get
        Return Me.m_Special_name3
      End Get
    End Property

    ''' <summary>
    ''' Decimal with no unit or range enforced. For example, 0 is both the unset default and a
    ''' storable value, so the two cannot be told apart.
    ''' </summary>
    <BusinessObjectProperty(78, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height As Decimal
      Set(Value As Decimal)
        Me.m_Height = Value
      End Set
      Get
        Return Me.m_Height
      End Get
    End Property

    <BusinessObjectProperty(79, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight As Decimal
      Set(Value As Decimal)
        Me.m_Weight = Value
      End Set
      Get
        Return Me.m_Weight
      End Get
    End Property

    ''' <summary>
    ''' Blood type is split across two enums, Rh at 80 and ABO at 81. Each defaults to its 0-valued
    ''' member independently.
    ''' </summary>
    <BusinessObjectProperty(80, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn As Common.Enums.BloodRhway
      Set(Value As Common.Enums.BloodRhway)
        Me.m_Blood_rhway_kbn = Value
      End Set
      Get
        Return Me.m_Blood_rhway_kbn
      End Get
    End Property

    <BusinessObjectProperty(81, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn As Common.Enums.BloodAbway
      Set(Value As Common.Enums.BloodAbway)
        Me.m_Blood_abway_kbn = Value
      End Set
      Get
        Return Me.m_Blood_abway_kbn
      End Get
    End Property

    ''' <summary>
    ''' Boolean plus a detail text at the next index. The same pattern is used for drinking at
    ''' 84/85, and detail text is kept even when the flag is False.
    ''' </summary>
    <BusinessObjectProperty(82, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag As Boolean
      Set(Value As Boolean)
        Me.m_Smoking_flag = Value
      End Set
      Get
        Return Me.m_Smoking_flag
      End Get
    End Property

    <BusinessObjectProperty(83, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail As String
      Set(Value As String)
        Me.m_Smoking_detail = Value
      End Set
      Get
        Return Me.m_Smoking_detail
      End Get
    End Property

    <BusinessObjectProperty(84, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag As Boolean
      Set(Value As Boolean)
        Me.m_Drinking_flag = Value
      End Set
      Get
        Return Me.m_Drinking_flag
      End Get
    End Property

    <BusinessObjectProperty(85, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail As String
      Set(Value As String)
        Me.m_Drinking_detail = Value
      End Set
      Get
        Return Me.m_Drinking_detail
      End Get
    End Property

    ''' <summary>
    ''' Three numbered infection slots (86 to 88) and three allergy slots (89 to 91). Both groups
    ''' share one remarks field at index 92.
    ''' </summary>
    <BusinessObjectProperty(86, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1 As String
      Set(Value As String)
        Me.m_Infection_name1 = Value
      End Set
      Get
        Return Me.m_Infection_name1
      End Get
    End Property

    <BusinessObjectProperty(87, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2 As String
      Set(Value As String)
        Me.m_Infection_name2 = Value
      End Set
      Get
        Return Me.m_Infection_name2
      End Get
    End Property

    <BusinessObjectProperty(88, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3 As String
      Set(Value As String)
        Me.m_Infection_name3 = Value
      End Set
      Get
        Return Me.m_Infection_name3
      End Get
    End Property

    <BusinessObjectProperty(89, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1 As String
      Set(Value As String)
        Me.m_Allergy_name1 = Value
      End Set
      Get
        Return Me.m_Allergy_name1
      End Get
    End Property

    <BusinessObjectProperty(90, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2 As String
      Set(Value As String)
        Me.m_Allergy_name2 = Value
      End Set
      Get
        Return Me.m_Allergy_name2
      End Get
    End Property

    <BusinessObjectProperty(91, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3 As String
      Set(Value As String)
        Me.m_Allergy_name3 = Value
      End Set
      Get
        Return Me.m_Allergy_name3
      End Get
    End Property

    <BusinessObjectProperty(92, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks As String
      Set(Value As String)
        Me.m_Infection_remarks = Value
      End Set
      Get
        Return Me.m_Infection_remarks
      End Get
    End Property

    ''' <summary>
    ''' Free-text history, distinct from the structured infection and allergy slots above.
    ''' </summary>
    <BusinessObjectProperty(93, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history As String
      Set(Value As String)
        Me.m_Medical_history = Value
      End Set
      Get
        Return Me.m_Medical_history
      End Get
    End Property

    ''' <summary>
    ''' The period of an outside clinic visit is a String, not a Date, so any wording is accepted.
    ''' Two period/content pairs are held (94/95, 96/97).
    ''' </summary>
    <BusinessObjectProperty(94, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1 As String
      Set(Value As String)
        Me.m_Other_clinic_time_1 = Value
      End Set
      Get
        Return Me.m_Other_clinic_time_1
      End Get
    End Property

    <BusinessObjectProperty(95, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1 As String
      Set(Value As String)
        Me.m_Other_clinic_content_1 = Value
      End Set
      Get
        Return Me.m_Other_clinic_content_1
      End Get
    End Property

    <BusinessObjectProperty(96, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2 As String
      Set(Value As String)
        Me.m_Other_clinic_time_2 = Value
      End Set
      Get
        Return Me.m_Other_clinic_time_2
      End Get
    End Property

    <BusinessObjectProperty(97, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2 As String
      Set(Value As String)
        Me.m_Other_clinic_content_2 = Value
      End Set
      Get
        Return Me.m_Other_clinic_content_2
      End Get
    End Property

    ''' <summary>
    ''' Two job/name pairs for assigned staff (98/99, 100/101). They hold display text only, with no
    ''' staff ID column on this object.
    ''' </summary>
    <BusinessObjectProperty(98, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1 As String
      Set(Value As String)
        Me.m_Staff_job_name1 = Value
      End Set
      Get
        Return Me.m_Staff_job_name1
      End Get
    End Property

    <BusinessObjectProperty(99, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1 As String
      Set(Value As String)
        Me.m_Staff_name1 = Value
      End Set
      Get
        Return Me.m_Staff_name1
      End Get
    End Property

    <BusinessObjectProperty(100, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2 As String
      Set(Value As String)
        Me.m_Staff_job_name2 = Value
      End Set
      Get
        Return Me.m_Staff_job_name2
      End Get
    End Property

    <BusinessObjectProperty(101, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2 As String
      Set(Value As String)
        Me.m_Staff_name2 = Value
      End Set
      Get
        Return Me.m_Staff_name2
      End Get
    End Property

    ''' <summary>
    ''' PatientBasic Date. Unlike Pay_date and Pay_time, any time of day is kept inside this same
    ''' Date value.
    ''' </summary>
    <BusinessObjectProperty(102, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date As Date
      Set(Value As Date)
        Me.m_Reception_date = Value
      End Set
      Get
        Return Me.m_Reception_date
      End Get
    End Property

    ''' <summary>
    ''' App-side identifier for the patient. It reads 0 when unset, the same as any other Integer
    ''' field.
    ''' </summary>
    <BusinessObjectProperty(103, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id As Integer
      Set(Value As Integer)
        Me.m_Patient_pconnect_id = Value
      End Set
      Get
        Return Me.m_Patient_pconnect_id
      End Get
    End Property

    ''' <summary>
    ''' Registration timestamp paired with Patient_pconnect_id. It is Date.MinValue when no value
    ''' was assigned.
    ''' </summary>
    <BusinessObjectProperty(104, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date As Date
      Set(Value As Date)
        Me.m_Patient_pconnect_create_date = Value
      End Set
      Get
        Return Me.m_Patient_pconnect_create_date
      End Get
    End Property

    <BusinessObjectProperty(105, "外国人", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Foreigner_flag As Boolean
      Set(Value As Boolean)
        Me.m_Foreigner_flag = Value
      End Set
      Get
        Return Me.m_Foreigner_flag
      End Get
    End Property

    <BusinessObjectProperty(106, "モニター", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Monitor_flag As Boolean
      Set(Value As Boolean)
        Me.m_Monitor_flag = Value
      End Set
      Get
        Return Me.m_Monitor_flag
      End Get
    End Property

    ''' <summary>
    ''' Opens the final Hidden block (107 to 112): the location ID and the create/update audit
    ''' columns, followed by the data state.
    ''' </summary>
    <BusinessObjectProperty(107, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id As Integer
      Set(Value As Integer)
        Me.m_Base_id = Value
      End Set
      Get
        Return Me.m_Base_id
      End Get
    End Property

    ''' <summary>
    ''' Audit timestamp and user ID for creation (108/109), mirrored by update at 110/111. Nothing
    ''' here stamps them automatically.
    ''' </summary>
    <BusinessObjectProperty(108, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date As Date
      Set(Value As Date)
        Me.m_Create_date = Value
      End Set
      Get
        Return Me.m_Create_date
      End Get
    End Property

    <BusinessObjectProperty(109, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id As Integer
      Set(Value As Integer)
        Me.m_Create_user_id = Value
      End Set
      Get
        Return Me.m_Create_user_id
      End Get
    End Property

    <BusinessObjectProperty(110, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date As Date
      Set(Value As Date)
        Me.m_Update_date = Value
      End Set
      Get
        Return Me.m_Update_date
      End Get
    End Property

    <BusinessObjectProperty(111, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id As Integer
      Set(Value As Integer)
        Me.m_Update_user_id = Value
      End Set
      Get
        Return Me.m_Update_user_id
      End Get
    End Property

    ''' <summary>
    ''' Enum row status, last in the index sequence at 112. Its unset value is the DataState member
    ''' with value 0.
    ''' </summary>
    <BusinessObjectProperty(112, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state As Common.Enums.DataState
      Set(Value As Common.Enums.DataState)
        Me.m_Data_state = Value
      End Set
      Get
        Return Me.m_Data_state
      End Get
    End Property

    ''' <summary>
    ''' return account_id
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
      Get
        ' Reads the backing field directly rather than through Account_id. This getter has no
        ' setter of its own, so identity changes only via Account_id. For example, after
        ' Account_id = 42 this returns 42, and it returns 0 on a new instance.
        Return Me.m_Account_id
      End Get
    End Property

  End Class

End Namespace
