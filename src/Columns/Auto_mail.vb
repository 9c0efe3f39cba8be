' Supplies fourteen string identifiers through shared read-only properties whose values repeat
' their own names. Auto_mail_id comes first, followed by Mail_kbn, two numbered send conditions,
' Mail_address, Subject, Header and Footer, and the six common trailing identifiers close the
' list. The fields are private and only initialized, so callers cannot change the values.
Namespace Columns
Public NotInheritable Class Auto_mail
    ''' <summary>
    ''' Private to stop construction; with NotInheritable, the type acts purely as a holder of
    ''' shared values.
    ''' </summary>
    Private Sub New()
    End Sub
    Private Shared m_Auto_mail_id As String = "Auto_mail_id"
    ''' <summary>
    ''' Mail_kbn also appears with identical text in Auto_mail_log, so both classes give the same
    ''' string for it.
    ''' </summary>
    Private Shared m_Mail_kbn As String = "Mail_kbn"
    ''' <summary>
    ''' Send_condition1 and Send_condition2 end in a digit with no underscore, unlike Check_1 in
    ''' App_log2; the property and field names follow the same form as the text.
    ''' </summary>
    Private Shared m_Send_condition1 As String = "Send_condition1"
    Private Shared m_Send_condition2 As String = "Send_condition2"
    Private Shared m_Mail_address As String = "Mail_address"
    Private Shared m_Subject As String = "Subject"
    Private Shared m_Header As String = "Header"
    Private Shared m_Footer As String = "Footer"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Auto_mail_id() As String
        Get
            Return m_Auto_mail_id
        End Get
    End Property
    Public Shared ReadOnly Property Mail_kbn() As String
        Get
            Return m_Mail_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Send_condition1() As String
        Get
            Return m_Send_condition1
        End Get
    End Property
    Public Shared ReadOnly Property Send_condition2() As String
        Get
            Return m_Send_condition2
        End Get
    End Property
    Public Shared ReadOnly Property Mail_address() As String
        Get
            Return m_Mail_address
        End Get
    End Property
    Public Shared ReadOnly Property Subject() As String
        Get
            Return m_Subject
        End Get
    End Property
    Public Shared ReadOnly Property Header() As String
        Get
            Return m_Header
        End Get
    End Property
    Public Shared ReadOnly Property Footer() As String
        Get
            Return m_Footer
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
    ''' Data_state is the last of fourteen; reading any of them is a plain field return with no side
    ''' effects.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
