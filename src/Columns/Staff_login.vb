' Holds the field-name strings of a staff login layout as shared read-only properties, each
' returning a private shared literal equal to its property name. It links a login id to Staff_id
' and Server_info_id, and ends with the same Base_id to Data_state strings as Staff_job and Tax.
Namespace Columns
Public NotInheritable Class Staff_login
    ''' <summary>
    ''' Private constructor; members are used only through the class name.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Staff_login_id As String = "Staff_login_id"
    Public Shared ReadOnly Property Staff_login_id As String
        Get
            Return m_Staff_login_id
        End Get
    End Property

    Private Shared m_Staff_id As String = "Staff_id"
    Public Shared ReadOnly Property Staff_id As String
        Get
            Return m_Staff_id
        End Get
    End Property

    Private Shared m_Server_info_id As String = "Server_info_id"
    Public Shared ReadOnly Property Server_info_id As String
        Get
            Return m_Server_info_id
        End Get
    End Property

    ''' <summary>
    ''' Returns "Use_flag"; no other class here has a member with this name.
    ''' </summary>
    Private Shared m_Use_flag As String = "Use_flag"
    Public Shared ReadOnly Property Use_flag As String
        Get
            Return m_Use_flag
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
