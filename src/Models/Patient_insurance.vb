Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Serializable record of one health insurance entry for a patient. Every field is a String,
    ''' Integer, Boolean, Date or the DataState enum, and all of these serialize, so any new field
    ''' must use a type that serializes too.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Patient_insurance : Inherits Model
        '保険情報ID
        Private m_Patient_insurance_id As Integer
        ''' <summary>
        ''' DataObjectField marks this property as the primary key, an identity column and not
        ''' nullable, for designers and data sources that bind to the class.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_insurance_id() As Integer
            Get
                ' Returns the stored key. PrimaryID reads the same field, so a record without a
                ' key reports 0 through both.
                Return Me.m_Patient_insurance_id
            End Get
            Set(ByVal value As Integer)
                ' No range check. PrimaryID has no setter, so this is the only way to change the
                ' key that PrimaryID returns.
                Me.m_Patient_insurance_id = value
            End Set
        End Property
        '患者ID
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Links the entry to a patient. Nothing in this class checks that the patient exists.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' Stored as given. Several insurance entries can carry the same patient ID,
                ' because nothing here keeps it unique.
                Me.m_Patient_id = value
            End Set
        End Property
        '保険主従区分
        Private m_Insurance_seq As Integer
        ''' <summary>
        ''' Integer, so a record that was never filled in reads 0 here, not Nothing.
        ''' </summary>
        Public Property Insurance_seq() As Integer
            Get
                Return Me.m_Insurance_seq
            End Get
            Set(ByVal value As Integer)
                ' No range check, so any Integer, including 0 and negative numbers, is kept.
                Me.m_Insurance_seq = value
            End Set
        End Property
        '保険者番号
        Private m_Insurance_no As String
        ''' <summary>
        ''' A String rather than a number, so leading zeros and any non-digit characters are kept
        ''' exactly as entered.
        ''' </summary>
        Public Property Insurance_no() As String
            Get
                Return Me.m_Insurance_no
            End Get
            Set(ByVal value As String)
                ' Setters of String fields store the reference as given. Nothing and an empty
                ' string stay distinct, and no trimming or length check is done.
                Me.m_Insurance_no = value
            End Set
        End Property
        '被保険者番号
        Private m_Insurer_no As String
        ''' <summary>
        ''' Separate field from Insurance_no, and nothing here ties the two together or checks their
        ''' format.
        ''' </summary>
        Public Property Insurer_no() As String
            Get
                Return Me.m_Insurer_no
            End Get
            Set(ByVal value As String)
                Me.m_Insurer_no = value
            End Set
        End Property
        '被保険者氏名(姓)
        Private m_Insurer_first_name As String
        ''' <summary>
        ''' The name is split into two independent fields. Nothing in this class joins them, so
        ''' display code must combine First and Last itself.
        ''' </summary>
        Public Property Insurer_first_name() As String
            Get
                Return Me.m_Insurer_first_name
            End Get
            Set(ByVal value As String)
                Me.m_Insurer_first_name = value
            End Set
        End Property
        '被保険者氏名(名)
        Private m_Insurer_last_name As String
        ''' <summary>
        ''' Independent of Insurer_first_name. Setting one never clears or changes the other.
        ''' </summary>
        Public Property Insurer_last_name() As String
            Get
                Return Me.m_Insurer_last_name
            End Get
            Set(ByVal value As String)
                Me.m_Insurer_last_name = value
            End Set
        End Property
        '本人/家族
        Private m_Family As String
        ''' <summary>
        ''' Kept as free text, so any string is accepted and nothing restricts it to a fixed set of
        ''' values.
        ''' </summary>
        Public Property Family() As String
            Get
                Return Me.m_Family
            End Get
            Set(ByVal value As String)
                Me.m_Family = value
            End Set
        End Property
        '給付割合
        Private m_Rate As Integer
        ''' <summary>
        ''' Stored as given, with no range check. Zero and negative values are kept.
        ''' </summary>
        Public Property Rate() As Integer
            Get
                Return Me.m_Rate
            End Get
            Set(ByVal value As Integer)
                Me.m_Rate = value
            End Set
        End Property
        '更新
        Private m_Renewal As String
        ''' <summary>
        ''' String field, stored as given without any format or date parsing.
        ''' </summary>
        Public Property Renewal() As String
            Get
                Return Me.m_Renewal
            End Get
            Set(ByVal value As String)
                Me.m_Renewal = value
            End Set
        End Property
        '失効
        Private m_Reason As String
        ''' <summary>
        ''' Free text with no link checked against any other field in the record.
        ''' </summary>
        Public Property Reason() As String
            Get
                Return Me.m_Reason
            End Get
            Set(ByVal value As String)
                Me.m_Reason = value
            End Set
        End Property
        '交付番号
        Private m_Delivering_no As String
        ''' <summary>
        ''' String, so leading zeros survive. Nothing here requires it to be filled in.
        ''' </summary>
        Public Property Delivering_no() As String
            Get
                Return Me.m_Delivering_no
            End Get
            Set(ByVal value As String)
                Me.m_Delivering_no = value
            End Set
        End Property
        '保険者名
        Private m_Insurance_code As String
        ''' <summary>
        ''' Holds text as given. Nothing in this class looks it up or checks it against
        ''' Insurance_no.
        ''' </summary>
        Public Property Insurance_code() As String
            Get
                Return Me.m_Insurance_code
            End Get
            Set(ByVal value As String)
                Me.m_Insurance_code = value
            End Set
        End Property
        '番号有無
        Private m_Insurance_num As String
        ''' <summary>
        ''' A String, not a Boolean, so any text is stored and callers must agree on the values they
        ''' use.
        ''' </summary>
        Public Property Insurance_num() As String
            Get
                Return Me.m_Insurance_num
            End Get
            Set(ByVal value As String)
                Me.m_Insurance_num = value
            End Set
        End Property
        '特定項目
        Private m_Special_item As String
        ''' <summary>
        ''' Free text, stored without validation.
        ''' </summary>
        Public Property Special_item() As String
            Get
                Return Me.m_Special_item
            End Get
            Set(ByVal value As String)
                Me.m_Special_item = value
            End Set
        End Property
        '資格取得
        Private m_Qualification_date As Date
        ''' <summary>
        ''' Date is a value type, so a date that was never set reads as Date.MinValue, never
        ''' Nothing. Callers must test for that value to spot a missing date.
        ''' </summary>
        Public Property Qualification_date() As Date
            Get
                Return Me.m_Qualification_date
            End Get
            Set(ByVal value As Date)
                ' Stored as given. Nothing here checks this date against Application_start_date or
                ' Application_end_date.
                Me.m_Qualification_date = value
            End Set
        End Property
        '有効開始日
        Private m_Application_start_date As Date
        ''' <summary>
        ''' Nothing here checks that this date falls before Application_end_date.
        ''' </summary>
        Public Property Application_start_date() As Date
            Get
                Return Me.m_Application_start_date
            End Get
            Set(ByVal value As Date)
                ' Stored independently, so setting the start date never adjusts the end date.
                Me.m_Application_start_date = value
            End Set
        End Property
        '有効終了日
        Private m_Application_end_date As Date
        ''' <summary>
        ''' Date.MinValue until set. A caller reading an empty end date gets that value rather than
        ''' Nothing.
        ''' </summary>
        Public Property Application_end_date() As Date
            Get
                Return Me.m_Application_end_date
            End Get
            Set(ByVal value As Date)
                ' Accepts a date earlier than Application_start_date as well, since the two are
                ' never compared.
                Me.m_Application_end_date = value
            End Set
        End Property
        '確認日
        Private m_Check_date As Date
        ''' <summary>
        ''' Value type, so an unset check date reads as Date.MinValue.
        ''' </summary>
        Public Property Check_date() As Date
            Get
                Return Me.m_Check_date
            End Get
            Set(ByVal value As Date)
                Me.m_Check_date = value
            End Set
        End Property
        '新老区分
        Private m_Age_kbn As String
        ''' <summary>
        ''' Kept as a String code. This class does not map it to any meaning.
        ''' </summary>
        Public Property Age_kbn() As String
            Get
                Return Me.m_Age_kbn
            End Get
            Set(ByVal value As String)
                Me.m_Age_kbn = value
            End Set
        End Property
        '大医療保険証のID
        Private m_Largemedical_id As Integer
        ''' <summary>
        ''' Reads 0 until set, the same as an ID that points at nothing.
        ''' </summary>
        Public Property Largemedical_id() As Integer
            Get
                Return Me.m_Largemedical_id
            End Get
            Set(ByVal value As Integer)
                ' Stored without checking that any record with this ID exists.
                Me.m_Largemedical_id = value
            End Set
        End Property
        '保険変更フラグ
        Private m_Insurance_change_flg As Boolean
        ''' <summary>
        ''' A new record starts with this flag False.
        ''' </summary>
        Public Property Insurance_change_flg() As Boolean
            Get
                Return Me.m_Insurance_change_flg
            End Get
            Set(ByVal value As Boolean)
                ' Setting this flag changes no other field. Any follow-up, such as changing
                ' Data_state, is up to the caller.
                Me.m_Insurance_change_flg = value
            End Set
        End Property
        '基本情報ID
        Private m_Base_id As Integer
        ''' <summary>
        ''' Reads 0 until set.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                ' No range check. 0 and negative values are stored as given.
                Me.m_Base_id = value
            End Set
        End Property
        '新規
        Private m_Create_date As Date
        ''' <summary>
        ''' Date.MinValue until set. Nothing in this class stamps it automatically.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal value As Date)
                ' Accepts any Date, including one after Update_date.
                Me.m_Create_date = value
            End Set
        End Property
        '新規ユーザーID
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' Reads 0 until set, and the class never fills it in.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Create_user_id = value
            End Set
        End Property
        '更新
        Private m_Update_date As Date
        ''' <summary>
        ''' Not changed by any other setter, so editing fields leaves it as it was unless the caller
        ''' sets it.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal value As Date)
                Me.m_Update_date = value
            End Set
        End Property
        '更新ユーザーID
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Reads 0 until set, the same as Create_user_id.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Update_user_id = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' An unset state is the member of Enums.DataState whose numeric value is 0.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                ' Any Integer converted to Enums.DataState is accepted. The setter does not check
                ' that the value is a defined member.
                Me.m_Data_state = value
            End Set
        End Property
        '本人氏名(姓)
        Private m_Main_first_name As String
        ''' <summary>
        ''' A separate name pair from the Insurer_ name fields. Nothing here copies one pair into
        ''' the other or keeps them equal.
        ''' </summary>
        Public Property Main_first_name() As String
            Get
                Return Me.m_Main_first_name
            End Get
            Set(ByVal value As String)
                Me.m_Main_first_name = value
            End Set
        End Property
        '本人氏名(名)
        Private m_Main_last_name As String
        ''' <summary>
        ''' Independent of Main_first_name, so each must be set on its own.
        ''' </summary>
        Public Property Main_last_name() As String
            Get
                Return Me.m_Main_last_name
            End Get
            Set(ByVal value As String)
                Me.m_Main_last_name = value
            End Set
        End Property
        '住所(上)(保険者)
        Private m_Ins_address1 As String
        ''' <summary>
        ''' The address is split over two String fields, and nothing joins or checks them.
        ''' </summary>
        Public Property Ins_address1() As String
            Get
                Return Me.m_Ins_address1
            End Get
            Set(ByVal value As String)
                Me.m_Ins_address1 = value
            End Set
        End Property
        '住所(下)(保険者)
        Private m_Ins_address2 As String
        Public Property Ins_address2() As String
            Get
                Return Me.m_Ins_address2
            End Get
            Set(ByVal value As String)
                Me.m_Ins_address2 = value
            End Set
        End Property
        '電話番号(保険者)
        Private m_Ins_phone As String
        ''' <summary>
        ''' Stored as text, so leading zeros, hyphens and other characters are kept as given.
        ''' </summary>
        Public Property Ins_phone() As String
            Get
                Return Me.m_Ins_phone
            End Get
            Set(ByVal value As String)
                Me.m_Ins_phone = value
            End Set
        End Property
        '経頚部(保険者)
        Private m_Ins_title As String
        ''' <summary>
        ''' Free text stored without validation.
        ''' </summary>
        Public Property Ins_title() As String
            Get
                Return Me.m_Ins_title
            End Get
            Set(ByVal value As String)
                Me.m_Ins_title = value
            End Set
        End Property
        '住所(上)(事業所)
        Private m_Office_address1 As String
        ''' <summary>
        ''' Office address fields mirror the Ins_ fields but are stored separately. Setting one
        ''' group leaves the other unchanged.
        ''' </summary>
        Public Property Office_address1() As String
            Get
                Return Me.m_Office_address1
            End Get
            Set(ByVal value As String)
                Me.m_Office_address1 = value
            End Set
        End Property
        '住所(下)(事業所)
        Private m_Office_address2 As String
        Public Property Office_address2() As String
            Get
                Return Me.m_Office_address2
            End Get
            Set(ByVal value As String)
                Me.m_Office_address2 = value
            End Set
        End Property
        '電話番号(事業所)
        Private m_Office_phone As String
        ''' <summary>
        ''' Text, so any formatting the caller uses is kept.
        ''' </summary>
        Public Property Office_phone() As String
            Get
                Return Me.m_Office_phone
            End Get
            Set(ByVal value As String)
                Me.m_Office_phone = value
            End Set
        End Property
        '経頚部(事業所)
        Private m_Office_title As String
        Public Property Office_title() As String
            Get
                Return Me.m_Office_title
            End Get
            Set(ByVal value As String)
                Me.m_Office_title = value
            End Set
        End Property
        '被保険者氏名(姓)_ふりがな
        Private m_Insurer_first_name_kana As String
        ''' <summary>
        ''' Kana fields are independent of Insurer_first_name and Insurer_last_name. Nothing keeps a
        ''' name and its reading in step.
        ''' </summary>
        Public Property Insurer_first_name_kana() As String
            Get
                Return Me.m_Insurer_first_name_kana
            End Get
            Set(ByVal value As String)
                Me.m_Insurer_first_name_kana = value
            End Set
        End Property
        '被保険者氏名(名)_ふりがな
        Private m_Insurer_last_name_kana As String
        ''' <summary>
        ''' Like Insurer_first_name_kana, this is stored as given and is never derived from the name
        ''' fields.
        ''' </summary>
        Public Property Insurer_last_name_kana() As String
            Get
                Return Me.m_Insurer_last_name_kana
            End Get
            Set(ByVal value As String)
                Me.m_Insurer_last_name_kana = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every field at its type default: 0 for numbers, False for flags, Nothing for
        ''' strings, Date.MinValue for dates and 0 for the state.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_insurance_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal insurance_seq As Integer, _
        ByVal insurance_no As String, _
        ByVal insurer_no As String, _
        ByVal insurer_first_name As String, _
        ByVal insurer_last_name As String, _
        ByVal family As String, _
        ByVal rate As Integer, _
        ByVal renewal As String, _
        ByVal reason As String, _
        ByVal delivering_no As String, _
        ByVal insurance_code As String, _
        ByVal insurance_num As String, _
        ByVal special_item As String, _
        ByVal qualification_date As Date, _
        ByVal application_start_date As Date, _
        ByVal application_end_date As Date, _
        ByVal check_date As Date, _
        ByVal age_kbn As String, _
        ByVal largemedical_id As Integer, _
        ByVal insurance_change_flg As Boolean, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState, _
        ByVal main_first_name As String, _
        ByVal main_last_name As String, _
        ByVal ins_address1 As String, _
        ByVal ins_address2 As String, _
        ByVal ins_phone As String, _
        ByVal ins_title As String, _
        ByVal office_address1 As String, _
        ByVal office_address2 As String, _
        ByVal office_phone As String, _
        ByVal office_title As String, _
        ByVal insurer_first_name_kana As String, _
        ByVal insurer_last_name_kana As String)

        End Sub

        ''' <summary>
        ''' Returns the same field as Patient_insurance_id, so the two always agree.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model property, so code working through Model sees this
                ' entry's key without knowing its class.
                Return Me.m_Patient_insurance_id
            End Get
        End Property

    End Class
End Namespace
