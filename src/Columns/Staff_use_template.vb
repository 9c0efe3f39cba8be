Namespace Columns
Public NotInheritable Class Staff_use_template
    Private Sub New()

    End Sub

    Private Shared m_Staff_id As String = "Staff_id"
    Public Shared ReadOnly Property Staff_id As String
        Get
            Return m_Staff_id
        End Get
    End Property

    ''' <summary>
    ''' Returns "Template_id"; Templatemst_v6 instead uses "Template_code", so the two strings
    ''' differ.
    ''' </summary>
    Private Shared m_Template_id As String = "Template_id"
    Public Shared ReadOnly Property Template_id As String
        Get
            Return m_Template_id
        End Get
    End Property

    ''' <summary>
    ''' Base_id through Data_state repeat the strings of the same members in Staff_job and Tax.
    ''' </summary>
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
