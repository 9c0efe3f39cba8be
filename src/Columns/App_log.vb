' Gives eleven string identifiers as shared read-only properties, each value spelled exactly like
' the property name, including Detailes as it stands. The class has no instance state. The private
' shared fields are set once by their initializers before the first property read and are never
' changed here.
Namespace Columns
Public NotInheritable Class App_log
    ''' <summary>
    ''' Kept private so the class is used only through its shared properties and is never
    ''' constructed.
    ''' </summary>
    Private Sub New()
    End Sub
    Private Shared m_App_log_id As String = "App_log_id"
    ''' <summary>
    ''' App_kbn returns the same text as the property of that name in App_enable_control, so the
    ''' value alone does not show which class supplied it.
    ''' </summary>
    Private Shared m_App_kbn As String = "App_kbn"
    Private Shared m_App_function_kbn As String = "App_function_kbn"
    Private Shared m_Detailes As String = "Detailes"
    Private Shared m_User_name As String = "User_name"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property App_log_id() As String
        Get
            Return m_App_log_id
        End Get
    End Property
    Public Shared ReadOnly Property App_kbn() As String
        Get
            Return m_App_kbn
        End Get
    End Property
    Public Shared ReadOnly Property App_function_kbn() As String
        Get
            Return m_App_function_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Detailes() As String
        Get
            Return m_Detailes
        End Get
    End Property
    Public Shared ReadOnly Property User_name() As String
        Get
            Return m_User_name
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
    ''' As in the other classes here, the last six identifiers run from Base_id to Data_state in the
    ''' same order and spelling.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
