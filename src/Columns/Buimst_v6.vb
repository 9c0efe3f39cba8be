' Provides nine string identifiers as shared read-only properties returning their own names:
' Bui_code, Bui_seq and Bui_name, then the six trailing identifiers shared with every other class
' here.
Namespace Columns
Public NotInheritable Class Buimst_v6
    ''' <summary>
    ''' Private so the type is only used through its Shared members and never created.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' The _v6 in the class name does not appear in any returned text; Bui_code returns just
    ''' "Bui_code".
    ''' </summary>
    Private Shared m_Bui_code As String = "Bui_code"
    Private Shared m_Bui_seq As String = "Bui_seq"
    Private Shared m_Bui_name As String = "Bui_name"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Bui_code() As String
        Get
            Return m_Bui_code
        End Get
    End Property
    Public Shared ReadOnly Property Bui_seq() As String
        Get
            Return m_Bui_seq
        End Get
    End Property
    Public Shared ReadOnly Property Bui_name() As String
        Get
            Return m_Bui_name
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
    ''' Data_state ends the list as in every class here; reading it returns the field set by its
    ''' initializer, with no other effect.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
