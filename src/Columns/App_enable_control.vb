' Supplies a fixed set of eleven string identifiers through shared read-only properties, each
' returning a literal identical to its own property name. Callers read them without creating an
' object. Nothing in the class assigns the private shared fields after their initializers, so
' every read returns the same value for the life of the process.
Namespace Columns
Public NotInheritable Class App_enable_control
    ''' <summary>
    ''' The private constructor, together with NotInheritable, means no instance or subclass can
    ''' exist outside this class, so the shared properties are the only way in.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each field holds the exact text its property returns, with case kept as written; adding an
    ''' identifier takes a matching field and property pair.
    ''' </summary>
    Private Shared m_App_enable_control_id As String = "App_enable_control_id"
    Private Shared m_App_enable_control_flag As String = "App_enable_control_flag"
    Private Shared m_App_category_kbn As String = "App_category_kbn"
    Private Shared m_App_kbn As String = "App_kbn"
    Private Shared m_Enable_flag As String = "Enable_flag"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property App_enable_control_id() As String
        Get
            Return m_App_enable_control_id
        End Get
    End Property
    Public Shared ReadOnly Property App_enable_control_flag() As String
        Get
            Return m_App_enable_control_flag
        End Get
    End Property
    Public Shared ReadOnly Property App_category_kbn() As String
        Get
            Return m_App_category_kbn
        End Get
    End Property
    Public Shared ReadOnly Property App_kbn() As String
        Get
            Return m_App_kbn
        End Get
    End Property
    Public Shared ReadOnly Property Enable_flag() As String
        Get
            Return m_Enable_flag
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
