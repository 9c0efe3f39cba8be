' Holds one Cg_custom_layout record: a named layout with a Basis_sheet_id, a display order in Seq
' and a Base_id. Each property passes its value straight through to a private field. PrimaryID
' returns Custom_layout_id. ToString returns the layout name, so anything that shows the object as
' text shows that name. Data_state is left for the caller to set.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field, and DataObject marks the class for design-time data
    ''' binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Cg_custom_layout
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Custom_layout_id starts at 0, which is also what PrimaryID reports until it is set.
        ''' </summary>
        Private m_Custom_layout_id As Integer
        ''' <summary>
        ''' Custom_layout_name starts as Nothing. Because ToString returns it, a layout whose name
        ''' is unset has Nothing as its text.
        ''' </summary>
        Private m_Custom_layout_name As String
        ''' <summary>
        ''' Basis_sheet_id is stored independently, with no check that the sheet exists.
        ''' </summary>
        Private m_Basis_sheet_id As Integer
        ''' <summary>
        ''' Seq is a plain number, and several layouts may share one.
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
        ''' Leaves the name as Nothing and every number at 0 until the caller sets them.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal custom_layout_id As Integer, ByVal custom_layout_name As String, _
                       ByVal basis_sheet_id As Integer, ByVal seq As Integer, ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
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
                ' Any Integer is accepted. The DataObjectField attribute describes this property
                ' as the primary-key identity column without enforcing it.
                Me.m_Custom_layout_id = Value
            End Set
        End Property

        ''' <summary>
        ''' レイアウト名称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Custom_layout_name() As String
            Get
                Return Me.m_Custom_layout_name
            End Get
            Set(ByVal Value As String)
                ' Setting the name also changes what ToString returns, because ToString reads this
                ' property.
                Me.m_Custom_layout_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 基本票ID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Basis_sheet_id() As Integer
            Get
                Return Me.m_Basis_sheet_id
            End Get
            Set(ByVal Value As Integer)
                ' A sheet id of 0 or a negative number is stored as given.
                Me.m_Basis_sheet_id = Value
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
                ' Duplicate Seq values are accepted.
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
                ' Base_id is stored without a check.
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
                ' No other setter changes the state, so renaming a layout leaves it untouched
                ' until the caller updates it.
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
                ' Reads the same field as Custom_layout_id, so the two always match.
                Return Me.m_Custom_layout_id
            End Get
        End Property

        ''' <summary>
        ''' Overrides Object.ToString so the object's text form is its layout name rather than the
        ''' type name. A list or combo box given these objects without a display member therefore
        ''' shows the names.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Goes through the property rather than the field, so it returns Nothing when no name
            ' was set; callers that need text must handle Nothing.
            Return Me.Custom_layout_name
        End Function

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
