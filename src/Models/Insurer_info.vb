' Holds one insurer record. It carries a code, a full name and three short names, a related code
' held as text, four Integer rates split by outpatient and inpatient and by their F_ variants,
' contact text, a predecessor code with its switch date, and status and audit columns. Each
' property reads and writes one private field directly, without checks or notification.
' Serializable and DataObject let formatters carry the object and let design-time binding tools
' list it. Insurer_no and Start_date carry DataObjectField key marks, while PrimaryID returns a
' fixed 0.
Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' 保険者情報モデルクラス
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Insurer_info
        Inherits FENDAZA.Common.Model

#Region "Privateフィールド"

        ''' <summary>
        ''' First of the two key parts marked with DataObjectField; Start_date is the other. Held as
        ''' a String, so leading zeros are kept and an unset code reads as Nothing.
        ''' </summary>
        Private m_Insurer_no As String
        ''' <summary>
        ''' The full name and the three short names are independent fields. Setting one never fills
        ''' the others, so each shortened form must be assigned on its own.
        ''' </summary>
        Private m_Insurer_name As String
        Private m_Insurer_name_short1 As String
        Private m_Insurer_name_short2 As String
        Private m_Insurer_name_short3 As String
        ''' <summary>
        ''' Whatever its summary says, this is a String field. Any text assigned comes back
        ''' unchanged, with no conversion to a number and no link enforced to any other record.
        ''' </summary>
        Private m_Insurance_no As String
        ''' <summary>
        ''' The four rates are whole-number Integers, split by outpatient and inpatient and by their
        ''' F_ variants. Each defaults to 0, so an unset rate and an explicit 0 read the same, and
        ''' none is checked against a range.
        ''' </summary>
        Private m_Outpatient_rate As Integer
        Private m_Hosp_rate As Integer
        Private m_F_outpatient_rate As Integer
        Private m_F_hosp_rate As Integer
        ''' <summary>
        ''' Postal code, address lines and phone number are free text with no format check. Hyphens,
        ''' spaces or full-width characters are stored exactly as given.
        ''' </summary>
        Private m_Post As String
        Private m_Address1 As String
        Private m_Address2 As String
        Private m_Tel As String
        ''' <summary>
        ''' A text code, not a number, so any leading zeros are kept exactly.
        ''' </summary>
        Private m_Insure_code As String
        ''' <summary>
        ''' Move and Move_date are set independently. A predecessor code can be stored without a
        ''' switch date, which then reads as Date.MinValue.
        ''' </summary>
        Private m_Move As String
        Private m_Move_date As Date
        ''' <summary>
        ''' Second key part. A Date carries a time of day, so records on the same day at different
        ''' times have different keys, and an unset value reads as Date.MinValue.
        ''' </summary>
        Private m_Start_date As Date
        ''' <summary>
        ''' Nothing keeps End_date at or after Start_date; both are stored as given.
        ''' </summary>
        Private m_End_date As Date
        Private m_User_flg As Boolean
        ''' <summary>
        ''' No setter fills these audit fields. The code that creates or saves the record must
        ''' assign them; otherwise they read as Date.MinValue and 0.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' A new object holds the enum's zero value, and it changes only through the Data_state
        ''' setter.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState

#End Region

#Region "Publicプロパティ"

        ''' <summary>
        ''' 保険者コード
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Insurer_no() As String
            Get
                ' As on the other key property, DataObjectField only informs design-time tools.
                ' Assigning Nothing or a duplicate code is not prevented here.
                Return m_Insurer_no
            End Get
            Set(ByVal value As String)
                m_Insurer_no = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者名
        ''' </summary>
        Public Property Insurer_name() As String
            Get
                Return m_Insurer_name
            End Get
            Set(ByVal value As String)
                m_Insurer_name = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者名省略名1
        ''' </summary>
        Public Property Insurer_name_short1() As String
            Get
                Return m_Insurer_name_short1
            End Get
            Set(ByVal value As String)
                m_Insurer_name_short1 = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者名省略名2
        ''' </summary>
        Public Property Insurer_name_short2() As String
            Get
                Return m_Insurer_name_short2
            End Get
            Set(ByVal value As String)
                m_Insurer_name_short2 = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者名省略名3
        ''' </summary>
        Public Property Insurer_name_short3() As String
            Get
                Return m_Insurer_name_short3
            End Get
            Set(ByVal value As String)
                m_Insurer_name_short3 = value
            End Set
        End Property
        ''' <summary>
        ''' 保険者に対する本人の負担割合
        ''' </summary>
        Public Property Insurance_no() As String
            Get
                Return m_Insurance_no
            End Get
            Set(ByVal value As String)
                m_Insurance_no = value
            End Set
        End Property
        ''' <summary>
        ''' 外来負担割合
        ''' </summary>
        Public Property Outpatient_rate() As Integer
            Get
                Return m_Outpatient_rate
            End Get
            Set(ByVal value As Integer)
                m_Outpatient_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 入院負担割合
        ''' </summary>
        Public Property Hosp_rate() As Integer
            Get
                Return m_Hosp_rate
            End Get
            Set(ByVal value As Integer)
                m_Hosp_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 外来負担率
        ''' </summary>
        Public Property F_outpatient_rate() As Integer
            Get
                Return m_F_outpatient_rate
            End Get
            Set(ByVal value As Integer)
                m_F_outpatient_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 7歳以上 入院負担率
        ''' </summary>
        Public Property F_hosp_rate() As Integer
            Get
                Return m_F_hosp_rate
            End Get
            Set(ByVal value As Integer)
                m_F_hosp_rate = value
            End Set
        End Property
        ''' <summary>
        ''' 郵便番号
        ''' </summary>
        Public Property Post() As String
            Get
                Return m_Post
            End Get
            Set(ByVal value As String)
                m_Post = value
            End Set
        End Property
        ''' <summary>
        ''' 住所1
        ''' </summary>
        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                m_Address1 = value
            End Set
        End Property
        ''' <summary>
        ''' 住所2
        ''' </summary>
        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                m_Address2 = value
            End Set
        End Property
        ''' <summary>
        ''' 電番
        ''' </summary>
        Public Property Tel() As String
            Get
                Return m_Tel
            End Get
            Set(ByVal value As String)
                m_Tel = value
            End Set
        End Property
        ''' <summary>
        ''' 電子請求連番
        ''' </summary>
        Public Property Insure_code() As String
            Get
                Return m_Insure_code
            End Get
            Set(ByVal value As String)
                m_Insure_code = value
            End Set
        End Property
        ''' <summary>
        ''' 前保険者番号
        ''' </summary>
        Public Property Move() As String
            Get
                Return m_Move
            End Get
            Set(ByVal value As String)
                m_Move = value
            End Set
        End Property
        ''' <summary>
        ''' 切替日付
        ''' </summary>
        Public Property Move_date() As Date
            Get
                Return m_Move_date
            End Get
            Set(ByVal value As Date)
                m_Move_date = value
            End Set
        End Property
        ''' <summary>
        ''' 削除日時(開始)
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As Date)
                m_Start_date = value
            End Set
        End Property
        ''' <summary>
        ''' 削除日時(終了)
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal value As Date)
                m_End_date = value
            End Set
        End Property
        ''' <summary>
        ''' 使用開始フラグ
        ''' </summary>
        Public Property User_flg() As Boolean
            Get
                Return m_User_flg
            End Get
            Set(ByVal value As Boolean)
                m_User_flg = value
            End Set
        End Property
        ''' <summary>
        ''' 登録日時
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property
        ''' <summary>
        ''' 登録者
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property
        ''' <summary>
        ''' 更新者
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' データ状態[0:新規]を指定すること
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' プロパティを全て初期化します(セットする値がない場合に使用します)
        ''' </summary>
        Public Sub New()
            ' After the base constructor runs, every field keeps its type default: Strings are
            ' Nothing, Integers 0, Dates Date.MinValue, the Boolean False, and Data_state the
            ' enum's zero value.
            MyBase.New()
        End Sub
        ''' <summary>
        ''' One parameter per private field, in declaration order with matching types. Several
        ''' String parameters sit next to each other, so swapped arguments still compile; positional
        ''' calls must follow this order.
        ''' </summary>
        Public Sub New(ByVal insurer_no As String _
                       , ByVal insurer_name As String _
                       , ByVal insurer_name_short1 As String _
                       , ByVal insurer_name_short2 As String _
                       , ByVal insurer_name_short3 As String _
                       , ByVal insurance_no As String _
                       , ByVal outpatient_rate As Integer _
                       , ByVal hosp_rate As Integer _
                       , ByVal f_outpatient_rate As Integer _
                       , ByVal f_hosp_rate As Integer _
                       , ByVal post As String _
                       , ByVal address1 As String _
                       , ByVal address2 As String _
                       , ByVal tel As String _
                       , ByVal insure_code As String _
                       , ByVal move As String _
                       , ByVal move_date As Date _
                       , ByVal start_date As Date _
                       , ByVal end_date As Date _
                       , ByVal user_flg As Boolean _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As FENDAZA.Common.Enums.DataState)
            MyBase.New()
        End Sub

#End Region

#Region "テーブルプライマリ―キー"

        ''' <summary>
        ''' Returns the constant 0 for every instance. The key is described instead by the
        ''' DataObjectField marks on Insurer_no and Start_date.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class

End Namespace
