Namespace Columns
    ''' <summary>
    ''' Holds the column names of the dosage rule table as shared strings. Callers write
    ''' Yohoyoryo_all.Yoho_YJcode instead of typing the literal. The string is what reaches the
    ''' database: changing a literal changes which column is read or written, while renaming a
    ''' property only breaks callers at compile time.
    ''' </summary>
    Public NotInheritable Class Yohoyoryo_all
        ''' <summary>
        ''' The private constructor and NotInheritable mean no instance can be created or derived.
        ''' Every member is Shared and is reached through the class name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' These fields are not ReadOnly, but nothing in this class assigns them after their
        ''' initializers. Because they are Private, no other class can assign them directly. So each
        ''' property below always returns the literal written here. Keep each literal identical to
        ''' its column, including case and underscores.
        ''' </summary>
        Private Shared m_Yoho_YJcode As String = "Yoho_YJcode"
        ''' <summary>
        ''' Shared field initializers run in declaration order, once, before the first access to any
        ''' Shared member of this class. None of them reads another field, so reordering these
        ''' declarations changes no value.
        ''' </summary>
        Private Shared m_Yoho_sikkan_code As String = "Yoho_sikkan_code"
        ''' <summary>
        ''' Yoho_ryoho_kubun and Yoho_ryoho_code differ only in their last segment. No property here
        ''' returns the shared Yoho_ryoho_ stem alone, so code that builds either name from that
        ''' stem must append _kubun or _code exactly.
        ''' </summary>
        Private Shared m_Yoho_ryoho_kubun As String = "Yoho_ryoho_kubun"
        Private Shared m_Yoho_ryoho_code As String = "Yoho_ryoho_code"
        ''' <summary>
        ''' Every literal in this class equals its property name. So
        ''' Yohoyoryo_all.Yoho_nenrei_taiju_menseki_kubun returns exactly
        ''' "Yoho_nenrei_taiju_menseki_kubun", character for character, and any edit to one side
        ''' alone breaks that match.
        ''' </summary>
        Private Shared m_Yoho_nenrei_taiju_menseki_kubun As String = "Yoho_nenrei_taiju_menseki_kubun"
        Private Shared m_Yoho_nenrei_kubun_code As String = "Yoho_nenrei_kubun_code"
        Private Shared m_Yoho_taiju_keisu As String = "Yoho_taiju_keisu"
        Private Shared m_Yoho_taihyomenseki_keisu As String = "Yoho_taihyomenseki_keisu"
        Private Shared m_Yoho_taihyomenseki_tani As String = "Yoho_taihyomenseki_tani"
        Private Shared m_Yoho_toyoryo_kubun As String = "Yoho_toyoryo_kubun"
        ''' <summary>
        ''' This _kagen name is declared before its _jogen partner, while the tujo_toyakunisu pair
        ''' further down puts _jogen first. Code that pairs these columns by position must not
        ''' assume one order for both pairs.
        ''' </summary>
        Private Shared m_Yoho_toyokaisu_kubun_kagen As String = "Yoho_toyokaisu_kubun_kagen"
        Private Shared m_Yoho_toyokaisu_kubun_jogen As String = "Yoho_toyokaisu_kubun_jogen"
        ''' <summary>
        ''' These are seven separate columns with one field each, not an array. Code that handles
        ''' all of them must name all seven. An eighth column would need its own field and property
        ''' here.
        ''' </summary>
        Private Shared m_Yoho_toyokeiro1 As String = "Yoho_toyokeiro1"
        ''' <summary>
        ''' Concatenating "Yoho_toyokeiro" with the digits 1 to 7 yields exactly the seven literals
        ''' here. A loop that builds names that way matches these properties, but digit 8 produces a
        ''' string no property returns.
        ''' </summary>
        Private Shared m_Yoho_toyokeiro2 As String = "Yoho_toyokeiro2"
        Private Shared m_Yoho_toyokeiro3 As String = "Yoho_toyokeiro3"
        Private Shared m_Yoho_toyokeiro4 As String = "Yoho_toyokeiro4"
        Private Shared m_Yoho_toyokeiro5 As String = "Yoho_toyokeiro5"
        Private Shared m_Yoho_toyokeiro6 As String = "Yoho_toyokeiro6"
        Private Shared m_Yoho_toyokeiro7 As String = "Yoho_toyokeiro7"
        ''' <summary>
        ''' The nine names from Yoho_toyotani to Yoho_toyoijiryo_saidai each have a twin ending in
        ''' _sz, in the same order. Add or remove them in both groups together so the lists stay
        ''' aligned.
        ''' </summary>
        Private Shared m_Yoho_toyotani As String = "Yoho_toyotani"
        ''' <summary>
        ''' Appending "_sz" to any of these nine literals gives its twin below; for example,
        ''' "Yoho_toyotani" becomes "Yoho_toyotani_sz". The same holds for Yoho_mujokentoyoryo_jogen
        ''' further down, making ten _sz names in all.
        ''' </summary>
        Private Shared m_Yoho_toyosaishoyoryo As String = "Yoho_toyosaishoyoryo"
        ''' <summary>
        ''' Three pairs in this group use the _saisho and _saidai suffixes, each with _saisho first:
        ''' toyotujoyoryo, toyoshokiryo and toyoijiryo. Yoho_toyaku_kur further down keeps the same
        ''' order.
        ''' </summary>
        Private Shared m_Yoho_toyotujoyoryo_saisho As String = "Yoho_toyotujoyoryo_saisho"
        Private Shared m_Yoho_toyotujoyoryo_saidai As String = "Yoho_toyotujoyoryo_saidai"
        ''' <summary>
        ''' Yoho_toyosaidaiyoryo and Yoho_toyosaishoyoryo carry saidai and saisho inside the word
        ''' rather than as a suffix. A search for names ending in _saidai or _saisho misses both.
        ''' </summary>
        Private Shared m_Yoho_toyosaidaiyoryo As String = "Yoho_toyosaidaiyoryo"
        Private Shared m_Yoho_toyoshokiryo_saisho As String = "Yoho_toyoshokiryo_saisho"
        Private Shared m_Yoho_toyoshokiryo_saidai As String = "Yoho_toyoshokiryo_saidai"
        Private Shared m_Yoho_toyoijiryo_saisho As String = "Yoho_toyoijiryo_saisho"
        Private Shared m_Yoho_toyoijiryo_saidai As String = "Yoho_toyoijiryo_saidai"
        ''' <summary>
        ''' These are the _sz twins of the nine names above, in the same order.
        ''' </summary>
        Private Shared m_Yoho_toyotani_sz As String = "Yoho_toyotani_sz"
        ''' <summary>
        ''' With both groups in the same order, position 5 is Yoho_toyosaidaiyoryo above and
        ''' Yoho_toyosaidaiyoryo_sz here. Inserting a name into one group without the other shifts
        ''' every later pairing by one.
        ''' </summary>
        Private Shared m_Yoho_toyosaishoyoryo_sz As String = "Yoho_toyosaishoyoryo_sz"
        Private Shared m_Yoho_toyotujoyoryo_saisho_sz As String = "Yoho_toyotujoyoryo_saisho_sz"
        Private Shared m_Yoho_toyotujoyoryo_saidai_sz As String = "Yoho_toyotujoyoryo_saidai_sz"
        Private Shared m_Yoho_toyosaidaiyoryo_sz As String = "Yoho_toyosaidaiyoryo_sz"
        Private Shared m_Yoho_toyoshokiryo_saisho_sz As String = "Yoho_toyoshokiryo_saisho_sz"
        Private Shared m_Yoho_toyoshokiryo_saidai_sz As String = "Yoho_toyoshokiryo_saidai_sz"
        Private Shared m_Yoho_toyoijiryo_saisho_sz As String = "Yoho_toyoijiryo_saisho_sz"
        Private Shared m_Yoho_toyoijiryo_saidai_sz As String = "Yoho_toyoijiryo_saidai_sz"
        ''' <summary>
        ''' Yoho_mujokentoyoryo_jogen also has an _sz twin, two lines below.
        ''' </summary>
        Private Shared m_Yoho_mujokentoyoryo_jogen_kubun As String = "Yoho_mujokentoyoryo_jogen_kubun"
        ''' <summary>
        ''' The three mujokentoyoryo_jogen literals are distinct strings. The _kubun and _sz
        ''' variants around this one are not aliases for it, and passing one where another is meant
        ''' still compiles.
        ''' </summary>
        Private Shared m_Yoho_mujokentoyoryo_jogen As String = "Yoho_mujokentoyoryo_jogen"
        Private Shared m_Yoho_mujokentoyoryo_jogen_sz As String = "Yoho_mujokentoyoryo_jogen_sz"
        ''' <summary>
        ''' This literal has two underscores before tani_kubun, while the similar name in
        ''' Yohoyoryo_stage2 has one. The string is what gets matched against the column, so keep it
        ''' exactly as written. Changing it to look like its neighbours would point at a different
        ''' column name.
        ''' </summary>
        Private Shared m_Yoho_mujokentoyoryo__tani_kubun As String = "Yoho_mujokentoyoryo__tani_kubun"
        ''' <summary>
        ''' Yoho_tujo_toyakunisu_jogen and Yoho_toyakunisu_jogen differ only by the tujo_ segment. A
        ''' substring search for toyakunisu_jogen therefore matches both names.
        ''' </summary>
        Private Shared m_Yoho_tujo_toyakunisu_jogen As String = "Yoho_tujo_toyakunisu_jogen"
        Private Shared m_Yoho_tujo_toyakunisu_kagen As String = "Yoho_tujo_toyakunisu_kagen"
        ''' <summary>
        ''' Unlike the tujo_ pair above, this name has no _kagen counterpart. Yohoyoryo_all_view
        ''' uses the same string.
        ''' </summary>
        Private Shared m_Yoho_toyakunisu_jogen As String = "Yoho_toyakunisu_jogen"
        ''' <summary>
        ''' Yoho_kyuyaku_nissu_kagen stands alone, since no _jogen name with the same stem is
        ''' declared in this class.
        ''' </summary>
        Private Shared m_Yoho_kyuyaku_nissu_kagen As String = "Yoho_kyuyaku_nissu_kagen"
        ''' <summary>
        ''' Keep the kur segment exactly as written in both _saisho and _saidai literals, because
        ''' the literal decides which column is addressed.
        ''' </summary>
        Private Shared m_Yoho_toyaku_kur_saisho As String = "Yoho_toyaku_kur_saisho"
        Private Shared m_Yoho_toyaku_kur_saidai As String = "Yoho_toyaku_kur_saidai"
        ''' <summary>
        ''' Each of the three toyosokudo keisu names is followed by a matching _tani name.
        ''' Yoho_taihyomenseki_keisu above follows the same pattern, but Yoho_taiju_keisu has no
        ''' _tani name.
        ''' </summary>
        Private Shared m_Yoho_toyosokudo_kubun As String = "Yoho_toyosokudo_kubun"
        ''' <summary>
        ''' Each _tani literal is its keisu literal with "_tani" appended; for example,
        ''' "Yoho_toyosokudo_jikan_keisu" becomes "Yoho_toyosokudo_jikan_keisu_tani". The three
        ''' pairs come in the order jikan, taiju, taihyomenseki.
        ''' </summary>
        Private Shared m_Yoho_toyosokudo_jikan_keisu As String = "Yoho_toyosokudo_jikan_keisu"
        Private Shared m_Yoho_toyosokudo_jikan_keisu_tani As String = "Yoho_toyosokudo_jikan_keisu_tani"
        Private Shared m_Yoho_toyosokudo_taiju_keisu As String = "Yoho_toyosokudo_taiju_keisu"
        Private Shared m_Yoho_toyosokudo_taiju_keisu_tani As String = "Yoho_toyosokudo_taiju_keisu_tani"
        Private Shared m_Yoho_toyosokudo_taihyomenseki_keisu As String = "Yoho_toyosokudo_taihyomenseki_keisu"
        Private Shared m_Yoho_toyosokudo_taihyomenseki_keisu_tani As String = "Yoho_toyosokudo_taihyomenseki_keisu_tani"
        ''' <summary>
        ''' Yoho_tazai_heiyo_kubun has no digit. A loop over "Yoho_tazai_heiyo_code" with 1 to 3
        ''' produces the three numbered names below but never this one.
        ''' </summary>
        Private Shared m_Yoho_tazai_heiyo_kubun As String = "Yoho_tazai_heiyo_kubun"
        ''' <summary>
        ''' These are three fixed numbered columns, like the toyokeiro group. A fourth would need
        ''' its own field and property.
        ''' </summary>
        Private Shared m_Yoho_tazai_heiyo_code1 As String = "Yoho_tazai_heiyo_code1"
        Private Shared m_Yoho_tazai_heiyo_code2 As String = "Yoho_tazai_heiyo_code2"
        Private Shared m_Yoho_tazai_heiyo_code3 As String = "Yoho_tazai_heiyo_code3"
        ''' <summary>
        ''' The five fields from here to Yoho_yobi_flag are the last with the Yoho_ prefix. Two of
        ''' them, Yoho_kaitonichi_flag and Yoho_yobi_flag, end in _flag.
        ''' </summary>
        Private Shared m_Yoho_tekigizogen_kubun As String = "Yoho_tekigizogen_kubun"
        Private Shared m_Yoho_setumei As String = "Yoho_setumei"
        Private Shared m_Yoho_bikou As String = "Yoho_bikou"
        Private Shared m_Yoho_kaitonichi_flag As String = "Yoho_kaitonichi_flag"
        Private Shared m_Yoho_yobi_flag As String = "Yoho_yobi_flag"
        ''' <summary>
        ''' Base_id and the create, update and Data_state names have no Yoho_ prefix.
        ''' Yohoyoryo_stage2 declares the same six strings, so either class's properties address
        ''' these columns.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        ''' <summary>
        ''' Create_date with Create_user_id and Update_date with Update_user_id form two parallel
        ''' pairs. Data_state follows them and shares neither prefix.
        ''' </summary>
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' Each property only returns its field. There is no validation, trimming or lookup.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_YJcode() As String
            Get
                ' Reading this property first runs the class initialization if no Shared member
                ' was touched before. After that, every property returns its already-set field
                ' with no further work.
                Return m_Yoho_YJcode
            End Get
        End Property
        ''' <summary>
        ''' The 69 properties match the 69 fields one to one and in the same order. A new column
        ''' needs both a private field and a public property, or callers cannot reach its name.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_sikkan_code() As String
            Get
                Return m_Yoho_sikkan_code
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_ryoho_kubun() As String
            Get
                Return m_Yoho_ryoho_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_ryoho_code() As String
            Get
                Return m_Yoho_ryoho_code
            End Get
        End Property
        ''' <summary>
        ''' There is no setter, so callers can only read. An assignment such as
        ''' Yohoyoryo_all.Yoho_nenrei_taiju_menseki_kubun = x fails to compile.
        ''' </summary>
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
        Public Shared ReadOnly Property Yoho_taihyomenseki_tani() As String
            Get
                Return m_Yoho_taihyomenseki_tani
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoryo_kubun() As String
            Get
                Return m_Yoho_toyoryo_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokaisu_kubun_kagen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_kagen
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokaisu_kubun_jogen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_jogen
            End Get
        End Property
        ''' <summary>
        ''' Yoho_toyokeiro1 to Yoho_toyokeiro7 are separate properties with no indexed accessor.
        ''' Choosing one by a runtime number needs a Select Case or a name built by concatenation.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_toyokeiro1() As String
            Get
                Return m_Yoho_toyokeiro1
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro2() As String
            Get
                Return m_Yoho_toyokeiro2
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro3() As String
            Get
                Return m_Yoho_toyokeiro3
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro4() As String
            Get
                Return m_Yoho_toyokeiro4
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro5() As String
            Get
                Return m_Yoho_toyokeiro5
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro6() As String
            Get
                Return m_Yoho_toyokeiro6
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyokeiro7() As String
            Get
                Return m_Yoho_toyokeiro7
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyotani() As String
            Get
                Return m_Yoho_toyotani
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosaishoyoryo() As String
            Get
                Return m_Yoho_toyosaishoyoryo
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyotujoyoryo_saisho() As String
            Get
                Return m_Yoho_toyotujoyoryo_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyotujoyoryo_saidai() As String
            Get
                Return m_Yoho_toyotujoyoryo_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosaidaiyoryo() As String
            Get
                Return m_Yoho_toyosaidaiyoryo
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoshokiryo_saisho() As String
            Get
                Return m_Yoho_toyoshokiryo_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoshokiryo_saidai() As String
            Get
                Return m_Yoho_toyoshokiryo_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoijiryo_saisho() As String
            Get
                Return m_Yoho_toyoijiryo_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoijiryo_saidai() As String
            Get
                Return m_Yoho_toyoijiryo_saidai
            End Get
        End Property
        ''' <summary>
        ''' Each _sz property sits nine properties after its twin; for example, Yoho_toyotani heads
        ''' the earlier block and Yoho_toyotani_sz heads this one. That fixed offset holds only
        ''' while both blocks keep the same length.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_toyotani_sz() As String
            Get
                Return m_Yoho_toyotani_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosaishoyoryo_sz() As String
            Get
                Return m_Yoho_toyosaishoyoryo_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyotujoyoryo_saisho_sz() As String
            Get
                Return m_Yoho_toyotujoyoryo_saisho_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyotujoyoryo_saidai_sz() As String
            Get
                Return m_Yoho_toyotujoyoryo_saidai_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosaidaiyoryo_sz() As String
            Get
                Return m_Yoho_toyosaidaiyoryo_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoshokiryo_saisho_sz() As String
            Get
                Return m_Yoho_toyoshokiryo_saisho_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoshokiryo_saidai_sz() As String
            Get
                Return m_Yoho_toyoshokiryo_saidai_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoijiryo_saisho_sz() As String
            Get
                Return m_Yoho_toyoijiryo_saisho_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyoijiryo_saidai_sz() As String
            Get
                Return m_Yoho_toyoijiryo_saidai_sz
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_mujokentoyoryo_jogen_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_kubun
            End Get
        End Property
        ''' <summary>
        ''' Yoho_mujokentoyoryo_jogen is the tenth name with an _sz twin, but its twin property
        ''' comes straight after it rather than in a separate block.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_mujokentoyoryo_jogen() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_sz
            End Get
        End Property
        ''' <summary>
        ''' The property name keeps the double underscore as well. Callers must write
        ''' Yoho_mujokentoyoryo__tani_kubun with two underscores, because a single-underscore
        ''' spelling does not compile against this class.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_mujokentoyoryo__tani_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo__tani_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tujo_toyakunisu_jogen() As String
            Get
                Return m_Yoho_tujo_toyakunisu_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tujo_toyakunisu_kagen() As String
            Get
                Return m_Yoho_tujo_toyakunisu_kagen
            End Get
        End Property
        ''' <summary>
        ''' Yoho_toyakunisu_jogen is distinct from Yoho_tujo_toyakunisu_jogen two properties above.
        ''' Picking the wrong one still compiles and addresses the other column.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_toyakunisu_jogen() As String
            Get
                Return m_Yoho_toyakunisu_jogen
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_kyuyaku_nissu_kagen() As String
            Get
                Return m_Yoho_kyuyaku_nissu_kagen
            End Get
        End Property
        ''' <summary>
        ''' Yoho_toyaku_kur_saisho and Yoho_toyaku_kur_saidai follow the _saisho-then-_saidai order
        ''' used by the three pairs in the toyotani group.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_toyaku_kur_saisho() As String
            Get
                Return m_Yoho_toyaku_kur_saisho
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyaku_kur_saidai() As String
            Get
                Return m_Yoho_toyaku_kur_saidai
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_kubun() As String
            Get
                Return m_Yoho_toyosokudo_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_jikan_keisu() As String
            Get
                Return m_Yoho_toyosokudo_jikan_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_jikan_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_jikan_keisu_tani
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_taiju_keisu() As String
            Get
                Return m_Yoho_toyosokudo_taiju_keisu
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_taiju_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_taiju_keisu_tani
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_toyosokudo_taihyomenseki_keisu() As String
            Get
                Return m_Yoho_toyosokudo_taihyomenseki_keisu
            End Get
        End Property
        ''' <summary>
        ''' This is the last of the three keisu and _tani property pairs. Each _tani property
        ''' returns its keisu literal plus "_tani".
        ''' </summary>
        Public Shared ReadOnly Property Yoho_toyosokudo_taihyomenseki_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_taihyomenseki_keisu_tani
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tazai_heiyo_kubun() As String
            Get
                Return m_Yoho_tazai_heiyo_kubun
            End Get
        End Property
        ''' <summary>
        ''' Numbering starts at 1. Code that maps a zero-based index i onto these properties must
        ''' use i + 1, so index 0 maps to Yoho_tazai_heiyo_code1 and index 2 to
        ''' Yoho_tazai_heiyo_code3.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_tazai_heiyo_code1() As String
            Get
                Return m_Yoho_tazai_heiyo_code1
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tazai_heiyo_code2() As String
            Get
                Return m_Yoho_tazai_heiyo_code2
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tazai_heiyo_code3() As String
            Get
                Return m_Yoho_tazai_heiyo_code3
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_tekigizogen_kubun() As String
            Get
                Return m_Yoho_tekigizogen_kubun
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_setumei() As String
            Get
                Return m_Yoho_setumei
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_bikou() As String
            Get
                Return m_Yoho_bikou
            End Get
        End Property
        ''' <summary>
        ''' Yoho_kaitonichi_flag and Yoho_yobi_flag are the only properties in this class whose
        ''' names end in _flag.
        ''' </summary>
        Public Shared ReadOnly Property Yoho_kaitonichi_flag() As String
            Get
                Return m_Yoho_kaitonichi_flag
            End Get
        End Property
        Public Shared ReadOnly Property Yoho_yobi_flag() As String
            Get
                Return m_Yoho_yobi_flag
            End Get
        End Property
        ''' <summary>
        ''' From Base_id on, property names carry no Yoho_ prefix. Code that filters this class's
        ''' names by the Yoho_ prefix leaves out these six.
        ''' </summary>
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
        ''' Data_state is the last property and pairs with no other name. Like every getter here, it
        ''' is a plain field read that returns the same string reference each time, so calling it
        ''' per row allocates nothing.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
