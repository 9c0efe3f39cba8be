' Holds one row of a to-do search result: the to-do note's own columns, the writer's name and a
' wide set of patient profile columns in one serializable record. Each of the eighty-two private
' fields has a read-write property that stores and returns its value unchanged. Like the plain
' to-do model, the class derives from the base Model type and reports m_Todo_id as PrimaryID.
' Every property also carries a BusinessObjectProperty attribute with a number running from 0 to
' 81 in declaration order, a Japanese caption and a visibility category: ten are Hidden, seven
' Show, fourteen PatientBasic and fifty-one PatientDetail. Values such as Age are stored, not
' computed, and nothing keeps related fields consistent.
Namespace Models

    ''' <summary>
    ''' TODO(メモ)検索用のモデル
    ''' </summary>
    <Serializable()> <System.ComponentModel.DataObject()> _
    Public Class Todo_search_view
        Inherits FENDAZA.Common.Model

        Private m_Todo_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Held as a String, so leading zeros or non-digit characters are kept exactly as supplied.
        ''' No numeric check is made.
        ''' </summary>
        Private m_Medical_no As String
        Private m_Patient_name As String
        Private m_Todo_date As Date
        Private m_Staff_id As Integer
        ''' <summary>
        ''' The writer's name is stored next to m_Staff_id as its own value. Nothing here looks one
        ''' up from the other.
        ''' </summary>
        Private m_Staff_name As String
        ''' <summary>
        ''' As in the plain to-do model, content and its text form are two independent strings, both
        ''' Nothing until set.
        ''' </summary>
        Private m_Content As String
        Private m_Content_text As String
        Private m_Priority_kbn As FENDAZA.Common.Enums.Priority
        Private m_Completion_flag As Boolean
        Private m_Patient_name_kana As String
        Private m_Marriage_flag As Boolean
        Private m_Birth_name As String
        Private m_Receipt_name As String
        Private m_Sex_kbn As FENDAZA.Common.Enums.Sex
        ''' <summary>
        ''' Birth date and m_Age are separate stored values. The class never derives the age from
        ''' the birth date, so the two can disagree if only one is set.
        ''' </summary>
        Private m_Birth_date As Date
        Private m_Age As Integer
        Private m_Home_phone As String
        Private m_Contactable_home_phone_flag As Boolean
        Private m_Mobile_phone As String
        Private m_Contactable_mobile_phone_flag As Boolean
        Private m_Fax As String
        Private m_Contactable_fax_flag As Boolean
        ''' <summary>
        ''' Enum field. It starts at underlying 0 until assigned, like every enum field in this
        ''' class.
        ''' </summary>
        Private m_Call_by_kbn As FENDAZA.Common.Enums.CallBy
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
        ''' A Date cannot be Nothing, so a row with no death date holds Date.MinValue here whatever
        ''' m_Death_flag says.
        ''' </summary>
        Private m_Death_date As Date
        Private m_Point_member_flag As Boolean
        Private m_Introduce_name As String
        Private m_Special_name1 As String
        Private m_Special_name2 As String
        Private m_Special_name3 As String
        ''' <summary>
        ''' Height and weight use Decimal, which keeps fractional values exactly. The code attaches
        ''' no unit or range, and both start at 0.
        ''' </summary>
        Private m_Height As Decimal
        Private m_Weight As Decimal
        ''' <summary>
        ''' Blood type is split over two independent enums, one per typing system. Each starts at
        ''' underlying 0.
        ''' </summary>
        Private m_Blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway
        Private m_Blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway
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
        ''' <summary>
        ''' The other-clinic "time" values are Strings, not Dates, so free text is accepted and no
        ''' date parsing or ordering applies.
        ''' </summary>
        Private m_Other_clinic_time_1 As String
        Private m_Other_clinic_content_1 As String
        Private m_Other_clinic_time_2 As String
        Private m_Other_clinic_content_2 As String
        Private m_Staff_job_name1 As String
        Private m_Staff_name1 As String
        Private m_Staff_job_name2 As String
        Private m_Staff_name2 As String
        Private m_Reception_date As Date
        ''' <summary>
        ''' Integer id that starts at 0 when unset. Its paired creation stamp in
        ''' m_Patient_pconnect_create_date starts at Date.MinValue.
        ''' </summary>
        Private m_Patient_pconnect_id As Integer
        Private m_Patient_pconnect_create_date As Date
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' The last field. Together with the base, create and update fields above, it mirrors the
        ''' audit columns of the plain to-do model.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState

        ''' <summary>
        ''' Leaves all eighty-two fields at their type defaults: 0 for Integer and Decimal, Nothing
        ''' for String, False for Boolean, Date.MinValue for Date and underlying 0 for each enum.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <param name="todo_id">ToDoID</param>
        ''' <param name="patient_id">患者ID</param>
        ''' <param name="medical_no">カルテNO</param>
        ''' <param name="patient_name">氏名</param>
        ''' <param name="todo_date">日付</param>
        ''' <param name="staff_id">記入者ID</param>
        ''' <param name="staff_name">記入者名</param>
        ''' <param name="content">内容</param>
        ''' <param name="content_text">内容（テキスト）</param>
        ''' <param name="priority_kbn">優先順位</param>
        ''' <param name="completion_flag">完了</param>
        ''' <param name="patient_name_kana">フリガナ</param>
        ''' <param name="marriage_flag">既婚</param>
        ''' <param name="birth_name">旧姓</param>
        ''' <param name="receipt_name">領収書宛名</param>
        ''' <param name="sex_kbn">性別</param>
        ''' <param name="birth_date">生年月日</param>
        ''' <param name="age">年齢</param>
        ''' <param name="home_phone">電話番号（自宅）</param>
        ''' <param name="contactable_home_phone_flag">連絡可否（自宅）</param>
        ''' <param name="mobile_phone">電話番号（携帯）</param>
        ''' <param name="contactable_mobile_phone_flag">連絡可否（携帯）</param>
        ''' <param name="fax">電話番号（FAX）</param>
        ''' <param name="contactable_fax_flag">連絡可否（FAX）</param>
        ''' <param name="call_by_kbn">呼出し方法</param>
        ''' <param name="call_by_memo">呼出し方法メモ</param>
        ''' <param name="mail_personal">メール（個人）</param>
        ''' <param name="mail_personal_allowed_flag">メール送付（個人）</param>
        ''' <param name="mail_mobile">メール（携帯）</param>
        ''' <param name="mail_mobile_allowed_flag">メール送付（携帯）</param>
        ''' <param name="zip_code_home">郵便番号（自宅）</param>
        ''' <param name="address_home1">住所1（自宅）</param>
        ''' <param name="address_home2">住所2（自宅）</param>
        ''' <param name="dm_home_flag">DM可否（自宅）</param>
        ''' <param name="other_name">その他名</param>
        ''' <param name="zip_code_other">郵便番号（その他）</param>
        ''' <param name="address_other1">住所1（その他）</param>
        ''' <param name="address_other2">住所2（その他）</param>
        ''' <param name="dm_other_flag">DM可否（その他）</param>
        ''' <param name="first_visit_date">初診日</param>
        ''' <param name="precautions">注意事項</param>
        ''' <param name="occupation_name">職業</param>
        ''' <param name="death_flag">死亡</param>
        ''' <param name="death_date">死亡日</param>
        ''' <param name="point_member_flag">ポイント会員</param>
        ''' <param name="introduce_name">紹介元</param>
        ''' <param name="special_name1">特記1</param>
        ''' <param name="special_name2">特記2</param>
        ''' <param name="special_name3">特記3</param>
        ''' <param name="height">身長</param>
        ''' <param name="weight">体重</param>
        ''' <param name="blood_rhway_kbn">血液型（RH形式）</param>
        ''' <param name="blood_abway_kbn">血液型（AB形式）</param>
        ''' <param name="smoking_flag">喫煙</param>
        ''' <param name="smoking_detail">喫煙詳細</param>
        ''' <param name="drinking_flag">飲酒</param>
        ''' <param name="drinking_detail">飲酒詳細</param>
        ''' <param name="infection_name1">感染症1</param>
        ''' <param name="infection_name2">感染症2</param>
        ''' <param name="infection_name3">感染症3</param>
        ''' <param name="allergy_name1">アレルギー1</param>
        ''' <param name="allergy_name2">アレルギー2</param>
        ''' <param name="allergy_name3">アレルギー3</param>
        ''' <param name="infection_remarks">感染症・アレルギー備考</param>
        ''' <param name="medical_history">既往歴</param>
        ''' <param name="other_clinic_time_1">他院履歴（時期）1</param>
        ''' <param name="other_clinic_content_1">他院履歴（内容）1</param>
        ''' <param name="other_clinic_time_2">他院履歴（時期）2</param>
        ''' <param name="other_clinic_content_2">他院履歴（内容）2</param>
        ''' <param name="staff_job_name1">担当スタッフ職種1</param>
        ''' <param name="staff_name1">担当スタッフ1</param>
        ''' <param name="staff_job_name2">担当スタッフ職種2</param>
        ''' <param name="staff_name2">担当スタッフ2</param>
        ''' <param name="reception_date">受付日時</param>
        ''' <param name="patient_pconnect_id">診察券アプリID</param>
        ''' <param name="patient_pconnect_create_date">診察券アプリ登録日時</param>
        ''' <param name="base_id">拠点ID</param>
        ''' <param name="create_date">登録日時</param>
        ''' <param name="create_user_id">登録ユーザー</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新ユーザID</param>
        ''' <param name="data_state">データステータス</param>
        Public Sub New(ByVal todo_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal todo_date As Date, ByVal staff_id As Integer, ByVal staff_name As String, ByVal content As String, ByVal content_text As String, ByVal priority_kbn As FENDAZA.Common.Enums.Priority, ByVal completion_flag As Boolean, ByVal patient_name_kana As String, ByVal marriage_flag As Boolean, ByVal birth_name As String, ByVal receipt_name As String, ByVal sex_kbn As FENDAZA.Common.Enums.Sex, ByVal birth_date As Date, ByVal age As Integer, ByVal home_phone As String, ByVal contactable_home_phone_flag As Boolean, ByVal mobile_phone As String, ByVal contactable_mobile_phone_flag As Boolean, ByVal fax As String, ByVal contactable_fax_flag As Boolean, ByVal call_by_kbn As FENDAZA.Common.Enums.CallBy, ByVal call_by_memo As String, ByVal mail_personal As String, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile As String, ByVal mail_mobile_allowed_flag As Boolean, ByVal zip_code_home As String, ByVal address_home1 As String, ByVal address_home2 As String, ByVal dm_home_flag As Boolean, ByVal other_name As String, ByVal zip_code_other As String, ByVal address_other1 As String, ByVal address_other2 As String, ByVal dm_other_flag As Boolean, ByVal first_visit_date As Date, ByVal precautions As String, ByVal occupation_name As String, ByVal death_flag As Boolean, ByVal death_date As Date, ByVal point_member_flag As Boolean, ByVal introduce_name As String, ByVal special_name1 As String, ByVal special_name2 As String, ByVal special_name3 As String, ByVal height As Decimal, ByVal weight As Decimal, ByVal blood_rhway_kbn As FENDAZA.Common.Enums.BloodRhway, ByVal blood_abway_kbn As FENDAZA.Common.Enums.BloodAbway, ByVal smoking_flag As Boolean, ByVal smoking_detail As String, ByVal drinking_flag As Boolean, ByVal drinking_detail As String, ByVal infection_name1 As String, ByVal infection_name2 As String, ByVal infection_name3 As String, ByVal allergy_name1 As String, ByVal allergy_name2 As String, ByVal allergy_name3 As String, ByVal infection_remarks As String, ByVal medical_history As String, ByVal other_clinic_time_1 As String, ByVal other_clinic_content_1 As String, ByVal other_clinic_time_2 As String, ByVal other_clinic_content_2 As String, ByVal staff_job_name1 As String, ByVal staff_name1 As String, ByVal staff_job_name2 As String, ByVal staff_name2 As String, ByVal reception_date As Date, ByVal patient_pconnect_id As Integer, ByVal patient_pconnect_create_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' ToDoID
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        <BusinessObjectProperty(0, "ToDoID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Todo_id() As Integer
            Get
                ' The only property with both DataObjectField key marks (primary key, identity,
                ' not nullable) and a BusinessObjectProperty attribute. Its attribute number is 0
                ' and its category Hidden, so the key is marked for data tools while tagged as not
                ' shown.
                Return m_Todo_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. PrimaryID changes with it because both read m_Todo_id.
                m_Todo_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 患者ID
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                ' Tagged Hidden with number 1, while the patient columns that identify a person on
                ' screen, Medical_no and Patient_name, follow at 2 and 3 tagged Show.
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary>
        ''' カルテNO
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                ' Number 2, category Show. It is the first of the seven Show properties, which run
                ' from 2 to 10 with only Staff_id and Content between them tagged Hidden.
                Return m_Medical_no
            End Get
            Set(ByVal Value As String)
                m_Medical_no = Value
            End Set
        End Property

        ''' <summary>
        ''' 氏名
        ''' </summary>
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                ' Stored as given. Its kana reading is a separate field, Patient_name_kana, which
                ' nothing here keeps in step with this name.
                Return m_Patient_name
            End Get
            Set(ByVal Value As String)
                m_Patient_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 日付
        ''' </summary>
        <BusinessObjectProperty(4, "日付", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Todo_date() As Date
            Get
                ' Tagged Show. An unset value reads back as Date.MinValue, which any display or
                ' sort sees as a real date.
                Return m_Todo_date
            End Get
            Set(ByVal Value As Date)
                m_Todo_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 記入者ID
        ''' </summary>
        <BusinessObjectProperty(5, "記入者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff_id() As Integer
            Get
                ' Hidden at number 5. The readable writer name sits at 6 as Staff_name.
                Return m_Staff_id
            End Get
            Set(ByVal Value As Integer)
                m_Staff_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 記入者名
        ''' </summary>
        <BusinessObjectProperty(6, "記入者", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Staff_name() As String
            Get
                ' The summary says "記入者名" but the attribute caption passed here is "記入者". The two
                ' texts differ, and only the attribute argument is part of the
                ' BusinessObjectProperty data.
                Return m_Staff_name
            End Get
            Set(ByVal Value As String)
                m_Staff_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 内容
        ''' </summary>
        <BusinessObjectProperty(7, "内容", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Content() As String
            Get
                ' Content is tagged Hidden while Content_text at number 8 is tagged Show. Changing
                ' either category changes which of the two forms is marked for display.
                Return m_Content
            End Get
            Set(ByVal Value As String)
                m_Content = Value
            End Set
        End Property

        ''' <summary>
        ''' 内容（テキスト）
        ''' </summary>
        <BusinessObjectProperty(8, "内容（テキスト）", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Content_text() As String
            Get
                ' Independent of Content. Setting one leaves the other as it was.
                Return m_Content_text
            End Get
            Set(ByVal Value As String)
                m_Content_text = Value
            End Set
        End Property

        ''' <summary>
        ''' 優先順位
        ''' </summary>
        <BusinessObjectProperty(9, "優先順位", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Priority_kbn() As FENDAZA.Common.Enums.Priority
            Get
                ' The setter does not check that the value is a defined Priority member.
                Return m_Priority_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.Priority)
                m_Priority_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 完了
        ''' </summary>
        <BusinessObjectProperty(10, "完了", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Completion_flag() As Boolean
            Get
                ' Number 10 is the last to-do column tagged Show. From number 11 on, every
                ' property is a patient column tagged PatientBasic, PatientDetail or, for the
                ' trailing base and audit fields, Hidden.
                Return m_Completion_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Completion_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' フリガナ
        ''' </summary>
        <BusinessObjectProperty(11, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                ' First PatientBasic property. Basic and detail categories alternate through the
                ' numbers that follow, so a property's number says nothing about its category.
                Return m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                m_Patient_name_kana = Value
            End Set
        End Property

        ''' <summary>
        ''' 既婚
        ''' </summary>
        <BusinessObjectProperty(12, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                ' Tagged PatientDetail. Like every Boolean here, it starts False, which cannot be
                ' told apart from an explicit "no".
                Return m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Marriage_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 旧姓
        ''' </summary>
        <BusinessObjectProperty(13, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
            Set(ByVal Value As String)
                m_Birth_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 領収書宛名
        ''' </summary>
        <BusinessObjectProperty(14, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                ' The receipt addressee name is stored separately from Patient_name and is not
                ' defaulted from it.
                Return m_Receipt_name
            End Get
            Set(ByVal Value As String)
                m_Receipt_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 性別
        ''' </summary>
        <BusinessObjectProperty(15, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                ' Enum property tagged PatientBasic. Its value is stored without checking that it
                ' is a defined Sex member.
                Return m_Sex_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.Sex)
                m_Sex_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 生年月日
        ''' </summary>
        <BusinessObjectProperty(16, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As Date
            Get
                ' Unset reads as Date.MinValue. Age at number 17 is not recomputed when this
                ' changes.
                Return m_Birth_date
            End Get
            Set(ByVal Value As Date)
                m_Birth_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 年齢
        ''' </summary>
        <BusinessObjectProperty(17, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                ' Plain stored Integer, 0 when unset. Nothing here recalculates it from Birth_date
                ' or today's date.
                Return m_Age
            End Get
            Set(ByVal Value As Integer)
                m_Age = Value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(18, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                ' Phone number and its contact-permission flag are two separate properties.
                ' Setting the number does not set the flag, and the flag starts False.
                Return m_Home_phone
            End Get
            Set(ByVal Value As String)
                m_Home_phone = Value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(19, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_home_phone_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（携帯）
        ''' </summary>
        <BusinessObjectProperty(20, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                ' Mobile number and its flag at number 21 follow the same pattern as the home
                ' pair, and both pairs are tagged PatientBasic.
                Return m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                m_Mobile_phone = Value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（携帯）
        ''' </summary>
        <BusinessObjectProperty(21, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_mobile_phone_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 電話番号（FAX）
        ''' </summary>
        <BusinessObjectProperty(22, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                ' The fax pair at numbers 22 and 23 is tagged PatientDetail, unlike the home and
                ' mobile phone pairs, which are PatientBasic.
                Return m_Fax
            End Get
            Set(ByVal Value As String)
                m_Fax = Value
            End Set
        End Property

        ''' <summary>
        ''' 連絡可否（FAX）
        ''' </summary>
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
        ''' 呼出し方法
        ''' </summary>
        <BusinessObjectProperty(24, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                ' Stored without a check against the CallBy members. The free-text memo at number
                ' 25 is independent of it.
                Return m_Call_by_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.CallBy)
                m_Call_by_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 呼出し方法メモ
        ''' </summary>
        <BusinessObjectProperty(25, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                m_Call_by_memo = Value
            End Set
        End Property

        ''' <summary>
        ''' メール（個人）
        ''' </summary>
        <BusinessObjectProperty(26, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                ' Each mail address has its own allowed flag, and the two are not linked. An
                ' address can be present with the flag False, and the flag can be True with no
                ' address.
                Return m_Mail_personal
            End Get
            Set(ByVal Value As String)
                m_Mail_personal = Value
            End Set
        End Property

        ''' <summary>
        ''' メール送付（個人）
        ''' </summary>
        <BusinessObjectProperty(27, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_personal_allowed_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' メール（携帯）
        ''' </summary>
        <BusinessObjectProperty(28, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                ' The mobile mail pair at numbers 28 and 29 mirrors the personal pair at 26 and
                ' 27. All four are PatientDetail.
                Return m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                m_Mail_mobile = Value
            End Set
        End Property

        ''' <summary>
        ''' メール送付（携帯）
        ''' </summary>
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
        ''' 郵便番号（自宅）
        ''' </summary>
        <BusinessObjectProperty(30, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                ' Postal code, two address lines and the DM flag for the home address, numbers 30
                ' to 33, are all tagged PatientBasic.
                Return m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                m_Zip_code_home = Value
            End Set
        End Property

        ''' <summary>
        ''' 住所1（自宅）
        ''' </summary>
        <BusinessObjectProperty(31, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal Value As String)
                ' The address is split over two free-text lines. The class neither joins them nor
                ' requires the second.
                m_Address_home1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 住所2（自宅）
        ''' </summary>
        <BusinessObjectProperty(32, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                Return m_Address_home2
            End Get
            Set(ByVal Value As String)
                m_Address_home2 = Value
            End Set
        End Property

        ''' <summary>
        ''' DM可否（自宅）
        ''' </summary>
        <BusinessObjectProperty(33, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_home_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' その他名
        ''' </summary>
        <BusinessObjectProperty(34, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                ' The alternate address block, numbers 34 to 38 (name, postal code, two lines and
                ' DM flag), is tagged PatientDetail throughout, unlike the home block.
                Return m_Other_name
            End Get
            Set(ByVal Value As String)
                m_Other_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 郵便番号（その他）
        ''' </summary>
        <BusinessObjectProperty(35, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                m_Zip_code_other = Value
            End Set
        End Property

        ''' <summary>
        ''' 住所1（その他）
        ''' </summary>
        <BusinessObjectProperty(36, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal Value As String)
                m_Address_other1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 住所2（その他）
        ''' </summary>
        <BusinessObjectProperty(37, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal Value As String)
                m_Address_other2 = Value
            End Set
        End Property

        ''' <summary>
        ''' DM可否（その他）
        ''' </summary>
        <BusinessObjectProperty(38, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Independent of Dm_home_flag. Each address carries its own DM flag.
                m_Dm_other_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 初診日
        ''' </summary>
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
        ''' 注意事項
        ''' </summary>
        <BusinessObjectProperty(40, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                ' Precautions at number 40 is tagged PatientBasic though it sits among
                ' PatientDetail properties, so it falls in the basic category.
                Return m_Precautions
            End Get
            Set(ByVal Value As String)
                m_Precautions = Value
            End Set
        End Property

        ''' <summary>
        ''' 職業
        ''' </summary>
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
        ''' 死亡
        ''' </summary>
        <BusinessObjectProperty(42, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                ' The death flag and death date at number 43 are separate. Setting the flag does
                ' not fill the date, and the date reads Date.MinValue until set.
                Return m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Death_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 死亡日
        ''' </summary>
        <BusinessObjectProperty(43, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As Date
            Get
                Return m_Death_date
            End Get
            Set(ByVal Value As Date)
                m_Death_date = Value
            End Set
        End Property

        ''' <summary>
        ''' ポイント会員
        ''' </summary>
        <BusinessObjectProperty(44, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                ' Plain Boolean, False by default, tagged PatientDetail.
                Return m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_member_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 紹介元
        ''' </summary>
        <BusinessObjectProperty(45, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal Value As String)
                m_Introduce_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 特記1
        ''' </summary>
        <BusinessObjectProperty(46, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                ' The three special-note slots, numbers 46 to 48, are independent strings. Nothing
                ' requires them to be filled in order, so slot 2 may hold text while slot 1 is
                ' Nothing.
                Return m_Special_name1
            End Get
            Set(ByVal Value As String)
                m_Special_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 特記2
        ''' </summary>
        <BusinessObjectProperty(47, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal Value As String)
                m_Special_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' 特記3
        ''' </summary>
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
        ''' 身長
        ''' </summary>
        <BusinessObjectProperty(49, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                ' Decimal with no range check, so zero or negative values are stored as given.
                ' Weight at number 50 behaves the same.
                Return m_Height
            End Get
            Set(ByVal Value As Decimal)
                m_Height = Value
            End Set
        End Property

        ''' <summary>
        ''' 体重
        ''' </summary>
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
        ''' 血液型（RH形式）
        ''' </summary>
        <BusinessObjectProperty(51, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                ' Rh type and ABO type are set separately. Neither setter checks that its value is
                ' a defined member of its enum.
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodRhway)
                m_Blood_rhway_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 血液型（AB形式）
        ''' </summary>
        <BusinessObjectProperty(52, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.BloodAbway)
                m_Blood_abway_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' 喫煙
        ''' </summary>
        <BusinessObjectProperty(53, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking and drinking are each split into a flag and a free-text detail, numbers
                ' 53 to 56. The detail may be filled while the flag is False, since nothing ties
                ' them.
                Return m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Smoking_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 喫煙詳細
        ''' </summary>
        <BusinessObjectProperty(54, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                m_Smoking_detail = Value
            End Set
        End Property

        ''' <summary>
        ''' 飲酒
        ''' </summary>
        <BusinessObjectProperty(55, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Drinking_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' 飲酒詳細
        ''' </summary>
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
        ''' 感染症1
        ''' </summary>
        <BusinessObjectProperty(57, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                ' Infections use three fixed numbered slots, 57 to 59, rather than a list. A
                ' fourth value has no place in this model.
                Return m_Infection_name1
            End Get
            Set(ByVal Value As String)
                m_Infection_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 感染症2
        ''' </summary>
        <BusinessObjectProperty(58, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal Value As String)
                m_Infection_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' 感染症3
        ''' </summary>
        <BusinessObjectProperty(59, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal Value As String)
                m_Infection_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー1
        ''' </summary>
        <BusinessObjectProperty(60, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                ' The allergy slots at numbers 60 to 62 match the infection slots: three
                ' independent strings, any of which may be Nothing.
                Return m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                m_Allergy_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー2
        ''' </summary>
        <BusinessObjectProperty(61, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                m_Allergy_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' アレルギー3
        ''' </summary>
        <BusinessObjectProperty(62, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                m_Allergy_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' 感染症・アレルギー備考
        ''' </summary>
        <BusinessObjectProperty(63, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                ' One free-text remark covers both infections and allergies, per its caption.
                Return m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                m_Infection_remarks = Value
            End Set
        End Property

        ''' <summary>
        ''' 既往歴
        ''' </summary>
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
        ''' 他院履歴（時期）1
        ''' </summary>
        <BusinessObjectProperty(65, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                ' Other-clinic history is two fixed pairs of time and content text, numbers 65 to
                ' 68. The time is a String, so any wording is accepted and nothing orders the
                ' pairs.
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴（内容）1
        ''' </summary>
        <BusinessObjectProperty(66, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴（時期）2
        ''' </summary>
        <BusinessObjectProperty(67, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_2 = Value
            End Set
        End Property

        ''' <summary>
        ''' 他院履歴（内容）2
        ''' </summary>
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
        ''' 担当スタッフ職種1
        ''' </summary>
        <BusinessObjectProperty(69, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                ' The assigned staff job and name pairs, numbers 69 to 72, are separate from
                ' Staff_name at number 6, which names the note's writer.
                Return m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ1
        ''' </summary>
        <BusinessObjectProperty(70, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_name1 = Value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ職種2
        ''' </summary>
        <BusinessObjectProperty(71, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' 担当スタッフ2
        ''' </summary>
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
        ''' 受付日時
        ''' </summary>
        <BusinessObjectProperty(73, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As Date
            Get
                ' Reception date and time, tagged PatientBasic. Date.MinValue when unset.
                Return m_Reception_date
            End Get
            Set(ByVal Value As Date)
                m_Reception_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 診察券アプリID
        ''' </summary>
        <BusinessObjectProperty(74, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Integer id at number 74, 0 when unset. Its creation stamp at number 75 is stored
                ' separately and is not cleared or set with it.
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_pconnect_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 診察券アプリ登録日時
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
        ''' 拠点ID
        ''' </summary>
        <BusinessObjectProperty(76, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                ' From number 76 to 81, base id, audit stamps and data state are all tagged
                ' Hidden, like the ids at the top.
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 登録日時
        ''' </summary>
        <BusinessObjectProperty(77, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 登録ユーザー
        ''' </summary>
        <BusinessObjectProperty(78, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                ' The summary reads "登録ユーザー" while the attribute caption is "登録ユーザーID". Only the
                ' attribute argument is carried by BusinessObjectProperty.
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新日時
        ''' </summary>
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
        ''' 更新ユーザID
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
        ''' データステータス
        ''' </summary>
        <BusinessObjectProperty(81, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Number 81 is the last attribute number. A property added after it would need a
                ' new number if the running sequence is kept.
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model member with m_Todo_id. A search row is therefore
                ' identified by its to-do id, and two rows for the same patient still have
                ' distinct PrimaryID values as long as their to-do ids differ.
                Return m_Todo_id
            End Get
        End Property
    End Class

End Namespace
