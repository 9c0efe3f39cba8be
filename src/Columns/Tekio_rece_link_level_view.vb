' Holds five field-name strings as shared read-only properties: Drug_code and the _shu and _jyu
' forms of Wrd_rece_code and Wrd_rece_matching. It has no Base_id to Data_state group.
Namespace Columns
Public NotInheritable Class Tekio_rece_link_level_view
    ''' <summary>
    ''' Private constructor; the members are shared only.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Drug_code As String = "Drug_code"
    Public Shared ReadOnly Property Drug_code As String
        Get
            Return m_Drug_code
        End Get
    End Property

    ''' <summary>
    ''' The suffix is part of the string, so Wrd_rece_code_shu returns "Wrd_rece_code_shu" and
    ''' Wrd_rece_code_jyu returns "Wrd_rece_code_jyu".
    ''' </summary>
    Private Shared m_Wrd_rece_code_shu As String = "Wrd_rece_code_shu"
    Public Shared ReadOnly Property Wrd_rece_code_shu As String
        Get
            Return m_Wrd_rece_code_shu
        End Get
    End Property

    Private Shared m_Wrd_rece_code_jyu As String = "Wrd_rece_code_jyu"
    Public Shared ReadOnly Property Wrd_rece_code_jyu As String
        Get
            Return m_Wrd_rece_code_jyu
        End Get
    End Property

    Private Shared m_Wrd_rece_matching_shu As String = "Wrd_rece_matching_shu"
    Public Shared ReadOnly Property Wrd_rece_matching_shu As String
        Get
            Return m_Wrd_rece_matching_shu
        End Get
    End Property

    Private Shared m_Wrd_rece_matching_jyu As String = "Wrd_rece_matching_jyu"
    Public Shared ReadOnly Property Wrd_rece_matching_jyu As String
        Get
            Return m_Wrd_rece_matching_jyu
        End Get
    End Property

End Class
End Namespace
