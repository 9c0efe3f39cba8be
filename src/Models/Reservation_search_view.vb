' Holds one row of a reservation search result. The reservation's own columns (key, date,
' advertising source, cancel reason, remarks) sit beside a flattened copy of the patient's
' profile, contact, medical, staff and audit columns. Every property only reads or writes its own
' private backing field, with no validation, conversion or cross-field logic, so whatever a caller
' assigns is exactly what a binder or serializer later reads back. The metadata lives in
' attributes: DataObjectField marks Reservation_id as the key, and each BusinessObjectProperty
' attribute supplies an ordinal, a label and a visibility category. The PrimaryID override exposes
' that same reservation ID to code that works through the Model base type.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' Serializable lets the .NET binary formatters persist instances by writing the private m_
    ''' fields, not the properties. Renaming, retyping or removing any of those fields therefore
    ''' changes the serialized shape and can stop previously serialized data from loading. The Model
    ''' base type must also be serializable, or the formatter rejects the object. DataObject marks
    ''' the class so the ObjectDataSource designer lists it as a bindable business object.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Reservation_search_view
        Inherits Model

        ''' <summary>
        ''' The fields from here down to m_Data_state are the only state in the class, one per
        ''' property and in the same order as the properties below. Value-type fields cannot hold
        ''' Nothing: the Integers start at 0, Booleans at False, Decimals at 0 and each enum at its
        ''' zero value. A column that was never assigned therefore looks the same as one that was
        ''' set to those values. This field also backs PrimaryID, so it is the row's identity.
        ''' </summary>
        Private m_Reservation_id As Integer
        ''' <summary>
        ''' Stored independently of m_Reservation_id, so several rows can carry the same patient ID.
        ''' </summary>
        Private m_Patient_id As Integer
        Private m_Medical_no As String
        Private m_Patient_name As String
        ''' <summary>
        ''' Declared as DateTime while the other date fields use Date; in Visual Basic both are
        ''' System.DateTime. They behave the same, and each starts at DateTime.MinValue until
        ''' assigned.
        ''' </summary>
        Private m_Reservation_date As DateTime
        Private m_Advertise_id As Integer
        ''' <summary>
        ''' The advertising name is a separate copy, not looked up from m_Advertise_id, so the two
        ''' stay consistent only if the caller sets both.
        ''' </summary>
        Private m_Advertise_name As String
        Private m_Cancel_reason As String
        Private m_Remarks As String
        Private m_Patient_name_kana As String
        Private m_Marriage_flag As Boolean
        Private m_Birth_name As String
        Private m_Receipt_name As String
        ''' <summary>
        ''' Starts at the Sex enum's zero value, which the property returns until something assigns
        ''' a real value.
        ''' </summary>
        Private m_Sex_kbn As Enums.Sex
        Private m_Birth_date As Date
        ''' <summary>
        ''' Kept separately from m_Birth_date and never recomputed from it, so the two can disagree
        ''' if only one is assigned.
        ''' </summary>
        Private m_Age As Integer
        Private m_Home_phone As String
        ''' <summary>
        ''' Each contact-permission flag is a Boolean stored beside its phone string with no link
        ''' between them. A True flag with a Nothing number, or a number with a False flag, is held
        ''' as given.
        ''' </summary>
        Private m_Contactable_home_phone_flag As Boolean
        Private m_Mobile_phone As String
        Private m_Contactable_mobile_phone_flag As Boolean
        Private m_Fax As String
        Private m_Contactable_fax_flag As Boolean
        Private m_Call_by_kbn As Enums.CallBy
        Private m_Call_by_memo As String
        Private m_Mail_personal As String
        ''' <summary>
        ''' The mail-permission flags pair with the two address strings in the same loose way as the
        ''' phone flags. Nothing here checks that an address exists or is well-formed.
        ''' </summary>
        Private m_Mail_personal_allowed_flag As Boolean
        Private m_Mail_mobile As String
        Private m_Mail_mobile_allowed_flag As Boolean
        Private m_Zip_code_home As String
        Private m_Address_home1 As String
        Private m_Address_home2 As String
        ''' <summary>
        ''' Direct-mail permission is tracked per address set, once for the home address and once
        ''' for the "other" address block that starts at m_Other_name.
        ''' </summary>
        Private m_Dm_home_flag As Boolean
        Private m_Other_name As String
        Private m_Zip_code_other As String
        Private m_Address_other1 As String
        Private m_Address_other2 As String
        Private m_Dm_other_flag As Boolean
        Private m_First_visit_date As Date
        Private m_Precautions As String
        Private m_Occupation_name As String
        ''' <summary>
        ''' m_Death_flag and m_Death_date are independent. A row can be flagged with the date still
        ''' at DateTime.MinValue, or carry a date with the flag False.
        ''' </summary>
        Private m_Death_flag As Boolean
        Private m_Death_date As Date
        Private m_Point_member_flag As Boolean
        Private m_Introduce_name As String
        Private m_Special_name1 As String
        Private m_Special_name2 As String
        Private m_Special_name3 As String
        ''' <summary>
        ''' Height and weight are Decimals with no unit, scale or range enforced, so 0 means either
        ''' unset or a stored zero.
        ''' </summary>
        Private m_Height As Decimal
        Private m_Weight As Decimal
        ''' <summary>
        ''' The two blood-type parts are separate enums and both start at their zero values.
        ''' </summary>
        Private m_Blood_rhway_kbn As Enums.BloodRhway
        Private m_Blood_abway_kbn As Enums.BloodAbway
        Private m_Smoking_flag As Boolean
        Private m_Smoking_detail As String
        Private m_Drinking_flag As Boolean
        Private m_Drinking_detail As String
        ''' <summary>
        ''' Infections and allergies each have exactly three fixed slots plus one shared remarks
        ''' string. A fourth entry has no field to go into.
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
        ''' The "time" halves of the other-clinic history are Strings, not dates, so they hold free
        ''' text that this class never parses.
        ''' </summary>
        Private m_Other_clinic_time_1 As String
        Private m_Other_clinic_content_1 As String
        Private m_Other_clinic_time_2 As String
        Private m_Other_clinic_content_2 As String
        ''' <summary>
        ''' The two staff slots pair a job name with a person name, slot 1 with slot 1 and slot 2
        ''' with slot 2.
        ''' </summary>
        Private m_Staff_job_name1 As String
        Private m_Staff_name1 As String
        Private m_Staff_job_name2 As String
        Private m_Staff_name2 As String
        Private m_Reception_date As Date
        ''' <summary>
        ''' The pconnect ID defaults to 0 and its creation date to DateTime.MinValue when the row
        ''' has no such registration data.
        ''' </summary>
        Private m_Patient_pconnect_id As Integer
        Private m_Patient_pconnect_create_date As Date
        ''' <summary>
        ''' m_Base_id through m_Data_state are housekeeping columns. Every one of their properties
        ''' is tagged Hidden, ordinals 74 to 79.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Starts at the DataState enum's zero value; nothing in this class changes it when other
        ''' properties are set.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal reservation_id As Integer,
                        ByVal patient_id As Integer,
                        ByVal medical_no As String,
                        ByVal patient_name As String,
                        ByVal reservation_date As DateTime,
                        ByVal advertise_id As Integer,
                        ByVal advertise_name As String,
                        ByVal cancel_reason As String,
                        ByVal remarks As String,
                        ByVal patient_name_kana As String,
                        ByVal marriage_flag As Boolean,
                        ByVal birth_name As String,
                        ByVal receipt_name As String,
                        ByVal sex_kbn As Enums.Sex,
                        ByVal birth_date As DateTime,
                        ByVal age As Integer,
                        ByVal home_phone As String,
                        ByVal contactable_home_phone_flag As Boolean,
                        ByVal mobile_phone As String,
                        ByVal contactable_mobile_phone_flag As Boolean,
                        ByVal fax As String,
                        ByVal contactable_fax_flag As Boolean,
                        ByVal call_by_kbn As Enums.CallBy,
                        ByVal call_by_memo As String,
                        ByVal mail_personal As String,
                        ByVal mail_personal_allowed_flag As Boolean,
                        ByVal mail_mobile As String,
                        ByVal mail_mobile_allowed_flag As Boolean,
                        ByVal zip_code_home As String,
                        ByVal address_home1 As String,
                        ByVal address_home2 As String,
                        ByVal dm_home_flag As Boolean,
                        ByVal other_name As String,
                        ByVal zip_code_other As String,
                        ByVal address_other1 As String,
                        ByVal address_other2 As String,
                        ByVal dm_other_flag As Boolean,
                        ByVal first_visit_date As DateTime,
                        ByVal precautions As String,
                        ByVal occupation_name As String,
                        ByVal death_flag As Boolean,
                        ByVal death_date As DateTime,
                        ByVal point_member_flag As Boolean,
                        ByVal introduce_name As String,
                        ByVal special_name1 As String,
                        ByVal special_name2 As String,
                        ByVal special_name3 As String,
                        ByVal height As Decimal,
                        ByVal weight As Decimal,
                        ByVal blood_rhway_kbn As Enums.BloodRhway,
                        ByVal blood_abway_kbn As Enums.BloodAbway,
                        ByVal smoking_flag As Boolean,
                        ByVal smoking_detail As String,
                        ByVal drinking_flag As Boolean,
                        ByVal drinking_detail As String,
                        ByVal infection_name1 As String,
                        ByVal infection_name2 As String,
                        ByVal infection_name3 As String,
                        ByVal allergy_name1 As String,
                        ByVal allergy_name2 As String,
                        ByVal allergy_name3 As String,
                        ByVal infection_remarks As String,
                        ByVal medical_history As String,
                        ByVal other_clinic_time_1 As String,
                        ByVal other_clinic_content_1 As String,
                        ByVal other_clinic_time_2 As String,
                        ByVal other_clinic_content_2 As String,
                        ByVal staff_job_name1 As String,
                        ByVal staff_name1 As String,
                        ByVal staff_job_name2 As String,
                        ByVal staff_name2 As String,
                        ByVal reception_date As DateTime,
                        ByVal patient_pconnect_id As Integer,
                        ByVal patient_pconnect_create_date As DateTime,
                        ByVal base_id As Integer,
                        ByVal create_date As DateTime,
                        ByVal create_user_id As Integer,
                        ByVal update_date As DateTime,
                        ByVal update_user_id As Integer,
                        ByVal data_state As Enums.DataState)

        End Sub
#End Region

#Region "フィールドプロパティ"
        ''' <summary>
        ''' DataObjectField(True, True, False) declares this property the primary key, an identity
        ''' column and not nullable, which data-binding tools read when they build keys. Its
        ''' BusinessObjectProperty ordinal 0 starts a sequence that runs from 0 to 79 without gaps,
        ''' in the same order as the properties in this file. New properties should continue that
        ''' numbering.
        ''' </summary>
        <DataObjectField(True, True, False), _
         BusinessObjectProperty(0, "予約ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Reservation_id() As Integer
            Get
                ' This same field is what PrimaryID returns, so both report the same key.
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                ' No range check is made, so 0 or a negative value is stored as-is. Changing it
                ' after the object has been handed to a binder or cache changes the key that
                ' PrimaryID reports.
                m_Reservation_id = value
            End Set
        End Property

        ''' <summary>
        ''' Hidden like the reservation key. It is carried so callers can reach the patient, but it
        ''' is not the object's identity.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                ' Returns 0 when no patient ID was assigned.
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinals 2, 3, 4, 6, 7 and 8 are the only ones tagged Show. Together they are the
        ''' reservation-level columns meant to be displayed, while the two IDs in this group stay
        ''' Hidden.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                ' Returns the chart number as a String exactly as assigned, so leading zeros or
                ' spaces are kept.
                Return m_Medical_no
            End Get
            Set(ByVal value As String)
                m_Medical_no = value
            End Set
        End Property

        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                ' May return Nothing if no name was set. Callers that concatenate or measure it
                ' must allow for that.
                Return m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property

        ''' <summary>
        ''' As a DateTime this keeps the time of day. Nothing here strips the time part, so a
        ''' date-only display must format it away.
        ''' </summary>
        <BusinessObjectProperty(4, "予約日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Reservation_date() As DateTime
            Get
                ' Returns DateTime.MinValue if no reservation date was assigned.
                Return m_Reservation_date
            End Get
            Set(ByVal value As DateTime)
                m_Reservation_date = value
            End Set
        End Property

        ''' <summary>
        ''' The advertising ID is Hidden while its name at ordinal 6 is shown. The two are separate
        ''' values, and setting one does not update the other.
        ''' </summary>
        <BusinessObjectProperty(5, "広告媒体ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_id = value
            End Set
        End Property

        <BusinessObjectProperty(6, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Advertise_name() As String
            Get
                ' Returns whatever name was last assigned, independent of Advertise_id.
                Return m_Advertise_name
            End Get
            Set(ByVal value As String)
                m_Advertise_name = value
            End Set
        End Property

        <BusinessObjectProperty(7, "キャンセル理由", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_reason() As String
            Get
                ' Returns Nothing when no reason was assigned, which is the state of any instance
                ' whose setter was never called.
                Return m_Cancel_reason
            End Get
            Set(ByVal value As String)
                m_Cancel_reason = value
            End Set
        End Property

        <BusinessObjectProperty(8, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Remarks() As String
            Get
                ' Reservation remarks are a different field from Precautions and Infection_remarks
                ' further down.
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property

        ''' <summary>
        ''' フリガナ
        ''' </summary>
        <BusinessObjectProperty(9, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                ' From ordinal 9 onward the visibility category switches from Show or Hidden to
                ' PatientBasic or PatientDetail. Only ordinals 9, 13–19, 28–31, 38 and 71 are
                ' PatientBasic; every other ordinal from 9 to 73 is PatientDetail.
                Return m_Patient_name_kana
            End Get
            Set(ByVal value As String)
                m_Patient_name_kana = value
            End Set
        End Property

        ''' <summary>
        ''' 既婚フラグ
        ''' </summary>
        <BusinessObjectProperty(10, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                ' Returns False both for an unmarried patient and for a row where the flag was
                ' never set.
                Return m_Marriage_flag
            End Get
            Set(ByVal value As Boolean)
                m_Marriage_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 旧姓
        ''' </summary>
        <BusinessObjectProperty(11, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                ' Stored with no dependence on Marriage_flag, so it can hold a value while the
                ' flag is False.
                Return m_Birth_name
            End Get
            Set(ByVal value As String)
                m_Birth_name = value
            End Set
        End Property

        ''' <summary>
        ''' 領収書宛名
        ''' </summary>
        <BusinessObjectProperty(12, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                ' Kept separate from Patient_name. Any fallback to the patient's own name when
                ' this is Nothing would have to be done by the caller.
                Return m_Receipt_name
            End Get
            Set(ByVal value As String)
                m_Receipt_name = value
            End Set
        End Property

        ''' <summary>
        ''' 性別
        ''' </summary>
        <BusinessObjectProperty(13, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Enums.Sex
            Get
                ' Returns the enum value as stored. An integer cast into the enum that matches no
                ' defined member is kept unchanged.
                Return m_Sex_kbn
            End Get
            Set(ByVal value As Enums.Sex)
                m_Sex_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' 生年月日
        ''' </summary>
        <BusinessObjectProperty(14, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                ' A Date, so it also carries a time part. Until assigned it returns
                ' DateTime.MinValue rather than Nothing.
                Return m_Birth_date
            End Get
            Set(ByVal value As Date)
                m_Birth_date = value
            End Set
        End Property

        ''' <summary>
        ''' 年齢
        ''' </summary>
        <BusinessObjectProperty(15, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                ' Returns the stored number only and does not compute it from Birth_date. For
                ' example, Birth_date can be set while Age stays at its default 0.
                Return m_Age
            End Get
            Set(ByVal value As Integer)
                m_Age = value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(16, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                ' The phone number is kept as a String, so hyphens and leading zeros survive
                ' exactly as assigned.
                Return m_Home_phone
            End Get
            Set(ByVal value As String)
                m_Home_phone = value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(17, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' Returns only the stored permission. It does not look at whether Home_phone holds
                ' a number.
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_home_phone_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（携帯）
        ''' </summary>
        <BusinessObjectProperty(18, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                ' Stored unvalidated, like the home number.
                Return m_Mobile_phone
            End Get
            Set(ByVal value As String)
                m_Mobile_phone = value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（携帯）
        ''' </summary>
        <BusinessObjectProperty(19, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' Independent of Mobile_phone, in the same way as the home-phone flag.
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_mobile_phone_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（Fax）
        ''' </summary>
        <BusinessObjectProperty(20, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                ' The fax number is PatientDetail while the home and mobile numbers are
                ' PatientBasic.
                Return m_Fax
            End Get
            Set(ByVal value As String)
                m_Fax = value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（Fax）
        ''' </summary>
        <BusinessObjectProperty(21, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                ' Independent of Fax, in the same way as the other contact flags.
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_fax_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Enum型の呼出し方法(CallBy)
        ''' </summary>
        <BusinessObjectProperty(22, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As Enums.CallBy
            Get
                ' The call method is an enum with a free-text companion in Call_by_memo, and
                ' neither constrains the other.
                Return m_Call_by_kbn
            End Get
            Set(ByVal value As Enums.CallBy)
                m_Call_by_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' 呼出し方法メモ
        ''' </summary>
        <BusinessObjectProperty(23, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                ' Free text stored as given.
                Return m_Call_by_memo
            End Get
            Set(ByVal value As String)
                m_Call_by_memo = value
            End Set
        End Property

        ''' <summary>
        ''' メール（個人）
        ''' </summary>
        <BusinessObjectProperty(24, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                ' Stored as a plain String with no address-format check.
                Return m_Mail_personal
            End Get
            Set(ByVal value As String)
                m_Mail_personal = value
            End Set
        End Property

        ''' <summary>
        ''' メール送付（個人）
        ''' </summary>
        <BusinessObjectProperty(25, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' Returns False both when sending was refused and when the flag was never set.
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_personal_allowed_flag = value
            End Set
        End Property

        ''' <summary>
        ''' メール（携帯）
        ''' </summary>
        <BusinessObjectProperty(26, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                ' Stored as a plain String, like the personal address.
                Return m_Mail_mobile
            End Get
            Set(ByVal value As String)
                m_Mail_mobile = value
            End Set
        End Property

        ''' <summary>
        ''' メール送付（携帯）
        ''' </summary>
        <BusinessObjectProperty(27, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                ' Paired loosely with Mail_mobile, in the same way as the personal mail flag.
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_mobile_allowed_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 郵便番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(28, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                ' The zip code stays a String, so its leading zeros and any hyphen are kept.
                ' Nothing here normalizes its format.
                Return m_Zip_code_home
            End Get
            Set(ByVal value As String)
                m_Zip_code_home = value
            End Set
        End Property

        ''' <summary>
        ''' 住所1（自宅）
        ''' </summary>
        <BusinessObjectProperty(29, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                ' The home address is split across two strings. Joining them for display is left
                ' to the caller.
                Return m_Address_home1
            End Get
            Set(ByVal value As String)
                m_Address_home1 = value
            End Set
        End Property

        ''' <summary>
        ''' 住所2（自宅）
        ''' </summary>
        <BusinessObjectProperty(30, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                ' May be Nothing even when Address_home1 is set.
                Return m_Address_home2
            End Get
            Set(ByVal value As String)
                m_Address_home2 = value
            End Set
        End Property

        ''' <summary>
        ''' DM可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(31, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                ' Applies to the home address block only; the other address has its own flag at
                ' ordinal 36.
                Return m_Dm_home_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_home_flag = value
            End Set
        End Property

        ''' <summary>
        ''' その他名
        ''' </summary>
        <BusinessObjectProperty(32, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                ' Starts the second address block (name, zip code, two address lines, DM flag).
                ' The whole block is PatientDetail, while the home block is PatientBasic.
                Return m_Other_name
            End Get
            Set(ByVal value As String)
                m_Other_name = value
            End Set
        End Property

        ''' <summary>
        ''' 郵便番号（その他）
        ''' </summary>
        <BusinessObjectProperty(33, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                ' Stored unformatted, like the home zip code.
                Return m_Zip_code_other
            End Get
            Set(ByVal value As String)
                m_Zip_code_other = value
            End Set
        End Property

        ''' <summary>
        ''' 住所1（その他）
        ''' </summary>
        <BusinessObjectProperty(34, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                ' Like the home address, split over two strings.
                Return m_Address_other1
            End Get
            Set(ByVal value As String)
                m_Address_other1 = value
            End Set
        End Property

        ''' <summary>
        ''' 住所2（その他）
        ''' </summary>
        <BusinessObjectProperty(35, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                ' May be Nothing independently of Address_other1.
                Return m_Address_other2
            End Get
            Set(ByVal value As String)
                m_Address_other2 = value
            End Set
        End Property

        ''' <summary>
        ''' DM可否（その他）
        ''' </summary>
        <BusinessObjectProperty(36, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                ' Governs only the "other" address block.
                Return m_Dm_other_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_other_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 初診日
        ''' </summary>
        <BusinessObjectProperty(37, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                ' Returns DateTime.MinValue when no first-visit date was assigned.
                Return m_First_visit_date
            End Get
            Set(ByVal value As Date)
                m_First_visit_date = value
            End Set
        End Property

        ''' <summary>
        ''' 注意事項
        ''' </summary>
        <BusinessObjectProperty(38, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                ' Precautions is PatientBasic, unlike the other medical text fields, which are all
                ' PatientDetail.
                Return m_Precautions
            End Get
            Set(ByVal value As String)
                m_Precautions = value
            End Set
        End Property

        ''' <summary>
        ''' 職業
        ''' </summary>
        <BusinessObjectProperty(39, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                ' Free-text occupation name, stored as given.
                Return m_Occupation_name
            End Get
            Set(ByVal value As String)
                m_Occupation_name = value
            End Set
        End Property

        ''' <summary>
        ''' 死亡フラグ
        ''' </summary>
        <BusinessObjectProperty(40, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                ' Returned without looking at Death_date.
                Return m_Death_flag
            End Get
            Set(ByVal value As Boolean)
                m_Death_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 死亡日
        ''' </summary>
        <BusinessObjectProperty(41, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                ' Returns DateTime.MinValue when unset, whatever Death_flag holds.
                Return m_Death_date
            End Get
            Set(ByVal value As Date)
                m_Death_date = value
            End Set
        End Property

        ''' <summary>
        ''' ポイント会員しているかのフラグ
        ''' </summary>
        <BusinessObjectProperty(42, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                ' A plain Boolean, False until set.
                Return m_Point_member_flag
            End Get
            Set(ByVal value As Boolean)
                m_Point_member_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 紹介元
        ''' </summary>
        <BusinessObjectProperty(43, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                ' The referral source is stored as a name string, not an ID.
                Return m_Introduce_name
            End Get
            Set(ByVal value As String)
                m_Introduce_name = value
            End Set
        End Property

        ''' <summary>
        ''' 特記1
        ''' </summary>
        <BusinessObjectProperty(44, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                ' The three special-note slots are independent strings with no ordering rule, so
                ' slot 2 can be filled while slot 1 is Nothing.
                Return m_Special_name1
            End Get
            Set(ByVal value As String)
                m_Special_name1 = value
            End Set
        End Property

        ''' <summary>
        ''' 特記2
        ''' </summary>
        <BusinessObjectProperty(45, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                ' Independent of the other two slots.
                Return m_Special_name2
            End Get
            Set(ByVal value As String)
                m_Special_name2 = value
            End Set
        End Property

        ''' <summary>
        ''' 特記3
        ''' </summary>
        <BusinessObjectProperty(46, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                ' Last of the three fixed slots; there is no fourth.
                Return m_Special_name3
            End Get
            Set(ByVal value As String)
                m_Special_name3 = value
            End Set
        End Property

        ''' <summary>
        ''' 身長
        ''' </summary>
        <BusinessObjectProperty(47, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                ' Returned as stored; no unit conversion or rounding takes place.
                Return m_Height
            End Get
            Set(ByVal value As Decimal)
                m_Height = value
            End Set
        End Property

        ''' <summary>
        ''' 体重
        ''' </summary>
        <BusinessObjectProperty(48, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                ' Like Height, no unit or range is applied.
                Return m_Weight
            End Get
            Set(ByVal value As Decimal)
                m_Weight = value
            End Set
        End Property

        ''' <summary>
        ''' 血液型（RH形式）
        ''' </summary>
        <BusinessObjectProperty(49, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As Enums.BloodRhway
            Get
                ' The RH part of the blood type is an enum separate from the ABO part.
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal value As Enums.BloodRhway)
                m_Blood_rhway_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' 血液型（AB形式）
        ''' </summary>
        <BusinessObjectProperty(50, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As Enums.BloodAbway
            Get
                ' Starts at the BloodAbway enum's zero value until assigned.
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal value As Enums.BloodAbway)
                m_Blood_abway_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' 喫煙フラグ
        ''' </summary>
        <BusinessObjectProperty(51, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                ' A plain Boolean, False until set.
                Return m_Smoking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Smoking_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 喫煙詳細
        ''' </summary>
        <BusinessObjectProperty(52, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                ' Detail text is kept even when Smoking_flag is False, since the two are not
                ' linked.
                Return m_Smoking_detail
            End Get
            Set(ByVal value As String)
                m_Smoking_detail = value
            End Set
        End Property

        ''' <summary>
        ''' 飲酒フラグ
        ''' </summary>
        <BusinessObjectProperty(53, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                ' Mirrors the smoking pair: a Boolean plus a separate detail string.
                Return m_Drinking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Drinking_flag = value
            End Set
        End Property

        ''' <summary>
        ''' 飲酒詳細
        ''' </summary>
        <BusinessObjectProperty(54, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                ' Not tied to Drinking_flag.
                Return m_Drinking_detail
            End Get
            Set(ByVal value As String)
                m_Drinking_detail = value
            End Set
        End Property

        ''' <summary>
        ''' 感染症1
        ''' </summary>
        <BusinessObjectProperty(55, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                ' The three infection slots are filled independently, so an empty earlier slot
                ' does not shift later values forward.
                Return m_Infection_name1
            End Get
            Set(ByVal value As String)
                m_Infection_name1 = value
            End Set
        End Property

        ''' <summary>
        ''' 感染症2
        ''' </summary>
        <BusinessObjectProperty(56, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                ' Independent of slots 1 and 3.
                Return m_Infection_name2
            End Get
            Set(ByVal value As String)
                m_Infection_name2 = value
            End Set
        End Property

        ''' <summary>
        ''' 感染症3
        ''' </summary>
        <BusinessObjectProperty(57, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                ' Last fixed infection slot.
                Return m_Infection_name3
            End Get
            Set(ByVal value As String)
                m_Infection_name3 = value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー1
        ''' </summary>
        <BusinessObjectProperty(58, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                ' The allergy slots follow the same fixed-three pattern as the infections.
                Return m_Allergy_name1
            End Get
            Set(ByVal value As String)
                m_Allergy_name1 = value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー2
        ''' </summary>
        <BusinessObjectProperty(59, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                ' Independent of the other allergy slots.
                Return m_Allergy_name2
            End Get
            Set(ByVal value As String)
                m_Allergy_name2 = value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー3
        ''' </summary>
        <BusinessObjectProperty(60, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                ' Last fixed allergy slot.
                Return m_Allergy_name3
            End Get
            Set(ByVal value As String)
                m_Allergy_name3 = value
            End Set
        End Property

        ''' <summary>
        ''' 感染症アレルギー備考
        ''' </summary>
        <BusinessObjectProperty(61, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                ' One remarks field shared by the infection and allergy slots above, as its label
                ' says.
                Return m_Infection_remarks
            End Get
            Set(ByVal value As String)
                m_Infection_remarks = value
            End Set
        End Property

        ''' <summary>
        ''' 既往歴
        ''' </summary>
        <BusinessObjectProperty(62, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                ' Free-text medical history, stored as given.
                Return m_Medical_history
            End Get
            Set(ByVal value As String)
                m_Medical_history = value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴の時期１
        ''' </summary>
        <BusinessObjectProperty(63, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                ' Time and content of each other-clinic entry are separate strings. Entry 1 uses
                ' ordinals 63 and 64, entry 2 uses 65 and 66.
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_1 = value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴の内容１
        ''' </summary>
        <BusinessObjectProperty(64, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                ' Paired with Other_clinic_time_1 only by position.
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_1 = value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴の時期２
        ''' </summary>
        <BusinessObjectProperty(65, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                ' Like entry 1, the time is text, not a date.
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_2 = value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴の内容２
        ''' </summary>
        <BusinessObjectProperty(66, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                ' Paired with Other_clinic_time_2 only by position.
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_2 = value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ職種1
        ''' </summary>
        <BusinessObjectProperty(67, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                ' Job name and staff name are stored as display strings, not staff IDs, so they do
                ' not follow later changes to staff records.
                Return m_Staff_job_name1
            End Get
            Set(ByVal value As String)
                m_Staff_job_name1 = value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ1
        ''' </summary>
        <BusinessObjectProperty(68, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                ' Paired with Staff_job_name1 by number.
                Return m_Staff_name1
            End Get
            Set(ByVal value As String)
                m_Staff_name1 = value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ職種2
        ''' </summary>
        <BusinessObjectProperty(69, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                ' Second staff slot, same pattern as the first.
                Return m_Staff_job_name2
            End Get
            Set(ByVal value As String)
                m_Staff_job_name2 = value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ2
        ''' </summary>
        <BusinessObjectProperty(70, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                ' Paired with Staff_job_name2 by number.
                Return m_Staff_name2
            End Get
            Set(ByVal value As String)
                m_Staff_name2 = value
            End Set
        End Property

        ''' <summary>
        ''' 受付日時
        ''' </summary>
        <BusinessObjectProperty(71, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                ' The last PatientBasic field. It keeps its time part because it is a Date, and
                ' defaults to DateTime.MinValue.
                Return m_Reception_date
            End Get
            Set(ByVal value As Date)
                m_Reception_date = value
            End Set
        End Property

        ''' <summary>
        ''' 診察券アプリID
        ''' </summary>
        <BusinessObjectProperty(72, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Defaults to 0 when the row has no pconnect registration.
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_pconnect_id = value
            End Set
        End Property

        ''' <summary>
        ''' 診察券アプリ登録日時
        ''' </summary>
        <BusinessObjectProperty(73, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                ' Returns DateTime.MinValue when there is no registration date.
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal value As Date)
                m_Patient_pconnect_create_date = value
            End Set
        End Property

        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        <BusinessObjectProperty(74, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                ' Ordinals 74 to 79, from here to Data_state, are all Hidden.
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' 登録日時
        ''' </summary>
        <BusinessObjectProperty(75, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                ' A plain audit value. Nothing in this class sets it automatically on creation.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        ''' <summary>
        ''' 登録ユーザーID
        ''' </summary>
        <BusinessObjectProperty(76, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                ' Stored as given, like the other audit fields.
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' 更新日時
        ''' </summary>
        <BusinessObjectProperty(77, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                ' Like Create_date, it changes only when a caller assigns it.
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>
        ''' 更新ユーザID
        ''' </summary>
        <BusinessObjectProperty(78, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                ' Stored as given.
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' データステータス
        ''' </summary>
        <BusinessObjectProperty(79, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As Enums.DataState
            Get
                ' Returns the stored enum value. Setting other properties does not change it.
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property

#End Region

#Region "プロパティ"

        ''' <summary>
        ''' プライマリキー
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the Model base so generic code gets the reservation ID as this
                ' object's key. It matches the DataObjectField key on Reservation_id, and it does
                ' not use Patient_id, which several rows may share.
                Return m_Reservation_id
            End Get
        End Property

#End Region

    End Class
End Namespace
