Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Calendar layout header. Reservation_layout_item rows carry its id in their
''' Reservation_layout_id. It is Serializable, so every field type must stay serializable.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Reservation_layout
    Inherits Model

#Region " Class Member Declarations "
    ''' <summary>
    ''' Reservation_layout_item rows hold copies of this value; nothing here updates them if a
    ''' layout's id changes.
    ''' </summary>
    Private m_Reservation_layout_id As Int32
    ''' <summary>
    ''' The name is not checked for uniqueness or emptiness; two layouts may share a name and be
    ''' told apart only by id.
    ''' </summary>
    Private m_Reservation_layout_name As String
    ''' <summary>
    ''' Seq is a plain Int32 with no uniqueness check; if two layouts share Seq 1, ordering by Seq
    ''' alone leaves their relative order unfixed by this class, so a tiebreak such as the id is
    ''' needed for a stable order.
    ''' </summary>
    Private m_Seq As Int32
    ''' <summary>
    ''' Expire_date is a non-nullable DateTime. The parameterless constructor leaves it at
    ''' DateTime.MinValue, which is earlier than any real date. Nothing here decides what an expired
    ''' layout means.
    ''' </summary>
    Private m_Expire_date As DateTime
    ''' <summary>
    ''' Fixed_layout is only stored; no setter in this class reads it, so a layout marked fixed can
    ''' still have every property changed through its setters.
    ''' </summary>
    Private m_Fixed_layout As Boolean
    ''' <summary>
    ''' Base_id carries no key attribute and no check; layouts with the same name may sit under
    ''' several Base_id values.
    ''' </summary>
    Private m_Base_id As Int32
    Private m_Create_date As DateTime
    Private m_Create_user_id As Int32
    Private m_Update_date As DateTime
    Private m_Update_user_id As Int32
    Private m_Data_state As DataState
#End Region


#Region " Constructors "
    Public Sub New()
        ' Leaves Seq at 0 for every layout made this way, so such layouts all share one Seq until
        ' it is set.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Arguments are positional in field order. Seq, Base_id and the user ids are all Int32 and
    ''' swap silently.
    ''' </summary>
    Public Sub New(ByVal reservation_layout_id As Int32, ByVal reservation_layout_name As String, ByVal seq As Int32, ByVal expire_date As DateTime, ByVal fixed_layout As Boolean, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As DataState)
        Me.Reservation_layout_id = reservation_layout_id
        Me.Reservation_layout_name = reservation_layout_name
        Me.Seq = seq
        ' expire_date has no optional form; a caller with no expiry in mind must still pass some
        ' DateTime, and the stored value is exactly what was passed.
        Me.Expire_date = expire_date
        Me.Fixed_layout = fixed_layout
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region


#Region " Class Property Declarations "
    ''' <summary>
    ''' The same DataObjectField(True, True, False) key marking as Reservation.Reservation_id:
    ''' primary key, identity, not nullable; metadata only.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Reservation_layout_id() As Int32
        Get
            Return m_Reservation_layout_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_layout_id = Value
        End Set
    End Property
    Public Property Reservation_layout_name() As String
        Get
            Return m_Reservation_layout_name
        End Get
        Set(ByVal Value As String)
            m_Reservation_layout_name = Value
        End Set
    End Property
    Public Property Seq() As Int32
        Get
            Return m_Seq
        End Get
        Set(ByVal Value As Int32)
            m_Seq = Value
        End Set
    End Property
    ''' <summary>
    ''' Expire_date includes a time of day; on the expiry day, comparing it with Date.Today and with
    ''' Now can give different answers, so callers must pick one consistently.
    ''' </summary>
    Public Property Expire_date() As DateTime
        Get
            Return m_Expire_date
        End Get
        Set(ByVal Value As DateTime)
            m_Expire_date = Value
        End Set
    End Property
    Public Property Fixed_layout() As Boolean
        Get
            Return m_Fixed_layout
        End Get
        Set(ByVal Value As Boolean)
            m_Fixed_layout = Value
        End Set
    End Property
    Public Property Base_id() As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    Public Property Create_user_id() As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    Public Property Update_user_id() As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    Public Property Data_state() As DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " Class Method Declarations "
    ''' <summary>
    ''' Reads the same backing field as Reservation_layout_id, so the two always agree.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Reservation_layout_id
        End Get
    End Property

#End Region

End Class

End Namespace
