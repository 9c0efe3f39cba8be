' Names the fields of a list record as shared, read-only strings equal to their property names,
' with a private constructor and NotInheritable so the class serves only as a holder of constants.
' Its Push_control_id equals the string in Push_control and its Patient_id equals the one in
' Push_control_auto, letting callers use either class's member for the same text.
Option Strict On

Namespace Columns
Public NotInheritable Class Push_list
    Private Shared m_Push_list_id As String = "Push_list_id"
    Private Shared m_Push_control_id As String = "Push_control_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Ex_patient_id is a separate name from Patient_id; the two properties return different
    ''' strings and are not interchangeable.
    ''' </summary>
    Private Shared m_Ex_patient_id As String = "Ex_patient_id"
    ''' <summary>
    ''' From Base_id on, the names are the shared set repeated in most classes of this namespace.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Prevents instances; all access goes through the type name.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Push_list_id() As String
        Get
            Return m_Push_list_id
        End Get
    End Property

    Public Shared ReadOnly Property Push_control_id() As String
        Get
            Return m_Push_control_id
        End Get
    End Property

    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Public Shared ReadOnly Property Ex_patient_id() As String
        Get
            Return m_Ex_patient_id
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
