' Records one automatic mail send: the mail kind, send date, the patient, reservation and account
' ids it concerns, the body text and a SendState, plus a base id and audit fields. The fields are
' private and reached through properties that store values without checks, so any of the related
' ids may be 0 when unset. Auto_mail_log_id doubles as the data-binding key and the PrimaryID. Its
' Integer Mail_kbn has the same type as the field of that name in Auto_mail.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable covers the full send body as well as the ids, and DataObject exposes the type to
''' design-time data source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class Auto_mail_log
    Inherits Common.Model

#Region " Property Declarations "
    Private m_Auto_mail_log_id As Integer
    Private m_Mail_kbn As Integer
    ''' <summary>
    ''' Send_date is separate from Create_date, so a log row can carry a send time different from
    ''' when the row itself was created.
    ''' </summary>
    Private m_Send_date As DateTime
    ''' <summary>
    ''' The patient, reservation and account ids are independent integers; none is required, and an
    ''' unset one holds 0.
    ''' </summary>
    Private m_Patient_id As Integer
    Private m_Reservation_id As Integer
    Private m_Account_id As Integer
    ''' <summary>
    ''' Holds the whole body as one String, and no length limit is applied here.
    ''' </summary>
    Private m_Send_body As String
    ''' <summary>
    ''' Starts at the SendState enum's zero member until set.
    ''' </summary>
    Private m_Send_state As SendState
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As DataState
#End Region

#Region " Constructors & Destructors "
    Public Sub New()

    End Sub

    Public Sub New(ByVal auto_mail_log_id As Integer, ByVal mail_kbn As Integer, ByVal send_date As Date, ByVal patient_id As Integer, ByVal reservation_id As Integer, ByVal account_id As Integer, ByVal send_body As String, ByVal send_state As SendState, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub
#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Reported to data binding as primary key, identity and non-nullable.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Auto_mail_log_id() As Integer
        Get
            Return m_Auto_mail_log_id
        End Get
        Set(ByVal Value As Integer)
            m_Auto_mail_log_id = Value
        End Set
    End Property

    Public Property Mail_kbn() As Integer
        Get
            Return m_Mail_kbn
        End Get
        Set(ByVal Value As Integer)
            m_Mail_kbn = Value
        End Set
    End Property

    Public Property Send_date() As DateTime
        Get
            Return m_Send_date
        End Get
        Set(ByVal Value As DateTime)
            m_Send_date = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property

    Public Property Reservation_id() As Integer
        Get
            Return m_Reservation_id
        End Get
        Set(ByVal Value As Integer)
            m_Reservation_id = Value
        End Set
    End Property

    Public Property Account_id() As Integer
        Get
            Return m_Account_id
        End Get
        Set(ByVal Value As Integer)
            m_Account_id = Value
        End Set
    End Property

    Public Property Send_body() As String
        Get
            Return m_Send_body
        End Get
        Set(ByVal Value As String)
            m_Send_body = Value
        End Set
    End Property

    Public Property Send_state() As SendState
        Get
            Return m_Send_state
        End Get
        Set(ByVal Value As SendState)
            m_Send_state = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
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

    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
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

    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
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

#Region "Model List is Supported. "
    ''' <summary>
    ''' Returns m_Auto_mail_log_id directly, so the base class and data binding see the same key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_Auto_mail_log_id
        End Get
    End Property
#End Region
End Class
End Namespace
