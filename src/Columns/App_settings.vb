' Provides nine string identifiers through shared read-only properties, each returning its own
' name as text. Setting_name and Setting_value come after App_settings_id and before the six
' common trailing identifiers.
Namespace Columns
Public NotInheritable Class App_settings
    ''' <summary>
    ''' Private so the type is never instantiated; callers reach the values only through the Shared
    ''' properties.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The private shared fields are filled by their initializers once, when the type is first
    ''' touched, and nothing in the class writes to them again, so a property read never returns
    ''' Nothing.
    ''' </summary>
    Private Shared m_App_settings_id As String = "App_settings_id"
    Private Shared m_Setting_name As String = "Setting_name"
    Private Shared m_Setting_value As String = "Setting_value"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property App_settings_id() As String
        Get
            Return m_App_settings_id
        End Get
    End Property
    Public Shared ReadOnly Property Setting_name() As String
        Get
            Return m_Setting_name
        End Get
    End Property
    ''' <summary>
    ''' Setting_value returns the text "Setting_value", not a stored setting; the class holds no
    ''' data beyond these names.
    ''' </summary>
    Public Shared ReadOnly Property Setting_value() As String
        Get
            Return m_Setting_value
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
