' Holds one Cg_option record: a named option with a display order in Seq, tied to a Column_id and
' a Layout_id under a Base_id. Each property passes its value straight to a private field. Nothing
' here checks that the column and layout ids match each other or exist. PrimaryID returns
' Option_id, and Data_state is left for the caller to set.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field below, and DataObject marks the class for design-time data
    ''' binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Cg_option
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Option_id starts at 0, which is also what PrimaryID reports until it is set.
        ''' </summary>
        Private m_Option_id As Integer
        ''' <summary>
        ''' Option_name starts as Nothing until assigned.
        ''' </summary>
        Private m_Option_name As String
        ''' <summary>
        ''' Seq is a plain number. Two options may share one, and any code ordering them must settle
        ''' ties itself.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Column_id and Layout_id are stored separately, so an option can hold a column id from a
        ''' different layout without any error here.
        ''' </summary>
        Private m_Column_id As Integer
        Private m_Layout_id As Integer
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
        ''' Leaves the name as Nothing and every id and Seq at 0 until the caller sets them.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal option_id As Integer, ByVal option_name As String, ByVal seq As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, _
                    ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' オプションID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Option_id() As Integer
            Get
                Return Me.m_Option_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The DataObjectField attribute describes this property
                ' as the primary-key identity column but enforces nothing.
                Me.m_Option_id = Value
            End Set
        End Property

        ''' <summary>
        ''' オプション名称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Option_name() As String
            Get
                Return Me.m_Option_name
            End Get
            Set(ByVal Value As String)
                ' The name is stored unchanged, and Nothing is allowed.
                Me.m_Option_name = Value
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
                ' Duplicate or negative Seq values are accepted.
                Me.m_Seq = Value
            End Set
        End Property

        ''' <summary>
        ''' カラムID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_id() As Integer
            Get
                Return Me.m_Column_id
            End Get
            Set(ByVal Value As Integer)
                ' Changing Column_id does not change Layout_id; the two must be kept consistent by
                ' the caller.
                Me.m_Column_id = Value
            End Set
        End Property

        ''' <summary>
        ''' レイアウトID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Layout_id() As Integer
            Get
                Return Me.m_Layout_id
            End Get
            Set(ByVal Value As Integer)
                ' Any layout id is accepted without a check.
                Me.m_Layout_id = Value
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
                ' Editing the option's name or order does not change this state; only this setter
                ' does.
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
                ' Reads the same field as Option_id, so the two always agree.
                Return Me.m_Option_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
