' Holds the field-name strings of one layout as shared read-only properties, each backed by a
' private shared literal equal to its name. Its three leading members all begin with Tani_, which
' sets them apart from the Base_id to Data_state group that follows and matches Staff_job, Tax and
' others. The class cannot be instantiated.
Namespace Columns
Public NotInheritable Class Tani
    ''' <summary>
    ''' Private constructor; members are reached through the class name.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Returns "Tani_code"; unlike most classes here, this layout's leading name ends in _code
    ''' rather than _id.
    ''' </summary>
    Private Shared m_Tani_code As String = "Tani_code"
    Public Shared ReadOnly Property Tani_code As String
        Get
            Return m_Tani_code
        End Get
    End Property

    Private Shared m_Tani_mei As String = "Tani_mei"
    Public Shared ReadOnly Property Tani_mei As String
        Get
            Return m_Tani_mei
        End Get
    End Property

    ''' <summary>
    ''' Returns "Tani_kansan_keisu" exactly as written, with both underscores.
    ''' </summary>
    Private Shared m_Tani_kansan_keisu As String = "Tani_kansan_keisu"
    Public Shared ReadOnly Property Tani_kansan_keisu As String
        Get
            Return m_Tani_kansan_keisu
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
