' Holds one patient's mail-text settings as a serializable record: three pairs of a flag and a
' body text, for reservation confirmation, cancellation and in-clinic announcement mail. It also
' carries a base-info ID, creation and update stamps, and a data state. Each property reads and
' writes only its own private field, with no checks or side effects, so readers get back exactly
' what a caller last assigned. Until a property is set, its field keeps the language default: 0,
' False, Nothing, Date.MinValue or the enum's zero value. Patient_mail_text_id is tagged as the
' key, and PrimaryID passes that same field to the Model base.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Serializable lets the runtime serialize the private m_ fields as they are, and DataObject
    ''' marks the type for design-time data-source binding.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Patient_mail_text : Inherits Model
        '患者メール文ID
        Private m_Patient_mail_text_id As Integer
        ''' <summary>
        ''' DataObjectField(True, True, False) declares this property the primary key, an identity
        ''' value and not nullable, for tools that read the attribute. The setter itself still
        ''' accepts any Integer, including 0, which is also the value before assignment.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_mail_text_id() As Integer
            Get
                Return Me.m_Patient_mail_text_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_mail_text_id = value
            End Set
        End Property
        '患者ID
        Private m_Patient_id As Integer
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_id = value
            End Set
        End Property
        '予約確定
        Private m_Reservation_flag As Boolean
        ''' <summary>
        ''' A flag and its body text are stored apart. Clearing Reservation_flag leaves
        ''' Reservation_mail_text as it was, and the text may be Nothing while the flag is True.
        ''' </summary>
        Public Property Reservation_flag() As Boolean
            Get
                Return Me.m_Reservation_flag
            End Get
            Set(ByVal value As Boolean)
                Me.m_Reservation_flag = value
            End Set
        End Property
        '予約確定メール本文
        Private m_Reservation_mail_text As String
        Public Property Reservation_mail_text() As String
            Get
                Return Me.m_Reservation_mail_text
            End Get
            Set(ByVal value As String)
                Me.m_Reservation_mail_text = value
            End Set
        End Property
        'キャンセル
        Private m_Cancel_flag As Boolean
        ''' <summary>
        ''' Same independent pairing as the reservation fields: Cancel_flag and Cancel_mail_text
        ''' never change each other.
        ''' </summary>
        Public Property Cancel_flag() As Boolean
            Get
                Return Me.m_Cancel_flag
            End Get
            Set(ByVal value As Boolean)
                Me.m_Cancel_flag = value
            End Set
        End Property
        'キャンセルメール本文
        Private m_Cancel_mail_text As String
        Public Property Cancel_mail_text() As String
            Get
                Return Me.m_Cancel_mail_text
            End Get
            Set(ByVal value As String)
                Me.m_Cancel_mail_text = value
            End Set
        End Property
        '院内お知らせ
        Private m_Announce_flag As Boolean
        ''' <summary>
        ''' The announcement pair follows the same rule, so a caller must set both the flag and the
        ''' text to get a complete announcement entry.
        ''' </summary>
        Public Property Announce_flag() As Boolean
            Get
                Return Me.m_Announce_flag
            End Get
            Set(ByVal value As Boolean)
                Me.m_Announce_flag = value
            End Set
        End Property
        '院内お知らせメール本文
        Private m_Announce_mail_text As String
        Public Property Announce_mail_text() As String
            Get
                Return Me.m_Announce_mail_text
            End Get
            Set(ByVal value As String)
                Me.m_Announce_mail_text = value
            End Set
        End Property
        '基本情報ID
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Base_id = value
            End Set
        End Property
        '新規
        Private m_Create_date As Date
        ''' <summary>
        ''' Date is a value type, so an unset Create_date reads as Date.MinValue rather than
        ''' Nothing; the same holds for Update_date.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal value As Date)
                Me.m_Create_date = value
            End Set
        End Property
        '新規ユーザーID
        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Create_user_id = value
            End Set
        End Property
        '更新
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal value As Date)
                Me.m_Update_date = value
            End Set
        End Property
        '更新ユーザーID
        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Update_user_id = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' Data_state holds a member of the shared Enums.DataState type. Before assignment it is
        ''' the underlying value 0.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                Me.m_Data_state = value
            End Set
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_mail_text_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal reservation_flag As Boolean, _
        ByVal reservation_mail_text As String, _
        ByVal cancel_flag As Boolean, _
        ByVal cancel_mail_text As String, _
        ByVal announce_flag As Boolean, _
        ByVal announce_mail_text As String, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' Overrides the PrimaryID member of Model by returning the same field as
        ''' Patient_mail_text_id. Assigning that property therefore changes PrimaryID too, since
        ''' there is no separate key field.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_mail_text_id
            End Get
        End Property

    End Class
End Namespace
