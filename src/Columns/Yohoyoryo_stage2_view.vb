' Exposes 12 fixed name strings through read-only shared properties on a class that cannot be
' created outside itself or inherited, each string equal to its property name and set once by a
' private shared field initializer. Nine of them return the same strings as the like-named members
' of Yohoyoryo_stage2, while Drug_code, Drug_name and Tani_mei_sz match Yohoyoryo_all_view
' instead.
Namespace Columns
    Public NotInheritable Class Yohoyoryo_stage2_view
        Private Sub New()
        End Sub

        Private Shared m_Drug_code As String = "Drug_code"
        Private Shared m_Drug_name As String = "Drug_name"
        ''' <summary>
        ''' Of the minimum and maximum name pairs in Yohoyoryo_stage2, only Nenrei_saisho and
        ''' Nenrei_saidai appear here; the Nichirei_ pair has no member in this class.
        ''' </summary>
        Private Shared m_Nenrei_saisho As String = "Nenrei_saisho"
        Private Shared m_Nenrei_saidai As String = "Nenrei_saidai"
        Private Shared m_Taiju_keisu As String = "Taiju_keisu"
        Private Shared m_Taihyomenseki_keisu As String = "Taihyomenseki_keisu"
        Private Shared m_Toyoryo_kubun As String = "Toyoryo_kubun"
        Private Shared m_Toyokaisu_jogen As String = "Toyokaisu_jogen"
        ''' <summary>
        ''' Tani_mei_sz appears here while Yohoyoryo_stage2 has Toyotani_sz instead, so a key taken
        ''' from one class does not match a member of the other.
        ''' </summary>
        Private Shared m_Tani_mei_sz As String = "Tani_mei_sz"
        Private Shared m_Toyosaidaiyoryo_sz As String = "Toyosaidaiyoryo_sz"
        Private Shared m_Mujokentoyoryo_jogen_kubun As String = "Mujokentoyoryo_jogen_kubun"
        Private Shared m_Mujokentoyoryo_jogen_sz As String = "Mujokentoyoryo_jogen_sz"
        Public Shared ReadOnly Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
        End Property
        Public Shared ReadOnly Property Drug_name() As String
            Get
                Return m_Drug_name
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_saisho() As String
            Get
                Return m_Nenrei_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_saidai() As String
            Get
                Return m_Nenrei_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Taiju_keisu() As String
            Get
                Return m_Taiju_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Taihyomenseki_keisu() As String
            Get
                Return m_Taihyomenseki_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Toyoryo_kubun() As String
            Get
                Return m_Toyoryo_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Toyokaisu_jogen() As String
            Get
                Return m_Toyokaisu_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Tani_mei_sz() As String
            Get
                Return m_Tani_mei_sz
            End Get
        End Property
        Public Shared ReadOnly Property Toyosaidaiyoryo_sz() As String
            Get
                Return m_Toyosaidaiyoryo_sz
            End Get
        End Property
        Public Shared ReadOnly Property Mujokentoyoryo_jogen_kubun() As String
            Get
                Return m_Mujokentoyoryo_jogen_kubun
            End Get
        End Property
        ''' <summary>
        ''' Last of the 12 getters; like the rest it returns its field exactly as the initializer
        ''' set it.
        ''' </summary>
        Public Shared ReadOnly Property Mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Mujokentoyoryo_jogen_sz
            End Get
        End Property
    End Class
End Namespace
