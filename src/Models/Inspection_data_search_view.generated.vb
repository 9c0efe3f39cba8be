' Holds one flattened row that pairs inspection-data columns (reception number and date,
' Extract_date, doctor text, inspection, result, unit, reference value, comment, Seq) with a wide
' block of patient details, as plain get/set properties over private backing fields with no
' validation or derived logic. Each property carries a BusinessObjectProperty attribute whose
' arguments are a number that follows declaration order, a caption and a VisibleEnum group
' (Hidden, Show, PatientBasic or PatientDetail), for code that reads those attributes.
' Inspection_data_id is flagged as the primary key through DataObjectField and is what the
' PrimaryID override returns to Common.Model. Setters store exactly what they receive, so
' trimming, range checks and consistency between related values are left to whatever fills the
' object.
Option Strict On
Option Explicit On

Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
''' <summary>
''' Inspection_data_search_view の概要の説明です。
''' </summary>
<System.Serializable()>
<System.ComponentModel.DataObject()>
Public Class Inspection_data_search_view
    Inherits Common.Model
#Region "Fields"
    ''' <summary>
    ''' Backing store for both Inspection_data_id and PrimaryID. As an Integer it reads 0 until
    ''' assigned, so an object whose key was never set reports a key of 0 rather than failing.
    ''' </summary>
    Private m_Inspection_data_id As Integer
    ''' <summary>
    ''' Patient key carried alongside the inspection columns. Nothing in this class ties it to the
    ''' patient fields that follow, so changing it does not reload or clear them.
    ''' </summary>
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Held as a String rather than a number, so leading zeros and non-digit characters are kept
    ''' exactly; an unassigned value is Nothing.
    ''' </summary>
    Private m_Medical_no As String
    Private m_Patient_name As String
    ''' <summary>
    ''' Integer reception number; 0 until assigned, and any value, including negatives, is accepted.
    ''' </summary>
    Private m_Accept_no As Integer
    ''' <summary>
    ''' Date is a value type, so an unassigned date here holds Date.MinValue rather than Nothing;
    ''' code that needs to detect a missing date has to compare against that value. The same holds
    ''' for every Date field in this class.
    ''' </summary>
    Private m_Accept_date As Date
    ''' <summary>
    ''' Kept independently of Accept_date; nothing here enforces any ordering between the two dates.
    ''' </summary>
    Private m_Extract_date As Date
    ''' <summary>
    ''' Doctor is text here, whereas Inspection_order carries an Integer Doctor_id, so this row
    ''' holds no key for the doctor.
    ''' </summary>
    Private m_Doctor As String
    Private m_Inspection As String
    ''' <summary>
    ''' Result, unit and reference columns are all strings, so numeric results are kept as text and
    ''' no comparison between Result and Standard happens in this class.
    ''' </summary>
    Private m_Result As String
    Private m_Tani As String
    Private m_Standard As String
    Private m_Comment As String
    ''' <summary>
    ''' Seq is a String, so an ordinal string comparison puts "10" before "9"; numeric ordering
    ''' needs a conversion first.
    ''' </summary>
    Private m_Seq As String
    ''' <summary>
    ''' From here up to Patient_pconnect_create_date the fields hold patient attributes, and their
    ''' properties fall into the PatientBasic or PatientDetail groups.
    ''' </summary>
    Private m_Patient_name_kana As String
    ''' <summary>
    ''' Boolean fields in this class start False until assigned, so False cannot tell an explicit no
    ''' apart from a value never set.
    ''' </summary>
    Private m_Marriage_flag As Boolean
    Private m_Birth_name As String
    Private m_Receipt_name As String
    ''' <summary>
    ''' Enum fields start at underlying value 0, which need not match a declared member of
    ''' Common.Enums.Sex; the same applies to the CallBy, blood type and DataState fields.
    ''' </summary>
    Private m_Sex_kbn As Common.Enums.Sex
    Private m_Birth_date As Date
    ''' <summary>
    ''' Age is stored on its own and is not derived from Birth_date, so setting one never updates
    ''' the other.
    ''' </summary>
    Private m_Age As Integer
    ''' <summary>
    ''' Each contact value is paired with a separate flag; the pair is not kept consistent, so a
    ''' flag can be True while its phone, fax or mail string is Nothing.
    ''' </summary>
    Private m_Home_phone As String
    Private m_Contactable_home_phone_flag As Boolean
    Private m_Mobile_phone As String
    Private m_Contactable_mobile_phone_flag As Boolean
    Private m_Fax As String
    Private m_Contactable_fax_flag As Boolean
    Private m_Call_by_kbn As Common.Enums.CallBy
    ''' <summary>
    ''' Free-text companion to Call_by_kbn; the two are stored independently.
    ''' </summary>
    Private m_Call_by_memo As String
    Private m_Mail_personal As String
    Private m_Mail_personal_allowed_flag As Boolean
    Private m_Mail_mobile As String
    Private m_Mail_mobile_allowed_flag As Boolean
    ''' <summary>
    ''' The home address is split over a zip code and two lines, with Dm_home_flag as a separate
    ''' Boolean; no formatting or joining happens here.
    ''' </summary>
    Private m_Zip_code_home As String
    Private m_Address_home1 As String
    Private m_Address_home2 As String
    Private m_Dm_home_flag As Boolean
    ''' <summary>
    ''' Second address block with its own name, zip code, two lines and flag, shaped like the home
    ''' block but placed in the PatientDetail group.
    ''' </summary>
    Private m_Other_name As String
    Private m_Zip_code_other As String
    Private m_Address_other1 As String
    Private m_Address_other2 As String
    Private m_Dm_other_flag As Boolean
    Private m_First_visit_date As Date
    Private m_Precautions As String
    Private m_Occupation_name As String
    ''' <summary>
    ''' Death_flag and Death_date are separate fields: the date keeps whatever was assigned, or
    ''' Date.MinValue, regardless of the flag.
    ''' </summary>
    Private m_Death_flag As Boolean
    Private m_Death_date As Date
    Private m_Point_member_flag As Boolean
    Private m_Introduce_name As String
    ''' <summary>
    ''' Numbered slots are fixed fields rather than a collection; the infection, allergy,
    ''' other-clinic and staff groups follow the same pattern, so a further slot needs a new field,
    ''' property, attribute and constructor parameter.
    ''' </summary>
    Private m_Special_name1 As String
    Private m_Special_name2 As String
    Private m_Special_name3 As String
    ''' <summary>
    ''' Decimal keeps the value exactly as assigned; no unit or range is enforced, and the default
    ''' is 0.
    ''' </summary>
    Private m_Height As Decimal
    Private m_Weight As Decimal
    Private m_Blood_rhway_kbn As Common.Enums.BloodRhway
    Private m_Blood_abway_kbn As Common.Enums.BloodAbway
    Private m_Smoking_flag As Boolean
    Private m_Smoking_detail As String
    Private m_Drinking_flag As Boolean
    Private m_Drinking_detail As String
    ''' <summary>
    ''' The three infection names and three allergy names are independent strings, with
    ''' Infection_remarks as one free-text field shared by both groups.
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
    ''' Other-clinic history is two time/content pairs; the time part is text, not a Date, so it is
    ''' never parsed or validated.
    ''' </summary>
    Private m_Other_clinic_time_1 As String
    Private m_Other_clinic_content_1 As String
    Private m_Other_clinic_time_2 As String
    Private m_Other_clinic_content_2 As String
    ''' <summary>
    ''' Staff slots pair a job name with a person name, both strings, with no integer key for
    ''' either.
    ''' </summary>
    Private m_Staff_job_name1 As String
    Private m_Staff_name1 As String
    Private m_Staff_job_name2 As String
    Private m_Staff_name2 As String
    ''' <summary>
    ''' Separate from Accept_date even though both captions refer to reception; this one is in the
    ''' PatientBasic group while Accept_date is in Show.
    ''' </summary>
    Private m_Reception_date As Date
    ''' <summary>
    ''' Integer ID, 0 until assigned, with Patient_pconnect_create_date holding Date.MinValue in the
    ''' same case.
    ''' </summary>
    Private m_Patient_pconnect_id As Integer
    Private m_Patient_pconnect_create_date As Date
    ''' <summary>
    ''' The remaining fields are site and audit columns whose properties are all in the Hidden
    ''' group.
    ''' </summary>
    Private m_Base_id As Integer
    ''' <summary>
    ''' Audit values are plain fields; no setter in this class stamps dates or user IDs
    ''' automatically.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    ''' <summary>
    ''' Held like any other field; changing other properties does not update it.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState
#End Region

#Region "Property"
    ''' <summary>
    ''' 検査データID
    ''' </summary>
    <BusinessObjectProperty(0, "検査データID",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    <System.ComponentModel.DataObjectField(True, True, False)>
    Public Property Inspection_data_id() As Integer
        Get
            ' Same value PrimaryID returns. The DataObjectField attribute marks this property, and
            ' only this one in the class, as primary key, identity and non-nullable for
            ' data-binding tools that read System.ComponentModel metadata.
            Return Me.m_Inspection_data_id
        End Get
        Set(ByVal value As Integer)
            ' Stores any Integer without checks; reassigning the key changes PrimaryID at once
            ' because both read the same field.
            Me.m_Inspection_data_id = value
        End Set
    End Property

    ''' <summary>
    ''' 患者ID
    ''' </summary>
    <BusinessObjectProperty(2, "患者ID",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Patient_id() As Integer
        Get
            ' Hidden group, unlike Medical_no and Patient_name that follow in the Show group.
            Return Me.m_Patient_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_id = value
        End Set
    End Property

    ''' <summary>
    ''' カルテNO
    ''' </summary>
    <BusinessObjectProperty(2, "カルテNO",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Medical_no() As String
        Get
            Return Me.m_Medical_no
        End Get
        Set(ByVal value As String)
            ' Stores the string as given, including Nothing; no trimming or padding is applied.
            Me.m_Medical_no = value
        End Set
    End Property

    ''' <summary>
    ''' 氏名
    ''' </summary>
    <BusinessObjectProperty(3, "氏名",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Patient_name() As String
        Get
            ' Returns the stored reference; strings are immutable, so callers cannot change the
            ' field through the returned value.
            Return Me.m_Patient_name
        End Get
        Set(ByVal value As String)
            Me.m_Patient_name = value
        End Set
    End Property

    ''' <summary>
    ''' 受付番号
    ''' </summary>
    <BusinessObjectProperty(4, "受付番号",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Accept_no() As Integer
        Get
            Return Me.m_Accept_no
        End Get
        Set(ByVal value As Integer)
            ' No uniqueness or range check, so duplicate reception numbers across rows are not
            ' detected here.
            Me.m_Accept_no = value
        End Set
    End Property

    ''' <summary>
    ''' 受付日
    ''' </summary>
    <BusinessObjectProperty(5, "受付日",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Accept_date() As Date
        Get
            Return Me.m_Accept_date
        End Get
        Set(ByVal value As Date)
            ' Stores the full Date including any time of day; nothing truncates it to the date
            ' part.
            Me.m_Accept_date = value
        End Set
    End Property

    ''' <summary>
    ''' 採取日
    ''' </summary>
    <BusinessObjectProperty(6, "採取日",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Extract_date() As Date
        Get
            Return Me.m_Extract_date
        End Get
        Set(ByVal value As Date)
            ' Like Accept_date, the value is stored unchanged, time part included.
            Me.m_Extract_date = value
        End Set
    End Property

    ''' <summary>
    ''' 医師
    ''' </summary>
    <BusinessObjectProperty(7, "医師",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Doctor() As String
        Get
            Return Me.m_Doctor
        End Get
        Set(ByVal value As String)
            Me.m_Doctor = value
        End Set
    End Property

    ''' <summary>
    ''' 検査内容
    ''' </summary>
    <BusinessObjectProperty(8, "検査内容",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Inspection() As String
        Get
            Return Me.m_Inspection
        End Get
        Set(ByVal value As String)
            ' A String, like Inspection_data_seq_view.Inspection, which holds an Inspection value
            ' alongside a Seq value.
            Me.m_Inspection = value
        End Set
    End Property

    ''' <summary>
    ''' 結果
    ''' </summary>
    <BusinessObjectProperty(9, "結果",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Result() As String
        Get
            Return Me.m_Result
        End Get
        Set(ByVal value As String)
            Me.m_Result = value
        End Set
    End Property

    ''' <summary>
    ''' 単位
    ''' </summary>
    <BusinessObjectProperty(10, "単位",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Tani() As String
        Get
            Return Me.m_Tani
        End Get
        Set(ByVal value As String)
            Me.m_Tani = value
        End Set
    End Property

    ''' <summary>
    ''' 基準値
    ''' </summary>
    <BusinessObjectProperty(11, "基準値",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Standard() As String
        Get
            Return Me.m_Standard
        End Get
        Set(ByVal value As String)
            ' Standard is text only; whether Result lies inside it is not evaluated anywhere in
            ' this class.
            Me.m_Standard = value
        End Set
    End Property

    ''' <summary>
    ''' コメント
    ''' </summary>
    <BusinessObjectProperty(12, "コメント",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Comment() As String
        Get
            Return Me.m_Comment
        End Get
        Set(ByVal value As String)
            Me.m_Comment = value
        End Set
    End Property

    ''' <summary>
    ''' 表示順
    ''' </summary>
    <BusinessObjectProperty(13, "表示順",
            BusinessObjectPropertyAttribute.VisibleEnum.Show)>
    Public Property Seq() As String
        Get
            ' Returns the text as stored; for example "2" and "02" are different values even
            ' though both read as the number two.
            Return Me.m_Seq
        End Get
        Set(ByVal value As String)
            Me.m_Seq = value
        End Set
    End Property

    ''' <summary>
    ''' フリガナ
    ''' </summary>
    <BusinessObjectProperty(14, "フリガナ",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Patient_name_kana() As String
        Get
            ' First property in the PatientBasic group; the attribute numbers keep rising with
            ' declaration order through the rest of the class.
            Return Me.m_Patient_name_kana
        End Get
        Set(ByVal value As String)
            Me.m_Patient_name_kana = value
        End Set
    End Property

    ''' <summary>
    ''' 既婚
    ''' </summary>
    <BusinessObjectProperty(15, "既婚",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Marriage_flag() As Boolean
        Get
            ' Marriage_flag sits in PatientDetail while the neighbouring Patient_name_kana is in
            ' PatientBasic, so the two groups interleave rather than forming contiguous runs.
            Return Me.m_Marriage_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Marriage_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 旧姓
    ''' </summary>
    <BusinessObjectProperty(16, "旧姓",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Birth_name() As String
        Get
            Return Me.m_Birth_name
        End Get
        Set(ByVal value As String)
            Me.m_Birth_name = value
        End Set
    End Property

    ''' <summary>
    ''' 領収書宛名
    ''' </summary>
    <BusinessObjectProperty(17, "領収書宛名",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Receipt_name() As String
        Get
            Return Me.m_Receipt_name
        End Get
        Set(ByVal value As String)
            Me.m_Receipt_name = value
        End Set
    End Property

    ''' <summary>
    ''' 性別
    ''' </summary>
    <BusinessObjectProperty(18, "性別",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Sex_kbn() As Common.Enums.Sex
        Get
            ' Returns the enum value as stored, which is the 0 default rather than a chosen member
            ' if nothing was assigned.
            Return Me.m_Sex_kbn
        End Get
        Set(ByVal value As Common.Enums.Sex)
            ' Option Strict On requires a Common.Enums.Sex here, so a raw Integer needs an
            ' explicit conversion such as CType before assigning.
            Me.m_Sex_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' 生年月日
    ''' </summary>
    <BusinessObjectProperty(19, "生年月日",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Birth_date() As Date
        Get
            Return Me.m_Birth_date
        End Get
        Set(ByVal value As Date)
            Me.m_Birth_date = value
        End Set
    End Property

    ''' <summary>
    ''' 年齢
    ''' </summary>
    <BusinessObjectProperty(20, "年齢",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Age() As Integer
        Get
            ' Returns whatever was last assigned; it does not advance over time or follow changes
            ' to Birth_date.
            Return Me.m_Age
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted, including 0 or negative values.
            Me.m_Age = value
        End Set
    End Property

    ''' <summary>
    ''' 電話番号（自宅）
    ''' </summary>
    <BusinessObjectProperty(21, "電話番号（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Home_phone() As String
        Get
            Return Me.m_Home_phone
        End Get
        Set(ByVal value As String)
            Me.m_Home_phone = value
        End Set
    End Property

    ''' <summary>
    ''' 連絡可否（自宅）
    ''' </summary>
    <BusinessObjectProperty(22, "連絡可否（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Contactable_home_phone_flag() As Boolean
        Get
            ' The flag is returned as stored even when Home_phone is Nothing.
            Return Me.m_Contactable_home_phone_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_home_phone_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 電話番号（携帯）
    ''' </summary>
    <BusinessObjectProperty(23, "電話番号（携帯）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Mobile_phone() As String
        Get
            Return Me.m_Mobile_phone
        End Get
        Set(ByVal value As String)
            Me.m_Mobile_phone = value
        End Set
    End Property

    ''' <summary>
    ''' 連絡可否（携帯）
    ''' </summary>
    <BusinessObjectProperty(24, "連絡可否（携帯）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Contactable_mobile_phone_flag() As Boolean
        Get
            Return Me.m_Contactable_mobile_phone_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_mobile_phone_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 電話番号（FAX）
    ''' </summary>
    <BusinessObjectProperty(25, "電話番号（FAX）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Fax() As String
        Get
            Return Me.m_Fax
        End Get
        Set(ByVal value As String)
            Me.m_Fax = value
        End Set
    End Property

    ''' <summary>
    ''' 連絡可否（FAX）
    ''' </summary>
    <BusinessObjectProperty(26, "連絡可否（FAX）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Contactable_fax_flag() As Boolean
        Get
            Return Me.m_Contactable_fax_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Contactable_fax_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 呼出し方法
    ''' </summary>
    <BusinessObjectProperty(27, "呼出し方法",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Call_by_kbn() As Common.Enums.CallBy
        Get
            ' Call_by_kbn and Call_by_memo can disagree; neither setter looks at the other.
            Return Me.m_Call_by_kbn
        End Get
        Set(ByVal value As Common.Enums.CallBy)
            Me.m_Call_by_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' 呼出し方法メモ
    ''' </summary>
    <BusinessObjectProperty(28, "呼出し方法メモ",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Call_by_memo() As String
        Get
            Return Me.m_Call_by_memo
        End Get
        Set(ByVal value As String)
            Me.m_Call_by_memo = value
        End Set
    End Property

    ''' <summary>
    ''' メール（個人）
    ''' </summary>
    <BusinessObjectProperty(29, "メール（個人）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Mail_personal() As String
        Get
            Return Me.m_Mail_personal
        End Get
        Set(ByVal value As String)
            Me.m_Mail_personal = value
        End Set
    End Property

    ''' <summary>
    ''' メール送付（個人）
    ''' </summary>
    <BusinessObjectProperty(30, "メール送付（個人）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Mail_personal_allowed_flag() As Boolean
        Get
            Return Me.m_Mail_personal_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            ' Not checked against Mail_personal, so True with no address stored is possible.
            Me.m_Mail_personal_allowed_flag = value
        End Set
    End Property

    ''' <summary>
    ''' メール（携帯）
    ''' </summary>
    <BusinessObjectProperty(31, "メール（携帯）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Mail_mobile() As String
        Get
            Return Me.m_Mail_mobile
        End Get
        Set(ByVal value As String)
            Me.m_Mail_mobile = value
        End Set
    End Property

    ''' <summary>
    ''' メール送付（携帯）
    ''' </summary>
    <BusinessObjectProperty(32, "メール送付（携帯）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Mail_mobile_allowed_flag() As Boolean
        Get
            Return Me.m_Mail_mobile_allowed_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Mail_mobile_allowed_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 郵便番号（自宅）
    ''' </summary>
    <BusinessObjectProperty(33, "郵便番号（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Zip_code_home() As String
        Get
            ' A String, so any separator or spacing in the zip code is kept exactly as entered.
            Return Me.m_Zip_code_home
        End Get
        Set(ByVal value As String)
            Me.m_Zip_code_home = value
        End Set
    End Property

    ''' <summary>
    ''' 住所1（自宅）
    ''' </summary>
    <BusinessObjectProperty(34, "住所1（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Address_home1() As String
        Get
            Return Me.m_Address_home1
        End Get
        Set(ByVal value As String)
            Me.m_Address_home1 = value
        End Set
    End Property

    ''' <summary>
    ''' 住所2（自宅）
    ''' </summary>
    <BusinessObjectProperty(35, "住所2（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Address_home2() As String
        Get
            Return Me.m_Address_home2
        End Get
        Set(ByVal value As String)
            Me.m_Address_home2 = value
        End Set
    End Property

    ''' <summary>
    ''' DM可否（自宅）
    ''' </summary>
    <BusinessObjectProperty(36, "DM可否（自宅）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Dm_home_flag() As Boolean
        Get
            Return Me.m_Dm_home_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Dm_home_flag = value
        End Set
    End Property

    ''' <summary>
    ''' その他名
    ''' </summary>
    <BusinessObjectProperty(37, "その他名",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Other_name() As String
        Get
            Return Me.m_Other_name
        End Get
        Set(ByVal value As String)
            Me.m_Other_name = value
        End Set
    End Property

    ''' <summary>
    ''' 郵便番号（その他）
    ''' </summary>
    <BusinessObjectProperty(38, "郵便番号（その他）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Zip_code_other() As String
        Get
            Return Me.m_Zip_code_other
        End Get
        Set(ByVal value As String)
            Me.m_Zip_code_other = value
        End Set
    End Property

    ''' <summary>
    ''' 住所1（その他）
    ''' </summary>
    <BusinessObjectProperty(39, "住所1（その他）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Address_other1() As String
        Get
            Return Me.m_Address_other1
        End Get
        Set(ByVal value As String)
            Me.m_Address_other1 = value
        End Set
    End Property

    ''' <summary>
    ''' 住所2（その他）
    ''' </summary>
    <BusinessObjectProperty(40, "住所2（その他）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Address_other2() As String
        Get
            Return Me.m_Address_other2
        End Get
        Set(ByVal value As String)
            Me.m_Address_other2 = value
        End Set
    End Property

    ''' <summary>
    ''' DM可否（その他）
    ''' </summary>
    <BusinessObjectProperty(41, "DM可否（その他）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Dm_other_flag() As Boolean
        Get
            Return Me.m_Dm_other_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Dm_other_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 初診日
    ''' </summary>
    <BusinessObjectProperty(42, "初診日",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property First_visit_date() As Date
        Get
            ' No check relates this date to Accept_date or Reception_date, so a first visit later
            ' than either is stored as given.
            Return Me.m_First_visit_date
        End Get
        Set(ByVal value As Date)
            Me.m_First_visit_date = value
        End Set
    End Property

    ''' <summary>
    ''' 注意事項
    ''' </summary>
    <BusinessObjectProperty(43, "注意事項",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Precautions() As String
        Get
            ' Precautions is in PatientBasic even though the neighbouring fields are
            ' PatientDetail.
            Return Me.m_Precautions
        End Get
        Set(ByVal value As String)
            Me.m_Precautions = value
        End Set
    End Property

    ''' <summary>
    ''' 職業
    ''' </summary>
    <BusinessObjectProperty(44, "職業",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Occupation_name() As String
        Get
            Return Me.m_Occupation_name
        End Get
        Set(ByVal value As String)
            Me.m_Occupation_name = value
        End Set
    End Property

    ''' <summary>
    ''' 死亡
    ''' </summary>
    <BusinessObjectProperty(45, "死亡",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Death_flag() As Boolean
        Get
            Return Me.m_Death_flag
        End Get
        Set(ByVal value As Boolean)
            ' Setting Death_flag does not set or clear Death_date, and setting the date does not
            ' change the flag.
            Me.m_Death_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 死亡日
    ''' </summary>
    <BusinessObjectProperty(46, "死亡日",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Death_date() As Date
        Get
            Return Me.m_Death_date
        End Get
        Set(ByVal value As Date)
            ' Stores any Date; Date.MinValue is what remains if only the flag was set.
            Me.m_Death_date = value
        End Set
    End Property

    ''' <summary>
    ''' ポイント会員
    ''' </summary>
    <BusinessObjectProperty(47, "ポイント会員",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Point_member_flag() As Boolean
        Get
            Return Me.m_Point_member_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Point_member_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 紹介元
    ''' </summary>
    <BusinessObjectProperty(48, "紹介元",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Introduce_name() As String
        Get
            Return Me.m_Introduce_name
        End Get
        Set(ByVal value As String)
            Me.m_Introduce_name = value
        End Set
    End Property

    ''' <summary>
    ''' 特記1
    ''' </summary>
    <BusinessObjectProperty(49, "特記1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Special_name1() As String
        Get
            Return Me.m_Special_name1
        End Get
        Set(ByVal value As String)
            Me.m_Special_name1 = value
        End Set
    End Property

    ''' <summary>
    ''' 特記2
    ''' </summary>
    <BusinessObjectProperty(50, "特記2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Special_name2() As String
        Get
            Return Me.m_Special_name2
        End Get
        Set(ByVal value As String)
            Me.m_Special_name2 = value
        End Set
    End Property

    ''' <summary>
    ''' 特記3
    ''' </summary>
    <BusinessObjectProperty(51, "特記3",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Special_name3() As String
        Get
            Return Me.m_Special_name3
        End Get
        Set(ByVal value As String)
            Me.m_Special_name3 = value
        End Set
    End Property

    ''' <summary>
    ''' 身長
    ''' </summary>
    <BusinessObjectProperty(52, "身長",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Height() As Decimal
        Get
            ' Returns the exact Decimal stored; for example 170.5 stays 170.5 with no rounding.
            Return Me.m_Height
        End Get
        Set(ByVal value As Decimal)
            ' Any Decimal is accepted, including 0 and negatives; a Double needs an explicit CDec
            ' under Option Strict On.
            Me.m_Height = value
        End Set
    End Property

    ''' <summary>
    ''' 体重
    ''' </summary>
    <BusinessObjectProperty(53, "体重",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Weight() As Decimal
        Get
            Return Me.m_Weight
        End Get
        Set(ByVal value As Decimal)
            ' Same rules as Height: no unit or range check.
            Me.m_Weight = value
        End Set
    End Property

    ''' <summary>
    ''' 血液型（RH形式）
    ''' </summary>
    <BusinessObjectProperty(54, "血液型（RH形式）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
        Get
            ' Rh and ABO blood types are two independent enums, so any combination, including both
            ' 0 defaults, can be stored.
            Return Me.m_Blood_rhway_kbn
        End Get
        Set(ByVal value As Common.Enums.BloodRhway)
            Me.m_Blood_rhway_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' 血液型（AB形式）
    ''' </summary>
    <BusinessObjectProperty(55, "血液型（AB形式）",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
        Get
            Return Me.m_Blood_abway_kbn
        End Get
        Set(ByVal value As Common.Enums.BloodAbway)
            Me.m_Blood_abway_kbn = value
        End Set
    End Property

    ''' <summary>
    ''' 喫煙
    ''' </summary>
    <BusinessObjectProperty(56, "喫煙",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Smoking_flag() As Boolean
        Get
            Return Me.m_Smoking_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Smoking_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 喫煙詳細
    ''' </summary>
    <BusinessObjectProperty(57, "喫煙詳細",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Smoking_detail() As String
        Get
            Return Me.m_Smoking_detail
        End Get
        Set(ByVal value As String)
            ' Detail text is stored independently of Smoking_flag, so it can be present while the
            ' flag is False; the drinking pair behaves the same way.
            Me.m_Smoking_detail = value
        End Set
    End Property

    ''' <summary>
    ''' 飲酒
    ''' </summary>
    <BusinessObjectProperty(58, "飲酒",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Drinking_flag() As Boolean
        Get
            Return Me.m_Drinking_flag
        End Get
        Set(ByVal value As Boolean)
            Me.m_Drinking_flag = value
        End Set
    End Property

    ''' <summary>
    ''' 飲酒詳細
    ''' </summary>
    <BusinessObjectProperty(59, "飲酒詳細",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Drinking_detail() As String
        Get
            Return Me.m_Drinking_detail
        End Get
        Set(ByVal value As String)
            Me.m_Drinking_detail = value
        End Set
    End Property

    ''' <summary>
    ''' 感染症1
    ''' </summary>
    <BusinessObjectProperty(60, "感染症1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Infection_name1() As String
        Get
            Return Me.m_Infection_name1
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name1 = value
        End Set
    End Property

    ''' <summary>
    ''' 感染症2
    ''' </summary>
    <BusinessObjectProperty(61, "感染症2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Infection_name2() As String
        Get
            Return Me.m_Infection_name2
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name2 = value
        End Set
    End Property

    ''' <summary>
    ''' 感染症3
    ''' </summary>
    <BusinessObjectProperty(62, "感染症3",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Infection_name3() As String
        Get
            Return Me.m_Infection_name3
        End Get
        Set(ByVal value As String)
            Me.m_Infection_name3 = value
        End Set
    End Property

    ''' <summary>
    ''' アレルギー1
    ''' </summary>
    <BusinessObjectProperty(63, "アレルギー1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Allergy_name1() As String
        Get
            Return Me.m_Allergy_name1
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name1 = value
        End Set
    End Property

    ''' <summary>
    ''' アレルギー2
    ''' </summary>
    <BusinessObjectProperty(64, "アレルギー2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Allergy_name2() As String
        Get
            Return Me.m_Allergy_name2
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name2 = value
        End Set
    End Property

    ''' <summary>
    ''' アレルギー3
    ''' </summary>
    <BusinessObjectProperty(65, "アレルギー3",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Allergy_name3() As String
        Get
            Return Me.m_Allergy_name3
        End Get
        Set(ByVal value As String)
            Me.m_Allergy_name3 = value
        End Set
    End Property

    ''' <summary>
    ''' 感染症・アレルギー備考
    ''' </summary>
    <BusinessObjectProperty(66, "感染症・アレルギー備考",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Infection_remarks() As String
        Get
            Return Me.m_Infection_remarks
        End Get
        Set(ByVal value As String)
            Me.m_Infection_remarks = value
        End Set
    End Property

    ''' <summary>
    ''' 既往歴
    ''' </summary>
    <BusinessObjectProperty(67, "既往歴",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Medical_history() As String
        Get
            Return Me.m_Medical_history
        End Get
        Set(ByVal value As String)
            ' A single free-text field; no structure or length limit is applied here.
            Me.m_Medical_history = value
        End Set
    End Property

    ''' <summary>
    ''' 他院履歴（時期）1
    ''' </summary>
    <BusinessObjectProperty(68, "他院履歴（時期）1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Other_clinic_time_1() As String
        Get
            Return Me.m_Other_clinic_time_1
        End Get
        Set(ByVal value As String)
            ' The time part is stored as given and never converted to a Date.
            Me.m_Other_clinic_time_1 = value
        End Set
    End Property

    ''' <summary>
    ''' 他院履歴（内容）1
    ''' </summary>
    <BusinessObjectProperty(69, "他院履歴（内容）1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Other_clinic_content_1() As String
        Get
            Return Me.m_Other_clinic_content_1
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_content_1 = value
        End Set
    End Property

    ''' <summary>
    ''' 他院履歴（時期）2
    ''' </summary>
    <BusinessObjectProperty(70, "他院履歴（時期）2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Other_clinic_time_2() As String
        Get
            Return Me.m_Other_clinic_time_2
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_time_2 = value
        End Set
    End Property

    ''' <summary>
    ''' 他院履歴（内容）2
    ''' </summary>
    <BusinessObjectProperty(71, "他院履歴（内容）2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Other_clinic_content_2() As String
        Get
            Return Me.m_Other_clinic_content_2
        End Get
        Set(ByVal value As String)
            Me.m_Other_clinic_content_2 = value
        End Set
    End Property

    ''' <summary>
    ''' 担当スタッフ職種1
    ''' </summary>
    <BusinessObjectProperty(72, "担当スタッフ職種1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Staff_job_name1() As String
        Get
            Return Me.m_Staff_job_name1
        End Get
        Set(ByVal value As String)
            Me.m_Staff_job_name1 = value
        End Set
    End Property

    ''' <summary>
    ''' 担当スタッフ1
    ''' </summary>
    <BusinessObjectProperty(73, "担当スタッフ1",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Staff_name1() As String
        Get
            Return Me.m_Staff_name1
        End Get
        Set(ByVal value As String)
            Me.m_Staff_name1 = value
        End Set
    End Property

    ''' <summary>
    ''' 担当スタッフ職種2
    ''' </summary>
    <BusinessObjectProperty(74, "担当スタッフ職種2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Staff_job_name2() As String
        Get
            Return Me.m_Staff_job_name2
        End Get
        Set(ByVal value As String)
            Me.m_Staff_job_name2 = value
        End Set
    End Property

    ''' <summary>
    ''' 担当スタッフ2
    ''' </summary>
    <BusinessObjectProperty(75, "担当スタッフ2",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Staff_name2() As String
        Get
            Return Me.m_Staff_name2
        End Get
        Set(ByVal value As String)
            Me.m_Staff_name2 = value
        End Set
    End Property

    ''' <summary>
    ''' 受付日時
    ''' </summary>
    <BusinessObjectProperty(76, "受付日時",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)>
    Public Property Reception_date() As Date
        Get
            ' Returns the stored Date; as with every Date field here, Date.MinValue means it was
            ' never assigned.
            Return Me.m_Reception_date
        End Get
        Set(ByVal value As Date)
            Me.m_Reception_date = value
        End Set
    End Property

    ''' <summary>
    ''' 診察券アプリID
    ''' </summary>
    <BusinessObjectProperty(77, "診察券アプリID",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Patient_pconnect_id() As Integer
        Get
            ' Returns 0 when nothing was assigned, which the class cannot tell apart from a stored
            ' ID of 0.
            Return Me.m_Patient_pconnect_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_pconnect_id = value
        End Set
    End Property

    ''' <summary>
    ''' 診察券アプリ登録日時
    ''' </summary>
    <BusinessObjectProperty(78, "診察券アプリ登録日時",
            BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)>
    Public Property Patient_pconnect_create_date() As Date
        Get
            Return Me.m_Patient_pconnect_create_date
        End Get
        Set(ByVal value As Date)
            Me.m_Patient_pconnect_create_date = value
        End Set
    End Property

    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    <BusinessObjectProperty(79, "拠点ID",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Base_id() As Integer
        Get
            ' First of the Hidden-group columns that close the list; an Integer key, 0 until
            ' assigned.
            Return Me.m_Base_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' 登録日時
    ''' </summary>
    <BusinessObjectProperty(80, "登録日時",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Create_date() As Date
        Get
            Return Me.m_Create_date
        End Get
        Set(ByVal value As Date)
            ' Setting Create_date does not touch Update_date; each audit value changes only
            ' through its own setter.
            Me.m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' 登録ユーザーID
    ''' </summary>
    <BusinessObjectProperty(81, "登録ユーザーID",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            ' User IDs are Integers and read 0 until assigned.
            Me.m_Create_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' 更新日時
    ''' </summary>
    <BusinessObjectProperty(82, "更新日時",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Update_date() As Date
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As Date)
            ' Stored unchanged, time part included; no comparison with Create_date is made.
            Me.m_Update_date = value
        End Set
    End Property

    ''' <summary>
    ''' 更新ユーザID
    ''' </summary>
    <BusinessObjectProperty(83, "更新ユーザID",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' データステータス
    ''' </summary>
    <BusinessObjectProperty(84, "データステータス",
            BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' Hidden group, with 84 as the highest attribute number in the class.
            Return Me.m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            ' Stores any DataState value; nothing in the class reacts to the change.
            Me.m_Data_state = value
        End Set
    End Property
#End Region

#Region "Public Method"

    ''' <summary>
    ''' Inspection_data_search_view クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New()
        ' Only runs Common.Model's constructor; every field starts at its type default (0, False,
        ' Nothing, Date.MinValue or enum 0) until a property is set.
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Inspection_data_search_view クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New(ByVal inspection_data_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal accept_no As Integer, ByVal accept_date As Date, ByVal extract_date As Date, ByVal doctor As String, ByVal inspection As String, ByVal result As String, ByVal tani As String, ByVal standard As String, ByVal comment As String, ByVal seq As String, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As Common.Enums.BloodRhway, ByVal blood_abway_kbn As Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        ' The parameters mirror the fields one for one, in the same order and with the same types.
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Overrides Common.Model's key accessor; it is read-only, so the key changes only through the
    ''' Inspection_data_id setter.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Reads the backing field directly rather than the Inspection_data_id property, so
            ' both return the same value.
            Return Me.m_Inspection_data_id
        End Get
    End Property
#End Region

End Class
End Namespace
