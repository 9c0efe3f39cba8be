' Records one mail message tied to a patient and a reservation date: its category, subject, body,
' sender and recipient addresses, scheduled and sent times, a numeric state and any error text,
' plus base, audit and state fields. As a FENDAZA.Common.Model subclass it only holds values; it
' neither sends mail nor moves State forward, so the code that sends the message is the one that
' fills Sent_date, State and Error_text. Every property reads or writes its own private field
' without checks. PrimaryID gives Sentmail_id as the record's identity.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.CommonConst
Imports System.Data.SqlClient

Namespace Models

<Serializable()> <DataObject()> _
Public Class Sentmail

Inherits FENDAZA.Common.Model

    Private m_Sentmail_id As Integer
    Private m_Patient_id As Integer
    ''' <summary>
    ''' A Date, so it can't be Nothing; a record not linked to a reservation still holds a value,
    ''' Date.MinValue unless set.
    ''' </summary>
    Private m_Reservation_date As Date
    ''' <summary>
    ''' Numeric code with no range check here; its meaning is defined by the code that writes and
    ''' reads it.
    ''' </summary>
    Private m_Category As Integer
    Private m_Subject As String
    Private m_Body_mail As String
    ''' <summary>
    ''' Addresses are plain strings with no format check, so a malformed or empty address passes
    ''' through this class unchanged.
    ''' </summary>
    Private m_To_address As String
    Private m_From_address As String
    ''' <summary>
    ''' Both Scheduled_date and Sent_date are non-nullable Dates, so "not yet sent" can only be told
    ''' by a sentinel value such as Date.MinValue, which is what a new instance holds.
    ''' </summary>
    Private m_Scheduled_date As Date
    Private m_Sent_date As Date
    ''' <summary>
    ''' Integer state code, 0 on a new instance; nothing here limits its values or ties it to
    ''' Sent_date or Error_text.
    ''' </summary>
    Private m_State As Integer
    ''' <summary>
    ''' Free text; setting it doesn't change State, so a caller recording a failure sets both.
    ''' </summary>
    Private m_Error_text As String
    Private m_Base_id As Integer
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Enums.DataState

    ''' <summary>
    ''' Every field starts at its type default: ids and State 0, strings Nothing, dates
    ''' Date.MinValue and Data_state the zero member of Enums.DataState.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal sentmail_id As Integer, _
                   ByVal patient_id As Integer, _
                   ByVal reservation_date As Date, _
                   ByVal category As Integer, _
                   ByVal subject As String, _
                   ByVal body_mail As String, _
                   ByVal to_address As String, _
                   ByVal from_address As String, _
                   ByVal scheduled_date As Date, _
                   ByVal sent_date As Date, _
                   ByVal state As Integer, _
                   ByVal error_text As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Enums.DataState)


    End Sub

    ''' <summary>
    ''' Flagged for binding tools as the primary key, store-generated identity and not nullable;
    ''' this is metadata, not a run-time check.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Property Sentmail_id() As Integer
        Get
            Return m_Sentmail_id
        End Get
        Set(ByVal Value As Integer)
            m_Sentmail_id = Value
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

    Public Property Reservation_date() As Date
        Get
            Return m_Reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Reservation_date = Value
        End Set
    End Property

    Public Property Category() As Integer
        Get
            Return m_Category
        End Get
        Set(ByVal Value As Integer)
            m_Category = Value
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

    Public Property Body_mail() As String
        Get
            Return m_Body_mail
        End Get
        Set(ByVal Value As String)
            m_Body_mail = Value
        End Set
    End Property

    Public Property To_address() As String
        Get
            Return m_To_address
        End Get
        Set(ByVal Value As String)
            m_To_address = Value
        End Set
    End Property

    Public Property From_address() As String
        Get
            Return m_From_address
        End Get
        Set(ByVal Value As String)
            m_From_address = Value
        End Set
    End Property

    Public Property Scheduled_date() As Date
        Get
            Return m_Scheduled_date
        End Get
        Set(ByVal Value As Date)
            m_Scheduled_date = Value
        End Set
    End Property

    Public Property Sent_date() As Date
        Get
            Return m_Sent_date
        End Get
        Set(ByVal Value As Date)
            m_Sent_date = Value
        End Set
    End Property

    Public Property State() As Integer
        Get
            Return m_State
        End Get
        Set(ByVal Value As Integer)
            m_State = Value
        End Set
    End Property

    Public Property Error_text() As String
        Get
            Return m_Error_text
        End Get
        Set(ByVal Value As String)
            m_Error_text = Value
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

    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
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

    Public Property Data_state() As Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns m_Sentmail_id, the same field as the Sentmail_id property, so both always agree; 0
    ''' means the id has not been set.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Sentmail_id
        End Get
    End Property

End Class
End Namespace
