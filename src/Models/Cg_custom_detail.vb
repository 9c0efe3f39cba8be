' Holds one Cg_custom_detail record, which links a Custom_layout_id to a Detail_sheet_id with a
' display order in Seq and a Base_id. Both Custom_detail_id and Custom_layout_id are marked as key
' fields, but PrimaryID returns only Custom_detail_id. Each property stores its value directly,
' with no validation. Data_state is managed by the caller.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field below, and DataObject marks the class for design-time data
    ''' binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Cg_custom_detail
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Custom_detail_id starts at 0 and is the value PrimaryID returns.
        ''' </summary>
        Private m_Custom_detail_id As Integer
        ''' <summary>
        ''' Custom_layout_id starts at 0. It is also marked as a key field, though PrimaryID does
        ''' not include it.
        ''' </summary>
        Private m_Custom_layout_id As Integer
        ''' <summary>
        ''' Detail_sheet_id is stored independently. Nothing stops two details from pointing at the
        ''' same sheet.
        ''' </summary>
        Private m_Detail_sheet_id As Integer
        ''' <summary>
        ''' Seq is a plain number, and duplicates are allowed.
        ''' </summary>
        Private m_Seq As Integer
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
        ''' Leaves every id and Seq at 0, so the object links nothing until its properties are set.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal custom_detail_id As Integer, ByVal custom_layout_id As Integer, _
                       ByVal detail_sheet_id As Integer, ByVal seq As Integer, ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' カスタム明細ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Custom_detail_id() As Integer
            Get
                Return Me.m_Custom_detail_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The key attribute above only describes the property to
                ' binding tools.
                Me.m_Custom_detail_id = Value
            End Set
        End Property

        ''' <summary>
        ''' カスタムレイアウトID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Custom_layout_id() As Integer
            Get
                Return Me.m_Custom_layout_id
            End Get
            Set(ByVal Value As Integer)
                ' Changing Custom_layout_id leaves PrimaryID unchanged, because PrimaryID reads
                ' only Custom_detail_id.
                Me.m_Custom_layout_id = Value
            End Set
        End Property

        ''' <summary>
        ''' 明細票ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Detail_sheet_id() As Integer
            Get
                Return Me.m_Detail_sheet_id
            End Get
            Set(ByVal Value As Integer)
                ' A sheet id of 0 or a negative number is stored as given.
                Me.m_Detail_sheet_id = Value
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
                ' No uniqueness check is applied within a layout.
                Me.m_Seq = Value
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
                ' Base_id is stored as given.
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
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' The state is only what the caller last stored. Editing the link properties does
                ' not change it.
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
                ' Returns only Custom_detail_id even though Custom_layout_id is also marked as a
                ' key. Two objects with the same detail id and different layout ids therefore
                ' report the same PrimaryID.
                Return Me.m_Custom_detail_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
