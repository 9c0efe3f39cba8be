' Holds one sales-line search row, as its field captions call it, together with a wide set of
' patient profile values, as a settable bag of data built on Common.Model. Data goes in through
' the property setters and is kept in one private field per property. The getters return it
' unchanged, and no setter validates its value or derives it from another field. Each public
' property carries a BusinessObjectProperty attribute with an ordinal, a Japanese caption and a
' VisibleEnum category. PrimaryID, the Common.Model override, returns the same field as
' Account_line_id, so the model's identity follows whatever sales-line ID was last assigned.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' Serializable lets the .NET binary and SOAP formatters write the private fields rather than
    ''' the properties, so renaming or adding an m_ field changes the serialized shape. Binary
    ''' serialization of this derived type also needs Common.Model to be marked serializable, or a
    ''' SerializationException is raised at runtime. DataObject with no arguments marks the class as
    ''' a data object for design-time tools such as the ObjectDataSource type picker.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
         Public Class Account_line_search_view
        Inherits Common.Model

        '売上明細ID
        Private m_Account_line_id As Integer
        '売上ID
        Private m_Account_id As Integer
        '患者ID
        Private m_Patient_id As Integer
        'カルテNO
        Private m_Medical_no As String
        '氏名
        Private m_Patient_name As String
        '支払日
        Private m_Pay_date As DateTime
        '科目区分
        Private m_Account_item_kbn As Common.Enums.AccountItemKbn
        '施術ID
        Private m_Treatment_id As Integer
        '施術名
        Private m_Treatment_name As String
        'コースID
        Private m_Course_id As Integer
        '物品ID
        Private m_Goods_id As Integer
        '物品名
        Private m_Goods_name As String
        '対応ID
        Private m_Actions_id As Integer
        '対応名
        Private m_Actions_name As String
        '数量
        Private m_Quantity As Decimal
        '施術者・販売者ID
        Private m_Staff_id As Integer
        '施術者・販売者ID 2
        Private m_Staff2_id As Integer
        '施術者・販売者1
        Private m_Staff_name As String
        '施術者・販売者2
        Private m_Staff2_name As String
        '割引前金額
        Private m_Amount_before As Decimal
        '割引率
        Private m_Discount_rate As Decimal
        '割引額
        Private m_Discount_amount As Decimal
        '割引後金額
        Private m_Amount As Decimal
        '非課税
        Private m_No_tax_flag As Boolean
        '計上売上金額
        Private m_Amount_true As Decimal
        'コース残高
        Private m_Course_balance As Decimal
        'コース売上区分
        Private m_Course_account_kbn As Common.Enums.CourseAccountKbn
        '物品ポイント対象フラグ
        Private m_Point_flag As Boolean
        '予約明細ID
        Private m_Reservation_line_id As Integer
        '分析項目ID1
        Private m_Analysis_item_id1 As Integer
        '分析項目1
        Private m_Analysis_item_name1 As String
        '分析項目ID2
        Private m_Analysis_item_id2 As Integer
        '分析項目2
        Private m_Analysis_item_name2 As String
        'フリガナ
        Private m_Patient_name_kana As String
        '既婚
        Private m_Marriage_flag As Boolean
        ' 旧姓
        Private m_Birth_name As String
        '領収書宛名
        Private m_Receipt_name As String
        '性別
        Private m_Sex_kbn As Common.Enums.Sex
        '生年月日
        Private m_Birth_date As DateTime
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
        Private m_First_visit_date As DateTime
        '注意事項
        Private m_Precautions As String
        '職業
        Private m_Occupation_name As String
        '死亡
        Private m_Death_flag As Boolean
        '死亡日
        Private m_Death_date As DateTime
        'ポイント会員
        Private m_Point_member_flag As Boolean
        '紹介者名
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
        '担当スタッフ職種名1
        Private m_Staff_job_name1 As String
        '担当スタッフ1
        Private m_Staff_name1 As String
        '担当スタッフ職種名2
        Private m_Staff_job_name2 As String
        '担当スタッフ2
        Private m_Staff_name2 As String
        '受付日時
        Private m_Reception_date As DateTime
        '診察券アプリID
        Private m_Patient_pconnect_id As Integer
        '診察券アプリ登録日時
        Private m_Patient_pconnect_create_date As DateTime
        '外国人
        Private m_Foreigner_flag As Boolean
        'モニター
        Private m_Monitor_flag As Boolean
        '拠点ID
        Private m_Base_id As Integer
        '登録日時
        Private m_Create_date As DateTime
        '登録ユーザーID
        Private m_Create_user_id As Integer
        '更新日時
        Private m_Update_date As DateTime
        '更新ユーザーID
        Private m_Update_user_id As Integer
        'データステータス
        Private m_Data_state As Common.Enums.DataState
        '施術 1
        Private m_Treatment_p1_name As String
        '施術 2
        Private m_Treatment_p2_name As String
        '施術 3
        Private m_Treatment_p3_name As String
        '施術 4
        Private m_Treatment_p4_name As String
        '施術 5
        Private m_Treatment_p5_name As String
        '物品 1
        Private m_Goods_p1_name As String
        '物品 2
        Private m_Goods_p2_name As String
        '物品 3
        Private m_Goods_p3_name As String
        '物品 4
        Private m_Goods_p4_name As String
        '物品 5
        Private m_Goods_p5_name As String


        ' <summary>
        ' モデルの初期化を行います。
        ' </summary>
        Public Sub New()
            ' Every field stays at its .NET default: Integer IDs and Decimal amounts are 0,
            ' Boolean flags are False, String fields are Nothing, DateTime fields are
            ' DateTime.MinValue and enum fields hold their zero value. PrimaryID therefore reads 0
            ' on a fresh instance, and a caller must set each property before reading it if a
            ' default would be misleading.
            MyBase.New()
        End Sub

        ' <summary>
        ' モデルの初期化を行います。
        ' </summary>
        Public Sub New( _
                        ByVal account_line_id As Integer, _
                        ByVal account_id As Integer, _
                        ByVal patient_id As Integer, _
                        ByVal medical_no As String, _
                        ByVal patient_name As String, _
                        ByVal pay_date As DateTime, _
                        ByVal account_item_kbn As Common.Enums.AccountItemKbn, _
                        ByVal treatment_id As Integer, _
                        ByVal treatment_name As String, _
                        ByVal course_id As Integer, _
                        ByVal goods_id As Integer, _
                        ByVal goods_name As String, _
                        ByVal actions_id As Integer, _
                        ByVal actions_name As String, _
                        ByVal quantity As Decimal, _
                        ByVal staff_id As Integer, _
                        ByVal staff2_id As Integer, _
                        ByVal staff_name As String, _
                        ByVal staff2_name As String, _
                        ByVal amount_before As Decimal, _
                        ByVal discount_rate As Decimal, _
                        ByVal discount_amount As Decimal, _
                        ByVal amount As Decimal, _
                        ByVal no_tax_flag As Boolean, _
                        ByVal amount_true As Decimal, _
                        ByVal course_balance As Decimal, _
                        ByVal course_account_kbn As Common.Enums.CourseAccountKbn, _
                        ByVal point_flag As Boolean, _
                        ByVal reservation_line_id As Integer, _
                        ByVal analysis_item_id1 As Integer, _
                        ByVal analysis_item_name1 As String, _
                        ByVal analysis_item_id2 As Integer, _
                        ByVal analysis_item_name2 As String, _
                        ByVal patient_name_kana As String, _
                        ByVal marriage_flag As Boolean, _
                        ByVal birth_name As String, _
                        ByVal receipt_name As String, _
                        ByVal sex_kbn As Common.Enums.Sex, _
                        ByVal birth_date As DateTime, _
                        ByVal age As Integer, _
                        ByVal home_phone As String, _
                        ByVal contactable_home_phone_flag As Boolean, _
                        ByVal mobile_phone As String, _
                        ByVal contactable_mobile_phone_flag As Boolean, _
                        ByVal fax As String, _
                        ByVal contactable_fax_flag As Boolean, _
                        ByVal call_by_kbn As Common.Enums.CallBy, _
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
                        ByVal first_visit_date As DateTime, _
                        ByVal precautions As String, _
                        ByVal occupation_name As String, _
                        ByVal death_flag As Boolean, _
                        ByVal death_date As DateTime, _
                        ByVal point_member_flag As Boolean, _
                        ByVal introduce_name As String, _
                        ByVal special_name1 As String, _
                        ByVal special_name2 As String, _
                        ByVal special_name3 As String, _
                        ByVal height As Decimal, _
                        ByVal weight As Decimal, _
                        ByVal blood_rhway_kbn As Common.Enums.BloodRhway, _
                        ByVal blood_abway_kbn As Common.Enums.BloodAbway, _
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
                        ByVal reception_date As DateTime, _
                        ByVal patient_pconnect_id As Integer, _
                        ByVal patient_pconnect_create_date As DateTime, _
                        ByVal foreigner_flag As Boolean, _
                        ByVal monitor_flag As Boolean, _
                        ByVal base_id As Integer, _
                        ByVal create_date As DateTime, _
                        ByVal create_user_id As Integer, _
                        ByVal update_date As DateTime, _
                        ByVal update_user_id As Integer, _
                        ByVal data_state As Common.Enums.DataState)
            ' Chaining to the parameterless constructor makes the Common.Model base constructor
            ' run first, as it does for the default constructor.
            Me.New()

        End Sub

        ' <summary>
        ' 売上明細ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(0, "売上明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Account_line_id() As Integer
            Get
                ' DataObjectField(True, True, False) reports this property to
                ' System.ComponentModel data tools as the primary key, as an identity column and
                ' as not nullable. PrimaryID reads this same field, so the two can never disagree.
                Return Me.m_Account_line_id
            End Get
            Set(ByVal value As Integer)
                ' No range check is made, so 0 or a negative number is stored as given. PrimaryID
                ' follows at once: after Account_line_id = 57, PrimaryID returns 57.
                m_Account_line_id = value
            End Set
        End Property

        ' <summary>
        ' 売上ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(1, "売上ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Account_id() As Integer
            Get
                ' The sales ID is kept apart from Account_line_id, and nothing in this class
                ' checks that the two belong together. An unset value reads 0.
                Return Me.m_Account_id
            End Get
            Set(ByVal value As Integer)
                m_Account_id = value
            End Set
        End Property

        ' <summary>
        ' 患者ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(2, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                ' Changing the patient ID here leaves every copied patient value untouched.
                ' Patient_name, Medical_no, Birth_date and the rest keep whatever was stored
                ' before, so they must be reassigned together with this ID.
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted. Because 0 is also the default, an unset patient ID
                ' cannot be told apart from a stored 0 through this property.
                m_Patient_id = value
            End Set
        End Property

        ' <summary>
        ' カルテNO [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(3, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                ' Held as a String rather than a number, so leading zeros and letters survive. It
                ' is Nothing until assigned, and comparisons or string calls on it need to allow
                ' for that.
                Return Me.m_Medical_no
            End Get
            Set(ByVal value As String)
                m_Medical_no = value
            End Set
        End Property

        ' <summary>
        ' 氏名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(4, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                ' Stored independently of Patient_name_kana, Birth_name, Receipt_name and
                ' Other_name. Setting one of these never fills or clears another.
                Return Me.m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property

        ' <summary>
        ' 支払日 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(5, "支払日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Pay_date() As DateTime
            Get
                ' DateTime is a value type, so an unset payment date returns DateTime.MinValue
                ' rather than Nothing. Code that filters by date must test for MinValue, or an
                ' unset row looks like the earliest possible payment.
                Return Me.m_Pay_date
            End Get
            Set(ByVal value As DateTime)
                ' The value is stored exactly as passed, time of day and Kind included. No
                ' truncation to the date is applied, so a filter against a midnight boundary sees
                ' any time portion.
                m_Pay_date = value
            End Set
        End Property

        ' <summary>
        ' 科目区分 [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(6, "売上項目", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Account_item_kbn() As Common.Enums.AccountItemKbn
            Get
                ' A new instance returns the enum's underlying zero value here, whether or not
                ' AccountItemKbn declares a member for 0.
                Return Me.m_Account_item_kbn
            End Get
            Set(ByVal value As Common.Enums.AccountItemKbn)
                ' Visual Basic does not range-check enum assignments. An Integer cast to
                ' AccountItemKbn that names no member is stored and returned unchanged.
                m_Account_item_kbn = value
            End Set
        End Property

        ' <summary>
        ' 施術ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(7, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_id() As Integer
            Get
                ' Its attribute carries VisibleEnum.Hidden, while Treatment_name beside it carries
                ' Show, so the ID and the name fall into different categories.
                Return Me.m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property

        ' <summary>
        ' 施術名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(8, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_name() As String
            Get
                ' Independent of Treatment_id: assigning a new ID leaves this name as it was. The
                ' two stay consistent only if the caller sets both.
                Return Me.m_Treatment_name
            End Get
            Set(ByVal value As String)
                m_Treatment_name = value
            End Set
        End Property

        ' <summary>
        ' 施術 1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(106, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p1_name() As String
            Get
                ' Its attribute ordinal is 106, although the property is declared right after
                ' Treatment_name at ordinal 8. Anything that orders properties by ordinal rather
                ' than by declaration places it after Data_state at 105.
                Return Me.m_Treatment_p1_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p1_name = value
            End Set
        End Property

        ' <summary>
        ' 施術 2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(107, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p2_name() As String
            Get
                ' Ordinal 107. The five Treatment_pN_name ordinals run from 106 to 110 in
                ' declaration order, each one higher than the last.
                Return Me.m_Treatment_p2_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p2_name = value
            End Set
        End Property

        ' <summary>
        ' 施術 3 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(108, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p3_name() As String
            Get
                ' Like the other numbered treatment names it is marked Hidden, whereas the
                ' numbered goods names (Goods_p1_name to Goods_p5_name) are marked Show.
                Return Me.m_Treatment_p3_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p3_name = value
            End Set
        End Property

        ' <summary>
        ' 施術 4 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(109, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p4_name() As String
            Get
                ' Ordinal 109. A new numbered treatment property could not take 111 to 115 without
                ' clashing, because the numbered goods names already use them.
                Return Me.m_Treatment_p4_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p4_name = value
            End Set
        End Property

        ' <summary>
        ' 施術 5 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(110, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p5_name() As String
            Get
                ' Ordinal 110 closes the numbered treatment group. The value is not tied to
                ' Treatment_name or to the other four numbered treatment names.
                Return Me.m_Treatment_p5_name
            End Get
            Set(ByVal value As String)
                m_Treatment_p5_name = value
            End Set
        End Property

        ' <summary>
        ' コースID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(9, "コースID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Course_id() As Integer
            Get
                ' Stored apart from Course_balance and Course_account_kbn. Assigning a different
                ' course ID neither refreshes nor clears those two.
                Return Me.m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property

        ' <summary>
        ' 物品ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(10, "物品ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Goods_id() As Integer
            Get
                ' 0 is the default, so an unset goods ID reads the same as a stored 0. Goods_name
                ' is not looked up from it.
                Return Me.m_Goods_id
            End Get
            Set(ByVal value As Integer)
                m_Goods_id = value
            End Set
        End Property

        ' <summary>
        ' 物品名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(11, "物品", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_name() As String
            Get
                ' Shown under the caption 物品 at ordinal 11. It is Nothing until assigned, so
                ' string operations on it need a Nothing check.
                Return Me.m_Goods_name
            End Get
            Set(ByVal value As String)
                m_Goods_name = value
            End Set
        End Property

        ' <summary>
        ' 物品 1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(111, "物品 1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p1_name() As String
            Get
                ' Ordinals 111 to 115 follow the treatment group's 106 to 110. Ordering by ordinal
                ' therefore puts all five numbered goods names after all five numbered treatment
                ' names.
                Return Me.m_Goods_p1_name
            End Get
            Set(ByVal value As String)
                m_Goods_p1_name = value
            End Set
        End Property

        ' <summary>
        ' 物品 2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(112, "物品 2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p2_name() As String
            Get
                ' Marked Show, as Goods_name is. No relation to Goods_name or Goods_id is
                ' enforced, so any combination can be stored.
                Return Me.m_Goods_p2_name
            End Get
            Set(ByVal value As String)
                m_Goods_p2_name = value
            End Set
        End Property

        ' <summary>
        ' 物品 3 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(113, "物品 3", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p3_name() As String
            Get
                ' Ordinal 113. Setting it leaves Goods_p2_name and Goods_p4_name untouched,
                ' because each numbered slot has its own field.
                Return Me.m_Goods_p3_name
            End Get
            Set(ByVal value As String)
                m_Goods_p3_name = value
            End Set
        End Property

        ' <summary>
        ' 物品 4 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(114, "物品 4", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p4_name() As String
            Get
                ' Nothing and an empty string are both accepted and returned as given. Neither is
                ' turned into the other.
                Return Me.m_Goods_p4_name
            End Get
            Set(ByVal value As String)
                m_Goods_p4_name = value
            End Set
        End Property

        ' <summary>
        ' 物品 5 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(115, "物品 5", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Goods_p5_name() As String
            Get
                ' At 115 this is the highest attribute ordinal in the class, so a property
                ' numbered after it would take 116 or above to avoid a repeat.
                Return Me.m_Goods_p5_name
            End Get
            Set(ByVal value As String)
                m_Goods_p5_name = value
            End Set
        End Property

        ' <summary>
        ' 対応ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(12, "対応ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Actions_id() As Integer
            Get
                ' A Hidden ID paired with Actions_name, which is Shown at ordinal 13. The pair
                ' stays in step only if the caller assigns both.
                Return Me.m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property

        ' <summary>
        ' 対応名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(13, "対応", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Actions_name() As String
            Get
                ' No lookup from Actions_id takes place, so a renamed action shows here only after
                ' this setter is called.
                Return Me.m_Actions_name
            End Get
            Set(ByVal value As String)
                m_Actions_name = value
            End Set
        End Property

        ' <summary>
        ' 数量 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(14, "数量", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Quantity() As Decimal
            Get
                ' Being Decimal, fractional quantities such as 0.5 are kept exactly. No total is
                ' computed from it: Quantity = 3 with Amount_before = 1500 leaves Amount at
                ' whatever was last stored.
                Return Me.m_Quantity
            End Get
            Set(ByVal value As Decimal)
                ' The sign is not checked, so a negative quantity is stored as given.
                m_Quantity = value
            End Set
        End Property

        ' <summary>
        ' 施術・販売者ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(15, "施術・販売者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff_id() As Integer
            Get
                ' The first of two staff IDs. Staff_id and Staff2_id are separate fields, so two
                ' different IDs, or the same ID twice, are stored without complaint.
                Return Me.m_Staff_id
            End Get
            Set(ByVal value As Integer)
                m_Staff_id = value
            End Set
        End Property

        ' <summary>
        ' 施術・販売者ID 2 [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(16, "施術・販売者ID 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff2_id() As Integer
            Get
                ' Being Integer, this cannot be Nothing; an unset second staff ID reads as 0.
                Return Me.m_Staff2_id
            End Get
            Set(ByVal value As Integer)
                m_Staff2_id = value
            End Set
        End Property

        ' <summary>
        ' 施術・販売者 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(17, "施術・販売者", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Staff_name() As String
            Get
                ' Marked Show, while Staff2_name is Hidden. Changing Staff_id does not alter this
                ' stored name.
                Return Me.m_Staff_name
            End Get
            Set(ByVal value As String)
                m_Staff_name = value
            End Set
        End Property

        ' <summary>
        ' 施術・販売者 2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(18, "施術・販売者 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Staff2_name() As String
            Get
                ' This is distinct from Staff_name2 further down, which has its own field,
                ' attribute ordinal 94 and PatientDetail category. Mixing the two up would read
                ' the wrong staff name.
                Return Me.m_Staff2_name
            End Get
            Set(ByVal value As String)
                m_Staff2_name = value
            End Set
        End Property

        ' <summary>
        ' 割引前金額 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(19, "割引前金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_before() As Decimal
            Get
                ' The four discount values are stored independently. Amount_before = 1000,
                ' Discount_rate = 10 and Discount_amount = 100 leave Amount at its previous value,
                ' because no setter here derives one value from another.
                Return Me.m_Amount_before
            End Get
            Set(ByVal value As Decimal)
                ' The sign is not checked, and nothing is recalculated when this changes.
                m_Amount_before = value
            End Set
        End Property

        ' <summary>
        ' 割引率(%) [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(20, "割引率(%)", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Discount_rate() As Decimal
            Get
                ' The caption reads 割引率(%), but the class applies no interpretation or scaling.
                ' Whatever number is stored is returned unchanged, and Discount_amount is not
                ' computed from it.
                Return Me.m_Discount_rate
            End Get
            Set(ByVal value As Decimal)
                m_Discount_rate = value
            End Set
        End Property

        ' <summary>
        ' 割引額 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(21, "割引額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Discount_amount() As Decimal
            Get
                ' Decimal keeps fractional amounts exactly, without binary floating-point
                ' rounding. The sign is not checked, so a negative discount is stored as given.
                Return Me.m_Discount_amount
            End Get
            Set(ByVal value As Decimal)
                m_Discount_amount = value
            End Set
        End Property

        ' <summary>
        ' 割引後金額 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(22, "割引後金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount() As Decimal
            Get
                ' Returned exactly as last stored, not recomputed from Amount_before and
                ' Discount_amount. Code that needs the three consistent must set each of them.
                Return Me.m_Amount
            End Get
            Set(ByVal value As Decimal)
                m_Amount = value
            End Set
        End Property

        ' <summary>
        ' 非課税 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(23, "非課税", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property No_tax_flag() As Boolean
            Get
                ' False by default. Changing this flag does not adjust Amount or Amount_true.
                Return Me.m_No_tax_flag
            End Get
            Set(ByVal value As Boolean)
                m_No_tax_flag = value
            End Set
        End Property

        ' <summary>
        ' 計上売上金額 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(24, "計上売上金額", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Amount_true() As Decimal
            Get
                ' Kept separately from Amount. For example, Amount = 5000 with Amount_true = 0 is
                ' accepted as is, because neither setter looks at the other field.
                Return Me.m_Amount_true
            End Get
            Set(ByVal value As Decimal)
                m_Amount_true = value
            End Set
        End Property

        ' <summary>
        ' コース残高 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(25, "コース残高", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_balance() As Decimal
            Get
                ' The Decimal default of 0 means an unset balance and a zero balance read the
                ' same. No member of this class changes the balance after it is set.
                Return Me.m_Course_balance
            End Get
            Set(ByVal value As Decimal)
                m_Course_balance = value
            End Set
        End Property

        ' <summary>
        ' コース売上区分 [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(26, "コース売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_account_kbn() As Common.Enums.CourseAccountKbn
            Get
                ' Starts at the CourseAccountKbn zero value. As with the other enum properties, no
                ' check is made that an assigned value is a declared member.
                Return Me.m_Course_account_kbn
            End Get
            Set(ByVal value As Common.Enums.CourseAccountKbn)
                m_Course_account_kbn = value
            End Set
        End Property

        ' <summary>
        ' ポイント対象 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(27, "物品ポイント対象", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Point_flag() As Boolean
            Get
                ' Hidden, and separate from Point_member_flag among the patient values. Setting
                ' one leaves the other unchanged.
                Return Me.m_Point_flag
            End Get
            Set(ByVal value As Boolean)
                m_Point_flag = value
            End Set
        End Property

        ' <summary>
        ' 予約明細ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(28, "予約明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Reservation_line_id() As Integer
            Get
                ' 0 until set. Being Integer, it cannot report a missing reservation link as
                ' Nothing.
                Return Me.m_Reservation_line_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_line_id = value
            End Set
        End Property

        ' <summary>
        ' 分析項目ID1 [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(29, "分析項目ID1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Analysis_item_id1() As Integer
            Get
                ' A Hidden ID whose shown counterpart is Analysis_item_name1 at ordinal 30. The ID
                ' and the name are separate fields, and neither fills the other.
                Return Me.m_Analysis_item_id1
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id1 = value
            End Set
        End Property

        ' <summary>
        ' 分析項目1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(30, "分析項目1", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Analysis_item_name1() As String
            Get
                ' Stored as given. It is not refreshed when Analysis_item_id1 changes.
                Return Me.m_Analysis_item_name1
            End Get
            Set(ByVal value As String)
                m_Analysis_item_name1 = value
            End Set
        End Property

        ' <summary>
        ' 分析項目ID2 [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(31, "分析項目ID2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Analysis_item_id2() As Integer
            Get
                ' The second analysis pair mirrors the first, with ordinals 31 and 32, Hidden ID
                ' and Shown name.
                Return Me.m_Analysis_item_id2
            End Get
            Set(ByVal value As Integer)
                m_Analysis_item_id2 = value
            End Set
        End Property

        ' <summary>
        ' 分析項目2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(32, "分析項目2", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Analysis_item_name2() As String
            Get
                ' Independent of Analysis_item_name1, so the same text may sit in both slots.
                Return Me.m_Analysis_item_name2
            End Get
            Set(ByVal value As String)
                m_Analysis_item_name2 = value
            End Set
        End Property

        ' <summary>
        ' フリガナ [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(33, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                ' First property in the PatientBasic category, at ordinal 33. From here through
                ' Monitor_flag at 99 the attributes use PatientBasic or PatientDetail instead of
                ' Show or Hidden.
                Return Me.m_Patient_name_kana
            End Get
            Set(ByVal value As String)
                m_Patient_name_kana = value
            End Set
        End Property

        ' <summary>
        ' 既婚 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(34, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                ' Independent of Birth_name: setting Marriage_flag to False does not clear a
                ' stored Birth_name.
                Return Me.m_Marriage_flag
            End Get
            Set(ByVal value As Boolean)
                m_Marriage_flag = value
            End Set
        End Property

        ' <summary>
        ' 旧姓 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(35, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                ' Nothing until set, and not filled from Patient_name.
                Return Me.m_Birth_name
            End Get
            Set(ByVal value As String)
                m_Birth_name = value
            End Set
        End Property

        ' <summary>
        ' 領収書宛名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(36, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                ' Nothing until set. It is not filled from Patient_name when left empty, so code
                ' that prints it must supply its own fallback.
                Return Me.m_Receipt_name
            End Get
            Set(ByVal value As String)
                m_Receipt_name = value
            End Set
        End Property

        ' <summary>
        ' 性別 [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(37, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Common.Enums.Sex
            Get
                ' A new instance returns the Sex zero value here, which is indistinguishable from
                ' a deliberately chosen zero member.
                Return Me.m_Sex_kbn
            End Get
            Set(ByVal value As Common.Enums.Sex)
                m_Sex_kbn = value
            End Set
        End Property

        ' <summary>
        ' 生年月日 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(38, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As DateTime
            Get
                ' DateTime.MinValue until set. Age is a separate field and is not recalculated
                ' when this changes.
                Return Me.m_Birth_date
            End Get
            Set(ByVal value As DateTime)
                m_Birth_date = value
            End Set
        End Property

        ' <summary>
        ' 年齢 [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(39, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                ' Age is stored, not derived. With Birth_date set and Age never assigned, Age
                ' still returns 0.
                Return Me.m_Age
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, including negatives, and the value is not checked
                ' against Birth_date.
                m_Age = value
            End Set
        End Property

        ' <summary>
        ' 電話番号（自宅） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(40, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                ' Kept as text, so hyphens and leading zeros are preserved. No format check is
                ' made.
                Return Me.m_Home_phone
            End Get
            Set(ByVal value As String)
                m_Home_phone = value
            End Set
        End Property

        ' <summary>
        ' 連絡可否（自宅） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(41, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' False by default, and not tied to whether Home_phone holds a number.
                Return Me.m_Contactable_home_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_home_phone_flag = value
            End Set
        End Property

        ' <summary>
        ' 電話番号（携帯） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(42, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                ' Classed PatientBasic, like the home number. It is independent of
                ' Contactable_mobile_phone_flag.
                Return Me.m_Mobile_phone
            End Get
            Set(ByVal value As String)
                m_Mobile_phone = value
            End Set
        End Property

        ' <summary>
        ' 連絡可否（携帯） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(43, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' False until set. A stored Mobile_phone does not turn this on.
                Return Me.m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_mobile_phone_flag = value
            End Set
        End Property

        ' <summary>
        ' 電話番号（FAX） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(44, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                ' Classed PatientDetail, whereas the home and mobile numbers are PatientBasic.
                Return Me.m_Fax
            End Get
            Set(ByVal value As String)
                m_Fax = value
            End Set
        End Property

        ' <summary>
        ' 連絡可否（FAX） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(45, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                ' Independent of Fax, and False on a new instance.
                Return Me.m_Contactable_fax_flag
            End Get
            Set(ByVal value As Boolean)
                m_Contactable_fax_flag = value
            End Set
        End Property

        ' <summary>
        ' 呼出し方法 [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(46, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As Common.Enums.CallBy
            Get
                ' An enum with a zero default. Call_by_memo beside it is free text and is not tied
                ' to the chosen value.
                Return Me.m_Call_by_kbn
            End Get
            Set(ByVal value As Common.Enums.CallBy)
                m_Call_by_kbn = value
            End Set
        End Property

        ' <summary>
        ' 呼出し方法メモ [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(47, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                ' Stored as given, even when Call_by_kbn is still at its default.
                Return Me.m_Call_by_memo
            End Get
            Set(ByVal value As String)
                m_Call_by_memo = value
            End Set
        End Property

        ' <summary>
        ' メール（個人） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(48, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                ' No address-format validation is made. An empty string and Nothing are both
                ' stored as given.
                Return Me.m_Mail_personal
            End Get
            Set(ByVal value As String)
                m_Mail_personal = value
            End Set
        End Property

        ' <summary>
        ' メール送付（個人） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(49, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' Defaults to False and does not depend on whether Mail_personal holds an address.
                Return Me.m_Mail_personal_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_personal_allowed_flag = value
            End Set
        End Property

        ' <summary>
        ' メール（携帯） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(50, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                ' Separate from Mail_personal: the same address may be stored in both without
                ' complaint.
                Return Me.m_Mail_mobile
            End Get
            Set(ByVal value As String)
                m_Mail_mobile = value
            End Set
        End Property

        ' <summary>
        ' メール送付（携帯） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(51, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                ' False on a new instance, and independent of Mail_personal_allowed_flag.
                Return Me.m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_mobile_allowed_flag = value
            End Set
        End Property

        ' <summary>
        ' 郵便番号（自宅） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(52, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                ' Being a String, leading zeros and any hyphen are preserved. Length and format
                ' are not checked.
                Return Me.m_Zip_code_home
            End Get
            Set(ByVal value As String)
                m_Zip_code_home = value
            End Set
        End Property

        ' <summary>
        ' 住所1（自宅） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(53, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                ' The home address is split across Address_home1 and Address_home2. Neither is
                ' joined with or split into the other here.
                Return Me.m_Address_home1
            End Get
            Set(ByVal value As String)
                m_Address_home1 = value
            End Set
        End Property

        ' <summary>
        ' 住所2（自宅） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(54, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                ' Nothing until set. Code that concatenates it with Address_home1 must handle
                ' Nothing.
                Return Me.m_Address_home2
            End Get
            Set(ByVal value As String)
                m_Address_home2 = value
            End Set
        End Property

        ' <summary>
        ' DM可否（自宅） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(55, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                ' Dm_home_flag and Dm_other_flag are independent of each other, and both are False
                ' on a new instance.
                Return Me.m_Dm_home_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_home_flag = value
            End Set
        End Property

        ' <summary>
        ' その他名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(56, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                ' Heads the second address set (Zip_code_other, Address_other1, Address_other2,
                ' Dm_other_flag), which is classed PatientDetail, unlike the home set.
                Return Me.m_Other_name
            End Get
            Set(ByVal value As String)
                m_Other_name = value
            End Set
        End Property

        ' <summary>
        ' 郵便番号（その他） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(57, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                ' Like Zip_code_home, it is kept as text with no format check.
                Return Me.m_Zip_code_other
            End Get
            Set(ByVal value As String)
                m_Zip_code_other = value
            End Set
        End Property

        ' <summary>
        ' 住所1（その他） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(58, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                ' Independent of the home address fields, so it does not fall back to
                ' Address_home1 when empty.
                Return Me.m_Address_other1
            End Get
            Set(ByVal value As String)
                m_Address_other1 = value
            End Set
        End Property

        ' <summary>
        ' 住所2（その他） [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(59, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                ' Nothing until set, as with Address_home2.
                Return Me.m_Address_other2
            End Get
            Set(ByVal value As String)
                m_Address_other2 = value
            End Set
        End Property

        ' <summary>
        ' DM可否（その他） [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(60, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                ' Not tied to whether any other address is stored.
                Return Me.m_Dm_other_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_other_flag = value
            End Set
        End Property

        ' <summary>
        ' 初診日 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(61, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As DateTime
            Get
                ' DateTime.MinValue until set. No ordering against Reception_date or Pay_date is
                ' checked.
                Return Me.m_First_visit_date
            End Get
            Set(ByVal value As DateTime)
                m_First_visit_date = value
            End Set
        End Property

        ' <summary>
        ' 注意事項 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(62, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                ' Free text classed PatientBasic rather than PatientDetail. Nothing until set.
                Return Me.m_Precautions
            End Get
            Set(ByVal value As String)
                m_Precautions = value
            End Set
        End Property

        ' <summary>
        ' 職業 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(63, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                ' Holds a name string rather than an ID, so renaming the occupation elsewhere does
                ' not reach it.
                Return Me.m_Occupation_name
            End Get
            Set(ByVal value As String)
                m_Occupation_name = value
            End Set
        End Property

        ' <summary>
        ' 死亡 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(64, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                ' Death_flag and Death_date are separate. A True flag with an unset date, or the
                ' reverse, is stored without complaint.
                Return Me.m_Death_flag
            End Get
            Set(ByVal value As Boolean)
                m_Death_flag = value
            End Set
        End Property

        ' <summary>
        ' 死亡日 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(65, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As DateTime
            Get
                ' DateTime.MinValue on a new instance, which is a real DateTime value, not an
                ' empty one.
                Return Me.m_Death_date
            End Get
            Set(ByVal value As DateTime)
                m_Death_date = value
            End Set
        End Property

        ' <summary>
        ' ポイント会員 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(66, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                ' Independent of Point_flag, which belongs to the sales-line values.
                Return Me.m_Point_member_flag
            End Get
            Set(ByVal value As Boolean)
                m_Point_member_flag = value
            End Set
        End Property

        ' <summary>
        ' 紹介者名 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(67, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                ' Captioned 紹介元 in its attribute. The text is stored as given.
                Return Me.m_Introduce_name
            End Get
            Set(ByVal value As String)
                m_Introduce_name = value
            End Set
        End Property

        ' <summary>
        ' 特記1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(68, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                ' The three Special_name slots are independent Strings at ordinals 68 to 70, with
                ' no ordering or uniqueness between them.
                Return Me.m_Special_name1
            End Get
            Set(ByVal value As String)
                m_Special_name1 = value
            End Set
        End Property

        ' <summary>
        ' 特記2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(69, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                ' Duplicate text in Special_name1 and Special_name2 is accepted.
                Return Me.m_Special_name2
            End Get
            Set(ByVal value As String)
                m_Special_name2 = value
            End Set
        End Property

        ' <summary>
        ' 特記3 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(70, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                ' Nothing until set.
                Return Me.m_Special_name3
            End Get
            Set(ByVal value As String)
                m_Special_name3 = value
            End Set
        End Property

        ' <summary>
        ' 身長 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(71, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                ' A Decimal with no unit handling. Whatever scale the caller uses, e.g. 170.5, is
                ' returned exactly.
                Return Me.m_Height
            End Get
            Set(ByVal value As Decimal)
                m_Height = value
            End Set
        End Property

        ' <summary>
        ' 体重 [DECIMAL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(72, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                ' As with Height, no range or unit check is made, and 0 is the unset value.
                Return Me.m_Weight
            End Get
            Set(ByVal value As Decimal)
                m_Weight = value
            End Set
        End Property

        ' <summary>
        ' 血液型（RH形式） [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(73, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
            Get
                ' The Rh group and the ABO group are two separate enum fields, each starting at
                ' its zero value.
                Return Me.m_Blood_rhway_kbn
            End Get
            Set(ByVal value As Common.Enums.BloodRhway)
                m_Blood_rhway_kbn = value
            End Set
        End Property

        ' <summary>
        ' 血液型（AB形式） [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(74, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
            Get
                ' Independent of Blood_rhway_kbn. Setting one never changes the other.
                Return Me.m_Blood_abway_kbn
            End Get
            Set(ByVal value As Common.Enums.BloodAbway)
                m_Blood_abway_kbn = value
            End Set
        End Property

        ' <summary>
        ' 喫煙 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(75, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                ' Independent of Smoking_detail, so detail text can remain with the flag False.
                Return Me.m_Smoking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Smoking_flag = value
            End Set
        End Property

        ' <summary>
        ' 喫煙詳細 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(76, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                ' Nothing until set, and not cleared when Smoking_flag changes.
                Return Me.m_Smoking_detail
            End Get
            Set(ByVal value As String)
                m_Smoking_detail = value
            End Set
        End Property

        ' <summary>
        ' 飲酒 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(77, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                ' Same pattern as Smoking_flag: the flag and its detail text are kept apart.
                Return Me.m_Drinking_flag
            End Get
            Set(ByVal value As Boolean)
                m_Drinking_flag = value
            End Set
        End Property

        ' <summary>
        ' 飲酒詳細 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(78, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                ' Stored as given, regardless of Drinking_flag.
                Return Me.m_Drinking_detail
            End Get
            Set(ByVal value As String)
                m_Drinking_detail = value
            End Set
        End Property

        ' <summary>
        ' 感染症1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(79, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                ' The three infection slots are independent and unordered, and duplicates are
                ' accepted.
                Return Me.m_Infection_name1
            End Get
            Set(ByVal value As String)
                m_Infection_name1 = value
            End Set
        End Property

        ' <summary>
        ' 感染症2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(80, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                ' Nothing until set.
                Return Me.m_Infection_name2
            End Get
            Set(ByVal value As String)
                m_Infection_name2 = value
            End Set
        End Property

        ' <summary>
        ' 感染症3 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(81, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                ' Not compacted: a value here with Infection_name2 empty is kept as is.
                Return Me.m_Infection_name3
            End Get
            Set(ByVal value As String)
                m_Infection_name3 = value
            End Set
        End Property

        ' <summary>
        ' アレルギー1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(82, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                ' The three allergy slots mirror the infection slots: independent Strings with no
                ' duplicate check.
                Return Me.m_Allergy_name1
            End Get
            Set(ByVal value As String)
                m_Allergy_name1 = value
            End Set
        End Property

        ' <summary>
        ' アレルギー2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(83, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                ' Nothing until set.
                Return Me.m_Allergy_name2
            End Get
            Set(ByVal value As String)
                m_Allergy_name2 = value
            End Set
        End Property

        ' <summary>
        ' アレルギー3 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(84, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                ' Stored as given.
                Return Me.m_Allergy_name3
            End Get
            Set(ByVal value As String)
                m_Allergy_name3 = value
            End Set
        End Property

        ' <summary>
        ' 感染症・アレルギー備考 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(85, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                ' A single remarks field shared by infections and allergies. It is not generated
                ' from the six name slots.
                Return Me.m_Infection_remarks
            End Get
            Set(ByVal value As String)
                m_Infection_remarks = value
            End Set
        End Property

        ' <summary>
        ' 既往歴 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(86, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                ' Free text with no length check in this class.
                Return Me.m_Medical_history
            End Get
            Set(ByVal value As String)
                m_Medical_history = value
            End Set
        End Property

        ' <summary>
        ' 他院履歴（時期）1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(87, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                ' The period is a String, not a DateTime, so free wording is stored without
                ' parsing.
                Return Me.m_Other_clinic_time_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_1 = value
            End Set
        End Property

        ' <summary>
        ' 他院履歴（内容）1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(88, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                ' Paired with Other_clinic_time_1 only by its number, and neither field checks the
                ' other.
                Return Me.m_Other_clinic_content_1
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_1 = value
            End Set
        End Property

        ' <summary>
        ' 他院履歴（時期）2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(89, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                ' Same String form as the first period field.
                Return Me.m_Other_clinic_time_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_time_2 = value
            End Set
        End Property

        ' <summary>
        ' 他院履歴（内容）2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(90, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                ' Independent of Other_clinic_content_1.
                Return Me.m_Other_clinic_content_2
            End Get
            Set(ByVal value As String)
                m_Other_clinic_content_2 = value
            End Set
        End Property

        ' <summary>
        ' 担当スタッフ職種名1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(91, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                ' A job-title name for the first assigned staff, captioned 担当スタッフ職種1. It is
                ' separate from Staff_name1.
                Return Me.m_Staff_job_name1
            End Get
            Set(ByVal value As String)
                m_Staff_job_name1 = value
            End Set
        End Property

        ' <summary>
        ' 担当スタッフ1 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(92, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                ' This is not Staff_name at ordinal 17; it is a different field in the
                ' PatientDetail category.
                Return Me.m_Staff_name1
            End Get
            Set(ByVal value As String)
                m_Staff_name1 = value
            End Set
        End Property

        ' <summary>
        ' 担当スタッフ職種名2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(93, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                ' Independent of Staff_job_name1.
                Return Me.m_Staff_job_name2
            End Get
            Set(ByVal value As String)
                m_Staff_job_name2 = value
            End Set
        End Property

        ' <summary>
        ' 担当スタッフ2 [NVARCHAR]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(94, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                ' This is distinct from Staff2_name at ordinal 18, which belongs to the sales-line
                ' values.
                Return Me.m_Staff_name2
            End Get
            Set(ByVal value As String)
                m_Staff_name2 = value
            End Set
        End Property

        ' <summary>
        ' 受付日時 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(95, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As DateTime
            Get
                ' Besides Birth_date, this is the other PatientBasic DateTime property. It is
                ' DateTime.MinValue until set.
                Return Me.m_Reception_date
            End Get
            Set(ByVal value As DateTime)
                m_Reception_date = value
            End Set
        End Property

        ' <summary>
        ' 診察券アプリID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(96, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                ' 0 until set, so an unset app ID reads as 0.
                Return Me.m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_pconnect_id = value
            End Set
        End Property

        ' <summary>
        ' 診察券アプリ登録日時 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(97, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As DateTime
            Get
                ' DateTime.MinValue until set, and not tied to Patient_pconnect_id.
                Return Me.m_Patient_pconnect_create_date
            End Get
            Set(ByVal value As DateTime)
                m_Patient_pconnect_create_date = value
            End Set
        End Property

        ' <summary>
        ' 外国人 [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(98, "外国人", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Foreigner_flag() As Boolean
            Get
                ' False on a new instance.
                Return Me.m_Foreigner_flag
            End Get
            Set(ByVal value As Boolean)
                m_Foreigner_flag = value
            End Set
        End Property

        ' <summary>
        ' モニター [BOOL]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(99, "モニター", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Monitor_flag() As Boolean
            Get
                ' Last property in the patient categories, at ordinal 99. The properties after it
                ' return to Hidden.
                Return Me.m_Monitor_flag
            End Get
            Set(ByVal value As Boolean)
                m_Monitor_flag = value
            End Set
        End Property

        ' <summary>
        ' 拠点ID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(100, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                ' First of the trailing Hidden properties, at ordinals 100 to 105. 0 until set.
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ' <summary>
        ' 登録日時 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(101, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As DateTime
            Get
                ' Not stamped automatically: the value stays DateTime.MinValue unless a caller
                ' sets it.
                Return Me.m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property

        ' <summary>
        ' 登録ユーザーID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(102, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                ' 0 until set, with no link to Create_date.
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ' <summary>
        ' 更新日時 [DATETIME]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(103, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As DateTime
            Get
                ' Not updated by any setter here; changing other properties leaves this value as
                ' it was.
                Return Me.m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property

        ' <summary>
        ' 更新ユーザーID [INT]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(104, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                ' The attribute caption spells 更新ユーザID while the summary spells 更新ユーザーID. The
                ' stored value is unaffected.
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ' <summary>
        ' データステータス [ENUM]を取得または設定します
        ' </summary>
        <BusinessObjectProperty(105, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' A new instance holds the DataState zero value. No setter in this class changes
                ' it when other properties are edited.
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' モデルのIDを取得します
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns the field that backs Account_line_id, so the Common.Model identity is
                ' the sales-line ID. A fresh instance reports 0, and after Account_line_id = 57
                ' this returns 57. There is no setter here; identity changes only through
                ' Account_line_id.
                Return m_Account_line_id
            End Get
        End Property

    End Class
End Namespace
