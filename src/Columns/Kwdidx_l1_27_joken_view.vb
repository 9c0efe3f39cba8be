Namespace Columns
    ''' <summary>Kwdidx_l1_27_joken_viewテーブル</summary>
    Public NotInheritable Class Kwdidx_l1_27_joken_view

        ''' <summary>
        ''' The private constructor prevents instances. This class has no Base_id or audit names.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Drug_code and Drug_name carry the same strings as in KinkiReceLink_view. The remaining
        ''' five names match Kwdidx_l1_27_joken.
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

        Public Shared ReadOnly Property Kwd_prm_code1() As String
            Get
                Return m_Kwd_prm_code1
            End Get
        End Property
        ''' <summary>
        ''' Kwd_prm_code1 and Kwd_prm_code2 differ only by their final digit. Neither equals the
        ''' Kwd_prm_code text in Kwdidx_l1 or KinkiReceLink_view.
        ''' </summary>
        Private Shared m_Kwd_prm_code1 As String = "Kwd_prm_code1"

        Public Shared ReadOnly Property Kwd_prm_code2() As String
            Get
                Return m_Kwd_prm_code2
            End Get
        End Property
        Private Shared m_Kwd_prm_code2 As String = "Kwd_prm_code2"

        Public Shared ReadOnly Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
        End Property
        ''' <summary>
        ''' Kwd_bunsho_no matches Kwdidx_l1's string. It is the only name this view shares with that
        ''' class.
        ''' </summary>
        Private Shared m_Kwd_bunsho_no As String = "Kwd_bunsho_no"

        Public Shared ReadOnly Property Jokenflag() As String
            Get
                Return m_Jokenflag
            End Get
        End Property
        ''' <summary>
        ''' Jokenflag is written as one word with no underscore before flag. Its text is exactly
        ''' "Jokenflag".
        ''' </summary>
        Private Shared m_Jokenflag As String = "Jokenflag"

        Public Shared ReadOnly Property Bunsho() As String
            Get
                Return m_Bunsho
            End Get
        End Property
        ''' <summary>
        ''' Bunsho and Kwd_bunsho_no are separate strings. The getter returns "Bunsho" as it stands
        ''' and maps it to no other name.
        ''' </summary>
        Private Shared m_Bunsho As String = "Bunsho"


    End Class
End Namespace
