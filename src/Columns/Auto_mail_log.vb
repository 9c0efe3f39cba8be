' Gives fourteen string identifiers, each a shared read-only property returning its own name as
' text. After Auto_mail_log_id come Mail_kbn, Send_date, three id identifiers for patient,
' reservation and account, Send_body and Send_state, then the six shared trailing ones. Values are
' fixed at type initialization and never reassigned within the class.
Namespace Columns
Public NotInheritable Class Auto_mail_log
    ''' <summary>
    ''' The private constructor leaves the Shared properties as the only members callers can use.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Auto_mail_log_id differs from Auto_mail_id in Auto_mail only by the _log part, so mixing up
    ''' the two classes changes the text returned.
    ''' </summary>
    Private Shared m_Auto_mail_log_id As String = "Auto_mail_log_id"
    Private Shared m_Mail_kbn As String = "Mail_kbn"
    Private Shared m_Send_date As String = "Send_date"
    ''' <summary>
    ''' Patient_id returns the same text here as in App_log2 and Bloodinspection_t.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Reservation_id As String = "Reservation_id"
    Private Shared m_Account_id As String = "Account_id"
    Private Shared m_Send_body As String = "Send_body"
    ''' <summary>
    ''' Send_state and Data_state are separate identifiers with different text; the class itself
    ''' attaches no meaning to either.
    ''' </summary>
    Private Shared m_Send_state As String = "Send_state"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Auto_mail_log_id() As String
        Get
            Return m_Auto_mail_log_id
        End Get
    End Property
    Public Shared ReadOnly Property Mail_kbn() As String
        Get
            Return m_Mail_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Send_date() As String
        Get
            Return m_Send_date
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_id() As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    Public Shared ReadOnly Property Account_id() As String
        Get
            Return m_Account_id
        End Get
    End Property
    Public Shared ReadOnly Property Send_body() As String
        Get
            Return m_Send_body
        End Get
    End Property
    Public Shared ReadOnly Property Send_state() As String
        Get
            Return m_Send_state
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' Reading Data_state, like every property here, just returns the field, so the property and
    ''' field names must stay paired when editing.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
