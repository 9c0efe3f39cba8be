' Models one special-note row: id, name, a Symbol string, the Reservation_show_flag Boolean, a Seq
' value, an expiry date, a Back_color integer, and the Base_id, audit and Data_state columns. It
' is a Serializable FENDAZA.Common.Model with DataObject metadata; every property wraps one
' private field without checks, and PrimaryID returns Special_note_id. The empty constructor
' leaves each value-type field at its default, while the full constructor assigns all thirteen
' columns.
Namespace Models

''' <summary>
''' Special_noteクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Special_note
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Special_note_id
    ''' </summary>
    Private m_Special_note_id As Int32
    ''' <summary>
    ''' Special_note_name
    ''' </summary>
    Private m_Special_note_name As String
    ''' <summary>
    ''' Symbol
    ''' </summary>
    Private m_Symbol As String
    ''' <summary>
    ''' Reservation_show_flag
    ''' </summary>
    Private m_Reservation_show_flag As Boolean
    ''' <summary>
    ''' Seq
    ''' </summary>
    Private m_Seq As Int32
    ''' <summary>
    ''' Expire_date
    ''' </summary>
    Private m_Expire_date As DateTime
    ''' <summary>
    ''' Back_color
    ''' </summary>
    Private m_Back_color As Int32
    ''' <summary>
    ''' Base_id
    ''' </summary>
    Private m_Base_id As Int32
    ''' <summary>
    ''' Create_date
    ''' </summary>
    Private m_Create_date As DateTime
    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date
    ''' </summary>
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Special_note_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Special_note_id As Int32
        Get
            ' Marked by DataObjectField(True, True, False) as key, identity and non-nullable; it
            ' is also the value PrimaryID reports.
            Return m_Special_note_id
        End Get
        Set(ByVal Value As Int32)
            m_Special_note_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Special_note_name プロパティ
    ''' </summary>
    Public Property Special_note_name As String
        Get
            ' Returned as stored, with no trimming or length check.
            Return m_Special_note_name
        End Get
        Set(ByVal Value As String)
            m_Special_note_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Symbol プロパティ
    ''' </summary>
    Public Property Symbol As String
        Get
            ' No length limit or character check applies, so Symbol can hold any string, including
            ' Nothing.
            Return m_Symbol
        End Get
        Set(ByVal Value As String)
            m_Symbol = Value
        End Set
    End Property
    ''' <summary>
    ''' Reservation_show_flag プロパティ
    ''' </summary>
    Public Property Reservation_show_flag As Boolean
        Get
            ' A Boolean field defaults to False, so a note built with the empty constructor reads
            ' False here until the flag is set.
            Return m_Reservation_show_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Reservation_show_flag = Value
        End Set
    End Property
    ''' <summary>
    ''' Seq プロパティ
    ''' </summary>
    Public Property Seq As Int32
        Get
            ' Seq is stored only; ties and gaps are allowed because nothing here compares it with
            ' other notes.
            Return m_Seq
        End Get
        Set(ByVal Value As Int32)
            m_Seq = Value
        End Set
    End Property
    ''' <summary>
    ''' Expire_date プロパティ
    ''' </summary>
    Public Property Expire_date As DateTime
        Get
            ' Expire_date is a non-nullable DateTime, so unset means DateTime.MinValue. This class
            ' never compares it with the current time; whether a note has expired is decided
            ' wherever the value is read.
            Return m_Expire_date
        End Get
        Set(ByVal Value As DateTime)
            m_Expire_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Back_color プロパティ
    ''' </summary>
    Public Property Back_color As Int32
        Get
            ' The colour is kept as an Int32, default 0; no conversion to or from a colour
            ' structure is done here.
            Return m_Back_color
        End Get
        Set(ByVal Value As Int32)
            m_Back_color = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date プロパティ
    ''' </summary>
    Public Property Create_date As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            ' Create_date and Update_date hold only what is assigned; neither is stamped
            ' automatically by the setters.
            m_Create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_user_id プロパティ
    ''' </summary>
    Public Property Create_user_id As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_date プロパティ
    ''' </summary>
    Public Property Update_date As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id プロパティ
    ''' </summary>
    Public Property Update_user_id As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_state プロパティ
    ''' </summary>
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns Special_note_id unchanged; after the empty constructor that is 0.
            Return m_Special_note_id
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Values arrive in declaration order and pass through the setters. For example, New(5, name,
    ''' symbol, True, 2, ...) yields Special_note_id 5, Seq 2 and Reservation_show_flag True, and
    ''' PrimaryID then returns 5.
    ''' </summary>
    Public Sub New(ByVal special_note_id As Int32, ByVal special_note_name As String, ByVal symbol As String, ByVal reservation_show_flag As Boolean, ByVal seq As Int32, ByVal expire_date As DateTime, ByVal back_color As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Special_note_id = special_note_id
        Me.Special_note_name = special_note_name
        Me.Symbol = symbol
        Me.Reservation_show_flag = reservation_show_flag
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Back_color = back_color
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
