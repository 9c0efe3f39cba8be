' Holds one Calendar_line_memo record. It is a memo tied to Memo_date that carries a start and end
' room id, a start and end time, its text, a background colour number and a parent memo id. Each
' property stores its value directly in a private field, with no checks between related values.
' PrimaryID returns Memo_id. Data_state is left for the caller to set, since no setter changes it.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field listed below, and DataObject marks the class for design-time
    ''' data binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Calendar_line_memo
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Memo_id starts at 0, which is also what PrimaryID reports until an id is assigned.
        ''' </summary>
        Private m_Memo_id As Integer
        ''' <summary>
        ''' Memo_date and the two time fields are separate Date values, and nothing here keeps their
        ''' date parts equal.
        ''' </summary>
        Private m_Memo_date As Date
        ''' <summary>
        ''' Start_room_id and End_room_id are independent Integers. Nothing requires the start room
        ''' to come before the end room or to differ from it.
        ''' </summary>
        Private m_Start_room_id As Integer
        Private m_End_room_id As Integer
        ''' <summary>
        ''' Start_time and End_time default to the earliest Date value. No check keeps Start_time
        ''' before End_time.
        ''' </summary>
        Private m_Start_time As Date
        Private m_End_time As Date
        Private m_Memo_text As String
        ''' <summary>
        ''' Back_color is a plain Integer; turning it into a colour is left to the code that reads
        ''' it.
        ''' </summary>
        Private m_Back_color As Integer
        ''' <summary>
        ''' Parent_memo_id starts at 0. Nothing here checks that it names an existing memo or
        ''' differs from Memo_id.
        ''' </summary>
        Private m_Parent_memo_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date '作成年月日
        Private m_Create_user_id As Integer '作成ユーザー
        Private m_Update_date As Date '更新年月日
        Private m_Update_user_id As Integer '更新ユーザー
        ''' <summary>
        ''' Starts at the enum's zero member until a caller sets it.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Leaves all fields at their defaults: 0 for the ids, the earliest Date for the dates and
        ''' times, and Nothing for Memo_text.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal memo_id As Integer, ByVal memo_date As Date, _
                    ByVal start_room_id As Integer, ByVal end_room_id As Integer, _
                    ByVal start_time As Date, ByVal end_time As Date, _
                    ByVal memo_text As String, ByVal back_color As Integer, ByVal parent_memo_id As Integer, _
                    ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' メモID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Memo_id() As Integer
            Get
                Return Me.m_Memo_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The DataObjectField attribute describes this property
                ' as a primary-key identity column to binding tools, but checks nothing.
                Me.m_Memo_id = Value
            End Set
        End Property


        ''' <summary>
        ''' メモ年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Memo_date() As Date
            Get
                Return Me.m_Memo_date
            End Get
            Set(ByVal Value As Date)
                ' The full Date is stored, time of day included; nothing strips the time part.
                Me.m_Memo_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 開始病室ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Start_room_id() As Integer
            Get
                Return Me.m_Start_room_id
            End Get
            Set(ByVal Value As Integer)
                ' A room id larger than End_room_id is stored without complaint.
                Me.m_Start_room_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 終了病室ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property End_room_id() As Integer
            Get
                Return Me.m_End_room_id
            End Get
            Set(ByVal Value As Integer)
                ' Returns 0 if the end room was never set.
                Me.m_End_room_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 開始時間
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Start_time() As Date
            Get
                Return Me.m_Start_time
            End Get
            Set(ByVal Value As Date)
                ' Both the date and time parts of the value are kept.
                Me.m_Start_time = Value
            End Set
        End Property

        ''' <summary>
        ''' 終了時間
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property End_time() As Date
            Get
                Return Me.m_End_time
            End Get
            Set(ByVal Value As Date)
                ' An End_time earlier than Start_time is accepted as given.
                Me.m_End_time = Value
            End Set
        End Property

        ''' <summary>
        ''' メモテキスト
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Memo_text() As String
            Get
                Return Me.m_Memo_text
            End Get
            Set(ByVal Value As String)
                ' The text is stored as given, with no length limit or trimming, and Nothing is
                ' allowed.
                Me.m_Memo_text = Value
            End Set
        End Property

        ''' <summary>
        ''' 背景色
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Back_color() As Integer
            Get
                Return Me.m_Back_color
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is stored, negatives included.
                Me.m_Back_color = Value
            End Set
        End Property

        ''' <summary>
        ''' 親メモID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Parent_memo_id() As Integer
            Get
                Return Me.m_Parent_memo_id
            End Get
            Set(ByVal Value As Integer)
                ' Setting a parent does not update or check the parent memo; the link exists only
                ' as this number.
                Me.m_Parent_memo_id = Value
            End Set
        End Property


        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                ' Base_id is stored as given and defaults to 0.
                Me.m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' 作成年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 作成ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新年月日
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        ''' <summary>
        ''' 更新ユーザー
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' データ状態
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>取得してきたデータの状態をしめす、変更し適応する場合はこのステータスをNEWからUPDATEへ</remarks>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' No other setter here changes the state, so the caller must update it after
                ' editing, as the remarks describe.
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' プライマリID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' PrimaryID and Memo_id read the same field, so they always agree; PrimaryID
                ' itself cannot be set.
                Return Me.m_Memo_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
