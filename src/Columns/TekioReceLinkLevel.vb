' Holds the field-name strings of a link-level layout as shared read-only properties, each backed
' by a private shared literal equal to its name. Its Wrd_rece_code and Wrd_rece_matching names
' appear again with _shu and _jyu suffixes in Tekio_rece_link_level_view and Tekio_rece_shu_view.
' It ends with the Base_id to Data_state group, which those two classes lack.
Namespace Columns
Public NotInheritable Class TekioReceLinkLevel
    ''' <summary>
    ''' Private constructor; members are used only through the class.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Returns "Wrd_wrd_code", with the Wrd prefix written twice, exactly as stored.
    ''' </summary>
    Private Shared m_Wrd_wrd_code As String = "Wrd_wrd_code"
    Public Shared ReadOnly Property Wrd_wrd_code As String
        Get
            Return m_Wrd_wrd_code
        End Get
    End Property

    Private Shared m_Wrd_name As String = "Wrd_name"
    Public Shared ReadOnly Property Wrd_name As String
        Get
            Return m_Wrd_name
        End Get
    End Property

    ''' <summary>
    ''' Returns "Wrd_rece_code" with no suffix; the view classes add _shu or _jyu, so those strings
    ''' never equal this one.
    ''' </summary>
    Private Shared m_Wrd_rece_code As String = "Wrd_rece_code"
    Public Shared ReadOnly Property Wrd_rece_code As String
        Get
            Return m_Wrd_rece_code
        End Get
    End Property

    ''' <summary>
    ''' Returns "Wrd_rece_matching", again without the _shu or _jyu suffix used in the view classes.
    ''' </summary>
    Private Shared m_Wrd_rece_matching As String = "Wrd_rece_matching"
    Public Shared ReadOnly Property Wrd_rece_matching As String
        Get
            Return m_Wrd_rece_matching
        End Get
    End Property

    ''' <summary>
    ''' Returns "Link_level"; the view classes have no member of this name.
    ''' </summary>
    Private Shared m_Link_level As String = "Link_level"
    Public Shared ReadOnly Property Link_level As String
        Get
            Return m_Link_level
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
