Namespace Columns
    ''' <summary>KinkiReceLink_viewテーブル</summary>
    Public NotInheritable Class KinkiReceLink_view

        ''' <summary>
        ''' The private constructor prevents instances. This class has no Base_id or audit names.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Each of the six getters here returns its own field unchanged. The name is therefore the
        ''' same text on every read and equals the property's own name.
        ''' </summary>
        Public Shared ReadOnly Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
        End Property
        Private Shared m_Drug_code As String = "Drug_code"

        Public Shared ReadOnly Property Drug_name() As String
            Get
                Return m_Drug_name
            End Get
        End Property
        Private Shared m_Drug_name As String = "Drug_name"

        ''' <summary>
        ''' Kwd_prm_code has the same string as in Kwdidx_l1 and Kwdidx_l1_17.
        ''' </summary>
        Public Shared ReadOnly Property Kwd_prm_code() As String
            Get
                Return m_Kwd_prm_code
            End Get
        End Property
        ''' <summary>
        ''' "Kwd_prm_code" is the form without a digit. Kwdidx_l1_27_joken_view uses Kwd_prm_code1
        ''' and Kwd_prm_code2, so this name matches neither of those.
        ''' </summary>
        Private Shared m_Kwd_prm_code As String = "Kwd_prm_code"

        Public Shared ReadOnly Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
        End Property
        Private Shared m_Wrd_name As String = "Wrd_name"

        Public Shared ReadOnly Property Wrd_rece_code() As String
            Get
                Return m_Wrd_rece_code
            End Get
        End Property
        ''' <summary>
        ''' Wrd_rece_code and Wrd_rece_matching share the prefix Wrd_rece but are distinct strings.
        ''' A lookup must use the full name to tell them apart.
        ''' </summary>
        Private Shared m_Wrd_rece_code As String = "Wrd_rece_code"

        Public Shared ReadOnly Property Wrd_rece_matching() As String
            Get
                Return m_Wrd_rece_matching
            End Get
        End Property
        Private Shared m_Wrd_rece_matching As String = "Wrd_rece_matching"


    End Class
End Namespace
