Imports FENDAZA.Common.Enums

Namespace Models
#Region "Cg_value_search_view"
'=======================================================
'クラス説明       : 検索結果ビュー
'=======================================================
    <Serializable(), System.ComponentModel.DataObject()> _
Public Class Cg_value_search_view
        Inherits FENDAZA.Common.Model

#Region "メンバ変数"
        ''' <summary>
        ''' Serializable copies these private fields by name, so renaming or retyping one stops data
        ''' serialized under the old layout from being read back. Integer IDs cannot be Nothing and
        ''' default to 0, so 0 is the only sign that an ID was never set.
        ''' </summary>
        Private m_Value_id As Integer       'バリューID
        ''' <summary>
        ''' Value is a String, so unlike the Integer IDs it starts as Nothing after the
        ''' parameterless constructor. Code that reads it before anything assigns it must allow for
        ''' Nothing.
        ''' </summary>
        Private m_Value As String       'バリュー
        ''' <summary>
        ''' Option_id, Column_id and Layout_id are independent Integers stored beside Value_id on
        ''' each row. Nothing in this class checks that they match one another or that they refer to
        ''' anything.
        ''' </summary>
        Private m_Option_id As Integer       'オプションID
        Private m_Column_id As Integer       'カラムID
        Private m_Layout_id As Integer       'レイアウトID
        Private m_Patient_id As Integer       '患者ID
        ''' <summary>
        ''' Medical_no is text here, so it keeps leading zeros and accepts non-digit characters.
        ''' Check_view holds the same-named value as an Integer, so copying between the two classes
        ''' needs a conversion.
        ''' </summary>
        Private m_Medical_no As String       'カルテNO
        Private m_Patient_name As String       '氏名
        ''' <summary>
        ''' Row_no is an ordinary settable Integer. This class neither assigns it nor keeps it
        ''' unique, so any numbering comes from whatever code fills the object.
        ''' </summary>
        Private m_Row_no As Integer       '行番号
        ''' <summary>
        ''' Medicalrecord_id is separate from Medical_no. One is an Integer ID and the other is
        ''' text, and this class does not keep them consistent with each other.
        ''' </summary>
        Private m_Medicalrecord_id As Integer       'カルテ種類ID
        ''' <summary>
        ''' The four contact flags default to False, so a row whose flags were never set reads the
        ''' same as one where contact was refused.
        ''' </summary>
        Private m_Dm_home_flag As Boolean       'DM可否（自宅）
        Private m_Dm_other_flag As Boolean       'DM可否（その他）
        Private m_Mail_personal_allowed_flag As Boolean       'メール送付（個人）
        Private m_Mail_mobile_allowed_flag As Boolean       'メール送付（携帯）
        ''' <summary>
        ''' Like the other IDs, this field cannot hold Nothing. A row with no value for it reads the
        ''' same 0 as a row where 0 was stored on purpose.
        ''' </summary>
        Private m_Patient_pconnect_id As Integer       '診察券アプリID
        Private m_Base_id As Integer       '拠点ID
        ''' <summary>
        ''' Date is a value type and cannot hold Nothing; an unset date reads as Date.MinValue,
        ''' which is 1/1/0001 00:00:00.
        ''' </summary>
        Private m_Create_date As Date       '登録日時
        ''' <summary>
        ''' The creating user and the updating user are kept in separate fields. Setting one never
        ''' changes the other, and both stay 0 until assigned.
        ''' </summary>
        Private m_Create_user_id As Integer       '登録ユーザーID
        Private m_Update_date As Date       '更新日時
        Private m_Update_user_id As Integer       '更新ユーザID
        ''' <summary>
        ''' An enum field defaults to zero, so an unset Data_state holds whichever DataState member
        ''' has the underlying value 0.
        ''' </summary>
        Private m_Data_state As DataState     'データステータス
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves every field at its type default: 0 for integers, Nothing for strings, False for
        ''' flags and Date.MinValue for dates.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal value_id As Integer, ByVal value As String, ByVal option_id As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal patient_name As String, ByVal row_no As Integer, ByVal medicalrecord_id As Integer, ByVal dm_home_flag As Boolean, ByVal dm_other_flag As Boolean, ByVal mail_personal_allowed_flag As Boolean, ByVal mail_mobile_allowed_flag As Boolean, ByVal patient_pconnect_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>
        ''' DataObjectField marks Value_id as primary key and identity, and as not nullable, for
        ''' data binding. Patient_id is not the key, so one patient can appear on several rows.
        ''' </summary>
        <BusinessObjectProperty(0, "バリューID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Value_id() As Integer       'バリューID
            Get
                Return m_Value_id
            End Get
            Set(ByVal value As Integer)
                ' Assigning Value_id also changes PrimaryID, because both read m_Value_id. The key
                ' seen through either member therefore always matches.
                m_Value_id = value
            End Set
        End Property

        ''' <summary>
        ''' Value, Option_id, Column_id and Layout_id take display orders 1 to 4 and are all Hidden.
        ''' Each string argument repeats the Japanese field comment beside it.
        ''' </summary>
        <BusinessObjectProperty(1, "バリュー", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Value() As String       'バリュー
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = value
            End Set
        End Property

        <BusinessObjectProperty(2, "オプションID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Option_id() As Integer       'オプションID
            Get
                Return m_Option_id
            End Get
            Set(ByVal value As Integer)
                m_Option_id = value
            End Set
        End Property

        <BusinessObjectProperty(3, "カラムID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Column_id() As Integer       'カラムID
            Get
                Return m_Column_id
            End Get
            Set(ByVal value As Integer)
                m_Column_id = value
            End Set
        End Property

        <BusinessObjectProperty(4, "レイアウトID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Layout_id() As Integer       'レイアウトID
            Get
                Return m_Layout_id
            End Get
            Set(ByVal value As Integer)
                m_Layout_id = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_id is Hidden at order 5, just before the two Show properties. The patient's
        ''' identity is carried on the row but not marked for display.
        ''' </summary>
        <BusinessObjectProperty(5, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer       '患者ID
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>
        ''' Only this property and Patient_name are marked Show; every other property of this class
        ''' is Hidden. The first attribute argument numbers the properties 0 to 20 in declaration
        ''' order without gaps.
        ''' </summary>
        <BusinessObjectProperty(6, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String       'カルテNO
            Get
                Return m_Medical_no
            End Get
            Set(ByVal value As String)
                m_Medical_no = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_name follows Medical_no at order 7. These two adjacent entries are the only Show
        ''' properties in the class, with Hidden entries on both sides.
        ''' </summary>
        <BusinessObjectProperty(7, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String       '氏名
            Get
                Return m_Patient_name
            End Get
            Set(ByVal value As String)
                m_Patient_name = value
            End Set
        End Property

        ''' <summary>
        ''' Row_no is Hidden at order 8. It is an Integer with no link to Value_id, so two rows with
        ''' different keys may still carry the same Row_no.
        ''' </summary>
        <BusinessObjectProperty(8, "行番号", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Row_no() As Integer       '行番号
            Get
                Return m_Row_no
            End Get
            Set(ByVal value As Integer)
                m_Row_no = value
            End Set
        End Property

        <BusinessObjectProperty(9, "カルテ種類ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Medicalrecord_id() As Integer       'カルテ種類ID
            Get
                Return m_Medicalrecord_id
            End Get
            Set(ByVal value As Integer)
                m_Medicalrecord_id = value
            End Set
        End Property

        ''' <summary>
        ''' The four contact flags take orders 10 to 13 and are all Hidden. Each flag reads and
        ''' writes only its own field, so setting one never changes another.
        ''' </summary>
        <BusinessObjectProperty(10, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Dm_home_flag() As Boolean       'DM可否（自宅）
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_home_flag = value
            End Set
        End Property

        <BusinessObjectProperty(11, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Dm_other_flag() As Boolean       'DM可否（その他）
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal value As Boolean)
                m_Dm_other_flag = value
            End Set
        End Property

        <BusinessObjectProperty(12, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Mail_personal_allowed_flag() As Boolean       'メール送付（個人）
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_personal_allowed_flag = value
            End Set
        End Property

        <BusinessObjectProperty(13, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Mail_mobile_allowed_flag() As Boolean       'メール送付（携帯）
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal value As Boolean)
                m_Mail_mobile_allowed_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Patient_pconnect_id and Base_id take orders 14 and 15. Both are Hidden Integers with no
        ''' range check in the setter.
        ''' </summary>
        <BusinessObjectProperty(14, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_pconnect_id() As Integer       '診察券アプリID
            Get
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_pconnect_id = value
            End Set
        End Property

        <BusinessObjectProperty(15, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer       '拠点ID
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' The audit properties take orders 16 to 19. Create_date and Update_date are set
        ''' separately, so nothing here keeps Update_date at or after Create_date.
        ''' </summary>
        <BusinessObjectProperty(16, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As Date       '登録日時
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        <BusinessObjectProperty(17, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer       '登録ユーザーID
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        <BusinessObjectProperty(18, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As Date       '更新日時
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        <BusinessObjectProperty(19, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer       '更新ユーザID
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' Data_state is the last entry, at order 20. Adding a property after it means using 21 to
        ''' keep the numbering without gaps.
        ''' </summary>
        <BusinessObjectProperty(20, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As DataState     'データステータス
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the same field that DataObjectField marks as the key, so both identities agree.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' PrimaryID has no setter. To change the key, assign Value_id, which writes the
                ' same field.
                Return m_Value_id
            End Get
        End Property
#End Region

    End Class
#End Region

#Region "Check_view"
    ''' <summary>
    ''' One row of check results logged by the patient app, keyed by App_log_id. Unlike
    ''' Cg_value_search_view, no property here carries BusinessObjectProperty or DataObjectField
    ''' attributes.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
Public Class Check_view
        Inherits FENDAZA.Common.Model
#Region "メンバー"
        ''' <summary>
        ''' PrimaryID returns this field, so App_log_id is the identity this class reports through
        ''' the base Model override. It defaults to 0 until set.
        ''' </summary>
        Private m_App_log_id As Integer
        ''' <summary>
        ''' App_kbn and App_function_kbn are plain Integers. This class accepts any value for them
        ''' and reports 0 when they were never set.
        ''' </summary>
        Private m_App_kbn As Integer
        Private m_App_function_kbn As Integer
        ''' <summary>
        ''' Patient_id is not the key. Several log rows may carry the same patient, each told apart
        ''' by App_log_id.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' The nine checks are separate fields rather than an array. Adding a tenth check means
        ''' adding a field, a property and a constructor parameter. An unset check reads 0, the same
        ''' as a stored 0.
        ''' </summary>
        Private m_Check_1 As Integer
        Private m_Check_2 As Integer
        Private m_Check_3 As Integer
        Private m_Check_4 As Integer
        Private m_Check_5 As Integer
        Private m_Check_6 As Integer
        Private m_Check_7 As Integer
        Private m_Check_8 As Integer
        Private m_Check_9 As Integer
        ''' <summary>
        ''' Updatepatient_date and the other dates here cannot hold Nothing and read as
        ''' Date.MinValue when unset.
        ''' </summary>
        Private m_Updatepatient_date As Date
        ''' <summary>
        ''' Updatepatient_user_id and Updatepatient_date are separate from Update_user_id and
        ''' Update_date. This class sets none of them from the others.
        ''' </summary>
        Private m_Updatepatient_user_id As Integer
        ''' <summary>
        ''' Integer here but String in Cg_value_search_view, so a number stored here must be a whole
        ''' number within Integer range and loses any leading zeros.
        ''' </summary>
        Private m_Medical_no As Integer
        ''' <summary>
        ''' Base_id appears in all three classes in this file. In each it is a plain Integer with no
        ''' attribute and no check.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' As in Cg_value_search_view, an unset Data_state holds the DataState member whose
        ''' underlying value is 0.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves every field at its type default, so all nine checks start at 0.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As Integer, ByVal app_function_kbn As Integer, ByVal patient_id As Integer, ByVal check_1 As Integer, ByVal check_2 As Integer, ByVal check_3 As Integer, ByVal check_4 As Integer, ByVal check_5 As Integer, ByVal check_6 As Integer, ByVal check_7 As Integer, ByVal check_8 As Integer, ByVal check_9 As Integer, ByVal updatepatient_date As Date, ByVal updatepatient_user_id As Integer, ByVal medical_no As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region "プロパティ"
        Public Property App_log_id() As Integer
            Get
                Return m_App_log_id
            End Get
            Set(ByVal value As Integer)
                ' Assigning App_log_id also changes PrimaryID, because both read m_App_log_id.
                m_App_log_id = value
            End Set
        End Property

        Public Property App_kbn() As Integer
            Get
                Return m_App_kbn
            End Get
            Set(ByVal value As Integer)
                m_App_kbn = value
            End Set
        End Property

        Public Property App_function_kbn() As Integer
            Get
                Return m_App_function_kbn
            End Get
            Set(ByVal value As Integer)
                m_App_function_kbn = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>
        ''' Check_1 to Check_9 are plain Integers with no range enforced in this class.
        ''' </summary>
        Public Property Check_1() As Integer
            Get
                Return m_Check_1
            End Get
            Set(ByVal value As Integer)
                m_Check_1 = value
            End Set
        End Property

        ''' <summary>
        ''' Check_2 to Check_9 follow the Check_1 pattern. Each getter and setter touches only its
        ''' own field, so no check depends on another.
        ''' </summary>
        Public Property Check_2() As Integer
            Get
                Return m_Check_2
            End Get
            Set(ByVal value As Integer)
                m_Check_2 = value
            End Set
        End Property

        Public Property Check_3() As Integer
            Get
                Return m_Check_3
            End Get
            Set(ByVal value As Integer)
                m_Check_3 = value
            End Set
        End Property

        Public Property Check_4() As Integer
            Get
                Return m_Check_4
            End Get
            Set(ByVal value As Integer)
                m_Check_4 = value
            End Set
        End Property

        Public Property Check_5() As Integer
            Get
                Return m_Check_5
            End Get
            Set(ByVal value As Integer)
                m_Check_5 = value
            End Set
        End Property

        Public Property Check_6() As Integer
            Get
                Return m_Check_6
            End Get
            Set(ByVal value As Integer)
                m_Check_6 = value
            End Set
        End Property

        Public Property Check_7() As Integer
            Get
                Return m_Check_7
            End Get
            Set(ByVal value As Integer)
                m_Check_7 = value
            End Set
        End Property

        Public Property Check_8() As Integer
            Get
                Return m_Check_8
            End Get
            Set(ByVal value As Integer)
                m_Check_8 = value
            End Set
        End Property

        Public Property Check_9() As Integer
            Get
                Return m_Check_9
            End Get
            Set(ByVal value As Integer)
                m_Check_9 = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Updatepatient_date leaves Update_date untouched. The two dates can differ
        ''' freely, and either can stay at Date.MinValue.
        ''' </summary>
        Public Property Updatepatient_date() As Date
            Get
                Return m_Updatepatient_date
            End Get
            Set(ByVal value As Date)
                m_Updatepatient_date = value
            End Set
        End Property

        Public Property Updatepatient_user_id() As Integer
            Get
                Return m_Updatepatient_user_id
            End Get
            Set(ByVal value As Integer)
                m_Updatepatient_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes an Integer, so a value read from Cg_value_search_view.Medical_no must
        ''' be converted from text before it can be stored here. Any leading zeros are lost in the
        ''' process.
        ''' </summary>
        Public Property Medical_no() As Integer
            Get
                Return m_Medical_no
            End Get
            Set(ByVal value As Integer)
                m_Medical_no = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date and Update_date are independent here too. This class keeps no order between
        ''' them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' The key is App_log_id rather than Patient_id, so several rows can share one patient.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' PrimaryID is read-only. Change the key through App_log_id, which writes the same
                ' field.
                Return m_App_log_id
            End Get
        End Property
#End Region
    End Class
#End Region

#Region "Cities_code_nagano"
    ''' <summary>
    ''' Lookup row pairing a municipality code with its name; Cities_code_nagano_id, not the code,
    ''' is the key and what PrimaryID returns.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
Public Class Cities_code_nagano
        Inherits FENDAZA.Common.Model
#Region "メンバー"

        ''' <summary>
        ''' This one field backs both Cities_code_nagano_id and PrimaryID, so the two always report
        ''' the same key.
        ''' </summary>
        Private m_Cities_code_nagano_id As Integer
        ''' <summary>
        ''' Kept as String, so any leading zeros survive and codes compare as text rather than
        ''' numbers.
        ''' </summary>
        Private m_Cities_code As String
        ''' <summary>
        ''' Cities_name is a String and starts as Nothing. Nothing here checks that it is filled or
        ''' that it matches Cities_code.
        ''' </summary>
        Private m_Cities_name As String
        ''' <summary>
        ''' Base_id defaults to 0 and carries no attribute, unlike the key property of this class.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState

#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves Cities_code_nagano_id at 0, both strings at Nothing and the dates at
        ''' Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal cities_code_nagano_id As Integer, ByVal cities_code As String, ByVal cities_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub

#End Region

#Region "プロパティ"
        ''' <summary>
        ''' Key, identity and not nullable for data binding; PrimaryID returns the same field.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Cities_code_nagano_id() As Integer
            Get
                Return m_Cities_code_nagano_id
            End Get
            Set(ByVal value As Integer)
                ' Assigning the key also changes PrimaryID. A value of 0 cannot be told apart from
                ' a key that was never set.
                m_Cities_code_nagano_id = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the code exactly as given, with no trimming or padding. For example,
        ''' "01" and "1" are kept and compared as two different codes.
        ''' </summary>
        Public Property Cities_code() As String
            Get
                Return m_Cities_code
            End Get
            Set(ByVal value As String)
                m_Cities_code = value
            End Set
        End Property

        Public Property Cities_name() As String
            Get
                Return m_Cities_name
            End Get
            Set(ByVal value As String)
                m_Cities_name = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id here is a plain Integer with no range check, the same as in the other two
        ''' classes.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' An unset Data_state holds the DataState member whose underlying value is 0.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' PrimaryID is read-only and returns the same field as Cities_code_nagano_id, not
        ''' Cities_code.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Cities_code_nagano_id
            End Get
        End Property
#End Region
    End Class
#End Region

End Namespace
