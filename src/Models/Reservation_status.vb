' Holds one reservation processing status row: its id, display name, background color as an
' integer, delete and status-change flags, ordering number, expiry date, base id, and
' create/update audit fields with a DataState marker. The type is a passive serializable container
' derived from Common.Model. The full constructor copies its thirteen arguments through the
' property setters, and PrimaryID exposes Reservation_status_id. Nothing here checks ranges or the
' relations between fields, such as expiry against creation date, so that is left to callers.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>予約処理状態小分類Modelクラス</summary>
    <Serializable> <DataObject()> Public Class Reservation_status
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>予約処理状態id</summary>
        Private m_Reservation_status_id As Integer

        ''' <summary>予約処理状態名</summary>
        Private m_Reservation_status_name As String

        ''' <summary>背景色</summary>
        Private m_Back_color As Integer

        ''' <summary>削除フラグ</summary>
        Private m_Delete_flag As Boolean

        ''' <summary>処理順序</summary>
        Private m_Seq As Integer

        ''' <summary>有効期限日</summary>
        Private m_Expire_date As Date

        ''' <summary>状態変更フラグ</summary>
        Private m_Status_change As Boolean

        ''' <summary>展開ベースid</summary>
        Private m_Base_id As Integer

        ''' <summary>作成日時</summary>
        Private m_Create_date As Date

        ''' <summary>作成者id</summary>
        Private m_Create_user_id As Integer

        ''' <summary>更新日時</summary>
        Private m_Update_date As Date

        ''' <summary>更新者id</summary>
        Private m_Update_user_id As Integer

        ''' <summary>データの状態</summary>
        Private m_Data_state As Common.Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>予約処理状態Modelクラス定義</summary>
        ''' <param name="reservation_status_id">予約処理状態id</param>
        ''' <param name="reservation_status_name">予約処理状態名</param>
        ''' <param name="back_color">背景色</param>
        ''' <param name="delete_flag">削除フラグ</param>
        ''' <param name="seq">処理順序</param>
        ''' <param name="expire_date">有効期限日</param>
        ''' <param name="status_change">状態変更フラグ</param>
        ''' <param name="base_id">展開ベースid</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal reservation_status_id As Integer, _
                       ByVal reservation_status_name As String, _
                       ByVal back_color As Integer, _
                       ByVal delete_flag As Boolean, _
                       ByVal seq As Integer, _
                       ByVal expire_date As Date, _
                       ByVal status_change As Boolean, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' VB ignores case, so each parameter here shadows the property of the same name; Me is
            ' what sends the value to the property. Because the values go through the properties
            ' rather than the fields, any logic later added to a setter also runs on construction.
            Me.Reservation_status_id = reservation_status_id
            Me.Reservation_status_name = reservation_status_name
            ' Back_color is kept as a plain Integer with no conversion to a color type, so the
            ' integer the caller passes is stored unchanged.
            Me.Back_color = back_color
            Me.Delete_flag = delete_flag
            Me.Seq = seq
            ' With the empty constructor, Expire_date, Create_date and Update_date stay at
            ' Date.MinValue, and Delete_flag and Status_change stay False until they are set.
            Me.Expire_date = expire_date
            Me.Status_change = status_change
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is stored as given; the class never updates it when other properties
            ' change, so callers tracking edits must set it themselves.
            Me.Data_state = data_state
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>予約処理状態id</summary>
        <DataObjectField(True, True, False)>
        Public Property Reservation_status_id As Integer
            Get
                ' The DataObjectField(True, True, False) attribute on this property marks it for
                ' System.ComponentModel consumers as the primary key, an identity column and not
                ' nullable; PrimaryID returns this same value.
                Return m_Reservation_status_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_status_id = value
            End Set
        End Property

        ''' <summary>予約処理状態名</summary>
        Public Property Reservation_status_name As String
            Get
                Return m_Reservation_status_name
            End Get
            Set(ByVal value As String)
                ' The name can be Nothing: the empty constructor leaves it unset, and the setter
                ' accepts any string, including Nothing or an empty one.
                m_Reservation_status_name = value
            End Set
        End Property

        ''' <summary>背景色</summary>
        Public Property Back_color As Integer
            Get
                Return m_Back_color
            End Get
            Set(ByVal value As Integer)
                m_Back_color = value
            End Set
        End Property

        ''' <summary>削除フラグ</summary>
        Public Property Delete_flag As Boolean
            Get
                Return m_Delete_flag
            End Get
            Set(ByVal value As Boolean)
                m_Delete_flag = value
            End Set
        End Property

        ''' <summary>処理順序</summary>
        Public Property Seq As Integer
            Get
                ' Seq is only stored here; no sorting happens in this class, and duplicate or
                ' negative values are accepted.
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        ''' <summary>有効期限日</summary>
        Public Property Expire_date As Date
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As Date)
                m_Expire_date = value
            End Set
        End Property

        ''' <summary>状態変更フラグ</summary>
        Public Property Status_change As Boolean
            Get
                Return m_Status_change
            End Get
            Set(ByVal value As Boolean)
                ' Status_change is a plain flag; setting it does not alter Data_state or any other
                ' field.
                m_Status_change = value
            End Set
        End Property

        ''' <summary>展開ベースid</summary>
        Public Property Base_id As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>データ登録日時</summary>
        Public Property Create_date As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        ''' <summary>データ登録者id</summary>
        Public Property Create_user_id As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>データ更新日時</summary>
        Public Property Update_date As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>データ更新者id</summary>
        Public Property Update_user_id As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>データの状態</summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' PrimaryID reads through the property rather than the field, so it always matches
                ' Reservation_status_id, including 0 on a freshly built empty instance.
                Return Me.Reservation_status_id
            End Get
        End Property

#End Region

    End Class

End Namespace
