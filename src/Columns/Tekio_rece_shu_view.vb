' Holds the three _shu field-name strings, with no _jyu names, as shared read-only properties.
Namespace Columns
Public NotInheritable Class Tekio_rece_shu_view
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Drug_code and the two _shu members return the same strings as their namesakes in
    ''' Tekio_rece_link_level_view.
    ''' </summary>
    Private Shared m_Drug_code As String = "Drug_code"
    Public Shared ReadOnly Property Drug_code As String
        Get
            Return m_Drug_code
        End Get
    End Property

    Private Shared m_Wrd_rece_code_shu As String = "Wrd_rece_code_shu"
    Public Shared ReadOnly Property Wrd_rece_code_shu As String
        Get
            Return m_Wrd_rece_code_shu
        End Get
    End Property

    Private Shared m_Wrd_rece_matching_shu As String = "Wrd_rece_matching_shu"
    Public Shared ReadOnly Property Wrd_rece_matching_shu As String
        Get
            Return m_Wrd_rece_matching_shu
        End Get
    End Property

End Class
End Namespace
