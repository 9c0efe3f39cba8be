' Holds a fixed set of 21 name strings, each equal character for character to the name of the
' read-only shared property that returns it, so callers reach these keys through compiled members
' instead of retyped literals. Each string sits in a private shared field whose initializer runs
' before any getter can read it, and the matching getter only hands it back. No code shown here
' writes the fields afterwards, so every getter returns the same value for the life of the
' process.
Namespace Columns
    ''' <summary>
    ''' NotInheritable plus a private constructor means no subclass can add or shadow names and no
    ''' instance can be made outside the class, so members are reached only through the type name,
    ''' as in Yohoyoryo_all_view.Drug_code.
    ''' </summary>
    Public NotInheritable Class Yohoyoryo_all_view
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Changing a literal changes the key that every caller receives, while renaming a property
        ''' alone leaves its string as it was; the two stay equal for all 21 names only as long as
        ''' both are edited together.
        ''' </summary>
        Private Shared m_Drug_code As String = "Drug_code"
        Private Shared m_Drug_name As String = "Drug_name"
        ''' <summary>
        ''' Several names here carry a Yoho_ prefix that Yohoyoryo_stage2 and Yohoyoryo_stage2_view
        ''' omit, for example Yoho_taiju_keisu here against Taiju_keisu there, so the string
        ''' returned depends on which class a caller uses.
        ''' </summary>
        Private Shared m_Yoho_nenrei_taiju_menseki_kubun As String = "Yoho_nenrei_taiju_menseki_kubun"
        Private Shared m_Yoho_nenrei_kubun_code As String = "Yoho_nenrei_kubun_code"
        Private Shared m_Nenrei_kubun_mei As String = "Nenrei_kubun_mei"
        Private Shared m_Nenrei_kubun_nenrei_kansan_saisho As String = "Nenrei_kubun_nenrei_kansan_saisho"
        Private Shared m_Nenrei_kubun_nenrei_kansan_saidai As String = "Nenrei_kubun_nenrei_kansan_saidai"
        Private Shared m_Nenrei_kubun_nissu_kansan_saisho As String = "Nenrei_kubun_nissu_kansan_saisho"
        Private Shared m_Nenrei_kubun_nissu_kansa_saidai As String = "Nenrei_kubun_nissu_kansa_saidai"
        Private Shared m_Yoho_taiju_keisu As String = "Yoho_taiju_keisu"
        Private Shared m_Yoho_taihyomenseki_keisu As String = "Yoho_taihyomenseki_keisu"
        Private Shared m_Yoho_toyoryo_kubun As String = "Yoho_toyoryo_kubun"
        Private Shared m_Yoho_toyokaisu_kubun_jogen As String = "Yoho_toyokaisu_kubun_jogen"
        Private Shared m_Toyokaisu_mei As String = "Toyokaisu_mei"
        Private Shared m_Toyokaisu_keisu As String = "Toyokaisu_keisu"
        Private Shared m_Yoho_toyakunisu_jogen As String = "Yoho_toyakunisu_jogen"
        ''' <summary>
        ''' Both Tani_mei and Tani_mei_sz are kept here, while Yohoyoryo_stage2_view has only
        ''' Tani_mei_sz; Drug_code and Drug_name above likewise appear in both view classes but not
        ''' in Yohoyoryo_stage2.
        ''' </summary>
        Private Shared m_Tani_mei As String = "Tani_mei"
        Private Shared m_Tani_mei_sz As String = "Tani_mei_sz"
        Private Shared m_Yoho_toyosaidaiyoryo_sz As String = "Yoho_toyosaidaiyoryo_sz"
        Private Shared m_Yoho_mujokentoyoryo_jogen_kubun As String = "Yoho_mujokentoyoryo_jogen_kubun"
        Private Shared m_Yoho_mujokentoyoryo_jogen_sz As String = "Yoho_mujokentoyoryo_jogen_sz"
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
        Public Shared ReadOnly Property Yoho_nenrei_taiju_menseki_kubun() As String
            Get
                Return m_Yoho_nenrei_taiju_menseki_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_nenrei_kubun_code() As String
            Get
                Return m_Yoho_nenrei_kubun_code
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_kubun_mei() As String
            Get
                Return m_Nenrei_kubun_mei
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_kubun_nenrei_kansan_saisho() As String
            Get
                Return m_Nenrei_kubun_nenrei_kansan_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_kubun_nenrei_kansan_saidai() As String
            Get
                Return m_Nenrei_kubun_nenrei_kansan_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_kubun_nissu_kansan_saisho() As String
            Get
                Return m_Nenrei_kubun_nissu_kansan_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Nenrei_kubun_nissu_kansa_saidai() As String
            Get
                Return m_Nenrei_kubun_nissu_kansa_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_taiju_keisu() As String
            Get
                Return m_Yoho_taiju_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_taihyomenseki_keisu() As String
            Get
                Return m_Yoho_taihyomenseki_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoryo_kubun() As String
            Get
                Return m_Yoho_toyoryo_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokaisu_kubun_jogen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Toyokaisu_mei() As String
            Get
                Return m_Toyokaisu_mei
            End Get
        End Property
        Public Shared ReadOnly Property Toyokaisu_keisu() As String
            Get
                Return m_Toyokaisu_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyakunisu_jogen() As String
            Get
                Return m_Yoho_toyakunisu_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Tani_mei() As String
            Get
                Return m_Tani_mei
            End Get
        End Property
        Public Shared ReadOnly Property Tani_mei_sz() As String
            Get
                Return m_Tani_mei_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosaidaiyoryo_sz() As String
            Get
                Return m_Yoho_toyosaidaiyoryo_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_mujokentoyoryo_jogen_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_kubun
            End Get
        End Property
        ''' <summary>
        ''' Last of the 21 getters; a new name needs both a private field and a getter in this same
        ''' pattern, since the fields cannot be reached from outside the class.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_sz
            End Get
        End Property
    End Class
End Namespace
