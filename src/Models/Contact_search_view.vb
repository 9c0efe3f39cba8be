' Holds one row of the contact and history search view: the contact's own columns (date, time,
' category, treatment, advertisement, media, content) followed by many columns describing the
' patient. Each column has a private field and a get/set property that stores and returns the
' value unchanged, with no validation and no derived values. A BusinessObjectProperty attribute on
' each property gives an ordinal, a Japanese caption and a visibility group, and Contact_id serves
' as the key, both through DataObjectField and through the PrimaryID override required by the
' Model base. Any consistency between related columns must be kept by the code that fills the
' object, such as ID and name pairs, flags and their details, or Age and Birth_date.
Option Explicit On

Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    '----------------------------------------------------------------------------------------------------
    ' 
    '   問い合わせ・履歴検索ビュー モデル
    ' 
    '----------------------------------------------------------------------------------------------------
    <Serializable(), _
     System.ComponentModel.DataObject()> _
    Public Class Contact_search_view
        Inherits Model

#Region " Class members "

        ''' <summary>
        ''' The class is marked Serializable, so every field must be of a serializable type. The
        ''' fields here are Integer, String, Date, Boolean, Decimal and enum values. Adding a field
        ''' of a non-serializable type would make serializing the whole object fail. This field is
        ''' also the value returned by PrimaryID, so the key and Contact_id can never disagree.
        ''' </summary>
        Private m_Contact_id As Integer
        ''' <summary>
        ''' Integer ID fields such as this one read 0 until assigned, because Integer has no empty
        ''' state.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' String fields start as Nothing, not as an empty string, until a setter assigns them.
        ''' </summary>
        Private m_Medical_no As String
        Private m_Patient_name As String
        ''' <summary>
        ''' Date is a value type, so an object whose date was never assigned holds Date.MinValue
        ''' rather than Nothing. Code that needs an empty date must test for that value itself.
        ''' </summary>
        Private m_Contact_date As Date
        ''' <summary>
        ''' The time of the contact is kept as text, apart from m_Contact_date. The class neither
        ''' parses it nor merges it with the date.
        ''' </summary>
        Private m_Contact_time As String
        ''' <summary>
        ''' Enum fields default to underlying value 0 until set, whether or not the enum defines a
        ''' member for 0.
        ''' </summary>
        Private m_Contact_category_kbn As ContactCategory
        ''' <summary>
        ''' This ID and m_Treatment_name form a pair, as do the advertise ID and name below. Nothing
        ''' here checks that the ID and the name belong together.
        ''' </summary>
        Private m_Treatment_id As Integer
        Private m_Treatment_name As String
        Private m_Advertise_id As Integer
        Private m_Advertise_name As String
        Private m_Contact_media_kbn As ContactMedia
        ''' <summary>
        ''' m_Content and m_Content_text are two separate stores, and setting one never changes the
        ''' other.
        ''' </summary>
        Private m_Content As String
        Private m_Content_text As String
        Private m_Patient_name_kana As String
        ''' <summary>
        ''' Boolean fields default to False, so an unfilled object reads as not married, not
        ''' contactable and not allowed any mail or DM.
        ''' </summary>
        Private m_Marriage_flag As Boolean
        Private m_Birth_name As String
        Private m_Receipt_name As String
        Private m_Sex_kbn As Sex
        ''' <summary>
        ''' Age is stored, not computed from m_Birth_date. Filling only the birth date leaves Age at
        ''' 0.
        ''' </summary>
        Private m_Birth_date As Date
        Private m_Age As Integer
        Private m_Home_phone As String
        Private m_Contactable_home_phone_flag As Boolean
        Private m_Mobile_phone As String
        Private m_Contactable_mobile_phone_flag As Boolean
        Private m_Fax As String
        Private m_Contactable_fax_flag As Boolean
        Private m_Call_by_kbn As CallBy
        Private m_Call_by_memo As String
        Private m_Mail_personal As String
        Private m_Mail_personal_allowed_flag As Boolean
        Private m_Mail_mobile As String
        Private m_Mail_mobile_allowed_flag As Boolean
        Private m_Zip_code_home As String
        Private m_Address_home1 As String
        Private m_Address_home2 As String
        Private m_Dm_home_flag As Boolean
        Private m_Other_name As String
        Private m_Zip_code_other As String
        Private m_Address_other1 As String
        Private m_Address_other2 As String
        Private m_Dm_other_flag As Boolean
        Private m_First_visit_date As Date
        Private m_Precautions As String
        Private m_Occupation_name As String
        Private m_Death_flag As Boolean
        ''' <summary>
        ''' The death date is independent of m_Death_flag. With the flag False it still keeps
        ''' whatever date was assigned, or Date.MinValue.
        ''' </summary>
        Private m_Death_date As Date
        Private m_Point_member_flag As Boolean
        Private m_Introduce_name As String
        Private m_Special_name1 As String
        Private m_Special_name2 As String
        Private m_Special_name3 As String
        ''' <summary>
        ''' Height and weight are Decimal, so fractional values such as 170.5 pass through exactly.
        ''' The class records no unit.
        ''' </summary>
        Private m_Height As Decimal
        Private m_Weight As Decimal
        Private m_Blood_rhway_kbn As BloodRhway
        Private m_Blood_abway_kbn As BloodAbway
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
        Private m_Other_clinic_time_1 As String
        Private m_Other_clinic_content_1 As String
        Private m_Other_clinic_time_2 As String
        Private m_Other_clinic_content_2 As String
        Private m_Staff_job_name1 As String
        Private m_Staff_name1 As String
        Private m_Staff_job_name2 As String
        Private m_Staff_name2 As String
        Private m_Reception_date As Date
        Private m_Patient_pconnect_id As Integer
        Private m_Patient_pconnect_create_date As Date
        ''' <summary>
        ''' This field and the five after it back the properties that carry the contiguous Hidden
        ''' ordinals 79 to 84.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
        ''' <summary>
        ''' The five treatment name slots are the last fields declared, and their properties carry
        ''' the highest ordinals, 85 to 89.
        ''' </summary>
        Private m_Treatment_p1_name As String
        Private m_Treatment_p2_name As String
        Private m_Treatment_p3_name As String
        Private m_Treatment_p4_name As String
        Private m_Treatment_p5_name As String

#End Region


#Region " Constructors "

        ''' <summary>
        ''' デフォルト コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Only runs the Model base initialization. Every field stays at its type default (0,
            ' False, Nothing, Date.MinValue or the zero enum value) until a setter assigns it.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' 全項目を指定するコンストラクタ
        ''' </summary>
        Public Sub New( _
                ByVal contact_id As Integer, _
                ByVal patient_id As Integer, _
                ByVal medical_no As String, _
                ByVal patient_name As String, _
                ByVal contact_date As Date, _
                ByVal contact_time As String, _
                ByVal contact_category_kbn As ContactCategory, _
                ByVal treatment_id As Integer, _
                ByVal treatment_name As String, _
                ByVal advertise_id As Integer, _
                ByVal advertise_name As String, _
                ByVal contact_media_kbn As ContactMedia, _
                ByVal content As String, _
                ByVal content_text As String, _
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
            MyBase.New()
        End Sub

#End Region


#Region " Public properties "

        ''' <summary>
        ''' DataObjectField(True, True, False) marks Contact_id as a primary key and an identity
        ''' column that is not nullable, for any consumer that reads System.ComponentModel metadata.
        ''' The ordinals across all BusinessObjectProperty attributes in the class run from 0 to 89,
        ''' each used once.
        ''' </summary>
        <BusinessObjectProperty(0, "問い合わせID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), _
         System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Contact_id() As Integer
            Get
                Return m_Contact_id
            End Get
            Set(ByVal Value As Integer)
                m_Contact_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The patient ID is placed among the contact columns at ordinal 1. The patient's
        ''' descriptive columns do not begin until ordinal 14.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The chart number is held as a String, so leading zeros and non-digit characters survive
        ''' exactly as supplied.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal Value As String)
                m_Medical_no = Value
            End Set
        End Property

        ''' <summary>
        ''' The name's reading is held separately in Patient_name_kana at ordinal 14. The getter
        ''' returns whatever was last assigned, including Nothing.
        ''' </summary>
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal Value As String)
                m_Patient_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Only the date is kept here, and the contact's time of day lives in the String
        ''' Contact_time. No member of the class combines the two.
        ''' </summary>
        <BusinessObjectProperty(4, "問い合わせ日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Contact_date() As Date
            Get
                Return m_Contact_date
            End Get
            Set(ByVal Value As Date)
                m_Contact_date = Value
            End Set
        End Property

        ''' <summary>
        ''' The time is free text. For example, "9:05" and "09:05" are both accepted and compare as
        ''' different strings.
        ''' </summary>
        <BusinessObjectProperty(5, "問い合わせ時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Contact_time() As String
            Get
                Return m_Contact_time
            End Get
            Set(ByVal Value As String)
                m_Contact_time = Value
            End Set
        End Property

        ''' <summary>
        ''' Enum setters do not range-check, so an integer cast to ContactCategory that matches no
        ''' member is still stored and returned as is.
        ''' </summary>
        <BusinessObjectProperty(6, "問い合わせ種類", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Contact_category_kbn() As ContactCategory
            Get
                Return m_Contact_category_kbn
            End Get
            Set(ByVal Value As ContactCategory)
                m_Contact_category_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden ID paired with Treatment_name at ordinal 8. It reads 0 when no treatment was
        ''' assigned.
        ''' </summary>
        <BusinessObjectProperty(7, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_id = Value
            End Set
        End Property

        ''' <summary>
        ''' This attribute line has no trailing "_". Implicit line continuation after an attribute
        ''' makes it equivalent to the continued form used elsewhere.
        ''' </summary>
        <BusinessObjectProperty(8, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)>
        Public Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_name = Value
            End Set
        End Property


        ''' <summary>
        ''' Declared beside Treatment_name, but carries ordinal 85, after Data_state at 84. Any
        ''' ordering that uses the attribute's first argument places these five slots last.
        ''' </summary>
        <BusinessObjectProperty(85, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Treatment_p1_name() As String
            Get
                Return m_Treatment_p1_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p1_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The five slots are independent strings, so filling this slot while slot 1 stays Nothing
        ''' is accepted.
        ''' </summary>
        <BusinessObjectProperty(86, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Treatment_p2_name() As String
            Get
                Return m_Treatment_p2_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p2_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the other four slots, this one holds text only. It has no ID beside it, unlike
        ''' Treatment_name, which pairs with Treatment_id.
        ''' </summary>
        <BusinessObjectProperty(87, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Treatment_p3_name() As String
            Get
                Return m_Treatment_p3_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p3_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Fourth slot at ordinal 88, tagged Hidden like the rest of the 85 to 89 run.
        ''' </summary>
        <BusinessObjectProperty(88, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Treatment_p4_name() As String
            Get
                Return m_Treatment_p4_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p4_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 89 is the highest used. A new property needs 90 or above to keep each ordinal
        ''' unique.
        ''' </summary>
        <BusinessObjectProperty(89, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)>
        Public Property Treatment_p5_name() As String
            Get
                Return m_Treatment_p5_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p5_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordinal 9 resumes the contact column sequence directly after Treatment_name at 8,
        ''' skipping past the treatment slots.
        ''' </summary>
        <BusinessObjectProperty(9, "広告媒体ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal Value As Integer)
                m_Advertise_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Display name paired with Advertise_id. Assigning one does not look up or change the
        ''' other.
        ''' </summary>
        <BusinessObjectProperty(10, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
            Set(ByVal Value As String)
                m_Advertise_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed by the ContactMedia enum and stored without checks, like the other enum
        ''' properties.
        ''' </summary>
        <BusinessObjectProperty(11, "問い合わせ媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Contact_media_kbn() As ContactMedia
            Get
                Return m_Contact_media_kbn
            End Get
            Set(ByVal Value As ContactMedia)
                m_Contact_media_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden counterpart of Content_text. The two are separate fields, so a caller that
        ''' changes one must set the other if both are to match.
        ''' </summary>
        <BusinessObjectProperty(12, "内容", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Content() As String
            Get
                Return m_Content
            End Get
            Set(ByVal Value As String)
                m_Content = Value
            End Set
        End Property

        ''' <summary>
        ''' Last of the contact columns at ordinal 13. The patient columns follow from 14.
        ''' </summary>
        <BusinessObjectProperty(13, "内容（テキスト）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Content_text() As String
            Get
                Return m_Content_text
            End Get
            Set(ByVal Value As String)
                m_Content_text = Value
            End Set
        End Property

        ''' <summary>
        ''' First patient column. From ordinal 14 up to 78, every property is tagged PatientBasic or
        ''' PatientDetail, never Show or Hidden.
        ''' </summary>
        <BusinessObjectProperty(14, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                m_Patient_name_kana = Value
            End Set
        End Property

        ''' <summary>
        ''' False is also the default, so an unfilled object cannot be told apart from an explicit
        ''' "not married".
        ''' </summary>
        <BusinessObjectProperty(15, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                Return m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Marriage_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored whether or not Marriage_flag is True, because the class does not tie the two
        ''' together.
        ''' </summary>
        <BusinessObjectProperty(16, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
            Set(ByVal Value As String)
                m_Birth_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Patient_name. An empty receipt name is not replaced by the patient's name
        ''' here.
        ''' </summary>
        <BusinessObjectProperty(17, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
            Set(ByVal Value As String)
                m_Receipt_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The Sex enum value is stored as given. An unset object holds underlying value 0.
        ''' </summary>
        <BusinessObjectProperty(18, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Sex
            Get
                Return m_Sex_kbn
            End Get
            Set(ByVal Value As Sex)
                m_Sex_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds Date.MinValue when unset. Age does not follow changes to this value.
        ''' </summary>
        <BusinessObjectProperty(19, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                Return m_Birth_date
            End Get
            Set(ByVal Value As Date)
                m_Birth_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Not derived from Birth_date. Setting Birth_date alone leaves Age at 0, and changing
        ''' Birth_date later keeps any Age already assigned.
        ''' </summary>
        <BusinessObjectProperty(20, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                Return m_Age
            End Get
            Set(ByVal Value As Integer)
                m_Age = Value
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so hyphens and spaces stay as given. Whether contact is allowed is held
        ''' separately at ordinal 22.
        ''' </summary>
        <BusinessObjectProperty(21, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                Return m_Home_phone
            End Get
            Set(ByVal Value As String)
                m_Home_phone = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Home_phone. The flag can be True while the number is Nothing.
        ''' </summary>
        <BusinessObjectProperty(22, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_home_phone_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Same text handling as the home number. Its permission flag follows at ordinal 24.
        ''' </summary>
        <BusinessObjectProperty(23, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                Return m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                m_Mobile_phone = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the home phone flag, it can be True or False regardless of whether a mobile number
        ''' is present.
        ''' </summary>
        <BusinessObjectProperty(24, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_mobile_phone_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Tagged PatientDetail, while the home and mobile numbers before it are PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(25, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                Return m_Fax
            End Get
            Set(ByVal Value As String)
                m_Fax = Value
            End Set
        End Property

        ''' <summary>
        ''' Permission flag for the fax number. It defaults to False and is not linked to Fax being
        ''' filled.
        ''' </summary>
        <BusinessObjectProperty(26, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_fax_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum choice and the free-text Call_by_memo at 28 are stored separately. A memo can
        ''' exist with any enum value.
        ''' </summary>
        <BusinessObjectProperty(27, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As CallBy
            Get
                Return m_Call_by_kbn
            End Get
            Set(ByVal Value As CallBy)
                m_Call_by_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text accompanying Call_by_kbn. It is Nothing when unset.
        ''' </summary>
        <BusinessObjectProperty(28, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                m_Call_by_memo = Value
            End Set
        End Property

        ''' <summary>
        ''' Any string is accepted, because the class performs no address format check.
        ''' </summary>
        <BusinessObjectProperty(29, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                Return m_Mail_personal
            End Get
            Set(ByVal Value As String)
                m_Mail_personal = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Mail_personal. The flag can be True with no address stored.
        ''' </summary>
        <BusinessObjectProperty(30, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_personal_allowed_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Mobile mail address, stored as text without checks, like Mail_personal.
        ''' </summary>
        <BusinessObjectProperty(31, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                Return m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                m_Mail_mobile = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False, and is not linked to Mail_mobile being filled.
        ''' </summary>
        <BusinessObjectProperty(32, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_mobile_allowed_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Held as text, so leading zeros and any separator characters are kept exactly.
        ''' </summary>
        <BusinessObjectProperty(33, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                m_Zip_code_home = Value
            End Set
        End Property

        ''' <summary>
        ''' The home address is split across two strings. Nothing here joins them or checks that
        ''' either is present.
        ''' </summary>
        <BusinessObjectProperty(34, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal Value As String)
                m_Address_home1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second part of the home address. It can be set while part 1 is Nothing.
        ''' </summary>
        <BusinessObjectProperty(35, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                Return m_Address_home2
            End Get
            Set(ByVal Value As String)
                m_Address_home2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False and is independent of the home address fields. The flag can be True
        ''' with no address stored.
        ''' </summary>
        <BusinessObjectProperty(36, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_home_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Begins the second address block at ordinals 37 to 41, all PatientDetail. The home block
        ''' at 33 to 36 is PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(37, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                Return m_Other_name
            End Get
            Set(ByVal Value As String)
                m_Other_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Text like the home zip code, kept exactly as supplied.
        ''' </summary>
        <BusinessObjectProperty(38, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                m_Zip_code_other = Value
            End Set
        End Property

        ''' <summary>
        ''' First part of the other address, independent of the home address parts.
        ''' </summary>
        <BusinessObjectProperty(39, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal Value As String)
                m_Address_other1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second part of the other address. It is stored without being joined to part 1.
        ''' </summary>
        <BusinessObjectProperty(40, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal Value As String)
                m_Address_other2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False. It is not linked to whether the other address is filled.
        ''' </summary>
        <BusinessObjectProperty(41, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_other_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds Date.MinValue when unset. It is not compared with Birth_date or Reception_date.
        ''' </summary>
        <BusinessObjectProperty(42, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                Return m_First_visit_date
            End Get
            Set(ByVal Value As Date)
                m_First_visit_date = Value
            End Set
        End Property

        ''' <summary>
        ''' The only PatientBasic column between ordinals 37 and 75. Every other property in that
        ''' range is PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(43, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                Return m_Precautions
            End Get
            Set(ByVal Value As String)
                m_Precautions = Value
            End Set
        End Property

        ''' <summary>
        ''' Occupation as plain text, Nothing when unset.
        ''' </summary>
        <BusinessObjectProperty(44, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
            Set(ByVal Value As String)
                m_Occupation_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False. Death_date is not cleared or checked when this changes.
        ''' </summary>
        <BusinessObjectProperty(45, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                Return m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Death_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Death_flag. It keeps any assigned date even while the flag is False.
        ''' </summary>
        <BusinessObjectProperty(46, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                Return m_Death_date
            End Get
            Set(ByVal Value As Date)
                m_Death_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False, which is indistinguishable from an explicit non-member.
        ''' </summary>
        <BusinessObjectProperty(47, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                Return m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_member_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Referral source as free text, not an ID.
        ''' </summary>
        <BusinessObjectProperty(48, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal Value As String)
                m_Introduce_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The three special notes are separate slots, so slot 3 can be filled while slots 1 and 2
        ''' are Nothing.
        ''' </summary>
        <BusinessObjectProperty(49, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                Return m_Special_name1
            End Get
            Set(ByVal Value As String)
                m_Special_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second special note slot, independent of the other two.
        ''' </summary>
        <BusinessObjectProperty(50, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal Value As String)
                m_Special_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Third and last special note slot at ordinal 51.
        ''' </summary>
        <BusinessObjectProperty(51, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return m_Special_name3
            End Get
            Set(ByVal Value As String)
                m_Special_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' Reads 0 when unset, so a stored 0 cannot be told apart from "not recorded".
        ''' </summary>
        <BusinessObjectProperty(52, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                Return m_Height
            End Get
            Set(ByVal Value As Decimal)
                m_Height = Value
            End Set
        End Property

        ''' <summary>
        ''' Same Decimal handling as Height, with no unit and no range check.
        ''' </summary>
        <BusinessObjectProperty(53, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                Return m_Weight
            End Get
            Set(ByVal Value As Decimal)
                m_Weight = Value
            End Set
        End Property

        ''' <summary>
        ''' The RH and ABO blood type parts are two enums stored separately, and nothing here
        ''' combines them.
        ''' </summary>
        <BusinessObjectProperty(54, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As BloodRhway
            Get
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As BloodRhway)
                m_Blood_rhway_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' ABO part of the blood type. It defaults to underlying value 0 until set.
        ''' </summary>
        <BusinessObjectProperty(55, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal Value As BloodAbway)
                m_Blood_abway_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False. The detail text at ordinal 57 is kept even when this is False.
        ''' </summary>
        <BusinessObjectProperty(56, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                Return m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Smoking_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text, independent of Smoking_flag.
        ''' </summary>
        <BusinessObjectProperty(57, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                m_Smoking_detail = Value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False. Drinking_detail is not cleared when this is False.
        ''' </summary>
        <BusinessObjectProperty(58, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Drinking_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text, independent of Drinking_flag.
        ''' </summary>
        <BusinessObjectProperty(59, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return m_Drinking_detail
            End Get
            Set(ByVal Value As String)
                m_Drinking_detail = Value
            End Set
        End Property

        ''' <summary>
        ''' Three infection slots at ordinals 60 to 62. Each is independent, and gaps between them
        ''' are allowed.
        ''' </summary>
        <BusinessObjectProperty(60, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                Return m_Infection_name1
            End Get
            Set(ByVal Value As String)
                m_Infection_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second infection slot.
        ''' </summary>
        <BusinessObjectProperty(61, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal Value As String)
                m_Infection_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Third infection slot. Further infections have no field here beyond the shared remarks at
        ''' 66.
        ''' </summary>
        <BusinessObjectProperty(62, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal Value As String)
                m_Infection_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' Three allergy slots at ordinals 63 to 65, independent like the infection slots.
        ''' </summary>
        <BusinessObjectProperty(63, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                Return m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                m_Allergy_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second allergy slot.
        ''' </summary>
        <BusinessObjectProperty(64, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                m_Allergy_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Third allergy slot.
        ''' </summary>
        <BusinessObjectProperty(65, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                m_Allergy_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' A single remarks string that covers both the infection and allergy slots.
        ''' </summary>
        <BusinessObjectProperty(66, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                Return m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                m_Infection_remarks = Value
            End Set
        End Property

        ''' <summary>
        ''' Medical history as one free-text string.
        ''' </summary>
        <BusinessObjectProperty(67, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                Return m_Medical_history
            End Get
            Set(ByVal Value As String)
                m_Medical_history = Value
            End Set
        End Property

        ''' <summary>
        ''' The time of the other clinic visit is text, not a Date, so values such as approximate
        ''' periods are stored unparsed.
        ''' </summary>
        <BusinessObjectProperty(68, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Content paired with Other_clinic_time_1. The pair is not checked for both being filled.
        ''' </summary>
        <BusinessObjectProperty(69, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Second other-clinic pair, mirroring the first at ordinals 68 and 69.
        ''' </summary>
        <BusinessObjectProperty(70, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Content for the second other-clinic entry.
        ''' </summary>
        <BusinessObjectProperty(71, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_2 = Value
            End Set
        End Property

        ''' <summary>
        ''' The job name and staff name come in two pairs, at ordinals 72 and 73 and at 74 and 75.
        ''' Each pair is two independent strings, not an ID reference.
        ''' </summary>
        <BusinessObjectProperty(72, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                Return m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Staff name for the first pair.
        ''' </summary>
        <BusinessObjectProperty(73, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Job name for the second pair.
        ''' </summary>
        <BusinessObjectProperty(74, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Staff name for the second pair and the last PatientDetail column before Reception_date.
        ''' </summary>
        <BusinessObjectProperty(75, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Tagged PatientBasic, and the caption denotes a date and time. Date.MinValue means unset.
        ''' </summary>
        <BusinessObjectProperty(76, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                Return m_Reception_date
            End Get
            Set(ByVal Value As Date)
                m_Reception_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer that reads 0 when unset, with its registration time stored separately at ordinal
        ''' 78.
        ''' </summary>
        <BusinessObjectProperty(77, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_pconnect_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Not linked to Patient_pconnect_id. It can hold a date while the ID is 0.
        ''' </summary>
        <BusinessObjectProperty(78, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal Value As Date)
                m_Patient_pconnect_create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts the run of Hidden columns at ordinals 79 to 84. The treatment slots at 85 to 89
        ''' are Hidden too.
        ''' </summary>
        <BusinessObjectProperty(79, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Creation timestamp, stored as assigned. The class never stamps it itself.
        ''' </summary>
        <BusinessObjectProperty(80, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' ID of the creating user. It reads 0 when unset.
        ''' </summary>
        <BusinessObjectProperty(81, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Update timestamp. Like Create_date, it is only changed through this setter.
        ''' </summary>
        <BusinessObjectProperty(82, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>
        ''' ID of the updating user. It reads 0 when unset.
        ''' </summary>
        <BusinessObjectProperty(83, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The state enum is stored as given. The class itself never reads or changes it.
        ''' </summary>
        <BusinessObjectProperty(84, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' Required override from Model. It returns the same field as Contact_id, so assigning
        ''' Contact_id changes this value, and the property has no setter of its own.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Contact_id
            End Get
        End Property

#End Region

    End Class
    '----------------------------------------------------------------------------------------------------
End Namespace
