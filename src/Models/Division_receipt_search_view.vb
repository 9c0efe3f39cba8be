Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' 診療行為_レセプト検索ビュー
''' </summary>
<Serializable(), System.ComponentModel.DataObject()> _
Public Class Division_receipt_search_view
    Inherits Common.Model

#Region "コンストラクタ"

    ''' <summary>
    ''' Declaring the parameterized constructor removes the implicit parameterless one in Visual
    ''' Basic. This empty constructor is therefore what lets callers and binding code create a blank
    ''' row. On that path every field holds its type's default: 0, False, Nothing, the enum's zero
    ''' value, or 01/01/0001 for Date. Because the class is Serializable, any field type added here
    ''' must also be serializable.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The parameters run in the same sequence as the display indices 0 to 95 below, from
    ''' division_receipt_id to data_state.
    ''' </summary>
    Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal examination_date As Date, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal master_kind As String, ByVal master_code As String, ByVal input_comment As String, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As Common.EnumsReceipt.divisionCategory, ByVal syoho_kbn As Common.Enums.ShohoKbn, ByVal division_code As String, ByVal suryo As Decimal, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal amount As Decimal, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Common.Enums.BloodRhway, ByVal blood_abway_kbn As Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

    End Sub

#End Region

#Region "属性"

    ' 診療行為_レセプトID
    Dim m_Division_receipt_id As Integer
    ''' <summary>
    ''' DataObjectField(True, True) marks this property as both primary key and identity for
    ''' data-binding tools. PrimaryID reads the same field, so the two must stay in step. Dim at
    ''' class level is Private in Visual Basic, so each m_ field is reachable only through its
    ''' property or PrimaryID.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True), BusinessObjectProperty(0, "診療行為_レセプトID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Division_receipt_id() As Integer
        Get
            ' The getter returns the stored Integer directly, with no lookup or caching. A read
            ' right after a set gives back exactly the assigned value, and a blank row reads 0
            ' until something assigns it.
            Return Me.m_Division_receipt_id
        End Get
        Set(ByVal value As Integer)
            ' No setter in this class validates, trims or converts its value. A negative Amount or
            ' Nothing for Medical_no is stored exactly as given.
            Me.m_Division_receipt_id = value
        End Set
    End Property

    ' 診療行為_レセプト集計ID
    Dim m_Division_receipt_sum_id As Integer
    ''' <summary>
    ''' The first attribute argument is the column position, 1 here, and the second is the caption
    ''' text. Positions are plain literals repeated on every property, so changing one by hand
    ''' without renumbering the rest can give two columns the same position.
    ''' </summary>
    <BusinessObjectProperty(1, "診療行為_レセプト集計ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Division_receipt_sum_id() As Integer
        Get
            ' Several rows can return the same value here, because only Division_receipt_id is the
            ' row key. For example, lines with ids 10 and 11 can both report a summary id of 7.
            Return Me.m_Division_receipt_sum_id
        End Get
        Set(ByVal value As Integer)
            ' The value is stored as given. A never-assigned row also holds 0, so this property
            ' alone cannot tell an unset summary id from a real id of 0.
            Me.m_Division_receipt_sum_id = value
        End Set
    End Property

    ' 患者ID
    Dim m_Patient_id As Integer
    ''' <summary>
    ''' Indices 0, 1 and 2 are all Hidden ids and sit just before the first Show column at 3, so the
    ''' visible block starts only after the keys.
    ''' </summary>
    <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Patient_id() As Integer
        Get
            ' Patient_id is a plain Integer rather than a Nullable type, so it cannot express an
            ' absent patient. Its only empty value is 0.
            Return Me.m_Patient_id
        End Get
        Set(ByVal value As Integer)
            ' Changing Patient_id does not touch any patient field from index 25 on. Those keep
            ' the values of whichever patient they were filled from, so reassigning only the id
            ' leaves the row describing two different patients.
            Me.m_Patient_id = value
        End Set
    End Property

    ' カルテNO
    Dim m_Medical_no As String
    ''' <summary>
    ''' Show marks the treatment-line columns: indices 3, 4, 5, 7, 8, 9, 10, 16, 19 and 20. The
    ''' other line fields and all ids before index 25 are Hidden.
    ''' </summary>
    <BusinessObjectProperty(3, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Medical_no() As String
        Get
            ' Text properties return Nothing for a value never set; nothing here turns it into an
            ' empty string.
            Return Me.m_Medical_no
        End Get
        Set(ByVal value As String)
            ' Assigning an empty string stores an empty string, and assigning Nothing stores
            ' Nothing. Code that compares this value against one of them must allow for both if
            ' either can arrive.
            Me.m_Medical_no = value
        End Set
    End Property

    ' 氏名
    Dim m_Patient_name As String
    ''' <summary>
    ''' Patient_name is one of the Show columns at the front, while its kana reading at 25 and the
    ''' receipt addressee at 28 are grouped under the patient visibility values further down.
    ''' </summary>
    <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Patient_name() As String
        Get
            ' The stored reference is returned unchanged. Strings in .NET are immutable, so a
            ' caller cannot alter the held text through the returned value; only the setter can
            ' replace it.
            Return Me.m_Patient_name
        End Get
        Set(ByVal value As String)
            ' No link to Patient_name_kana or Receipt_name is kept, so each name is set on its own
            ' and can disagree with the others.
            Me.m_Patient_name = value
        End Set
    End Property

    ' 診察日
    Dim m_Examination_date As Date
    ''' <summary>
    ''' Index 5 places the date right after the chart number and patient name among the Show
    ''' columns, before the department name at 7.
    ''' </summary>
    <BusinessObjectProperty(5, "診察日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Examination_date() As Date
        Get
            ' Date is a value type, so this getter never returns Nothing. An unset row returns the
            ' minimum Date, which sorts before every real examination date in an ascending order.
            Return Me.m_Examination_date
        End Get
        Set(ByVal value As Date)
            ' The full Date, time part included, is stored without truncation. A value of 10:30 on
            ' a day and midnight of that same day therefore compare as different values.
            Me.m_Examination_date = value
        End Set
    End Property

    ' 診療科ID
    Dim m_Treatment_user_id As Integer
    ''' <summary>
    ''' The id stays Hidden while its name at index 7 is shown, so the list displays the name and
    ''' carries the id alongside it.
    ''' </summary>
    <BusinessObjectProperty(6, "診療科ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Treatment_user_id() As Integer
        Get
            ' The getter returns whatever id was last assigned. It is not checked against
            ' Treatment_user_name, so the pair is only as consistent as the code that fills both.
            Return Me.m_Treatment_user_id
        End Get
        Set(ByVal value As Integer)
            ' Setting the id does not refresh Treatment_user_name. After a change the shown name
            ' can still belong to the old id until that property is set too.
            Me.m_Treatment_user_id = value
        End Set
    End Property

    ' 診療科名
    Dim m_Treatment_user_name As String
    <BusinessObjectProperty(7, "診療科名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Treatment_user_name() As String
        Get
            ' The name is returned exactly as stored, with no fallback text when it is Nothing.
            Return Me.m_Treatment_user_name
        End Get
        Set(ByVal value As String)
            Me.m_Treatment_user_name = value
        End Set
    End Property

    ' マスター種別
    Dim m_Master_kind As String
    ''' <summary>
    ''' Master_kind and Master_code sit next to each other at 8 and 9 as separate Show columns. This
    ''' class enforces no pairing between them, so either can be changed alone.
    ''' </summary>
    <BusinessObjectProperty(8, "マスター種別", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Master_kind() As String
        Get
            Return Me.m_Master_kind
        End Get
        Set(ByVal value As String)
            Me.m_Master_kind = value
        End Set
    End Property

    ' マスターコード
    Dim m_Master_code As String
    <BusinessObjectProperty(9, "マスターコード", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Master_code() As String
        Get
            ' The code is held as a String, so leading zeros and any letters survive as entered;
            ' comparing two codes here is a string comparison, not a numeric one.
            Return Me.m_Master_code
        End Get
        Set(ByVal value As String)
            Me.m_Master_code = value
        End Set
    End Property

    ' 入力コメント
    Dim m_Input_comment As String
    ''' <summary>
    ''' Input_comment is free text shown at 10, with no length limit or trimming applied by this
    ''' class.
    ''' </summary>
    <BusinessObjectProperty(10, "入力コメント", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Input_comment() As String
        Get
            Return Me.m_Input_comment
        End Get
        Set(ByVal value As String)
            Me.m_Input_comment = value
        End Set
    End Property

    ' 剤
    Dim m_Zainum As Integer
    ''' <summary>
    ''' Zainum and Rennum at 12 are two separate Integers, both Hidden. This class defines no
    ''' ordering or comparison over them, so any sort by the pair has to be written by the caller.
    ''' </summary>
    <BusinessObjectProperty(11, "剤", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Zainum() As Integer
        Get
            Return Me.m_Zainum
        End Get
        Set(ByVal value As Integer)
            Me.m_Zainum = value
        End Set
    End Property

    ' 剤連番（SEQ)
    Dim m_Rennum As Integer
    <BusinessObjectProperty(12, "剤連番（SEQ)", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Rennum() As Integer
        Get
            ' The getter returns the stored sequence number; it is not renumbered when other rows
            ' are added or removed.
            Return Me.m_Rennum
        End Get
        Set(ByVal value As Integer)
            Me.m_Rennum = value
        End Set
    End Property

    ' 診療行為種別
    Dim m_Division_category As Common.EnumsReceipt.divisionCategory
    ''' <summary>
    ''' Division_category takes its type from Common.EnumsReceipt, while the other enum properties
    ''' use Common.Enums. Both are written fully qualified here.
    ''' </summary>
    <BusinessObjectProperty(13, "診療行為種別", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Division_category() As Common.EnumsReceipt.divisionCategory
        Get
            ' The getter returns the stored enum value as is. Visual Basic enums accept any value
            ' of their underlying type, so a number cast in from data that names no member of
            ' divisionCategory comes back unchanged.
            Return Me.m_Division_category
        End Get
        Set(ByVal value As Common.EnumsReceipt.divisionCategory)
            ' The setter makes no Enum.IsDefined check, so an out-of-range value is stored exactly
            ' like a defined one.
            Me.m_Division_category = value
        End Set
    End Property

    ' 処方区分
    Dim m_Syoho_kbn As Common.Enums.ShohoKbn
    <BusinessObjectProperty(14, "処方区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Syoho_kbn() As Common.Enums.ShohoKbn
        Get
            ' Syoho_kbn reads as the zero value of ShohoKbn on a blank row, which cannot be told
            ' apart from an explicitly assigned zero member.
            Return Me.m_Syoho_kbn
        End Get
        Set(ByVal value As Common.Enums.ShohoKbn)
            Me.m_Syoho_kbn = value
        End Set
    End Property

    ' 診療区分
    Dim m_Division_code As String
    ''' <summary>
    ''' Division_code is a String while Division_category at 13 is an enum. The two are stored
    ''' separately and no setter derives one from the other.
    ''' </summary>
    <BusinessObjectProperty(15, "診療区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Division_code() As String
        Get
            Return Me.m_Division_code
        End Get
        Set(ByVal value As String)
            Me.m_Division_code = value
        End Set
    End Property

    ' 数量
    Dim m_Suryo As Decimal
    ''' <summary>
    ''' Suryo, Tensu and Amount are independent stored Decimals. Setting Suryo to 2 or Tensu to 50
    ''' leaves Amount at whatever was last assigned, so any total must arrive already computed.
    ''' </summary>
    <BusinessObjectProperty(16, "数量", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Suryo() As Decimal
        Get
            ' Decimal stores base-10 values exactly, so a quantity of 1.5 or 0.1 reads back with
            ' no binary rounding error. A blank row reads 0.
            Return Me.m_Suryo
        End Get
        Set(ByVal value As Decimal)
            Me.m_Suryo = value
        End Set
    End Property

    ' 自動算定区分
    Dim m_AUTO_KBN As String
    ''' <summary>
    ''' The property is named AUTO_KBN in capitals, unlike the mixed-case names around it. Visual
    ''' Basic code can reach it in any case, but reflection-based lookups by exact name must use
    ''' this spelling.
    ''' </summary>
    <BusinessObjectProperty(17, "自動算定区分", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property AUTO_KBN() As String
        Get
            Return Me.m_AUTO_KBN
        End Get
        Set(ByVal value As String)
            Me.m_AUTO_KBN = value
        End Set
    End Property

    ' 点数識別
    Dim m_Tensu_discrimination As String
    ''' <summary>
    ''' Tensu_discrimination is Hidden text at 18, while the value it sits beside, Tensu at 19, is
    ''' shown. This class does not read the discrimination string when storing Tensu.
    ''' </summary>
    <BusinessObjectProperty(18, "点数識別", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Tensu_discrimination() As String
        Get
            Return Me.m_Tensu_discrimination
        End Get
        Set(ByVal value As String)
            Me.m_Tensu_discrimination = value
        End Set
    End Property

    ' 新又は現点数
    Dim m_Tensu As Decimal
    <BusinessObjectProperty(19, "新又は現点数", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Tensu() As Decimal
        Get
            ' The getter returns the stored Decimal; no rounding to whole points is done here.
            Return Me.m_Tensu
        End Get
        Set(ByVal value As Decimal)
            ' The setter accepts negative and fractional values alike, so a Tensu of -10 or 12.5
            ' is kept as given.
            Me.m_Tensu = value
        End Set
    End Property

    ' 金額
    Dim m_Amount As Decimal
    <BusinessObjectProperty(20, "金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
    Public Property Amount() As Decimal
        Get
            ' Amount is returned exactly as last assigned. It is not recalculated from Suryo or
            ' Tensu on read.
            Return Me.m_Amount
        End Get
        Set(ByVal value As Decimal)
            ' Decimal cannot hold Nothing, so an amount that was never supplied reads as 0 and
            ' looks the same as a real zero amount.
            Me.m_Amount = value
        End Set
    End Property

    ' 入力値１
    Dim m_Input_1 As String
    ''' <summary>
    ''' Input_1 to Input_4 are held as plain strings, with no parsing or range check in this class.
    ''' </summary>
    <BusinessObjectProperty(21, "入力値１", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Input_1() As String
        Get
            Return Me.m_Input_1
        End Get
        Set(ByVal value As String)
            Me.m_Input_1 = value
        End Set
    End Property

    ' 入力値２
    Dim m_Input_2 As String
    <BusinessObjectProperty(22, "入力値２", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Input_2() As String
        Get
            ' Like Input_1, this slot is a plain String at its own Hidden index, 22, and is not
            ' parsed or checked here.
            Return Me.m_Input_2
        End Get
        Set(ByVal value As String)
            Me.m_Input_2 = value
        End Set
    End Property

    ' 入力値３
    Dim m_Input_3 As String
    <BusinessObjectProperty(23, "入力値３", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Input_3() As String
        Get
            ' The getter returns the raw string at index 23; a numeric-looking value such as "3"
            ' is still text here.
            Return Me.m_Input_3
        End Get
        Set(ByVal value As String)
            Me.m_Input_3 = value
        End Set
    End Property

    ' 入力値４
    Dim m_Input_4 As String
    <BusinessObjectProperty(24, "入力値４", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Input_4() As String
        Get
            ' Input_4 closes the Hidden run of treatment-line fields at 24; the patient fields
            ' begin at the next index.
            Return Me.m_Input_4
        End Get
        Set(ByVal value As String)
            Me.m_Input_4 = value
        End Set
    End Property

    ' フリガナ
    Dim m_Patient_name_kana As String
    ''' <summary>
    ''' From index 25 on, the fields describe the patient rather than the treatment line and use
    ''' PatientBasic or PatientDetail instead of Show or Hidden. Since each row joins one line to
    ''' its patient, these values repeat on every row for that patient.
    ''' </summary>
    <BusinessObjectProperty(25, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Patient_name_kana() As String
        Get
            ' The kana reading is stored independently of Patient_name at 4, so updating one name
            ' leaves the other untouched.
            Return Me.m_Patient_name_kana
        End Get
        Set(ByVal value As String)
            Me.m_Patient_name_kana = value
        End Set
    End Property

    ' 既婚
    Dim m_Marriage_flag As Boolean
    <BusinessObjectProperty(26, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Marriage_flag() As Boolean
        Get
            ' A Boolean defaults to False, so an unmarried patient and a row where this flag was
            ' never filled read the same.
            Return Me.m_Marriage_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Marriage_flag = value
        End Set
    End Property

    ' 旧姓
    Dim m_Birth_name As String
    ''' <summary>
    ''' Birth_name and Marriage_flag are separate fields, and no setter keeps them consistent with
    ''' each other.
    ''' </summary>
    <BusinessObjectProperty(27, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Birth_name() As String
        Get
            Return Me.m_Birth_name
        End Get
        Set(ByVal value As String)
            Me.m_Birth_name = value
        End Set
    End Property

    ' 領収書宛名
    Dim m_Receipt_name As String
    <BusinessObjectProperty(28, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Receipt_name() As String
        Get
            ' Receipt_name is its own field and is not filled from Patient_name when empty. A row
            ' with no value set returns Nothing here.
            Return Me.m_Receipt_name
        End Get
        Set(ByVal value As String)
            Me.m_Receipt_name = value
        End Set
    End Property

    ' 性別
    Dim m_Sex_kbn As Common.Enums.Sex
    ''' <summary>
    ''' Enum-typed properties such as Sex_kbn, Call_by_kbn and the blood types start at the enum's
    ''' zero value, not Nothing, even if zero names no member.
    ''' </summary>
    <BusinessObjectProperty(29, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Sex_kbn() As Common.Enums.Sex
        Get
            Return Me.m_Sex_kbn
        End Get
        Set(ByVal value As Common.Enums.Sex)
            Me.m_Sex_kbn = value
        End Set
    End Property

    ' 生年月日
    Dim m_Birth_date As Date
    <BusinessObjectProperty(30, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Birth_date() As Date
        Get
            ' A blank row returns the minimum Date, so code computing an age from it would get a
            ' result near two thousand years rather than an error.
            Return Me.m_Birth_date
        End Get
        Set(ByVal value As Date)
            Me.m_Birth_date = value
        End Set
    End Property

    ' 年齢
    Dim m_Age As Integer
    ''' <summary>
    ''' Age is stored, not computed from Birth_date, so changing Birth_date leaves Age as it was.
    ''' </summary>
    <BusinessObjectProperty(31, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Age() As Integer
        Get
            ' Because Age is stored, a row filled with an age of 40 keeps reading 40 no matter how
            ' much later it is read.
            Return Me.m_Age
        End Get
        Set(ByVal value As Integer)
            Me.m_Age = value
        End Set
    End Property

    ' 電話番号（自宅）
    Dim m_Home_phone As String
    ''' <summary>
    ''' The phone number is held as text, so separators and leading zeros stay exactly as supplied.
    ''' </summary>
    <BusinessObjectProperty(32, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Home_phone() As String
        Get
            Return Me.m_Home_phone
        End Get
        Set(ByVal value As String)
            Me.m_Home_phone = value
        End Set
    End Property

    ' 連絡可否（自宅）
    Dim m_Contactable_home_phone_flag As Boolean
    ''' <summary>
    ''' This flag is stored apart from Home_phone and neither setter touches the other, so the flag
    ''' can be True while the number is Nothing. The same holds for mobile and FAX with their
    ''' contact flags, and for both mail addresses with their allowed flags.
    ''' </summary>
    <BusinessObjectProperty(33, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            Return Me.m_Contactable_home_phone_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_home_phone_flag = value
        End Set
    End Property

    ' 電話番号（携帯）
    Dim m_Mobile_phone As String
    ''' <summary>
    ''' Mobile_phone is PatientBasic like Home_phone, while Fax at 36 is PatientDetail, so the three
    ''' numbers do not share one visibility group.
    ''' </summary>
    <BusinessObjectProperty(34, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Mobile_phone() As String
        Get
            Return Me.m_Mobile_phone
        End Get
        Set(ByVal value As String)
            Me.m_Mobile_phone = value
        End Set
    End Property

    ' 連絡可否（携帯）
    Dim m_Contactable_mobile_phone_flag As Boolean
    <BusinessObjectProperty(35, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return Me.m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_mobile_phone_flag = value
        End Set
    End Property

    ' 電話番号（FAX）
    Dim m_Fax As String
    ''' <summary>
    ''' The FAX number and its flag at 37 are the first contact pair placed under PatientDetail; the
    ''' home and mobile pairs before them are PatientBasic.
    ''' </summary>
    <BusinessObjectProperty(36, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Fax() As String
        Get
            Return Me.m_Fax
        End Get
        Set(ByVal value As String)
            Me.m_Fax = value
        End Set
    End Property

    ' 連絡可否（FAX）
    Dim m_Contactable_fax_flag As Boolean
    <BusinessObjectProperty(37, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return Me.m_Contactable_fax_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_fax_flag = value
        End Set
    End Property

    ' 呼出し方法
    Dim m_Call_by_kbn As Common.Enums.CallBy
    ''' <summary>
    ''' Call_by_kbn and its memo at 39 are stored apart; a memo can be set while the enum still
    ''' holds its zero value.
    ''' </summary>
    <BusinessObjectProperty(38, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_kbn() As Common.Enums.CallBy
        Get
            Return Me.m_Call_by_kbn
        End Get
        Set(ByVal value As Common.Enums.CallBy)
            Me.m_Call_by_kbn = value
        End Set
    End Property

    ' 呼出し方法メモ
    Dim m_Call_by_memo As String
    <BusinessObjectProperty(39, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Call_by_memo() As String
        Get
            Return Me.m_Call_by_memo
        End Get
        Set(ByVal value As String)
            Me.m_Call_by_memo = value
        End Set
    End Property

    ' メール（個人）
    Dim m_Mail_personal As String
    <BusinessObjectProperty(40, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal() As String
        Get
            ' The mail address is returned unvalidated; this class does no format check on it.
            Return Me.m_Mail_personal
        End Get
        Set(ByVal value As String)
            Me.m_Mail_personal = value
        End Set
    End Property

    ' メール送付（個人）
    Dim m_Mail_personal_allowed_flag As Boolean
    <BusinessObjectProperty(41, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return Me.m_Mail_personal_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Mail_personal_allowed_flag = value
        End Set
    End Property

    ' メール（携帯）
    Dim m_Mail_mobile As String
    <BusinessObjectProperty(42, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile() As String
        Get
            Return Me.m_Mail_mobile
        End Get
        Set(ByVal value As String)
            Me.m_Mail_mobile = value
        End Set
    End Property

    ' メール送付（携帯）
    Dim m_Mail_mobile_allowed_flag As Boolean
    <BusinessObjectProperty(43, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return Me.m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Mail_mobile_allowed_flag = value
        End Set
    End Property

    ' 郵便番号（自宅）
    Dim m_Zip_code_home As String
    ''' <summary>
    ''' A postal code kept as a String keeps its leading zeros, so "0123456" is stored intact,
    ''' whereas an Integer field would turn it into 123456.
    ''' </summary>
    <BusinessObjectProperty(44, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Zip_code_home() As String
        Get
            Return Me.m_Zip_code_home
        End Get
        Set(ByVal value As String)
            Me.m_Zip_code_home = value
        End Set
    End Property

    ' 住所1（自宅）
    Dim m_Address_home1 As String
    <BusinessObjectProperty(45, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home1() As String
        Get
            Return Me.m_Address_home1
        End Get
        Set(ByVal value As String)
            Me.m_Address_home1 = value
        End Set
    End Property

    ' 住所2（自宅）
    Dim m_Address_home2 As String
    ''' <summary>
    ''' Address_home2 is a separate second line; this class does not join it with Address_home1, so
    ''' any combined address is built by the caller.
    ''' </summary>
    <BusinessObjectProperty(46, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Address_home2() As String
        Get
            Return Me.m_Address_home2
        End Get
        Set(ByVal value As String)
            Me.m_Address_home2 = value
        End Set
    End Property

    ' DM可否（自宅）
    Dim m_Dm_home_flag As Boolean
    ''' <summary>
    ''' Each address block has its own DM flag. Dm_home_flag says nothing about the other address,
    ''' whose flag is Dm_other_flag at index 52.
    ''' </summary>
    <BusinessObjectProperty(47, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Dm_home_flag() As Boolean
        Get
            Return Me.m_Dm_home_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Dm_home_flag = value
        End Set
    End Property

    ' その他名
    Dim m_Other_name As String
    ''' <summary>
    ''' Other_name at 48 opens the second address block, which runs through 52 and is marked
    ''' PatientDetail, unlike the home block at 44 to 47.
    ''' </summary>
    <BusinessObjectProperty(48, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_name() As String
        Get
            Return Me.m_Other_name
        End Get
        Set(ByVal value As String)
            Me.m_Other_name = value
        End Set
    End Property

    ' 郵便番号（その他）
    Dim m_Zip_code_other As String
    <BusinessObjectProperty(49, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Zip_code_other() As String
        Get
            Return Me.m_Zip_code_other
        End Get
        Set(ByVal value As String)
            Me.m_Zip_code_other = value
        End Set
    End Property

    ' 住所1（その他）
    Dim m_Address_other1 As String
    <BusinessObjectProperty(50, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other1() As String
        Get
            Return Me.m_Address_other1
        End Get
        Set(ByVal value As String)
            Me.m_Address_other1 = value
        End Set
    End Property

    ' 住所2（その他）
    Dim m_Address_other2 As String
    <BusinessObjectProperty(51, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Address_other2() As String
        Get
            Return Me.m_Address_other2
        End Get
        Set(ByVal value As String)
            Me.m_Address_other2 = value
        End Set
    End Property

    ' DM可否（その他）
    Dim m_Dm_other_flag As Boolean
    <BusinessObjectProperty(52, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Dm_other_flag() As Boolean
        Get
            Return Me.m_Dm_other_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Dm_other_flag = value
        End Set
    End Property

    ' 初診日
    Dim m_First_visit_date As Date
    ''' <summary>
    ''' First_visit_date is independent of Examination_date at 5, so nothing here keeps the first
    ''' visit on or before the examination shown on the row.
    ''' </summary>
    <BusinessObjectProperty(53, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property First_visit_date() As Date
        Get
            Return Me.m_First_visit_date
        End Get
        Set(ByVal value As Date)
            Me.m_First_visit_date = value
        End Set
    End Property

    ' 注意事項
    Dim m_Precautions As String
    ''' <summary>
    ''' Precautions is PatientBasic even though the fields around it are PatientDetail, so it sits
    ''' in the basic group despite its position.
    ''' </summary>
    <BusinessObjectProperty(54, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Precautions() As String
        Get
            Return Me.m_Precautions
        End Get
        Set(ByVal value As String)
            Me.m_Precautions = value
        End Set
    End Property

    ' 職業
    Dim m_Occupation_name As String
    <BusinessObjectProperty(55, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Occupation_name() As String
        Get
            Return Me.m_Occupation_name
        End Get
        Set(ByVal value As String)
            Me.m_Occupation_name = value
        End Set
    End Property

    ' 死亡
    Dim m_Death_flag As Boolean
    ''' <summary>
    ''' Death_flag defaults to False. Reading it says nothing about Death_date, which has to be
    ''' checked on its own.
    ''' </summary>
    <BusinessObjectProperty(56, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_flag() As Boolean
        Get
            Return Me.m_Death_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Death_flag = value
        End Set
    End Property

    ' 死亡日
    Dim m_Death_date As Date
    ''' <summary>
    ''' Death_date is independent of Death_flag and, being a Date, is never Nothing. With Death_flag
    ''' False it still holds a date, 01/01/0001 if it was never set.
    ''' </summary>
    <BusinessObjectProperty(57, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Death_date() As Date
        Get
            Return Me.m_Death_date
        End Get
        Set(ByVal value As Date)
            Me.m_Death_date = value
        End Set
    End Property

    ' ポイント会員
    Dim m_Point_member_flag As Boolean
    <BusinessObjectProperty(58, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Point_member_flag() As Boolean
        Get
            Return Me.m_Point_member_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Point_member_flag = value
        End Set
    End Property

    ' 紹介元
    Dim m_Introduce_name As String
    <BusinessObjectProperty(59, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Introduce_name() As String
        Get
            Return Me.m_Introduce_name
        End Get
        Set(ByVal value As String)
            Me.m_Introduce_name = value
        End Set
    End Property

    ' 特記1
    Dim m_Special_name1 As String
    <BusinessObjectProperty(60, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name1() As String
        Get
            Return Me.m_Special_name1
        End Get
        Set(ByVal value As String)
            Me.m_Special_name1 = value
        End Set
    End Property

    ' 特記2
    Dim m_Special_name2 As String
    <BusinessObjectProperty(61, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name2() As String
        Get
            Return Me.m_Special_name2
        End Get
        Set(ByVal value As String)
            Me.m_Special_name2 = value
        End Set
    End Property

    ' 特記3
    Dim m_Special_name3 As String
    <BusinessObjectProperty(62, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Special_name3() As String
        Get
            Return Me.m_Special_name3
        End Get
        Set(ByVal value As String)
            Me.m_Special_name3 = value
        End Set
    End Property

    ' 身長
    Dim m_Height As Decimal
    <BusinessObjectProperty(63, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Height() As Decimal
        Get
            ' Height is returned as stored, with no unit conversion or rounding in this class; a
            ' blank row reads 0.
            Return Me.m_Height
        End Get
        Set(ByVal value As Decimal)
            Me.m_Height = value
        End Set
    End Property

    ' 体重
    Dim m_Weight As Decimal
    <BusinessObjectProperty(64, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Weight() As Decimal
        Get
            ' Weight, like Height, accepts any Decimal including 0 or a negative value.
            Return Me.m_Weight
        End Get
        Set(ByVal value As Decimal)
            Me.m_Weight = value
        End Set
    End Property

    ' 血液型（RH形式）
    Dim m_Blood_rhway_kbn As Common.Enums.BloodRhway
    <BusinessObjectProperty(65, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
        Get
            ' The RH blood type is a separate enum from the AB type at 66. A blank row holds the
            ' zero value of each, and the two are never combined here.
            Return Me.m_Blood_rhway_kbn
        End Get
        Set(ByVal value As Common.Enums.BloodRhway)
            Me.m_Blood_rhway_kbn = value
        End Set
    End Property

    ' 血液型（AB形式）
    Dim m_Blood_abway_kbn As Common.Enums.BloodAbway
    <BusinessObjectProperty(66, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
        Get
            Return Me.m_Blood_abway_kbn
        End Get
        Set(ByVal value As Common.Enums.BloodAbway)
            Me.m_Blood_abway_kbn = value
        End Set
    End Property

    ' 喫煙
    Dim m_Smoking_flag As Boolean
    <BusinessObjectProperty(67, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_flag() As Boolean
        Get
            ' Smoking_flag and Smoking_detail at 68 are independent, so the detail text can be
            ' filled while the flag is False.
            Return Me.m_Smoking_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Smoking_flag = value
        End Set
    End Property

    ' 喫煙詳細
    Dim m_Smoking_detail As String
    <BusinessObjectProperty(68, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Smoking_detail() As String
        Get
            Return Me.m_Smoking_detail
        End Get
        Set(ByVal value As String)
            Me.m_Smoking_detail = value
        End Set
    End Property

    ' 飲酒
    Dim m_Drinking_flag As Boolean
    <BusinessObjectProperty(69, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_flag() As Boolean
        Get
            Return Me.m_Drinking_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Drinking_flag = value
        End Set
    End Property

    ' 飲酒詳細
    Dim m_Drinking_detail As String
    <BusinessObjectProperty(70, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Drinking_detail() As String
        Get
            Return Me.m_Drinking_detail
        End Get
        Set(ByVal value As String)
            Me.m_Drinking_detail = value
        End Set
    End Property

    ' 感染症1
    Dim m_Infection_name1 As String
    <BusinessObjectProperty(71, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name1() As String
        Get
            ' The three infection slots at 71 to 73 are fixed fields rather than a list; a fourth
            ' entry has no place on this row.
            Return Me.m_Infection_name1
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name1 = value
        End Set
    End Property

    ' 感染症2
    Dim m_Infection_name2 As String
    <BusinessObjectProperty(72, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name2() As String
        Get
            Return Me.m_Infection_name2
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name2 = value
        End Set
    End Property

    ' 感染症3
    Dim m_Infection_name3 As String
    <BusinessObjectProperty(73, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_name3() As String
        Get
            Return Me.m_Infection_name3
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name3 = value
        End Set
    End Property

    ' アレルギー1
    Dim m_Allergy_name1 As String
    <BusinessObjectProperty(74, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name1() As String
        Get
            Return Me.m_Allergy_name1
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name1 = value
        End Set
    End Property

    ' アレルギー2
    Dim m_Allergy_name2 As String
    <BusinessObjectProperty(75, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name2() As String
        Get
            Return Me.m_Allergy_name2
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name2 = value
        End Set
    End Property

    ' アレルギー3
    Dim m_Allergy_name3 As String
    <BusinessObjectProperty(76, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Allergy_name3() As String
        Get
            Return Me.m_Allergy_name3
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name3 = value
        End Set
    End Property

    ' 感染症・アレルギー備考
    Dim m_Infection_remarks As String
    <BusinessObjectProperty(77, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Infection_remarks() As String
        Get
            ' The remarks text is shared by infections and allergies and is stored apart from all
            ' six name slots.
            Return Me.m_Infection_remarks
        End Get
        Set(ByVal value As String)
            Me.m_Infection_remarks = value
        End Set
    End Property

    ' 既往歴
    Dim m_Medical_history As String
    <BusinessObjectProperty(78, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Medical_history() As String
        Get
            Return Me.m_Medical_history
        End Get
        Set(ByVal value As String)
            Me.m_Medical_history = value
        End Set
    End Property

    ' 他院履歴（時期）1
    Dim m_Other_clinic_time_1 As String
    <BusinessObjectProperty(79, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_1() As String
        Get
            ' The time of an earlier clinic visit is stored as a String, not a Date, so it is kept
            ' in whatever form was supplied and is never checked as a date.
            Return Me.m_Other_clinic_time_1
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_time_1 = value
        End Set
    End Property

    ' 他院履歴（内容）1
    Dim m_Other_clinic_content_1 As String
    <BusinessObjectProperty(80, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_1() As String
        Get
            Return Me.m_Other_clinic_content_1
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_content_1 = value
        End Set
    End Property

    ' 他院履歴（時期）2
    Dim m_Other_clinic_time_2 As String
    <BusinessObjectProperty(81, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_time_2() As String
        Get
            Return Me.m_Other_clinic_time_2
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_time_2 = value
        End Set
    End Property

    ' 他院履歴（内容）2
    Dim m_Other_clinic_content_2 As String
    <BusinessObjectProperty(82, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Other_clinic_content_2() As String
        Get
            Return Me.m_Other_clinic_content_2
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_content_2 = value
        End Set
    End Property

    ' 担当スタッフ職種1
    Dim m_Staff_job_name1 As String
    <BusinessObjectProperty(83, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name1() As String
        Get
            ' Staff job and staff name come in two fixed pairs at 83 to 86; each of the four
            ' fields is set on its own, so a job name can be present with no staff name.
            Return Me.m_Staff_job_name1
        End Get
        Set(ByVal value As String)
            Me.m_Staff_job_name1 = value
        End Set
    End Property

    ' 担当スタッフ1
    Dim m_Staff_name1 As String
    <BusinessObjectProperty(84, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name1() As String
        Get
            Return Me.m_Staff_name1
        End Get
        Set(ByVal value As String)
            Me.m_Staff_name1 = value
        End Set
    End Property

    ' 担当スタッフ職種2
    Dim m_Staff_job_name2 As String
    <BusinessObjectProperty(85, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_job_name2() As String
        Get
            Return Me.m_Staff_job_name2
        End Get
        Set(ByVal value As String)
            Me.m_Staff_job_name2 = value
        End Set
    End Property

    ' 担当スタッフ2
    Dim m_Staff_name2 As String
    <BusinessObjectProperty(86, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Staff_name2() As String
        Get
            Return Me.m_Staff_name2
        End Get
        Set(ByVal value As String)
            Me.m_Staff_name2 = value
        End Set
    End Property

    ' 受付日時
    Dim m_Reception_date As Date
    <BusinessObjectProperty(87, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
    Public Property Reception_date() As Date
        Get
            ' Reception_date is PatientBasic though it sits among PatientDetail fields. Like the
            ' other Date fields it reads as the minimum Date when unset.
            Return Me.m_Reception_date
        End Get
        Set(ByVal value As Date)
            Me.m_Reception_date = value
        End Set
    End Property

    ' 診察券アプリID
    Dim m_Patient_pconnect_id As Integer
    ''' <summary>
    ''' Unlike the other ids, Patient_pconnect_id is not Hidden but listed under PatientDetail
    ''' together with its registration date at index 89.
    ''' </summary>
    <BusinessObjectProperty(88, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_id() As Integer
        Get
            Return Me.m_Patient_pconnect_id
        End Get
        Set(ByVal value As Integer)
            ' The setter stores the id as given; 0 is also the value of a row never linked, so 0
            ' and an unset id look the same.
            Me.m_Patient_pconnect_id = value
        End Set
    End Property

    ' 診察券アプリ登録日時
    Dim m_Patient_pconnect_create_date As Date
    <BusinessObjectProperty(89, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
    Public Property Patient_pconnect_create_date() As Date
        Get
            ' This registration date is separate from Patient_pconnect_id, so a date can be
            ' present while the id reads 0.
            Return Me.m_Patient_pconnect_create_date
        End Get
        Set(ByVal value As Date)
            Me.m_Patient_pconnect_create_date = value
        End Set
    End Property

    ' 拠点ID
    Dim m_Base_id As Integer
    ''' <summary>
    ''' Indices 90 to 95 hold the base id, the create and update stamps and Data_state, all marked
    ''' Hidden.
    ''' </summary>
    <BusinessObjectProperty(90, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Base_id() As Integer
        Get
            ' Base_id is a plain Integer and Hidden; filtering rows by base is left to the code
            ' that fills or reads them.
            Return Me.m_Base_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Base_id = value
        End Set
    End Property

    ' 登録日時
    Dim m_Create_date As Date
    <BusinessObjectProperty(91, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_date() As Date
        Get
            ' Create_date and Update_date at 93 are both stored values; this class does not stamp
            ' either one with the current time.
            Return Me.m_Create_date
        End Get
        Set(ByVal value As Date)
            Me.m_Create_date = value
        End Set
    End Property

    ' 登録ユーザーID
    Dim m_Create_user_id As Integer
    <BusinessObjectProperty(92, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            ' The creating user id is kept as given, and no setter compares it with
            ' Update_user_id.
            Me.m_Create_user_id = value
        End Set
    End Property

    ' 更新日時
    Dim m_Update_date As Date
    <BusinessObjectProperty(93, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_date() As Date
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As Date)
            ' Assigning Update_date does not change Update_user_id, so the two audit fields must
            ' be set together by the caller to stay matched.
            Me.m_Update_date = value
        End Set
    End Property

    ' 更新ユーザID
    Dim m_Update_user_id As Integer
    <BusinessObjectProperty(94, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            ' Like Create_user_id, this is stored as a plain Integer with 0 on a blank row.
            Me.m_Update_user_id = value
        End Set
    End Property

    ' データステータス
    Dim m_Data_state As Common.Enums.DataState
    ''' <summary>
    ''' Data_state holds the last index, 95. The display indices run from 0 without gaps in
    ''' declaration order, so a field appended here takes 96, and one inserted earlier shifts every
    ''' index after it.
    ''' </summary>
    <BusinessObjectProperty(95, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The getter returns the stored state; a blank row reads the zero value of DataState.
            Return Me.m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            ' Changing Data_state changes no other field, and no other setter updates it, so it
            ' reflects only the last explicit assignment.
            Me.m_Data_state = value
        End Set
    End Property

#End Region

#Region "Business Object用付加機能"

    ''' <summary>
    ''' PrimaryID returns the backing field of Division_receipt_id, which is the key of a single
    ''' treatment line. It does not use Patient_id or Division_receipt_sum_id, so two rows for the
    ''' same patient or the same summary still report different values here. If the key ever moves
    ''' to another field, change this getter and the DataObjectField mark on Division_receipt_id
    ''' together.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' The backing field is read directly rather than through the Division_receipt_id
            ' property. Because that getter has no logic, both give the same number, for example
            ' 10 for a line with key 10.
            Return Me.m_Division_receipt_id
        End Get
    End Property

#End Region

End Class
End Namespace
