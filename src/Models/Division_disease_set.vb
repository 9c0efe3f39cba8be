' Represents one record that pairs a master code and master kind with a division code. It is a
' binary-serializable data object with ten private fields, each behind a read/write property that
' returns exactly what was last set. Division_disease_set_id is flagged for data-binding designers
' as primary key and identity, and it is the value PrimaryID gives the base model. No property
' trims, validates or cross-checks its input.
Namespace Models
''' <summary>
''' 診療科別頻度
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Division_disease_set
    Inherits FENDAZA.Common.Model

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>ID</summary>
    Private m_Division_disease_set_id As Integer
    ''' <summary>名称コード</summary>
    Private m_Master_code As String
    ''' <summary>名称種別区分</summary>
    Private m_Master_kind As String
    ''' <summary>診療科コード</summary>
    Private m_Division_code As String
    ''' <summary>医療機関ID</summary>
    Private m_Base_id As Integer
    ''' <summary>作成日</summary>
    Private m_Create_date As DateTime
    ''' <summary>作成者ID</summary>
    Private m_Create_user_id As Integer
    ''' <summary>更新日</summary>
    Private m_Update_date As DateTime
    ''' <summary>更新者ID</summary>
    Private m_Update_user_id As Integer
    ''' <summary>データ状態</summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region "初期化処理"
    ''' <summary>
    ''' Every field starts at its default: the strings at Nothing, the integers at 0, the dates at
    ''' DateTime.MinValue and Data_state at enum value 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal division_disease_set_id As Integer, ByVal master_code As String, ByVal master_kind As String, ByVal division_code As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub
#End Region

#Region "公開プロパティー"
    ''' <summary>ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
     Public Property Division_disease_set_id() As Integer
        Get
            ' The DataObjectField attribute only describes this property to designers. The value
            ' is returned as last assigned.
            Return m_Division_disease_set_id
        End Get
        Set(ByVal value As Integer)
            m_Division_disease_set_id = value
        End Set
    End Property
    ''' <summary>名称コード</summary>
    Public Property Master_code() As String
        Get
            Return m_Master_code
        End Get
        Set(ByVal value As String)
            ' Master_code and Master_kind are separate strings that nothing keeps consistent, so a
            ' code paired with the wrong kind is stored without complaint.
            m_Master_code = value
        End Set
    End Property
    ''' <summary>名称種別区分</summary>
    Public Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
        Set(ByVal value As String)
            m_Master_kind = value
        End Set
    End Property
    ''' <summary>診療科コード</summary>
    Public Property Division_code() As String
        Get
            Return m_Division_code
        End Get
        Set(ByVal value As String)
            ' Because Division_code is text, leading zeros survive. An empty string or Nothing is
            ' stored as given.
            m_Division_code = value
        End Set
    End Property
    ''' <summary>医療機関ID</summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            ' A plain integer with no range check; 0 is also its default.
            m_Base_id = value
        End Set
    End Property
    ''' <summary>作成日</summary>
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
            m_Create_date = value
        End Set
    End Property
    ''' <summary>作成者ID</summary>
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property
    ''' <summary>更新日</summary>
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
            ' Setting Update_date does not touch Update_user_id or the create fields, so callers
            ' keep the audit pair consistent themselves.
            m_Update_date = value
        End Set
    End Property
    ''' <summary>更新者ID</summary>
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property
    ''' <summary>データ状態</summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            ' The setter stores any value of the enum type without checking it against the defined
            ' members.
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Shares its field with Division_disease_set_id, so the key seen by the base model
            ' changes exactly when that property is set.
            Return m_Division_disease_set_id
        End Get
    End Property
#End Region
End Class

End Namespace
