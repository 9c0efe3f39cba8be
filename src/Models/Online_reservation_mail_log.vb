Imports System.ComponentModel

Namespace Models
  ''' <summary>ネット予約メール送信機能で実際に送信されたメールの内容を表現するEntityクラス</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Online_reservation_mail_log
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal online_reservation_mail_log_id As Integer, _
            ByVal online_reservation_kbn As Common.Enums.OnlineReservationKbn, _
            ByVal send_date As Date, _
            ByVal reservation_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal reservation_date As Date, _
            ByVal reservation_start_date As Date, _
            ByVal announce_mail_log_id As Integer, _
            ByVal announce_time As Integer, _
            ByVal send_body As String, _
            ByVal send_state As Common.Enums.SendState, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Common.Enums.DataState)

    End Sub
#End Region

#Region "Property"
    ''' <summary>ID</summary>
    <DataObjectField(True, True, False)> _
    Public Property Online_reservation_mail_log_id() As Integer
      Get
        ' DataObjectField(True, True, False) tells data-binding tools that this property is the
        ' primary key, an identity column and not nullable; the getter just returns the backing
        ' field that PrimaryID also reads.
        Return Me.m_Online_reservation_mail_log_id
      End Get
      Set(ByVal Val As Integer)
        ' No check is made here, so 0 or a negative id is stored as given, and PrimaryID returns
        ' that same value at once.
        Me.m_Online_reservation_mail_log_id = Val
      End Set
    End Property
    ''' <summary>メール区分</summary>
    Public Property Online_reservation_kbn() As Common.Enums.OnlineReservationKbn
      Get
        ' Enum-typed, unlike Mail_kbn in the template class. VB still lets an enum variable hold
        ' any underlying Integer, so an undefined value can be stored here.
        Return Me.m_Online_reservation_kbn
      End Get
      Set(ByVal Val As Common.Enums.OnlineReservationKbn)
        ' The setter stores whatever enum value it receives, without calling Enum.IsDefined or any
        ' other check.
        Me.m_Online_reservation_kbn = Val
      End Set
    End Property
    ''' <summary>送信日時</summary>
    Public Property Send_date() As Date
      Get
        ' A Date field that was never set holds Date.MinValue, midnight on 1/1/0001, so a log with
        ' no send time reads that value instead of Nothing.
        Return Me.m_Send_date
      End Get
      Set(ByVal Val As Date)
        ' The incoming Date is stored as passed; its Kind and time of day are kept and nothing
        ' converts it to another time zone.
        Me.m_Send_date = Val
      End Set
    End Property
    ''' <summary>予約ID</summary>
    Public Property Reservation_id() As Integer
      Get
        Return Me.m_Reservation_id
      End Get
      Set(ByVal Val As Integer)
        ' The number is stored without checking that a matching reservation exists; the class
        ' holds no reference to other entities, only the id.
        Me.m_Reservation_id = Val
      End Set
    End Property
    ''' <summary>患者ID</summary>
    Public Property Patient_id() As Integer
      Get
        Return Me.m_Patient_id
      End Get
      Set(ByVal Val As Integer)
        ' Like Reservation_id, this is a plain number that reads 0 until a caller sets it.
        Me.m_Patient_id = Val
      End Set
    End Property
    ''' <summary>予約日</summary>
    Public Property Reservation_date() As Date
      Get
        ' Reservation_date and Reservation_start_date are set separately. Nothing here derives one
        ' from the other.
        Return Me.m_Reservation_date
      End Get
      Set(ByVal Val As Date)
        ' A Date can carry a time part, and this setter keeps it, so a Reservation_date passed
        ' with a time of day still has that time when read back.
        Me.m_Reservation_date = Val
      End Set
    End Property
    ''' <summary>予約開始日時</summary>
    Public Property Reservation_start_date() As Date
      Get
        Return Me.m_Reservation_start_date
      End Get
      Set(ByVal Val As Date)
        ' The value is stored as given, with no check that it falls on the same day as
        ' Reservation_date.
        Me.m_Reservation_start_date = Val
      End Set
    End Property
    ''' <summary>来院お知らせメール送信ログID</summary>
    Public Property Announce_mail_log_id() As Integer
      Get
        ' Reads 0 when unset, because Integer has no Nothing.
        Return Me.m_Announce_mail_log_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Announce_mail_log_id = Val
      End Set
    End Property
    ''' <summary>送信時間</summary>
    Public Property Announce_time() As Integer
      Get
        ' A plain Integer with no unit conversion or range limit in this class; negative or zero
        ' values are kept as they are.
        Return Me.m_Announce_time
      End Get
      Set(ByVal Val As Integer)
        Me.m_Announce_time = Val
      End Set
    End Property
    ''' <summary>送信内容</summary>
    Public Property Send_body() As String
      Get
        ' String fields start as Nothing, so reading Send_body from an object whose body was never
        ' set gives Nothing, not an empty string.
        Return Me.m_Send_body
      End Get
      Set(ByVal Val As String)
        ' Nothing, empty text and very long text are all stored unchanged; the setter neither
        ' trims nor limits length.
        Me.m_Send_body = Val
      End Set
    End Property
    ''' <summary>送信状態</summary>
    Public Property Send_state() As Common.Enums.SendState
      Get
        ' An unset Send_state is the enum value 0, whichever member that is.
        Return Me.m_Send_state
      End Get
      Set(ByVal Val As Common.Enums.SendState)
        Me.m_Send_state = Val
      End Set
    End Property
    ''' <summary>拠点</summary>
    Public Property Base_id() As Integer
      Get
        ' Base_id reads 0 until it is set, like the other Integer ids in this class.
        Return Me.m_Base_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Base_id = Val
      End Set
    End Property
    ''' <summary>レコード作成日時</summary>
    Public Property Create_date() As Date
      Get
        ' Create_date and Update_date are not stamped by this class; a caller must assign them, or
        ' they read Date.MinValue.
        Return Me.m_Create_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Create_date = Val
      End Set
    End Property
    ''' <summary>レコード作成ユーザーID</summary>
    Public Property Create_user_id() As Integer
      Get
        Return Me.m_Create_user_id
      End Get
      Set(ByVal Val As Integer)
        ' Create_user_id and Update_user_id are plain setters with no link to any signed-in user,
        ' so they hold only what a caller assigns.
        Me.m_Create_user_id = Val
      End Set
    End Property
    ''' <summary>レコード更新日時</summary>
    Public Property Update_date() As Date
      Get
        Return Me.m_Update_date
      End Get
      Set(ByVal Val As Date)
        Me.m_Update_date = Val
      End Set
    End Property
    ''' <summary>レコード更新ユーザーID</summary>
    Public Property Update_user_id() As Integer
      Get
        Return Me.m_Update_user_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Update_user_id = Val
      End Set
    End Property
    ''' <summary>データ状態</summary>
    Public Property Data_state() As Common.Enums.DataState
      Get
        ' Like the other enum properties, Data_state returns whatever its field holds, with no
        ' check that the value is defined.
        Return Me.m_Data_state
      End Get
      Set(ByVal Val As Common.Enums.DataState)
        Me.m_Data_state = Val
      End Set
    End Property

#End Region

#Region "Protected Members"
    ''' <summary>主キー</summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Reads the same field as Online_reservation_mail_log_id, so setting that id also changes
        ' this key.
        Return Me.m_Online_reservation_mail_log_id
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Serializable stores these fields by name. Renaming or retyping one breaks data serialized
    ''' before the change.
    ''' </summary>
    Private m_Online_reservation_mail_log_id As Integer
    ''' <summary>
    ''' Each property reads and writes only its own field here, so setting one property never
    ''' changes another; only PrimaryID shares a field with a property.
    ''' </summary>
    Private m_Online_reservation_kbn As Common.Enums.OnlineReservationKbn
    Private m_Send_date As Date
    Private m_Reservation_id As Integer
    Private m_Patient_id As Integer
    Private m_Reservation_date As Date
    Private m_Reservation_start_date As Date
    Private m_Announce_mail_log_id As Integer
    Private m_Announce_time As Integer
    Private m_Send_body As String
    Private m_Send_state As Common.Enums.SendState
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState

#End Region

  End Class
End Namespace
