' Holds the mail settings and templates for online reservation mail. For each of three mail kinds
' (reservation, cancellation and visit reminder) it stores a subject, opening text and closing
' text. It also keeps two reminder times, the sender address, two integer class codes, a Base_id
' and audit fields. Each property is a plain getter and setter with no checks, so templates are
' stored exactly as assigned, and combining them into an actual mail happens outside this class.
' Online_reservation_mail_id is the DataObjectField key and PrimaryID returns the same field.
Imports System.ComponentModel

Namespace Models
  ''' <summary>ネット予約メール送信機能で利用するメールのひな型や設定を表現するEntityクラス</summary>
  <Serializable()> _
  <DataObject()> _
  Public Class Online_reservation_mail
    Inherits FENDAZA.Common.Model

#Region "Constructor"
    ''' <summary>Dictionaryオブジェクトから、プロパティにマッピングする場合に使用</summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal online_reservation_mail_id As Integer, _
            ByVal reservation_subject As String, _
            ByVal reservation_header As String, _
            ByVal reservation_footer As String, _
            ByVal cancel_subject As String, _
            ByVal cancel_header As String, _
            ByVal cancel_footer As String, _
            ByVal announce_time1 As Integer, _
            ByVal announce_time2 As Integer, _
            ByVal announce_subject As String, _
            ByVal announce_header As String, _
            ByVal announce_footer As String, _
            ByVal mail_address As String, _
            ByVal mail_kbn As Integer, _
            ByVal date_kbn As Integer, _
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
    Public Property Online_reservation_mail_id() As Integer
      Get
        ' The ID defaults to 0 until assigned. PrimaryID reads this same field, so the two never
        ' diverge.
        Return Me.m_Online_reservation_mail_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Online_reservation_mail_id = Val
      End Set
    End Property
    ''' <summary>件名（新規/変更）</summary>
    Public Property Reservation_subject() As String
      Get
        ' Template strings are returned as stored, including Nothing when never assigned. Any code
        ' building a mail from them must handle a missing subject, header or footer.
        Return Me.m_Reservation_subject
      End Get
      Set(ByVal Val As String)
        Me.m_Reservation_subject = Val
      End Set
    End Property
    ''' <summary>本文冒頭（新規/変更）</summary>
    Public Property Reservation_header() As String
      Get
        ' Only the opening and closing parts are held here. Whatever goes between them in the mail
        ' body is not stored in this class.
        Return Me.m_Reservation_header
      End Get
      Set(ByVal Val As String)
        Me.m_Reservation_header = Val
      End Set
    End Property
    ''' <summary>本文末尾（新規/変更）</summary>
    Public Property Reservation_footer() As String
      Get
        Return Me.m_Reservation_footer
      End Get
      Set(ByVal Val As String)
        Me.m_Reservation_footer = Val
      End Set
    End Property
    ''' <summary>件名（取消）</summary>
    Public Property Cancel_subject() As String
      Get
        ' The cancellation set is independent of the reservation set. Editing one never changes
        ' the other, and no fallback links them when a cancellation field is empty.
        Return Me.m_Cancel_subject
      End Get
      Set(ByVal Val As String)
        Me.m_Cancel_subject = Val
      End Set
    End Property
    ''' <summary>本文冒頭（取消）</summary>
    Public Property Cancel_header() As String
      Get
        Return Me.m_Cancel_header
      End Get
      Set(ByVal Val As String)
        Me.m_Cancel_header = Val
      End Set
    End Property
    ''' <summary>本文末尾（取消）</summary>
    Public Property Cancel_footer() As String
      Get
        Return Me.m_Cancel_footer
      End Get
      Set(ByVal Val As String)
        Me.m_Cancel_footer = Val
      End Set
    End Property
    ''' <summary>来院お知らせ用メール時間１</summary>
    Public Property Announce_time1() As Integer
      Get
        ' Announce_time1 and Announce_time2 are bare integers. No unit or range is enforced here,
        ' and 0 is also the value read when neither was assigned.
        Return Me.m_Announce_time1
      End Get
      Set(ByVal Val As Integer)
        Me.m_Announce_time1 = Val
      End Set
    End Property
    ''' <summary>来院お知らせ用メール時間２</summary>
    Public Property Announce_time2() As Integer
      Get
        Return Me.m_Announce_time2
      End Get
      Set(ByVal Val As Integer)
        Me.m_Announce_time2 = Val
      End Set
    End Property
    ''' <summary>件名（来院お知らせ用）</summary>
    Public Property Announce_subject() As String
      Get
        ' The reminder template set follows the same pattern as the other two: subject, header and
        ' footer are separate strings with no defaults.
        Return Me.m_Announce_subject
      End Get
      Set(ByVal Val As String)
        Me.m_Announce_subject = Val
      End Set
    End Property
    ''' <summary>本文冒頭（来院お知らせ用）</summary>
    Public Property Announce_header() As String
      Get
        Return Me.m_Announce_header
      End Get
      Set(ByVal Val As String)
        Me.m_Announce_header = Val
      End Set
    End Property
    ''' <summary>本文末尾（来院お知らせ用）</summary>
    Public Property Announce_footer() As String
      Get
        Return Me.m_Announce_footer
      End Get
      Set(ByVal Val As String)
        Me.m_Announce_footer = Val
      End Set
    End Property
    ''' <summary>送信元メールアドレス</summary>
    Public Property Mail_address() As String
      Get
        ' Stored as plain text with no format check, so an empty or malformed address is kept and
        ' returned as given.
        Return Me.m_Mail_address
      End Get
      Set(ByVal Val As String)
        Me.m_Mail_address = Val
      End Set
    End Property
    ''' <summary>メール送信区分</summary>
    Public Property Mail_kbn() As Integer
      Get
        ' Mail_kbn and Date_kbn are integer class codes whose meanings are not defined in this
        ' class. Any value is accepted, including 0 when unassigned.
        Return Me.m_Mail_kbn
      End Get
      Set(ByVal Val As Integer)
        Me.m_Mail_kbn = Val
      End Set
    End Property
    ''' <summary>表示日付区分</summary>
    Public Property Date_kbn() As Integer
      Get
        Return Me.m_Date_kbn
      End Get
      Set(ByVal Val As Integer)
        Me.m_Date_kbn = Val
      End Set
    End Property
    ''' <summary>拠点</summary>
    Public Property Base_id() As Integer
      Get
        ' Base_id is a plain Integer and reads 0 when never assigned. No check is made that the
        ' base exists.
        Return Me.m_Base_id
      End Get
      Set(ByVal Val As Integer)
        Me.m_Base_id = Val
      End Set
    End Property
    ''' <summary>レコード作成日時</summary>
    Public Property Create_date() As Date
      Get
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
        ' Returns the same field as Online_reservation_mail_id, so assigning that property
        ' immediately changes what PrimaryID reports.
        Return Me.m_Online_reservation_mail_id
      End Get
    End Property
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Serializable writes these private fields by name. Renaming or retyping any of them changes
    ''' the serialized form, including the template strings.
    ''' </summary>
    Private m_Online_reservation_mail_id As Integer
    Private m_Reservation_subject As String
    Private m_Reservation_header As String
    Private m_Reservation_footer As String
    Private m_Cancel_subject As String
    Private m_Cancel_header As String
    Private m_Cancel_footer As String
    Private m_Announce_time1 As Integer
    Private m_Announce_time2 As Integer
    Private m_Announce_subject As String
    Private m_Announce_header As String
    Private m_Announce_footer As String
    Private m_Mail_address As String
    Private m_Mail_kbn As Integer
    Private m_Date_kbn As Integer
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

  End Class
End Namespace
