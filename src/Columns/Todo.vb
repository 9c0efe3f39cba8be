Namespace Columns
Public NotInheritable Class Todo
    ''' <summary>
    ''' Private constructor; no instances exist.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Todo_id As String = "Todo_id"
    Public Shared ReadOnly Property Todo_id As String
        Get
            Return m_Todo_id
        End Get
    End Property

    ''' <summary>
    ''' Returns "Patient_id", the same string as Symptoms.Patient_id.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Private Shared m_Todo_date As String = "Todo_date"
    Public Shared ReadOnly Property Todo_date As String
        Get
            Return m_Todo_date
        End Get
    End Property

    ''' <summary>
    ''' Returns "Staff_id", identical to Staff_login.Staff_id and Staff_use_template.Staff_id.
    ''' </summary>
    Private Shared m_Staff_id As String = "Staff_id"
    Public Shared ReadOnly Property Staff_id As String
        Get
            Return m_Staff_id
        End Get
    End Property

    ''' <summary>
    ''' Content and Content_text are two separate names: Content returns "Content", not
    ''' "Content_text".
    ''' </summary>
    Private Shared m_Content As String = "Content"
    Public Shared ReadOnly Property Content As String
        Get
            Return m_Content
        End Get
    End Property

    Private Shared m_Content_text As String = "Content_text"
    Public Shared ReadOnly Property Content_text As String
        Get
            Return m_Content_text
        End Get
    End Property

    ''' <summary>
    ''' Returns "Priority_kbn" exactly as written.
    ''' </summary>
    Private Shared m_Priority_kbn As String = "Priority_kbn"
    Public Shared ReadOnly Property Priority_kbn As String
        Get
            Return m_Priority_kbn
        End Get
    End Property

    ''' <summary>
    ''' Returns "Completion_flag"; Staff_login's Use_flag and Staff_job's Display_flag run are the
    ''' other _flag names here.
    ''' </summary>
    Private Shared m_Completion_flag As String = "Completion_flag"
    Public Shared ReadOnly Property Completion_flag As String
        Get
            Return m_Completion_flag
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
