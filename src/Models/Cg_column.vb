' Holds one Cg_column record: a column's name, width, type, format string, required flag and
' display order, tied to a Layout_id and a Base_id. Every property passes its value straight
' through to a private field. Column_type is typed as the CgColumnTypeEnum enum, while
' Column_format is free text. PrimaryID returns Column_id. Data_state is left to the caller, since
' no setter changes it.
Option Strict On

Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' Serializable covers every field, the enum included, and DataObject marks the class for
    ''' design-time data binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Cg_column
        Inherits FENDAZA.Common.Model

#Region "メンバー定数"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Column_id starts at 0, which is also what PrimaryID reports until it is set.
        ''' </summary>
        Private m_Column_id As Integer
        Private m_Column_name As String
        ''' <summary>
        ''' Column_width is an unbounded Integer. Zero or negative widths are stored as given.
        ''' </summary>
        Private m_Column_width As Integer
        ''' <summary>
        ''' Because Column_type is an enum, Option Strict rejects an implicit Integer assignment; a
        ''' caller must pass a CgColumnTypeEnum member or convert explicitly. The field starts at
        ''' the enum's zero member.
        ''' </summary>
        Private m_Column_type As FENDAZA.Common.Enums.CgColumnTypeEnum
        ''' <summary>
        ''' Column_format is a plain string. It is not checked against Column_type or parsed here.
        ''' </summary>
        Private m_Column_format As String
        ''' <summary>
        ''' Must defaults to False, so a column counts as not required until it is set to True.
        ''' </summary>
        Private m_Must As Boolean
        ''' <summary>
        ''' Seq is a stored number only, and several columns may share one.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' Layout_id starts at 0. Nothing here checks that it names an existing layout.
        ''' </summary>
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
        ''' Leaves all fields at their defaults: ids and width at 0, Must at False, and text fields
        ''' at Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal column_id As Integer, ByVal column_name As String, ByVal column_width As Integer, _
                       ByVal column_type As FENDAZA.Common.Enums.CgColumnTypeEnum, ByVal column_format As String, ByVal must As Boolean, _
                       ByVal seq As Integer, ByVal layout_id As Integer, ByVal base_id As Integer, _
                    ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, _
                    ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

#Region "プロパティー"
        ''' <summary>
        ''' カラムID
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectField(True, True, False)>
        Public Property Column_id() As Integer
            Get
                Return Me.m_Column_id
            End Get
            Set(ByVal Value As Integer)
                ' Any Integer is accepted. The DataObjectField attribute only describes this
                ' property to binding tools as the primary-key identity column.
                Me.m_Column_id = Value
            End Set
        End Property

        ''' <summary>
        ''' カラム名称
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_name() As String
            Get
                Return Me.m_Column_name
            End Get
            Set(ByVal Value As String)
                ' The name is stored unchanged, and Nothing is allowed.
                Me.m_Column_name = Value
            End Set
        End Property

        ''' <summary>
        ''' 列幅
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_width() As Integer
            Get
                Return Me.m_Column_width
            End Get
            Set(ByVal Value As Integer)
                ' No minimum or maximum width is applied.
                Me.m_Column_width = Value
            End Set
        End Property


        ''' <summary>
        ''' カラム種類
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_type() As FENDAZA.Common.Enums.CgColumnTypeEnum
            Get
                Return Me.m_Column_type
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.CgColumnTypeEnum)
                ' The enum value is stored as given, with no check that it matches Column_format.
                Me.m_Column_type = Value
            End Set
        End Property

        ''' <summary>
        ''' フォーマット
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Column_format() As String
            Get
                Return Me.m_Column_format
            End Get
            Set(ByVal Value As String)
                ' The format text is kept as given; any meaning it has is left to the code that
                ' applies it.
                Me.m_Column_format = Value
            End Set
        End Property

        ''' <summary>
        ''' 必須
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Must() As Boolean
            Get
                Return Me.m_Must
            End Get
            Set(ByVal Value As Boolean)
                ' Setting Must changes only this flag; no stored value is checked against it here.
                Me.m_Must = Value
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
                ' Changing Layout_id moves the column to another layout id without any check.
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
                ' Changing a column's properties does not update this state; the caller must set
                ' it.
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
                ' Mirrors Column_id, so PrimaryID changes whenever that property is set.
                Return Me.m_Column_id
            End Get
        End Property

#End Region

#Region "メソッド"


#End Region

#Region "イベント"

#End Region

    End Class

End Namespace
