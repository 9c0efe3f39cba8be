' Supplies the field-name strings for a list of imported files through read-only shared
' properties, each returning its own name verbatim from a private shared field. The class cannot
' be created or inherited.
Namespace Columns
Public NotInheritable Class Mhlw_list

    Private Sub New()

    End Sub

    Public Shared ReadOnly Property Mhlw_list_id() As String
        Get
            Return m_Mhlw_list_id
        End Get
    End Property

    ''' <summary>
    ''' The id string keeps the class's own spelling, Mhlw_list_id, with the same casing.
    ''' </summary>
    Private Shared m_Mhlw_list_id As String = "Mhlw_list_id"

    Public Shared ReadOnly Property File_name() As String
        Get
            Return m_File_name
        End Get
    End Property

    Private Shared m_File_name As String = "File_name"

    ''' <summary>
    ''' Start_date and Import_date are independent names. No ordering between the two dates is
    ''' expressed here.
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property

    Private Shared m_Start_date As String = "Start_date"

    Public Shared ReadOnly Property Import_date() As String
        Get
            Return m_Import_date
        End Get
    End Property

    Private Shared m_Import_date As String = "Import_date"

    ''' <summary>
    ''' The audit block here starts at Create_date and has no Base_id entry, unlike the
    ''' Medicalrecord and Memo classes. Code that expects Base_id on every class would not find it
    ''' here.
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
