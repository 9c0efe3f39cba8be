Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

''' <summary>
''' Reservation record, one row per Reservation_id. It is Serializable, so every field type must
''' stay serializable.
''' </summary>
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Reservation
    Inherits Model

#Region " Class Member Declarations "
    ''' <summary>
    ''' Only the Reservation_id and PrimaryID getters read this field, and only the Reservation_id
    ''' setter writes it, including when the sixteen-argument constructor assigns through that
    ''' setter; the key of a Reservation changes nowhere else.
    ''' </summary>
    Private m_Reservation_id As Int32
    Private m_Patient_id As Int32
    ''' <summary>
    ''' Holds date and time together, and nothing here removes the time part, so two reservations on
    ''' the same day compare unequal unless their times also match.
    ''' </summary>
    Private m_Reservation_date As DateTime
    Private m_Advertise_id As Int32
    ''' <summary>
    ''' Reservation has no cancel flag or cancel date field; those appear only in
    ''' Reservation_calendar_view, so code holding a plain Reservation has this string and nothing
    ''' else about cancellation.
    ''' </summary>
    Private m_Cancel_reason As String
    Private m_Remarks As String
    Private m_Age As Int32
    ''' <summary>
    ''' No length or content check happens here, so any string, Nothing or empty, is kept exactly as
    ''' given.
    ''' </summary>
    Private m_Online_reservation_memo As String
    Private m_Send_mail_flag As Int32
    Private m_Next_reserve_force_treatment_flag As Int32
    ''' <summary>
    ''' Base_id, the create and update audit pairs and Data_state appear with these names and in
    ''' this order in all four models shown, so code copying audit values between models can match
    ''' them by name.
    ''' </summary>
    Private m_Base_id As Int32
    Private m_Create_date As DateTime
    Private m_Create_user_id As Int32
    Private m_Update_date As DateTime
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' The parameterless constructor leaves this at the DataState member whose value is 0, whatever
    ''' that member is called.
    ''' </summary>
    Private m_Data_state As DataState
#End Region


#Region " Constructors "
    ''' <summary>
    ''' Leaves Reservation_date and the audit dates at DateTime.MinValue and strings at Nothing;
    ''' nothing marks them as unset.
    ''' </summary>
    Public Sub New()
        ' Assigns no field of its own, so every Int32 id here, the key included, stays 0 until it
        ' is set.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Takes sixteen positional arguments. The adjacent Int32 values (patient, advertise, age, both
    ''' flags, base and user ids) can be swapped without a compile error. Setters are used, so
    ''' setter logic also runs here.
    ''' </summary>
    Public Sub New(ByVal reservation_id As Int32, ByVal patient_id As Int32, ByVal reservation_date As DateTime, ByVal advertise_id As Int32, ByVal cancel_reason As String, ByVal remarks As String, ByVal age As Int32, ByVal online_reservation_memo As String, ByVal send_mail_flag As Int32, ByVal next_reserve_force_treatment_flag As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As DataState)
        ' No explicit MyBase.New call appears, so Visual Basic calls the parameterless Model
        ' constructor before this line, just as the other constructor does explicitly.
        Me.Reservation_id = reservation_id
        Me.Patient_id = patient_id
        Me.Reservation_date = reservation_date
        Me.Advertise_id = advertise_id
        Me.Cancel_reason = cancel_reason
        Me.Remarks = remarks
        Me.Age = age
        Me.Online_reservation_memo = online_reservation_memo
        Me.Send_mail_flag = send_mail_flag
        Me.Next_reserve_force_treatment_flag = next_reserve_force_treatment_flag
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
    ''' DataObjectField(True, True, False) tells System.ComponentModel data tools that this is the
    ''' primary key, an identity and not nullable; it is metadata only and does not stop code from
    ''' assigning 0, a negative number or a duplicate.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Reservation_id() As Int32
        Get
            Return m_Reservation_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_id = Value
        End Set
    End Property
    Public Property Patient_id() As Int32
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Int32)
            m_Patient_id = Value
        End Set
    End Property
    Public Property Reservation_date() As DateTime
        Get
            Return m_Reservation_date
        End Get
        Set(ByVal Value As DateTime)
            m_Reservation_date = Value
        End Set
    End Property
    Public Property Advertise_id() As Int32
        Get
            Return m_Advertise_id
        End Get
        Set(ByVal Value As Int32)
            m_Advertise_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Nothing and an empty string are both kept as given; nothing here treats either one as
    ''' meaning the reservation is not cancelled.
    ''' </summary>
    Public Property Cancel_reason() As String
        Get
            Return m_Cancel_reason
        End Get
        Set(ByVal Value As String)
            m_Cancel_reason = Value
        End Set
    End Property
    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property
    ''' <summary>
    ''' Age is stored, not computed, so it stays whatever the caller passed.
    ''' </summary>
    Public Property Age() As Int32
        Get
            Return m_Age
        End Get
        Set(ByVal Value As Int32)
            m_Age = Value
        End Set
    End Property
    Public Property Online_reservation_memo() As String
        Get
            Return m_Online_reservation_memo
        End Get
        Set(ByVal Value As String)
            m_Online_reservation_memo = Value
        End Set
    End Property
    ''' <summary>
    ''' Send_mail_flag and Next_reserve_force_treatment_flag are Int32, not Boolean. Any integer is
    ''' accepted, and nothing here limits them to 0 and 1.
    ''' </summary>
    Public Property Send_mail_flag() As Int32
        Get
            Return m_Send_mail_flag
        End Get
        Set(ByVal Value As Int32)
            m_Send_mail_flag = Value
        End Set
    End Property
    Public Property Next_reserve_force_treatment_flag() As Int32
        Get
            Return m_Next_reserve_force_treatment_flag
        End Get
        Set(ByVal Value As Int32)
            m_Next_reserve_force_treatment_flag = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id has no key attribute and no check, so this setter alone can move a reservation to
    ''' another Base_id value.
    ''' </summary>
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
    ''' <summary>
    ''' The setter stores any DataState value and does not check that the change follows any
    ''' particular sequence of states.
    ''' </summary>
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
    ''' Reads the same backing field as Reservation_id, so the two always agree.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Reservation_id
        End Get
    End Property

#End Region

End Class

End Namespace
