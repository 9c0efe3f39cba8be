' Lists the names for a record shape as shared, read-only strings whose values equal their
' property names. It overlaps Push_control: Subject, Body, Send_date and the six trailing names
' carry the same text in both classes. Mail_kbn, Reservation_id and Push_count appear in no other
' class here.
Option Strict On

Namespace Columns
Public NotInheritable Class Push_control_auto
    ''' <summary>
    ''' The key name here is Push_control_auto_id, not Push_control_id, so it does not equal the
    ''' string Push_control or Push_list returns for their key.
    ''' </summary>
    Private Shared m_Push_control_auto_id As String = "Push_control_auto_id"
    Private Shared m_Subject As String = "Subject"
    Private Shared m_Body As String = "Body"
    Private Shared m_Send_date As String = "Send_date"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Mail_kbn As String = "Mail_kbn"
    Private Shared m_Reservation_id As String = "Reservation_id"
    Private Shared m_Push_count As String = "Push_count"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private constructor: the class only exposes Shared members, so creating an instance is
    ''' blocked.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Push_control_auto_id() As String
        Get
            Return m_Push_control_auto_id
        End Get
    End Property

    Public Shared ReadOnly Property Subject() As String
        Get
            Return m_Subject
        End Get
    End Property

    Public Shared ReadOnly Property Body() As String
        Get
            Return m_Body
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

    Public Shared ReadOnly Property Mail_kbn() As String
        Get
            Return m_Mail_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Reservation_id() As String
        Get
            Return m_Reservation_id
        End Get
    End Property

    ''' <summary>
    ''' Like every property here it returns a name, not a count; Push_count yields the text
    ''' "Push_count", never a number.
    ''' </summary>
    Public Shared ReadOnly Property Push_count() As String
        Get
            Return m_Push_count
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

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
