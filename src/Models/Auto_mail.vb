' Holds one automatic mail definition: a mail kind, two sending conditions, a target address,
' subject, header and footer text, plus a base id and audit fields. Each value sits in a private
' field behind a property whose setter stores it without checks, so the address and texts may be
' Nothing or empty. Auto_mail_id is both the data-binding key and the PrimaryID value. Mail_kbn
' and both send conditions are plain Integers rather than enums, so any integer is accepted and
' their meaning is left to callers.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serializable includes every private field, the mail texts among them, and DataObject exposes the
''' class to design-time data source tools.
''' </summary>
<Serializable(), _
DataObject()> _
Public Class Auto_mail
    Inherits Common.Model

#Region " Property Declarations "
    Private m_Auto_mail_id As Integer
    ''' <summary>
    ''' A plain Integer, unlike the enum-typed kinds in other models; Auto_mail_log also uses an
    ''' Integer Mail_kbn, so values compare directly between the two types.
    ''' </summary>
    Private m_Mail_kbn As Integer
    ''' <summary>
    ''' Two separate integer conditions are kept, both defaulting to 0, and nothing here says how
    ''' they combine.
    ''' </summary>
    Private m_Send_condition1 As Integer
    Private m_Send_condition2 As Integer
    ''' <summary>
    ''' Stored as given with no format check, and an unset address is Nothing.
    ''' </summary>
    Private m_Mail_address As String
    Private m_Subject As String
    ''' <summary>
    ''' Header and Footer are kept apart from any body text; this model has no body field, so only
    ''' the subject and the framing text are stored here.
    ''' </summary>
    Private m_Header As String
    Private m_Footer As String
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

    Public Sub New(ByVal auto_mail_id As Integer, ByVal mail_kbn As Integer, ByVal send_condition1 As Integer, ByVal send_condition2 As Integer, ByVal mail_address As String, ByVal subject As String, ByVal header As String, ByVal footer As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

    End Sub

#End Region

#Region " Property Definitions "
    ''' <summary>
    ''' Primary key, identity and not nullable for data binding.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Auto_mail_id() As Integer
        Get
            Return m_Auto_mail_id
        End Get
        Set(ByVal Value As Integer)
            m_Auto_mail_id = Value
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

    Public Property Send_condition1() As Integer
        Get
            Return m_Send_condition1
        End Get
        Set(ByVal Value As Integer)
            m_Send_condition1 = Value
        End Set
    End Property

    Public Property Send_condition2() As Integer
        Get
            Return m_Send_condition2
        End Get
        Set(ByVal Value As Integer)
            m_Send_condition2 = Value
        End Set
    End Property

    Public Property Mail_address() As String
        Get
            Return m_Mail_address
        End Get
        Set(ByVal Value As String)
            m_Mail_address = Value
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return m_Subject
        End Get
        Set(ByVal Value As String)
            m_Subject = Value
        End Set
    End Property

    Public Property Header() As String
        Get
            Return m_Header
        End Get
        Set(ByVal Value As String)
            m_Header = Value
        End Set
    End Property

    Public Property Footer() As String
        Get
            Return m_Footer
        End Get
        Set(ByVal Value As String)
            m_Footer = Value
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
    ''' Returns m_Auto_mail_id, matching the property marked as primary key.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            PrimaryID = m_Auto_mail_id
        End Get
    End Property
#End Region
End Class
End Namespace
