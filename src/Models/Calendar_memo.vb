' Holds one Calendar_memo record: a memo for Memo_date with its text, a display order number in
' Seq, a background colour number and a Base_id. Every property is a direct pass-through to its
' private field with no validation. PrimaryID returns Memo_id. Callers set Data_state themselves
' to show how the record has changed.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers all fields below, and DataObject marks the class for design-time data
    ''' binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Calendar_memo
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Memo_id starts at 0, so PrimaryID reports 0 until an id is assigned.
        ''' </summary>
        Private m_Memo_id As Integer
        ''' <summary>
        ''' Memo_date defaults to the earliest Date value until set.
        ''' </summary>
        Private m_Memo_date As Date
        ''' <summary>
        ''' Memo_text starts as Nothing rather than holding any text.
        ''' </summary>
        Private m_Memo_text As String
        ''' <summary>
        ''' Seq is only a stored number. Duplicates and gaps are allowed, so any code that orders
        ''' memos by it has to settle ties itself.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Back_color is a plain Integer, interpreted only by whatever reads it.
        ''' </summary>
        Private m_Back_color As Integer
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
        ''' Leaves every field at its default, so a new memo has no date, no text and Seq 0 until
        ''' the caller fills them.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal memo_id As Integer, ByVal memo_date As Date, ByVal memo_text As String, _
                    ByVal seq As Integer, ByVal back_color As Integer, _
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
                ' Any Integer is accepted. The DataObjectField attribute only describes this
                ' property to binding tools as the primary-key identity column.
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
                ' The full Date is stored, including any time of day.
                Me.m_Memo_date = Value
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
                ' Text is stored unchanged, and Nothing is accepted.
                Me.m_Memo_text = Value
            End Set
        End Property

        ''' <summary>
        ''' 表示順
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Seq() As Integer
            Get
                Return Me.m_Seq
            End Get
            Set(ByVal Value As Integer)
                ' Two memos may be given the same Seq; nothing here makes it unique.
                Me.m_Seq = Value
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
                ' Base_id is stored as given, with no check.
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
                ' Reading leaves the state as it is. Editing Memo_text or Seq does not change it
                ' either.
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
                ' PrimaryID reads the same field as Memo_id, so the two always match.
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
