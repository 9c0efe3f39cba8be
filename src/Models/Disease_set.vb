' Represents one disease set record as a binary-serializable data object. Its fifteen private
' fields are each reached through a read/write property that passes the value through unchanged.
' Disease_set_id carries the primary key and identity markers used by data-binding designers, and
' it is also the value PrimaryID returns to the base model. Two date bounds, a code, a short name,
' a string category, two boolean flags and an ordering number sit beside the audit fields. None of
' them is validated or related to another here.
Namespace Models
''' <summary>
''' 病名
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Disease_set
    Inherits FENDAZA.Common.Model

#Region "定数"
#End Region

#Region "メンバ変数"
    ''' <summary>病名ID</summary>
    Private m_Disease_set_id As Integer
    ''' <summary>開始日付</summary>
    Private m_Start_date As DateTime
    ''' <summary>終了日付</summary>
    Private m_End_date As DateTime
    ''' <summary>病名コード</summary>
    Private m_Disease_code As String
    ''' <summary>病名略</summary>
    Private m_Disease_set_name As String
    ''' <summary>特定対象区分</summary>
    Private m_Tokuteitaisyo_kbn As String
    ''' <summary>疑い</summary>
    Private m_Utagai_flag As Boolean
    ''' <summary>急性表示</summary>
    Private m_Kyuusei_flag As Boolean
    ''' <summary>医療機関ID</summary>
    Private m_Base_id As Integer
    ''' <summary>使用頻度集計順</summary>
    Private m_Seq As Integer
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
    ''' With no arguments the dates start at DateTime.MinValue, both flags at False, the strings at
    ''' Nothing and Seq at 0. A caller building a record field by field must set each value it
    ''' relies on.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal disease_set_id As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal disease_code As String, ByVal disease_set_name As String, ByVal tokuteitaisyo_kbn As String, ByVal utagai_flag As Boolean, ByVal kyuusei_flag As Boolean, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub
#End Region

#Region "公開プロパティー"
    ''' <summary>病名ID</summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
     Public Property Disease_set_id() As Integer
        Get
            ' The DataObjectField attribute only informs designers; the getter returns the value
            ' as last set, which is 0 until then.
            Return m_Disease_set_id
        End Get
        Set(ByVal value As Integer)
            m_Disease_set_id = value
        End Set
    End Property
    ''' <summary>開始日付</summary>
    Public Property Start_date() As Date
        Get
            ' The property is typed Date while the field is DateTime. In Visual Basic these are
            ' the same type, so the time part is neither converted nor truncated on get or set.
            Return m_Start_date
        End Get
        Set(ByVal value As Date)
            m_Start_date = value
        End Set
    End Property
    ''' <summary>終了日付</summary>
    Public Property End_date() As Date
        Get
            Return m_End_date
        End Get
        Set(ByVal value As Date)
            ' End_date is not compared with Start_date, so an end earlier than the start is stored
            ' as is. Any range test belongs to the caller.
            m_End_date = value
        End Set
    End Property
    ''' <summary>病名コード</summary>
    Public Property Disease_code() As String
        Get
            Return m_Disease_code
        End Get
        Set(ByVal value As String)
            ' Changing the code leaves Disease_set_name as it was; the two strings are kept
            ' independently.
            m_Disease_code = value
        End Set
    End Property
    ''' <summary>病名略</summary>
    Public Property Disease_set_name() As String
        Get
            Return m_Disease_set_name
        End Get
        Set(ByVal value As String)
            ' Accepts Nothing or an empty string without complaint.
            m_Disease_set_name = value
        End Set
    End Property
    ''' <summary>特定対象区分</summary>
    Public Property Tokuteitaisyo_kbn() As String
        Get
            Return m_Tokuteitaisyo_kbn
        End Get
        Set(ByVal value As String)
            ' Tokuteitaisyo_kbn is a free string rather than an enum, so any text, including
            ' Nothing, is accepted.
            m_Tokuteitaisyo_kbn = value
        End Set
    End Property
    ''' <summary>疑い</summary>
    Public Property Utagai_flag() As Boolean
        Get
            Return m_Utagai_flag
        End Get
        Set(ByVal value As Boolean)
            ' Utagai_flag and Kyuusei_flag are independent booleans, and both may be True at once.
            m_Utagai_flag = value
        End Set
    End Property
    ''' <summary>急性表示</summary>
    Public Property Kyuusei_flag() As Boolean
        Get
            Return m_Kyuusei_flag
        End Get
        Set(ByVal value As Boolean)
            m_Kyuusei_flag = value
        End Set
    End Property
    ''' <summary>医療機関ID</summary>
    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property
    ''' <summary>使用頻度集計順</summary>
    Public Property Seq() As Integer
        Get
            Return m_Seq
        End Get
        Set(ByVal value As Integer)
            ' Any integer is accepted, repeated or negative; ordering by Seq is left to whoever
            ' reads these records.
            m_Seq = value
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
            ' Storing a new state does not update the audit fields alongside it.
            m_Data_state = value
        End Set
    End Property

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Reads the same field as Disease_set_id, so setting that property is the only way to
            ' change the key the base model sees.
            Return m_Disease_set_id
        End Get
    End Property
#End Region
End Class

End Namespace
