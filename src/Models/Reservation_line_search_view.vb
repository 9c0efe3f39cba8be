' Holds one row of a reservation-line search result. Each row pairs the line's own values (IDs,
' date, treatment, action, room, staff, times, cancellation, status, acceptance) with a copy of
' the patient's profile and some record-keeping columns. Every property is a plain get/set over
' its own private m_ field, with no validation, conversion or cross-field rule, so values stay
' exactly as assigned. Each property carries a BusinessObjectProperty attribute with an index, a
' Japanese label and a category (Hidden, Show, PatientBasic or PatientDetail). The indices run 0
' to 95 in declaration order, except the five Treatment_pN_name properties, which take 96 to 100.
' PrimaryID reads the same field as Reservation_line_id.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' 予約明細ビュークラス
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Reservation_line_search_view
        Inherits Common.Model
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal reservation_line_id As Integer, ByVal reservation_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal reservation_date As Date, ByVal medical_item_kbn As Enums.MedicalItem, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal course_id As Integer, ByVal actions_id As Integer, ByVal actions_name As String, ByVal room_id As Integer, ByVal room_name As String, ByVal treatment_staff_id As Integer, ByVal treatment_staff_name As String, ByVal start_time As String, ByVal end_time As String, ByVal cancel_flag As Boolean, ByVal cancel_date As Date, ByVal current_status_id As Integer, ByVal current_status_name As String, ByVal accept_time As Date, ByVal accept_seq As Integer, ByVal course_account_kbn As Enums.CourseAccountKbn, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As [Decimal], ByVal weight As [Decimal], ByVal blood_rhway_kbn As Enums.BloodRhway, ByVal blood_abway_kbn As Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' プライマリーキー
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' PrimaryID has no field of its own and returns the backing field of
                ' Reservation_line_id, so the two can never disagree. The only way to change what
                ' PrimaryID reports is the Reservation_line_id setter. A new instance made with
                ' the default constructor reports 0 here until that setter runs.
                Return m_Reservation_line_id
            End Get
        End Property

        ''' <summary>
        ''' 予約明細ID
        ''' </summary>
        <BusinessObjectProperty(0, "予約明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), _
        DataObjectField(True, True, False)> _
        Public Property Reservation_line_id() As Integer
            Get
                ' This is the only property with a DataObjectField attribute. Its arguments (True,
                ' True, False) mark it, in System.ComponentModel terms, as primary key, identity
                ' and not nullable. That metadata is only descriptive: the getter and setter
                ' enforce none of it.
                Return m_Reservation_line_id
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is stored, including 0 or a negative number. Whatever is stored here
                ' is also what PrimaryID returns from then on.
                m_Reservation_line_id = value
            End Set
        End Property
        ''' <summary>
        ''' This field backs both Reservation_line_id and PrimaryID. Because the class is marked
        ''' Serializable, formatters that serialize by field record this and every other m_ field by
        ''' name. Renaming a field therefore changes the serialized form even when the public
        ''' property name stays the same.
        ''' </summary>
        Private m_Reservation_line_id As Integer

        ''' <summary>
        ''' 予約ID
        ''' </summary>
        <BusinessObjectProperty(1, "予約ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Reservation_id() As Integer
            Get
                ' Hidden, like every other ID column in the class. No link to Reservation_line_id
                ' is enforced, so nothing here stops several instances from carrying the same
                ' Reservation_id.
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                ' The setter neither looks up nor refreshes any of the reservation values held in
                ' the other fields. Changing this ID leaves the date, times and status exactly as
                ' they were.
                m_Reservation_id = value
            End Set
        End Property
        Private m_Reservation_id As Integer

        ''' <summary>
        ''' 患者ID
        ''' </summary>
        <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                ' Patient_id and the patient profile columns (Patient_name, and everything from
                ' Patient_name_kana onward) are separate fields. Reading the ID does not fetch
                ' anything.
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' Reassigning the patient ID does not clear or reload the profile fields. A caller
                ' who changes it must also set those fields, or the row will mix one patient's ID
                ' with another's details.
                m_Patient_id = value
            End Set
        End Property
        Private m_Patient_id As Integer

        ''' <summary>
        ''' カルテNO
        ''' </summary>
        <BusinessObjectProperty(3, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                ' Kept as a String, so leading zeros or letters in the number survive unchanged.
                ' The field is Nothing, not an empty string, until something is assigned.
                Return m_Medical_no
            End Get
            Set(ByVal value As String)
                m_Medical_no = value
            End Set
        End Property
        Private m_Medical_no As String

        ''' <summary>
        ''' 氏名
        ''' </summary>
        <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                ' Patient_name is tagged Show with the reservation columns, not PatientBasic with
                ' the rest of the profile. It therefore sits with the IDs and times in category
                ' terms while still being a copy of patient data.
                Return m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property
        Private m_Patient_name As String

        ''' <summary>
        ''' 予約日
        ''' </summary>
        <BusinessObjectProperty(5, "予約日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Reservation_date() As Date
            Get
                ' Date is a value type, so this never returns a null reference. An unassigned
                ' field reads as Date.MinValue, midnight of 1 January in year 1, which is also the
                ' value Nothing converts to for a Date in Visual Basic.
                Return m_Reservation_date
            End Get
            Set(ByVal value As Date)
                m_Reservation_date = value
            End Set
        End Property
        Private m_Reservation_date As Date

        ''' <summary>
        ''' 診療項目
        ''' </summary>
        <BusinessObjectProperty(6, "診療項目", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_item_kbn() As Enums.MedicalItem
            Get
                ' The setter does not check that the value is a defined member of
                ' Enums.MedicalItem. Any integer cast to the enum is stored as is. An unassigned
                ' field holds the underlying value 0.
                Return m_Medical_item_kbn
            End Get
            Set(ByVal value As Enums.MedicalItem)
                m_Medical_item_kbn = value
            End Set
        End Property
        Private m_Medical_item_kbn As Enums.MedicalItem

        ''' <summary>
        ''' 施術ID
        ''' </summary>
        <BusinessObjectProperty(7, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_id() As Integer
            Get
                ' Treatment_id and Treatment_name are stored separately, and neither setter looks
                ' up or updates the other. A caller that changes the ID must set the matching name
                ' itself.
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property
        Private m_Treatment_id As Integer

        ''' <summary>
        ''' 施術
        ''' </summary>
        <BusinessObjectProperty(8, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_name() As String
            Get
                ' Shown under index 8. The five numbered treatment names that follow are Hidden,
                ' so in category terms only this single name is visible.
                Return m_Treatment_name
            End Get
            Set(ByVal value As String)
                m_Treatment_name = value
            End Set
        End Property
        Private m_Treatment_name As String

        ''' <summary>
        ''' Declared right after Treatment_name (index 8) but given index 96. Ordering by index
        ''' places these five after Data_state (95), while ordering by declaration places them
        ''' beside Treatment_name. Unlike the other properties, these five carry only the attribute
        ''' label and no summary comment.
        ''' </summary>
        <BusinessObjectProperty(96, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p1_name() As String
            Get
                ' Returns Nothing until assigned, since String fields start as Nothing. The same
                ' holds for the other four numbered treatment names.
                Return m_Treatment_p1_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p1_name = value
            End Set
        End Property
        Private m_Treatment_p1_name As String

        ''' <summary>
        ''' Index 97. The five numbered names are independent fields: p2 can hold text while p1 is
        ''' still Nothing, and nothing here compacts, reorders or deduplicates them.
        ''' </summary>
        <BusinessObjectProperty(97, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p2_name() As String
            Get
                Return m_Treatment_p2_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p2_name = value
            End Set
        End Property
        Private m_Treatment_p2_name As String

        ''' <summary>
        ''' Index 98. Its setter, like the other four, stores the value without comparing it to
        ''' Treatment_name, so the same text may appear in both.
        ''' </summary>
        <BusinessObjectProperty(98, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p3_name() As String
            Get
                Return m_Treatment_p3_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p3_name = value
            End Set
        End Property
        Private m_Treatment_p3_name As String

        ''' <summary>
        ''' Index 99. The category is Hidden, the same as p1 to p5 and the ID columns.
        ''' </summary>
        <BusinessObjectProperty(99, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p4_name() As String
            Get
                Return m_Treatment_p4_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p4_name = value
            End Set
        End Property
        Private m_Treatment_p4_name As String

        ''' <summary>
        ''' Index 100 is the highest used in the class, and 96 to 100 all belong to these five. A
        ''' property added after Data_state therefore cannot take 96 without duplicating an index
        ''' already in use.
        ''' </summary>
        <BusinessObjectProperty(100, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p5_name() As String
            Get
                Return m_Treatment_p5_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p5_name = value
            End Set
        End Property
        Private m_Treatment_p5_name As String

        ''' <summary>
        ''' コースID
        ''' </summary>
        <BusinessObjectProperty(9, "コースID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Course_id() As Integer
            Get
                ' 0 until assigned. Course_id has no rule tying it to Course_account_kbn (index
                ' 24); either can be set without the other.
                Return m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property
        Private m_Course_id As Integer

        ''' <summary>
        ''' 対応ID
        ''' </summary>
        <BusinessObjectProperty(10, "対応ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Actions_id() As Integer
            Get
                ' Follows the same pattern as Treatment_id and Treatment_name: the Hidden ID and
                ' the Shown name are independent fields that the caller must keep in step.
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property
        Private m_Actions_id As Integer

        ''' <summary>
        ''' 対応
        ''' </summary>
        <BusinessObjectProperty(11, "対応", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal value As String)
                m_Actions_name = value
            End Set
        End Property
        Private m_Actions_name As String

        ''' <summary>
        ''' 施術室ID
        ''' </summary>
        <BusinessObjectProperty(12, "施術室ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Room_id() As Integer
            Get
                ' Room_id (Hidden) and Room_name (Show) form another ID and name pair. Neither
                ' setter looks up the other value.
                Return m_Room_id
            End Get
            Set(ByVal value As Integer)
                m_Room_id = value
            End Set
        End Property
        Private m_Room_id As Integer

        ''' <summary>
        ''' 施術室
        ''' </summary>
        <BusinessObjectProperty(13, "施術室", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Room_name() As String
            Get
                Return m_Room_name
            End Get
            Set(ByVal value As String)
                m_Room_name = value
            End Set
        End Property
        Private m_Room_name As String

        ''' <summary>
        ''' 施術者ID
        ''' </summary>
        <BusinessObjectProperty(14, "施術者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_staff_id() As Integer
            Get
                ' These staff fields belong to the reservation line. Staff_job_name1/2 and
                ' Staff_name1/2 further down are PatientDetail columns and are not derived from
                ' these.
                Return m_Treatment_staff_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_staff_id = value
            End Set
        End Property
        Private m_Treatment_staff_id As Integer

        ''' <summary>
        ''' 施術者
        ''' </summary>
        <BusinessObjectProperty(15, "施術者", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_staff_name() As String
            Get
                Return m_Treatment_staff_name
            End Get
            Set(ByVal value As String)
                m_Treatment_staff_name = value
            End Set
        End Property
        Private m_Treatment_staff_name As String

        ''' <summary>
        ''' 開始時間
        ''' </summary>
        <BusinessObjectProperty(16, "開始時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Start_time() As String
            Get
                ' Kept as text rather than as a Date or TimeSpan, so no format is imposed.
                ' Ordering lines with an ordinal string comparison works only when every value
                ' uses the same fixed width. For example, "09:30" sorts before "10:00", but "9:30"
                ' sorts after it, because the character '9' is greater than '1'.
                Return m_Start_time
            End Get
            Set(ByVal value As String)
                m_Start_time = value
            End Set
        End Property
        Private m_Start_time As String

        ''' <summary>
        ''' 終了時間
        ''' </summary>
        <BusinessObjectProperty(17, "終了時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property End_time() As String
            Get
                ' Nothing checks that End_time is later than Start_time. Both setters store
                ' whatever string arrives, including Nothing or an empty string, so a line can end
                ' before it starts.
                Return m_End_time
            End Get
            Set(ByVal value As String)
                m_End_time = value
            End Set
        End Property
        Private m_End_time As String

        ''' <summary>
        ''' キャンセル
        ''' </summary>
        <BusinessObjectProperty(18, "キャンセル", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_flag() As Boolean
            Get
                ' Defaults to False. Changing the flag does not set or clear Cancel_date, so
                ' readers should check the flag before relying on the date.
                Return m_Cancel_flag
            End Get
            Set(ByVal value As Boolean)
                m_Cancel_flag = value
            End Set
        End Property
        Private m_Cancel_flag As Boolean

        ''' <summary>
        ''' キャンセル日
        ''' </summary>
        <BusinessObjectProperty(19, "キャンセル日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_date() As Date
            Get
                ' If the line was never cancelled and no date was assigned, this returns
                ' Date.MinValue rather than a null value. A real cancellation date can only be
                ' told apart from the default by comparing against that value, or by using
                ' Cancel_flag.
                Return m_Cancel_date
            End Get
            Set(ByVal value As Date)
                m_Cancel_date = value
            End Set
        End Property
        Private m_Cancel_date As Date

        ''' <summary>
        ''' ステータスID
        ''' </summary>
        <BusinessObjectProperty(20, "ステータスID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Current_status_id() As Integer
            Get
                ' Current_status_id (Hidden) and Current_status_name (Show) are another
                ' independent ID and name pair. Setting the ID does not change the name.
                Return m_Current_status_id
            End Get
            Set(ByVal value As Integer)
                m_Current_status_id = value
            End Set
        End Property
        Private m_Current_status_id As Integer

        ''' <summary>
        ''' ステータス
        ''' </summary>
        <BusinessObjectProperty(21, "ステータス", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Current_status_name() As String
            Get
                Return m_Current_status_name
            End Get
            Set(ByVal value As String)
                m_Current_status_name = value
            End Set
        End Property
        Private m_Current_status_name As String

        ''' <summary>
        ''' 受付日時
        ''' </summary>
        <BusinessObjectProperty(22, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Accept_time() As Date
            Get
                ' Accept_time shares its label, 受付日時, with Reception_date (index 87), yet the two
                ' are distinct fields in different categories (Show here, PatientBasic there).
                ' Anything that identifies columns by label rather than by property name or index
                ' cannot tell them apart.
                Return m_Accept_time
            End Get
            Set(ByVal value As Date)
                m_Accept_time = value
            End Set
        End Property
        Private m_Accept_time As Date

        ''' <summary>
        ''' 受付順
        ''' </summary>
        <BusinessObjectProperty(23, "受付順", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Accept_seq() As Integer
            Get
                ' A plain Integer with no uniqueness or ordering rule. Because 0 is both the
                ' default and a value that can be stored, a 0 on its own does not show whether a
                ' sequence was ever assigned.
                Return m_Accept_seq
            End Get
            Set(ByVal value As Integer)
                m_Accept_seq = value
            End Set
        End Property
        Private m_Accept_seq As Integer

        ''' <summary>
        ''' コース売上
        ''' </summary>
        <BusinessObjectProperty(24, "コース売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_account_kbn() As Enums.CourseAccountKbn
            Get
                ' Enum-typed and unchecked, like Medical_item_kbn. An unassigned field holds
                ' underlying value 0 of Enums.CourseAccountKbn.
                Return m_Course_account_kbn
            End Get
            Set(ByVal value As Enums.CourseAccountKbn)
                m_Course_account_kbn = value
            End Set
        End Property
        Private m_Course_account_kbn As Enums.CourseAccountKbn

        ''' <summary>
        ''' フリガナ
        ''' </summary>
        <BusinessObjectProperty(25, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                ' This is the first of the patient profile columns. From here through
                ' Patient_pconnect_create_date, each property is tagged PatientBasic or
                ' PatientDetail instead of Show, which groups them apart from the reservation
                ' columns above.
                Return m_Patient_name_kana
            End Get
            Set(ByVal value As String)
                m_Patient_name_kana = value
            End Set
        End Property
        Private m_Patient_name_kana As String

        ''' <summary>
        ''' 既婚
        ''' </summary>
        <BusinessObjectProperty(26, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                Return m_Marriage_flag
            End Get
            Set(ByVal value As Boolean)
                m_Marriage_flag = value
            End Set
        End Property
        Private m_Marriage_flag As Boolean

        ''' <summary>
        ''' 旧姓
        ''' </summary>
        <BusinessObjectProperty(27, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                ' Birth_name is stored even when Marriage_flag is False; no rule couples the two,
                ' and neither setter reads the other field.
                Return m_Birth_name
            End Get
            Set(ByVal value As String)
                m_Birth_name = value
            End Set
        End Property
        Private m_Birth_name As String

        ''' <summary>
        ''' 領収書宛名
        ''' </summary>
        <BusinessObjectProperty(28, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                ' A free String that is separate from Patient_name. It is not filled from the
                ' patient name when left unassigned.
                Return m_Receipt_name
            End Get
            Set(ByVal value As String)
                m_Receipt_name = value
            End Set
        End Property
        Private m_Receipt_name As String

        ''' <summary>
        ''' 性別
        ''' </summary>
        <BusinessObjectProperty(29, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Enums.Sex
            Get
                ' Like the other enum properties, this stores undefined values without complaint.
                ' It starts at underlying value 0.
                Return m_Sex_kbn
            End Get
            Set(ByVal value As Enums.Sex)
                m_Sex_kbn = value
            End Set
        End Property
        Private m_Sex_kbn As Enums.Sex

        ''' <summary>
        ''' 生年月日
        ''' </summary>
        <BusinessObjectProperty(30, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                ' Age and Birth_date are two separate fields, and neither is computed from the
                ' other. They can disagree: for example, Birth_date can stay at Date.MinValue
                ' while Age is set to 40, and both are stored as given.
                Return m_Birth_date
            End Get
            Set(ByVal value As Date)
                m_Birth_date = value
            End Set
        End Property
        Private m_Birth_date As Date

        ''' <summary>
        ''' 年齢
        ''' </summary>
        <BusinessObjectProperty(31, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                ' Age is returned exactly as stored. It is not recalculated against the current
                ' date or Reservation_date.
                Return m_Age
            End Get
            Set(ByVal value As Integer)
                m_Age = value
            End Set
        End Property
        Private m_Age As Integer

        ''' <summary>
        ''' 電話番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(32, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                ' Phone numbers are kept as strings, so formatting characters and leading zeros
                ' survive. No format or length is checked.
                Return m_Home_phone
            End Get
            Set(ByVal value As String)
                m_Home_phone = value
            End Set
        End Property
        Private m_Home_phone As String

        ''' <summary>
        ''' 連絡可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(33, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' The contact flag is independent of the number: True is accepted even while
                ' Home_phone is Nothing. The same holds for the mobile and FAX pairs.
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_home_phone_flag = value
            End Set
        End Property
        Private m_Contactable_home_phone_flag As Boolean

        ''' <summary>
        ''' 電話番号（携帯）
        ''' </summary>
        <BusinessObjectProperty(34, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                Return m_Mobile_phone
            End Get
            Set(ByVal value As String)
                m_Mobile_phone = value
            End Set
        End Property
        Private m_Mobile_phone As String

        ''' <summary>
        ''' 連絡可否（携帯）
        ''' </summary>
        <BusinessObjectProperty(35, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_mobile_phone_flag = value
            End Set
        End Property
        Private m_Contactable_mobile_phone_flag As Boolean

        ''' <summary>
        ''' 電話番号（FAX）
        ''' </summary>
        <BusinessObjectProperty(36, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                ' Fax and its flag are PatientDetail, while the home and mobile phone pairs above
                ' are PatientBasic. The three number-and-flag pairs therefore fall into two
                ' different categories.
                Return m_Fax
            End Get
            Set(ByVal value As String)
                m_Fax = value
            End Set
        End Property
        Private m_Fax As String

        ''' <summary>
        ''' 連絡可否（FAX）
        ''' </summary>
        <BusinessObjectProperty(37, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_fax_flag = value
            End Set
        End Property
        Private m_Contactable_fax_flag As Boolean

        ''' <summary>
        ''' 呼出し方法
        ''' </summary>
        <BusinessObjectProperty(38, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As Enums.CallBy
            Get
                ' Enum-typed and unchecked. Call_by_memo below is a separate free-text field, and
                ' nothing clears it when this value changes.
                Return m_Call_by_kbn
            End Get
            Set(ByVal value As Enums.CallBy)
                m_Call_by_kbn = value
            End Set
        End Property
        Private m_Call_by_kbn As Enums.CallBy

        ''' <summary>
        ''' 呼出し方法メモ
        ''' </summary>
        <BusinessObjectProperty(39, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal value As String)
                m_Call_by_memo = value
            End Set
        End Property
        Private m_Call_by_memo As String

        ''' <summary>
        ''' メール（個人）
        ''' </summary>
        <BusinessObjectProperty(40, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                ' No address syntax is checked. Mail_personal_allowed_flag can be True while the
                ' address is Nothing, and the same holds for the mobile mail pair below.
                Return m_Mail_personal
            End Get
            Set(ByVal value As String)
                m_Mail_personal = value
            End Set
        End Property
        Private m_Mail_personal As String

        ''' <summary>
        ''' メール送付（個人）
        ''' </summary>
        <BusinessObjectProperty(41, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_personal_allowed_flag = value
            End Set
        End Property
        Private m_Mail_personal_allowed_flag As Boolean

        ''' <summary>
        ''' メール（携帯）
        ''' </summary>
        <BusinessObjectProperty(42, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                Return m_Mail_mobile
            End Get
            Set(ByVal value As String)
                m_Mail_mobile = value
            End Set
        End Property
        Private m_Mail_mobile As String

        ''' <summary>
        ''' メール送付（携帯）
        ''' </summary>
        <BusinessObjectProperty(43, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_mobile_allowed_flag = value
            End Set
        End Property
        Private m_Mail_mobile_allowed_flag As Boolean

        ''' <summary>
        ''' 郵便番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(44, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                ' Kept as a String, so a hyphen or leading zeros are preserved where a numeric
                ' type would drop them.
                Return m_Zip_code_home
            End Get
            Set(ByVal value As String)
                m_Zip_code_home = value
            End Set
        End Property
        Private m_Zip_code_home As String

        ''' <summary>
        ''' 住所1（自宅）
        ''' </summary>
        <BusinessObjectProperty(45, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal value As String)
                m_Address_home1 = value
            End Set
        End Property
        Private m_Address_home1 As String

        ''' <summary>
        ''' 住所2（自宅）
        ''' </summary>
        <BusinessObjectProperty(46, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                ' Home and other addresses are each split into two free-text fields with no rule
                ' about which one must be filled.
                Return m_Address_home2
            End Get
            Set(ByVal value As String)
                m_Address_home2 = value
            End Set
        End Property
        Private m_Address_home2 As String

        ''' <summary>
        ''' DM可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(47, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                ' Dm_home_flag is PatientBasic, while Dm_other_flag and the whole "other" address
                ' block below are PatientDetail.
                Return m_Dm_home_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_home_flag = value
            End Set
        End Property
        Private m_Dm_home_flag As Boolean

        ''' <summary>
        ''' その他名
        ''' </summary>
        <BusinessObjectProperty(48, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                ' Other_name heads the second address block. Its zip code, address lines and DM
                ' flag are independent fields that can be partly filled.
                Return m_Other_name
            End Get
            Set(ByVal value As String)
                m_Other_name = value
            End Set
        End Property
        Private m_Other_name As String

        ''' <summary>
        ''' 郵便番号（その他）
        ''' </summary>
        <BusinessObjectProperty(49, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal value As String)
                m_Zip_code_other = value
            End Set
        End Property
        Private m_Zip_code_other As String

        ''' <summary>
        ''' 住所1（その他）
        ''' </summary>
        <BusinessObjectProperty(50, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal value As String)
                m_Address_other1 = value
            End Set
        End Property
        Private m_Address_other1 As String

        ''' <summary>
        ''' 住所2（その他）
        ''' </summary>
        <BusinessObjectProperty(51, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal value As String)
                m_Address_other2 = value
            End Set
        End Property
        Private m_Address_other2 As String

        ''' <summary>
        ''' DM可否（その他）
        ''' </summary>
        <BusinessObjectProperty(52, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_other_flag = value
            End Set
        End Property
        Private m_Dm_other_flag As Boolean

        ''' <summary>
        ''' 初診日
        ''' </summary>
        <BusinessObjectProperty(53, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As Date
            Get
                ' Date.MinValue when unassigned. Nothing compares it with Reservation_date, so a
                ' first visit later than the reservation is accepted.
                Return m_First_visit_date
            End Get
            Set(ByVal value As Date)
                m_First_visit_date = value
            End Set
        End Property
        Private m_First_visit_date As Date

        ''' <summary>
        ''' 注意事項
        ''' </summary>
        <BusinessObjectProperty(54, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                ' Precautions is PatientBasic even though most of its neighbours are
                ' PatientDetail, so category membership does not follow declaration order.
                Return m_Precautions
            End Get
            Set(ByVal value As String)
                m_Precautions = value
            End Set
        End Property
        Private m_Precautions As String

        ''' <summary>
        ''' 職業
        ''' </summary>
        <BusinessObjectProperty(55, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
            Set(ByVal value As String)
                m_Occupation_name = value
            End Set
        End Property
        Private m_Occupation_name As String

        ''' <summary>
        ''' 死亡
        ''' </summary>
        <BusinessObjectProperty(56, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                ' Death_flag and Death_date are not linked. A date can be stored while the flag is
                ' False, and an unset date reads as Date.MinValue.
                Return m_Death_flag
            End Get
            Set(ByVal value As Boolean)
                m_Death_flag = value
            End Set
        End Property
        Private m_Death_flag As Boolean

        ''' <summary>
        ''' 死亡日
        ''' </summary>
        <BusinessObjectProperty(57, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                Return m_Death_date
            End Get
            Set(ByVal value As Date)
                m_Death_date = value
            End Set
        End Property
        Private m_Death_date As Date

        ''' <summary>
        ''' ポイント会員
        ''' </summary>
        <BusinessObjectProperty(58, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                Return m_Point_member_flag
            End Get
            Set(ByVal value As Boolean)
                m_Point_member_flag = value
            End Set
        End Property
        Private m_Point_member_flag As Boolean

        ''' <summary>
        ''' 紹介元
        ''' </summary>
        <BusinessObjectProperty(59, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal value As String)
                m_Introduce_name = value
            End Set
        End Property
        Private m_Introduce_name As String

        ''' <summary>
        ''' 特記1
        ''' </summary>
        <BusinessObjectProperty(60, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                ' The three Special_name slots are independent strings with no ordering or
                ' uniqueness rule. The same applies to the infection and allergy triples below.
                Return m_Special_name1
            End Get
            Set(ByVal value As String)
                m_Special_name1 = value
            End Set
        End Property
        Private m_Special_name1 As String

        ''' <summary>
        ''' 特記2
        ''' </summary>
        <BusinessObjectProperty(61, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal value As String)
                m_Special_name2 = value
            End Set
        End Property
        Private m_Special_name2 As String

        ''' <summary>
        ''' 特記3
        ''' </summary>
        <BusinessObjectProperty(62, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return m_Special_name3
            End Get
            Set(ByVal value As String)
                m_Special_name3 = value
            End Set
        End Property
        Private m_Special_name3 As String

        ''' <summary>
        ''' 身長
        ''' </summary>
        <BusinessObjectProperty(63, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As [Decimal]
            Get
                ' Decimal keeps base-10 values exactly, so a value such as 170.5 round-trips
                ' without binary floating-point error. No unit or range is enforced, and 0 is what
                ' an unassigned height reads as.
                Return m_Height
            End Get
            Set(ByVal value As [Decimal])
                m_Height = value
            End Set
        End Property
        Private m_Height As [Decimal]

        ''' <summary>
        ''' 体重
        ''' </summary>
        <BusinessObjectProperty(64, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As [Decimal]
            Get
                ' Same type and behaviour as Height: 0 when unassigned, with negative or
                ' implausible values stored unchanged.
                Return m_Weight
            End Get
            Set(ByVal value As [Decimal])
                m_Weight = value
            End Set
        End Property
        Private m_Weight As [Decimal]

        ''' <summary>
        ''' 血液型（RH形式）
        ''' </summary>
        <BusinessObjectProperty(65, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As Enums.BloodRhway
            Get
                ' The Rh and ABO parts of the blood type are separate enum fields. Each defaults
                ' to underlying value 0 and is not validated.
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal value As Enums.BloodRhway)
                m_Blood_rhway_kbn = value
            End Set
        End Property
        Private m_Blood_rhway_kbn As Enums.BloodRhway

        ''' <summary>
        ''' 血液型（AB形式）
        ''' </summary>
        <BusinessObjectProperty(66, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As Enums.BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal value As Enums.BloodAbway)
                m_Blood_abway_kbn = value
            End Set
        End Property
        Private m_Blood_abway_kbn As Enums.BloodAbway

        ''' <summary>
        ''' 喫煙
        ''' </summary>
        <BusinessObjectProperty(67, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking_detail is kept even when this flag is False; the two setters do not
                ' affect each other. Drinking_flag and Drinking_detail behave the same way.
                Return m_Smoking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Smoking_flag = value
            End Set
        End Property
        Private m_Smoking_flag As Boolean

        ''' <summary>
        ''' 喫煙詳細
        ''' </summary>
        <BusinessObjectProperty(68, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal value As String)
                m_Smoking_detail = value
            End Set
        End Property
        Private m_Smoking_detail As String

        ''' <summary>
        ''' 飲酒
        ''' </summary>
        <BusinessObjectProperty(69, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Drinking_flag = value
            End Set
        End Property
        Private m_Drinking_flag As Boolean

        ''' <summary>
        ''' 飲酒詳細
        ''' </summary>
        <BusinessObjectProperty(70, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return m_Drinking_detail
            End Get
            Set(ByVal value As String)
                m_Drinking_detail = value
            End Set
        End Property
        Private m_Drinking_detail As String

        ''' <summary>
        ''' 感染症1
        ''' </summary>
        <BusinessObjectProperty(71, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                ' First of three independent infection slots. An empty slot is Nothing, and later
                ' slots can be filled while earlier ones are not.
                Return m_Infection_name1
            End Get
            Set(ByVal value As String)
                m_Infection_name1 = value
            End Set
        End Property
        Private m_Infection_name1 As String

        ''' <summary>
        ''' 感染症2
        ''' </summary>
        <BusinessObjectProperty(72, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal value As String)
                m_Infection_name2 = value
            End Set
        End Property
        Private m_Infection_name2 As String

        ''' <summary>
        ''' 感染症3
        ''' </summary>
        <BusinessObjectProperty(73, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal value As String)
                m_Infection_name3 = value
            End Set
        End Property
        Private m_Infection_name3 As String

        ''' <summary>
        ''' アレルギー1
        ''' </summary>
        <BusinessObjectProperty(74, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                ' First of three independent allergy slots, which follow the same rules as the
                ' infection slots above.
                Return m_Allergy_name1
            End Get
            Set(ByVal value As String)
                m_Allergy_name1 = value
            End Set
        End Property
        Private m_Allergy_name1 As String

        ''' <summary>
        ''' アレルギー2
        ''' </summary>
        <BusinessObjectProperty(75, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal value As String)
                m_Allergy_name2 = value
            End Set
        End Property
        Private m_Allergy_name2 As String

        ''' <summary>
        ''' アレルギー3
        ''' </summary>
        <BusinessObjectProperty(76, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal value As String)
                m_Allergy_name3 = value
            End Set
        End Property
        Private m_Allergy_name3 As String

        ''' <summary>
        ''' 感染症・アレルギー備考
        ''' </summary>
        <BusinessObjectProperty(77, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                ' This remarks field sits after both the infection and allergy triples. It is a
                ' single free string with no link to any particular slot.
                Return m_Infection_remarks
            End Get
            Set(ByVal value As String)
                m_Infection_remarks = value
            End Set
        End Property
        Private m_Infection_remarks As String

        ''' <summary>
        ''' 既往歴
        ''' </summary>
        <BusinessObjectProperty(78, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                Return m_Medical_history
            End Get
            Set(ByVal value As String)
                m_Medical_history = value
            End Set
        End Property
        Private m_Medical_history As String

        ''' <summary>
        ''' 他院履歴（時期）1
        ''' </summary>
        <BusinessObjectProperty(79, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                ' Other-clinic history is stored as two fixed pairs of time and content strings.
                ' The time part is text, not a Date, so any wording is accepted.
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_1 = value
            End Set
        End Property
        Private m_Other_clinic_time_1 As String

        ''' <summary>
        ''' 他院履歴（内容）1
        ''' </summary>
        <BusinessObjectProperty(80, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_1 = value
            End Set
        End Property
        Private m_Other_clinic_content_1 As String

        ''' <summary>
        ''' 他院履歴（時期）2
        ''' </summary>
        <BusinessObjectProperty(81, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_2 = value
            End Set
        End Property
        Private m_Other_clinic_time_2 As String

        ''' <summary>
        ''' 他院履歴（内容）2
        ''' </summary>
        <BusinessObjectProperty(82, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_2 = value
            End Set
        End Property
        Private m_Other_clinic_content_2 As String

        ''' <summary>
        ''' 担当スタッフ職種1
        ''' </summary>
        <BusinessObjectProperty(83, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                ' Staff_job_name1/Staff_name1 and Staff_job_name2/Staff_name2 are fixed pairs of
                ' strings. They hold no IDs, so nothing here can be resolved back to a staff
                ' record.
                Return m_Staff_job_name1
            End Get
            Set(ByVal value As String)
                m_Staff_job_name1 = value
            End Set
        End Property
        Private m_Staff_job_name1 As String

        ''' <summary>
        ''' 担当スタッフ1
        ''' </summary>
        <BusinessObjectProperty(84, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal value As String)
                m_Staff_name1 = value
            End Set
        End Property
        Private m_Staff_name1 As String

        ''' <summary>
        ''' 担当スタッフ職種2
        ''' </summary>
        <BusinessObjectProperty(85, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal value As String)
                m_Staff_job_name2 = value
            End Set
        End Property
        Private m_Staff_job_name2 As String

        ''' <summary>
        ''' 担当スタッフ2
        ''' </summary>
        <BusinessObjectProperty(86, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
            Set(ByVal value As String)
                m_Staff_name2 = value
            End Set
        End Property
        Private m_Staff_name2 As String

        ''' <summary>
        ''' 受付日時
        ''' </summary>
        <BusinessObjectProperty(87, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                ' Shares its label with Accept_time but is PatientBasic rather than Show. The two
                ' dates are stored independently, and either can be Date.MinValue while the other
                ' is set.
                Return m_Reception_date
            End Get
            Set(ByVal value As Date)
                m_Reception_date = value
            End Set
        End Property
        Private m_Reception_date As Date

        ''' <summary>
        ''' 診察券アプリID
        ''' </summary>
        <BusinessObjectProperty(88, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Patient_pconnect_id is 0 when unassigned and Patient_pconnect_create_date is
                ' Date.MinValue. The two are never checked against each other.
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_pconnect_id = value
            End Set
        End Property
        Private m_Patient_pconnect_id As Integer

        ''' <summary>
        ''' 診察券アプリ登録日時
        ''' </summary>
        <BusinessObjectProperty(89, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal value As Date)
                m_Patient_pconnect_create_date = value
            End Set
        End Property
        Private m_Patient_pconnect_create_date As Date

        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        <BusinessObjectProperty(90, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                ' Base_id is Hidden and unchecked. Nothing here ties it to the reservation or
                ' patient IDs.
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property
        Private m_Base_id As Integer

        ''' <summary>
        ''' 登録日時
        ''' </summary>
        <BusinessObjectProperty(91, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                ' Record-keeping columns, all Hidden. Nothing here stamps them: Create_date keeps
                ' whatever is assigned, and an unassigned value reads as Date.MinValue.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property
        Private m_Create_date As Date

        ''' <summary>
        ''' 登録ユーザーID
        ''' </summary>
        <BusinessObjectProperty(92, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Private m_Create_user_id As Integer

        ''' <summary>
        ''' 更新日時
        ''' </summary>
        <BusinessObjectProperty(93, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date
            Get
                ' Update_date is not refreshed when another property of this instance changes.
                ' Every setter in the class writes only its own field.
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property
        Private m_Update_date As Date

        ''' <summary>
        ''' 更新ユーザID
        ''' </summary>
        <BusinessObjectProperty(94, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                ' Stored as given. No setter in the class fills Create_user_id or Update_user_id
                ' automatically.
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        Private m_Update_user_id As Integer

        ''' <summary>
        ''' データステータス
        ''' </summary>
        <BusinessObjectProperty(95, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As Enums.DataState
            Get
                ' Data_state is stored as given and changed only by its own setter. It therefore
                ' does not record edits made through the other properties.
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' Index 95 is the last in declaration order. Only the five Treatment_pN_name properties
        ''' have higher indices, from 96 to 100.
        ''' </summary>
        Private m_Data_state As Enums.DataState

    End Class

End Namespace
