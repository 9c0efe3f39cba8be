' Supplies 33 fixed name strings through read-only shared properties, each string equal to its
' property's name. The values live in private shared fields filled by their initializers before
' any getter reads them, and the getters return them unchanged. Nine of these strings, such as
' Nenrei_saisho and Toyokaisu_jogen, are also returned by like-named members of
' Yohoyoryo_stage2_view, so code using either class gets the same key for them, while none is
' shared with Yohoyoryo_all_view.
Namespace Columns
    ''' <summary>
    ''' Sealed and given only a private constructor, so the type cannot be created from outside or
    ''' extended, and it serves purely as a holder of shared members.
    ''' </summary>
    Public NotInheritable Class Yohoyoryo_stage2
        Private Sub New()
        End Sub

        ''' <summary>
        ''' This class has YJcode and no Drug_code or Drug_name, unlike both view classes, so code
        ''' written against a view's Drug_code member has no same-named member here.
        ''' </summary>
        Private Shared m_YJcode As String = "YJcode"
        Private Shared m_Nenrei_saisho As String = "Nenrei_saisho"
        Private Shared m_Nenrei_saidai As String = "Nenrei_saidai"
        ''' <summary>
        ''' Nichirei_saisho and Nichirei_saidai, like Taihyomenseki_tani, Toyokaisu_kagen and the
        ''' two Toyokeiro names, exist only in this class; Yohoyoryo_stage2_view carries just the
        ''' Nenrei_ pair and Toyokaisu_jogen.
        ''' </summary>
        Private Shared m_Nichirei_saisho As String = "Nichirei_saisho"
        Private Shared m_Nichirei_saidai As String = "Nichirei_saidai"
        ''' <summary>
        ''' Taiju_keisu and Taihyomenseki_keisu return the same strings as the like-named
        ''' Yohoyoryo_stage2_view members, whereas Yohoyoryo_all_view has Yoho_taiju_keisu and
        ''' Yoho_taihyomenseki_keisu instead.
        ''' </summary>
        Private Shared m_Taiju_keisu As String = "Taiju_keisu"
        Private Shared m_Taihyomenseki_keisu As String = "Taihyomenseki_keisu"
        Private Shared m_Taihyomenseki_tani As String = "Taihyomenseki_tani"
        Private Shared m_Toyoryo_kubun As String = "Toyoryo_kubun"
        Private Shared m_Toyokaisu_kagen As String = "Toyokaisu_kagen"
        Private Shared m_Toyokaisu_jogen As String = "Toyokaisu_jogen"
        Private Shared m_Toyokeiro_daibunrui_code As String = "Toyokeiro_daibunrui_code"
        Private Shared m_Toyokeiro As String = "Toyokeiro"
        ''' <summary>
        ''' From here the names come in plain and _sz forms, five pairs from Toyotani with
        ''' Toyotani_sz through Toyosaidaiyoryo with Toyosaidaiyoryo_sz; each form is a distinct
        ''' string, so picking the wrong one addresses a different key. Yohoyoryo_stage2_view
        ''' exposes only the _sz form of Toyosaidaiyoryo.
        ''' </summary>
        Private Shared m_Toyotani As String = "Toyotani"
        Private Shared m_Toyosaishoyoryo As String = "Toyosaishoyoryo"
        Private Shared m_Toyotujoyoryo_saisho As String = "Toyotujoyoryo_saisho"
        Private Shared m_Toyotujoyoryo_saidai As String = "Toyotujoyoryo_saidai"
        Private Shared m_Toyosaidaiyoryo As String = "Toyosaidaiyoryo"
        Private Shared m_Toyotani_sz As String = "Toyotani_sz"
        Private Shared m_Toyosaishoyoryo_sz As String = "Toyosaishoyoryo_sz"
        Private Shared m_Toyotujoyoryo_saisho_sz As String = "Toyotujoyoryo_saisho_sz"
        Private Shared m_Toyotujoyoryo_saidai_sz As String = "Toyotujoyoryo_saidai_sz"
        Private Shared m_Toyosaidaiyoryo_sz As String = "Toyosaidaiyoryo_sz"
        ''' <summary>
        ''' Mujokentoyoryo_jogen likewise has a plain and an _sz form, plus _kubun and _tani_kubun
        ''' names; Yohoyoryo_stage2_view repeats only the _kubun and _sz strings.
        ''' </summary>
        Private Shared m_Mujokentoyoryo_jogen_kubun As String = "Mujokentoyoryo_jogen_kubun"
        Private Shared m_Mujokentoyoryo_jogen As String = "Mujokentoyoryo_jogen"
        Private Shared m_Mujokentoyoryo_jogen_sz As String = "Mujokentoyoryo_jogen_sz"
        Private Shared m_Mujokentoyoryo_tani_kubun As String = "Mujokentoyoryo_tani_kubun"
        ''' <summary>
        ''' The six names from Base_id through Data_state have no counterpart in either view class.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' Every getter below just returns its field; since nothing shown writes the fields after
        ''' initialization, each result is the literal set above under the same name.
        ''' </summary>
        Public Shared ReadOnly Property YJcode() As String
            Get
                Return m_YJcode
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
        Public Shared ReadOnly Property Nichirei_saisho() As String
            Get
                Return m_Nichirei_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Nichirei_saidai() As String
            Get
                Return m_Nichirei_saidai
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
        Public Shared ReadOnly Property Taihyomenseki_tani() As String
            Get
                Return m_Taihyomenseki_tani
            End Get
        End Property
        Public Shared ReadOnly Property Toyoryo_kubun() As String
            Get
                Return m_Toyoryo_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Toyokaisu_kagen() As String
            Get
                Return m_Toyokaisu_kagen
            End Get
        End Property
        Public Shared ReadOnly Property Toyokaisu_jogen() As String
            Get
                Return m_Toyokaisu_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Toyokeiro_daibunrui_code() As String
            Get
                Return m_Toyokeiro_daibunrui_code
            End Get
        End Property
        Public Shared ReadOnly Property Toyokeiro() As String
            Get
                Return m_Toyokeiro
            End Get
        End Property
        Public Shared ReadOnly Property Toyotani() As String
            Get
                Return m_Toyotani
            End Get
        End Property
        Public Shared ReadOnly Property Toyosaishoyoryo() As String
            Get
                Return m_Toyosaishoyoryo
            End Get
        End Property
        Public Shared ReadOnly Property Toyotujoyoryo_saisho() As String
            Get
                Return m_Toyotujoyoryo_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Toyotujoyoryo_saidai() As String
            Get
                Return m_Toyotujoyoryo_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Toyosaidaiyoryo() As String
            Get
                Return m_Toyosaidaiyoryo
            End Get
        End Property
        Public Shared ReadOnly Property Toyotani_sz() As String
            Get
                Return m_Toyotani_sz
            End Get
        End Property
        Public Shared ReadOnly Property Toyosaishoyoryo_sz() As String
            Get
                Return m_Toyosaishoyoryo_sz
            End Get
        End Property
        Public Shared ReadOnly Property Toyotujoyoryo_saisho_sz() As String
            Get
                Return m_Toyotujoyoryo_saisho_sz
            End Get
        End Property
        Public Shared ReadOnly Property Toyotujoyoryo_saidai_sz() As String
            Get
                Return m_Toyotujoyoryo_saidai_sz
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
        Public Shared ReadOnly Property Mujokentoyoryo_jogen() As String
            Get
                Return m_Mujokentoyoryo_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Mujokentoyoryo_jogen_sz
            End Get
        End Property
        Public Shared ReadOnly Property Mujokentoyoryo_tani_kubun() As String
            Get
                Return m_Mujokentoyoryo_tani_kubun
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
        ''' <summary>
        ''' Last of the 33 getters; adding a name means adding a private field and a getter in this
        ''' same paired form.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
