' Holds a long list of fixed name strings, each exposed by a Shared read-only property over a
' private Shared field set to the property's own name, so Medical_exam.Tensu yields "Tensu". The
' class has only a private constructor and is NotInheritable, so it is used only through these
' properties, and the shared initialiser fills every field before the first read. Several names
' come in numbered runs: Shisetu1 to Shisetu10, Yobi1 to Yobi10, and four
' Lower_age_kasan/Upper_age_kasan/Agekasan_code_kasan groups. Others pair a base name with a
' variant ending in "_keta" or "2", or starting with "Old_". Each member is its own literal; none
' is derived from another at run time.
Namespace Columns

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''  Medical_exam 
	''' </summary>
	''' -----------------------------------------------------------------------------
    Public NotInheritable Class Medical_exam

        ''' <summary>
        ''' コンストラクタ<para></para>
        ''' </summary>
        Private Sub New()
        End Sub


        ''' <summary>
        ''' Unlike the other classes in this namespace, this list opens with Henkou_kbn rather than
        ''' an "_id" name, and the class has no Base_id. The text matches
        ''' Master_update_control.Henkou_kbn.
        ''' </summary>
        Private Shared m_Henkou_kbn As String = "Henkou_kbn"


        ''' <summary>
        ''' The getter only returns the field. No member of this class assigns a field after
        ''' initialisation, so every read yields the same text.
        ''' </summary>
        Public Shared ReadOnly Property Henkou_kbn() As String
            Get
                Return m_Henkou_kbn
            End Get
        End Property

        Private Shared m_Master_kind As String = "Master_kind"


        Public Shared ReadOnly Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
        End Property

        Private Shared m_Medical_code As String = "Medical_code"


        Public Shared ReadOnly Property Medical_code() As String
            Get
                Return m_Medical_code
            End Get
        End Property

        ''' <summary>
        ''' Medical_name_keta is declared before Medical_name, and Medical_kananame_keta before
        ''' Medical_kananame. Each "_keta" name is a separate literal, so renaming one name of a
        ''' pair leaves its partner unchanged.
        ''' </summary>
        Private Shared m_Medical_name_keta As String = "Medical_name_keta"


        Public Shared ReadOnly Property Medical_name_keta() As String
            Get
                Return m_Medical_name_keta
            End Get
        End Property

        Private Shared m_Medical_name As String = "Medical_name"


        Public Shared ReadOnly Property Medical_name() As String
            Get
                Return m_Medical_name
            End Get
        End Property

        Private Shared m_Medical_kananame_keta As String = "Medical_kananame_keta"


        Public Shared ReadOnly Property Medical_kananame_keta() As String
            Get
                Return m_Medical_kananame_keta
            End Get
        End Property

        ''' <summary>
        ''' An ordinal sort of the "Medical_" names gives Medical_code, Medical_kananame,
        ''' Medical_kananame_keta, Medical_name, Medical_name_keta, Medical_name_standard,
        ''' Medical_observe_kbn. The order is decided at the first differing character, for example
        ''' 'k' before 'n', and "_keta" before "_standard".
        ''' </summary>
        Private Shared m_Medical_kananame As String = "Medical_kananame"


        Public Shared ReadOnly Property Medical_kananame() As String
            Get
                Return m_Medical_kananame
            End Get
        End Property

        ''' <summary>
        ''' The three Kikaku names follow a code, keta, name order, which differs from the
        ''' keta-then-name order of the Medical group above. Declaration order has no effect on the
        ''' strings.
        ''' </summary>
        Private Shared m_Kikaku_code As String = "Kikaku_code"


        Public Shared ReadOnly Property Kikaku_code() As String
            Get
                Return m_Kikaku_code
            End Get
        End Property

        Private Shared m_Kikaku_keta As String = "Kikaku_keta"


        Public Shared ReadOnly Property Kikaku_keta() As String
            Get
                Return m_Kikaku_keta
            End Get
        End Property

        Private Shared m_Kikaku_name As String = "Kikaku_name"


        Public Shared ReadOnly Property Kikaku_name() As String
            Get
                Return m_Kikaku_name
            End Get
        End Property

        ''' <summary>
        ''' Tensu_discrimination precedes Tensu, and the same pair reappears later with an "Old_"
        ''' prefix. That later text uses a lowercase 't', so "Old_" &amp; Tensu gives "Old_Tensu",
        ''' which does not equal Old_tensu.
        ''' </summary>
        Private Shared m_Tensu_discrimination As String = "Tensu_discrimination"


        Public Shared ReadOnly Property Tensu_discrimination() As String
            Get
                Return m_Tensu_discrimination
            End Get
        End Property

        Private Shared m_Tensu As String = "Tensu"


        Public Shared ReadOnly Property Tensu() As String
            Get
                Return m_Tensu
            End Get
        End Property

        Private Shared m_Nyugaitekiyo_kbn As String = "Nyugaitekiyo_kbn"


        Public Shared ReadOnly Property Nyugaitekiyo_kbn() As String
            Get
                Return m_Nyugaitekiyo_kbn
            End Get
        End Property

        ''' <summary>
        ''' "Oldtekiyo_kbn" has no underscore after "Old", unlike "Old_tensu", so a name built by
        ''' joining "Old_" to another name will not match it.
        ''' </summary>
        Private Shared m_Oldtekiyo_kbn As String = "Oldtekiyo_kbn"


        Public Shared ReadOnly Property Oldtekiyo_kbn() As String
            Get
                Return m_Oldtekiyo_kbn
            End Get
        End Property

        ''' <summary>
        ''' Tensuransyukei has a later counterpart, Tensuransyukei_nyuin. A StartsWith test on
        ''' "Tensuransyukei" matches both, while an exact comparison tells them apart.
        ''' </summary>
        Private Shared m_Tensuransyukei As String = "Tensuransyukei"


        Public Shared ReadOnly Property Tensuransyukei() As String
            Get
                Return m_Tensuransyukei
            End Get
        End Property

        Private Shared m_Houkatutaisyo_kensa As String = "Houkatutaisyo_kensa"


        Public Shared ReadOnly Property Houkatutaisyo_kensa() As String
            Get
                Return m_Houkatutaisyo_kensa
            End Get
        End Property

        ''' <summary>
        ''' Yobi1 is declared here, far from Yobi2 to Yobi10 near the end. The position does not
        ''' affect any returned value.
        ''' </summary>
        Private Shared m_Yobi1 As String = "Yobi1"


        Public Shared ReadOnly Property Yobi1() As String
            Get
                Return m_Yobi1
            End Get
        End Property

        ''' <summary>
        ''' "DPC" is the only name in this class written entirely in capitals, so a case-sensitive
        ''' comparison needs exactly this casing.
        ''' </summary>
        Private Shared m_DPC As String = "DPC"


        Public Shared ReadOnly Property DPC() As String
            Get
                Return m_DPC
            End Get
        End Property

        Private Shared m_Byoshintekiyo_kbn As String = "Byoshintekiyo_kbn"


        Public Shared ReadOnly Property Byoshintekiyo_kbn() As String
            Get
                Return m_Byoshintekiyo_kbn
            End Get
        End Property

        Private Shared m_Image_operation_kbn As String = "Image_operation_kbn"


        Public Shared ReadOnly Property Image_operation_kbn() As String
            Get
                Return m_Image_operation_kbn
            End Get
        End Property

        Private Shared m_Medical_observe_kbn As String = "Medical_observe_kbn"


        Public Shared ReadOnly Property Medical_observe_kbn() As String
            Get
                Return m_Medical_observe_kbn
            End Get
        End Property

        Private Shared m_Kango_kasan As String = "Kango_kasan"


        Public Shared ReadOnly Property Kango_kasan() As String
            Get
                Return m_Kango_kasan
            End Get
        End Property

        Private Shared m_Anesthesia_kbn As String = "Anesthesia_kbn"


        Public Shared ReadOnly Property Anesthesia_kbn() As String
            Get
                Return m_Anesthesia_kbn
            End Get
        End Property

        ''' <summary>
        ''' Nyuinkihon and the later Nyuinkihon_kb are distinct strings, and the later one adds
        ''' "_kb", not "_kbn".
        ''' </summary>
        Private Shared m_Nyuinkihon As String = "Nyuinkihon"


        Public Shared ReadOnly Property Nyuinkihon() As String
            Get
                Return m_Nyuinkihon
            End Get
        End Property

        Private Shared m_Byomeikanren_kbn As String = "Byomeikanren_kbn"


        Public Shared ReadOnly Property Byomeikanren_kbn() As String
            Get
                Return m_Byomeikanren_kbn
            End Get
        End Property

        Private Shared m_Shidoukanri As String = "Shidoukanri"


        Public Shared ReadOnly Property Shidoukanri() As String
            Get
                Return m_Shidoukanri
            End Get
        End Property

        ''' <summary>
        ''' Zitunissu and Zitukaisu are both nine characters long and differ only after "Zitu", so
        ''' they compare unequal from the fifth character on.
        ''' </summary>
        Private Shared m_Zitunissu As String = "Zitunissu"


        Public Shared ReadOnly Property Zitunissu() As String
            Get
                Return m_Zitunissu
            End Get
        End Property

        Private Shared m_Zitukaisu As String = "Zitukaisu"


        Public Shared ReadOnly Property Zitukaisu() As String
            Get
                Return m_Zitukaisu
            End Get
        End Property

        ''' <summary>
        ''' The literal is spelled exactly as the property name. Any hand-written literal meant to
        ''' match it must use the same spelling.
        ''' </summary>
        Private Shared m_Iyauhinkanren_kbn As String = "Iyauhinkanren_kbn"


        Public Shared ReadOnly Property Iyauhinkanren_kbn() As String
            Get
                Return m_Iyauhinkanren_kbn
            End Get
        End Property

        ''' <summary>
        ''' Kizami_discrimination is separated from Kizami and Kizami_tensu by Lower_limit and
        ''' Upper_limit. Grouping in the file is only a matter of declaration order and does not
        ''' change any returned string.
        ''' </summary>
        Private Shared m_Kizami_discrimination As String = "Kizami_discrimination"


        Public Shared ReadOnly Property Kizami_discrimination() As String
            Get
                Return m_Kizami_discrimination
            End Get
        End Property

        ''' <summary>
        ''' Lower_limit and Upper_limit form a pair. Lower_age/Upper_age and the four numbered
        ''' Lower_age_kasan/Upper_age_kasan pairs below follow the same Lower-then-Upper order.
        ''' </summary>
        Private Shared m_Lower_limit As String = "Lower_limit"


        Public Shared ReadOnly Property Lower_limit() As String
            Get
                Return m_Lower_limit
            End Get
        End Property

        Private Shared m_Upper_limit As String = "Upper_limit"


        Public Shared ReadOnly Property Upper_limit() As String
            Get
                Return m_Upper_limit
            End Get
        End Property

        Private Shared m_Kizami As String = "Kizami"


        Public Shared ReadOnly Property Kizami() As String
            Get
                Return m_Kizami
            End Get
        End Property

        Private Shared m_Kizami_tensu As String = "Kizami_tensu"


        Public Shared ReadOnly Property Kizami_tensu() As String
            Get
                Return m_Kizami_tensu
            End Get
        End Property

        ''' <summary>
        ''' Err_syori and Err_syori_kbn are separated by Upper_limit_kaisu, and a StartsWith test on
        ''' "Err_syori" matches both.
        ''' </summary>
        Private Shared m_Err_syori As String = "Err_syori"


        Public Shared ReadOnly Property Err_syori() As String
            Get
                Return m_Err_syori
            End Get
        End Property

        ''' <summary>
        ''' "Upper_limit" is a prefix of "Upper_limit_kaisu", so only an exact comparison
        ''' distinguishes the two names.
        ''' </summary>
        Private Shared m_Upper_limit_kaisu As String = "Upper_limit_kaisu"


        Public Shared ReadOnly Property Upper_limit_kaisu() As String
            Get
                Return m_Upper_limit_kaisu
            End Get
        End Property

        Private Shared m_Err_syori_kbn As String = "Err_syori_kbn"


        Public Shared ReadOnly Property Err_syori_kbn() As String
            Get
                Return m_Err_syori_kbn
            End Get
        End Property

        Private Shared m_Kasan_code As String = "Kasan_code"


        Public Shared ReadOnly Property Kasan_code() As String
            Get
                Return m_Kasan_code
            End Get
        End Property

        Private Shared m_Tuban As String = "Tuban"


        Public Shared ReadOnly Property Tuban() As String
            Get
                Return m_Tuban
            End Get
        End Property

        Private Shared m_Tusoku_age As String = "Tusoku_age"


        Public Shared ReadOnly Property Tusoku_age() As String
            Get
                Return m_Tusoku_age
            End Get
        End Property

        ''' <summary>
        ''' "Lower_age" is also the leading text of Lower_age_kasan1 to Lower_age_kasan4, so
        ''' StartsWith("Lower_age") matches five names in this class. The same holds for
        ''' "Upper_age".
        ''' </summary>
        Private Shared m_Lower_age As String = "Lower_age"


        Public Shared ReadOnly Property Lower_age() As String
            Get
                Return m_Lower_age
            End Get
        End Property

        Private Shared m_Upper_age As String = "Upper_age"


        Public Shared ReadOnly Property Upper_age() As String
            Get
                Return m_Upper_age
            End Get
        End Property

        Private Shared m_Timekasan_kbn As String = "Timekasan_kbn"


        Public Shared ReadOnly Property Timekasan_kbn() As String
            Get
                Return m_Timekasan_kbn
            End Get
        End Property

        ''' <summary>
        ''' Kizyunhutekigou_kbn and Kizyunhutekigou_kizyun share their first 17 characters and
        ''' differ at the 18th, 'b' against 'i', so an ordinal sort puts the "_kbn" name first.
        ''' </summary>
        Private Shared m_Kizyunhutekigou_kbn As String = "Kizyunhutekigou_kbn"


        Public Shared ReadOnly Property Kizyunhutekigou_kbn() As String
            Get
                Return m_Kizyunhutekigou_kbn
            End Get
        End Property

        Private Shared m_Kizyunhutekigou_kizyun As String = "Kizyunhutekigou_kizyun"


        Public Shared ReadOnly Property Kizyunhutekigou_kizyun() As String
            Get
                Return m_Kizyunhutekigou_kizyun
            End Get
        End Property

        Private Shared m_Syochi_nyuyouji_kbn As String = "Syochi_nyuyouji_kbn"


        Public Shared ReadOnly Property Syochi_nyuyouji_kbn() As String
            Get
                Return m_Syochi_nyuyouji_kbn
            End Get
        End Property

        Private Shared m_Kyoku_tei_kbn As String = "Kyoku_tei_kbn"


        Public Shared ReadOnly Property Kyoku_tei_kbn() As String
            Get
                Return m_Kyoku_tei_kbn
            End Get
        End Property

        Private Shared m_Hospitalization_kbn As String = "Hospitalization_kbn"


        Public Shared ReadOnly Property Hospitalization_kbn() As String
            Get
                Return m_Hospitalization_kbn
            End Get
        End Property

        Private Shared m_Donor_kbn As String = "Donor_kbn"


        Public Shared ReadOnly Property Donor_kbn() As String
            Get
                Return m_Donor_kbn
            End Get
        End Property

        ''' <summary>
        ''' "Kensa" begins both Kensa_kbn and Kensagroup_kbn. At the sixth character, '_' (0x5F)
        ''' sorts before 'g' (0x67), so Kensa_kbn comes first in an ordinal sort.
        ''' </summary>
        Private Shared m_Kensa_kbn As String = "Kensa_kbn"


        Public Shared ReadOnly Property Kensa_kbn() As String
            Get
                Return m_Kensa_kbn
            End Get
        End Property

        Private Shared m_Kensagroup_kbn As String = "Kensagroup_kbn"


        Public Shared ReadOnly Property Kensagroup_kbn() As String
            Get
                Return m_Kensagroup_kbn
            End Get
        End Property

        Private Shared m_Teigentaisyo_kbn As String = "Teigentaisyo_kbn"


        Public Shared ReadOnly Property Teigentaisyo_kbn() As String
            Get
                Return m_Teigentaisyo_kbn
            End Get
        End Property

        Private Shared m_Sekizuiyuhatu As String = "Sekizuiyuhatu"


        Public Shared ReadOnly Property Sekizuiyuhatu() As String
            Get
                Return m_Sekizuiyuhatu
            End Get
        End Property

        Private Shared m_Keibu As String = "Keibu"


        Public Shared ReadOnly Property Keibu() As String
            Get
                Return m_Keibu
            End Get
        End Property

        ''' <summary>
        ''' "Zidou", declared later, is a prefix of "Zidouhougou", so StartsWith("Zidou") matches
        ''' both names and exact comparison is needed to pick one.
        ''' </summary>
        Private Shared m_Zidouhougou As String = "Zidouhougou"


        Public Shared ReadOnly Property Zidouhougou() As String
            Get
                Return m_Zidouhougou
            End Get
        End Property

        Private Shared m_Gairaikanrikasan_kbn As String = "Gairaikanrikasan_kbn"


        Public Shared ReadOnly Property Gairaikanrikasan_kbn() As String
            Get
                Return m_Gairaikanrikasan_kbn
            End Get
        End Property

        ''' <summary>
        ''' Old_tensu_discrimination and Old_tensu repeat the earlier
        ''' Tensu_discrimination-then-Tensu order, but as separate literals and not as values built
        ''' from those names.
        ''' </summary>
        Private Shared m_Old_tensu_discrimination As String = "Old_tensu_discrimination"


        Public Shared ReadOnly Property Old_tensu_discrimination() As String
            Get
                Return m_Old_tensu_discrimination
            End Get
        End Property

        Private Shared m_Old_tensu As String = "Old_tensu"


        Public Shared ReadOnly Property Old_tensu() As String
            Get
                Return m_Old_tensu
            End Get
        End Property

        ''' <summary>
        ''' Kanjinamehenkou_kb, Kananamehenkou_kb, Tusokukasantaisyogai_kb, Houkatu_kb,
        ''' Tyoonpakasan_kb and Nyuinkihon_kb end in "_kb", while 24 other names in this class
        ''' contain "_kbn". The suffix therefore cannot be assumed when writing a literal by hand.
        ''' </summary>
        Private Shared m_Kanjinamehenkou_kb As String = "Kanjinamehenkou_kb"


        Public Shared ReadOnly Property Kanjinamehenkou_kb() As String
            Get
                Return m_Kanjinamehenkou_kb
            End Get
        End Property

        Private Shared m_Kananamehenkou_kb As String = "Kananamehenkou_kb"


        Public Shared ReadOnly Property Kananamehenkou_kb() As String
            Get
                Return m_Kananamehenkou_kb
            End Get
        End Property

        Private Shared m_Kentaikensa_komento As String = "Kentaikensa_komento"


        Public Shared ReadOnly Property Kentaikensa_komento() As String
            Get
                Return m_Kentaikensa_komento
            End Get
        End Property

        Private Shared m_Tusokukasantaisyogai_kb As String = "Tusokukasantaisyogai_kb"


        Public Shared ReadOnly Property Tusokukasantaisyogai_kb() As String
            Get
                Return m_Tusokukasantaisyogai_kb
            End Get
        End Property

        Private Shared m_Houkatu_kb As String = "Houkatu_kb"


        Public Shared ReadOnly Property Houkatu_kb() As String
            Get
                Return m_Houkatu_kb
            End Get
        End Property

        Private Shared m_Tyoonpakasan_kb As String = "Tyoonpakasan_kb"


        Public Shared ReadOnly Property Tyoonpakasan_kb() As String
            Get
                Return m_Tyoonpakasan_kb
            End Get
        End Property

        Private Shared m_Nyuinkihon_kb As String = "Nyuinkihon_kb"


        Public Shared ReadOnly Property Nyuinkihon_kb() As String
            Get
                Return m_Nyuinkihon_kb
            End Get
        End Property

        Private Shared m_Tensuransyukei_nyuin As String = "Tensuransyukei_nyuin"


        Public Shared ReadOnly Property Tensuransyukei_nyuin() As String
            Get
                Return m_Tensuransyukei_nyuin
            End Get
        End Property

        Private Shared m_Zidou As String = "Zidou"


        Public Shared ReadOnly Property Zidou() As String
            Get
                Return m_Zidou
            End Get
        End Property

        ''' <summary>
        ''' Kokuzi_kbn1 and Kokuzi_kbn2 put their digit after "_kbn", while Kubun_bango2 and its
        ''' siblings put the digit straight after the base name. Kokuzi_kbn1 has no unnumbered
        ''' counterpart.
        ''' </summary>
        Private Shared m_Kokuzi_kbn1 As String = "Kokuzi_kbn1"


        Public Shared ReadOnly Property Kokuzi_kbn1() As String
            Get
                Return m_Kokuzi_kbn1
            End Get
        End Property

        Private Shared m_Kokuzi_kbn2 As String = "Kokuzi_kbn2"


        Public Shared ReadOnly Property Kokuzi_kbn2() As String
            Get
                Return m_Kokuzi_kbn2
            End Get
        End Property

        Private Shared m_Area_kasan As String = "Area_kasan"


        Public Shared ReadOnly Property Area_kasan() As String
            Get
                Return m_Area_kasan
            End Get
        End Property

        Private Shared m_Sickbed_kbn As String = "Sickbed_kbn"


        Public Shared ReadOnly Property Sickbed_kbn() As String
            Get
                Return m_Sickbed_kbn
            End Get
        End Property

        ''' <summary>
        ''' Shisetu1 to Shisetu10 are ten separate fields. An ordinal sort orders them Shisetu1,
        ''' Shisetu10, Shisetu2 … Shisetu9, so code that needs numeric order cannot rely on sorting
        ''' the names as text.
        ''' </summary>
        Private Shared m_Shisetu1 As String = "Shisetu1"


        Public Shared ReadOnly Property Shisetu1() As String
            Get
                Return m_Shisetu1
            End Get
        End Property

        Private Shared m_Shisetu2 As String = "Shisetu2"


        Public Shared ReadOnly Property Shisetu2() As String
            Get
                Return m_Shisetu2
            End Get
        End Property

        Private Shared m_Shisetu3 As String = "Shisetu3"


        Public Shared ReadOnly Property Shisetu3() As String
            Get
                Return m_Shisetu3
            End Get
        End Property

        Private Shared m_Shisetu4 As String = "Shisetu4"


        Public Shared ReadOnly Property Shisetu4() As String
            Get
                Return m_Shisetu4
            End Get
        End Property

        Private Shared m_Shisetu5 As String = "Shisetu5"


        Public Shared ReadOnly Property Shisetu5() As String
            Get
                Return m_Shisetu5
            End Get
        End Property

        Private Shared m_Shisetu6 As String = "Shisetu6"


        Public Shared ReadOnly Property Shisetu6() As String
            Get
                Return m_Shisetu6
            End Get
        End Property

        Private Shared m_Shisetu7 As String = "Shisetu7"


        Public Shared ReadOnly Property Shisetu7() As String
            Get
                Return m_Shisetu7
            End Get
        End Property

        Private Shared m_Shisetu8 As String = "Shisetu8"


        Public Shared ReadOnly Property Shisetu8() As String
            Get
                Return m_Shisetu8
            End Get
        End Property

        Private Shared m_Shisetu9 As String = "Shisetu9"


        Public Shared ReadOnly Property Shisetu9() As String
            Get
                Return m_Shisetu9
            End Get
        End Property

        ''' <summary>
        ''' "Shisetu10" has nine characters, while Shisetu1 to Shisetu9 have eight, so fixed-width
        ''' handling of these names must allow for the extra digit.
        ''' </summary>
        Private Shared m_Shisetu10 As String = "Shisetu10"


        Public Shared ReadOnly Property Shisetu10() As String
            Get
                Return m_Shisetu10
            End Get
        End Property

        Private Shared m_Tyoonpagyokosekai As String = "Tyoonpagyokosekai"


        Public Shared ReadOnly Property Tyoonpagyokosekai() As String
            Get
                Return m_Tyoonpagyokosekai
            End Get
        End Property

        Private Shared m_Tankitaizai_ope As String = "Tankitaizai_ope"


        Public Shared ReadOnly Property Tankitaizai_ope() As String
            Get
                Return m_Tankitaizai_ope
            End Get
        End Property

        Private Shared m_Dental_kbn As String = "Dental_kbn"


        Public Shared ReadOnly Property Dental_kbn() As String
            Get
                Return m_Dental_kbn
            End Get
        End Property

        ''' <summary>
        ''' Code_kigou and Kokuzi_kigou share a suffix, and below them Code_syou/Code_bu and
        ''' Kokuzi_syou/Kokuzi_bu repeat the same pattern with the two prefixes.
        ''' </summary>
        Private Shared m_Code_kigou As String = "Code_kigou"


        Public Shared ReadOnly Property Code_kigou() As String
            Get
                Return m_Code_kigou
            End Get
        End Property

        Private Shared m_Kokuzi_kigou As String = "Kokuzi_kigou"


        Public Shared ReadOnly Property Kokuzi_kigou() As String
            Get
                Return m_Kokuzi_kigou
            End Get
        End Property

        ''' <summary>
        ''' Henkou_date and Henkou_kbn at the top share the prefix "Henkou_". Six names in this
        ''' class end in "_date": Henkou_date, Haishi_date, Start_date, End_date, Create_date and
        ''' Update_date.
        ''' </summary>
        Private Shared m_Henkou_date As String = "Henkou_date"


        Public Shared ReadOnly Property Henkou_date() As String
            Get
                Return m_Henkou_date
            End Get
        End Property

        Private Shared m_Haishi_date As String = "Haishi_date"


        Public Shared ReadOnly Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
        End Property

        Private Shared m_Order_no As String = "Order_no"


        Public Shared ReadOnly Property Order_no() As String
            Get
                Return m_Order_no
            End Get
        End Property

        ''' <summary>
        ''' Code_syou, Code_bu, Kubun_bango, Kubun_edaban and Page_bango form the first set. The
        ''' later set swaps "Code_" for "Kokuzi_" and appends "2" to the last three names.
        ''' </summary>
        Private Shared m_Code_syou As String = "Code_syou"


        Public Shared ReadOnly Property Code_syou() As String
            Get
                Return m_Code_syou
            End Get
        End Property

        Private Shared m_Code_bu As String = "Code_bu"


        Public Shared ReadOnly Property Code_bu() As String
            Get
                Return m_Code_bu
            End Get
        End Property

        Private Shared m_Kubun_bango As String = "Kubun_bango"


        Public Shared ReadOnly Property Kubun_bango() As String
            Get
                Return m_Kubun_bango
            End Get
        End Property

        Private Shared m_Kubun_edaban As String = "Kubun_edaban"


        Public Shared ReadOnly Property Kubun_edaban() As String
            Get
                Return m_Kubun_edaban
            End Get
        End Property

        Private Shared m_Page_bango As String = "Page_bango"


        Public Shared ReadOnly Property Page_bango() As String
            Get
                Return m_Page_bango
            End Get
        End Property

        Private Shared m_Kokuzi_syou As String = "Kokuzi_syou"


        Public Shared ReadOnly Property Kokuzi_syou() As String
            Get
                Return m_Kokuzi_syou
            End Get
        End Property

        Private Shared m_Kokuzi_bu As String = "Kokuzi_bu"


        Public Shared ReadOnly Property Kokuzi_bu() As String
            Get
                Return m_Kokuzi_bu
            End Get
        End Property

        ''' <summary>
        ''' "Kubun_bango" is a prefix of "Kubun_bango2", so a StartsWith test matches both names.
        ''' The same applies to Kubun_edaban2 and Page_bango2.
        ''' </summary>
        Private Shared m_Kubun_bango2 As String = "Kubun_bango2"


        Public Shared ReadOnly Property Kubun_bango2() As String
            Get
                Return m_Kubun_bango2
            End Get
        End Property

        Private Shared m_Kubun_edaban2 As String = "Kubun_edaban2"


        Public Shared ReadOnly Property Kubun_edaban2() As String
            Get
                Return m_Kubun_edaban2
            End Get
        End Property

        Private Shared m_Page_bango2 As String = "Page_bango2"


        Public Shared ReadOnly Property Page_bango2() As String
            Get
                Return m_Page_bango2
            End Get
        End Property

        ''' <summary>
        ''' Four groups each declare Lower_age_kasanN, Upper_age_kasanN and Agekasan_code_kasanN for
        ''' N from 1 to 4, twelve names in all. "Lower_age_kasan" &amp; 3 equals the text of
        ''' Lower_age_kasan3, but no member matches N = 0 or N = 5.
        ''' </summary>
        Private Shared m_Lower_age_kasan1 As String = "Lower_age_kasan1"


        Public Shared ReadOnly Property Lower_age_kasan1() As String
            Get
                Return m_Lower_age_kasan1
            End Get
        End Property

        Private Shared m_Upper_age_kasan1 As String = "Upper_age_kasan1"


        Public Shared ReadOnly Property Upper_age_kasan1() As String
            Get
                Return m_Upper_age_kasan1
            End Get
        End Property

        ''' <summary>
        ''' "Agekasan" is written as one word here, unlike "Lower_age_kasan1". EndsWith("_kasan1")
        ''' still matches exactly the three names of the first group.
        ''' </summary>
        Private Shared m_Agekasan_code_kasan1 As String = "Agekasan_code_kasan1"


        Public Shared ReadOnly Property Agekasan_code_kasan1() As String
            Get
                Return m_Agekasan_code_kasan1
            End Get
        End Property

        Private Shared m_Lower_age_kasan2 As String = "Lower_age_kasan2"


        Public Shared ReadOnly Property Lower_age_kasan2() As String
            Get
                Return m_Lower_age_kasan2
            End Get
        End Property

        Private Shared m_Upper_age_kasan2 As String = "Upper_age_kasan2"


        Public Shared ReadOnly Property Upper_age_kasan2() As String
            Get
                Return m_Upper_age_kasan2
            End Get
        End Property

        Private Shared m_Agekasan_code_kasan2 As String = "Agekasan_code_kasan2"


        Public Shared ReadOnly Property Agekasan_code_kasan2() As String
            Get
                Return m_Agekasan_code_kasan2
            End Get
        End Property

        Private Shared m_Lower_age_kasan3 As String = "Lower_age_kasan3"


        Public Shared ReadOnly Property Lower_age_kasan3() As String
            Get
                Return m_Lower_age_kasan3
            End Get
        End Property

        Private Shared m_Upper_age_kasan3 As String = "Upper_age_kasan3"


        Public Shared ReadOnly Property Upper_age_kasan3() As String
            Get
                Return m_Upper_age_kasan3
            End Get
        End Property

        Private Shared m_Agekasan_code_kasan3 As String = "Agekasan_code_kasan3"


        Public Shared ReadOnly Property Agekasan_code_kasan3() As String
            Get
                Return m_Agekasan_code_kasan3
            End Get
        End Property

        Private Shared m_Lower_age_kasan4 As String = "Lower_age_kasan4"


        Public Shared ReadOnly Property Lower_age_kasan4() As String
            Get
                Return m_Lower_age_kasan4
            End Get
        End Property

        Private Shared m_Upper_age_kasan4 As String = "Upper_age_kasan4"


        Public Shared ReadOnly Property Upper_age_kasan4() As String
            Get
                Return m_Upper_age_kasan4
            End Get
        End Property

        ''' <summary>
        ''' This name closes the numbered groups; the class declares no fifth group.
        ''' </summary>
        Private Shared m_Agekasan_code_kasan4 As String = "Agekasan_code_kasan4"


        Public Shared ReadOnly Property Agekasan_code_kasan4() As String
            Get
                Return m_Agekasan_code_kasan4
            End Get
        End Property

        Private Shared m_Idoukanren As String = "Idoukanren"


        Public Shared ReadOnly Property Idoukanren() As String
            Get
                Return m_Idoukanren
            End Get
        End Property

        ''' <summary>
        ''' Medical_name_standard is declared far from Medical_name. StartsWith("Medical_name")
        ''' matches three names: Medical_name, Medical_name_keta and Medical_name_standard.
        ''' </summary>
        Private Shared m_Medical_name_standard As String = "Medical_name_standard"


        Public Shared ReadOnly Property Medical_name_standard() As String
            Get
                Return m_Medical_name_standard
            End Get
        End Property

        ''' <summary>
        ''' With Yobi1 above, Yobi2 to Yobi10 make ten names. An ordinal sort places "Yobi10"
        ''' between "Yobi1" and "Yobi2".
        ''' </summary>
        Private Shared m_Yobi2 As String = "Yobi2"


        Public Shared ReadOnly Property Yobi2() As String
            Get
                Return m_Yobi2
            End Get
        End Property

        Private Shared m_Yobi3 As String = "Yobi3"


        Public Shared ReadOnly Property Yobi3() As String
            Get
                Return m_Yobi3
            End Get
        End Property

        Private Shared m_Yobi4 As String = "Yobi4"


        Public Shared ReadOnly Property Yobi4() As String
            Get
                Return m_Yobi4
            End Get
        End Property

        Private Shared m_Yobi5 As String = "Yobi5"


        Public Shared ReadOnly Property Yobi5() As String
            Get
                Return m_Yobi5
            End Get
        End Property

        Private Shared m_Yobi6 As String = "Yobi6"


        Public Shared ReadOnly Property Yobi6() As String
            Get
                Return m_Yobi6
            End Get
        End Property

        Private Shared m_Yobi7 As String = "Yobi7"


        Public Shared ReadOnly Property Yobi7() As String
            Get
                Return m_Yobi7
            End Get
        End Property

        Private Shared m_Yobi8 As String = "Yobi8"


        Public Shared ReadOnly Property Yobi8() As String
            Get
                Return m_Yobi8
            End Get
        End Property

        Private Shared m_Yobi9 As String = "Yobi9"


        Public Shared ReadOnly Property Yobi9() As String
            Get
                Return m_Yobi9
            End Get
        End Property

        Private Shared m_Yobi10 As String = "Yobi10"


        Public Shared ReadOnly Property Yobi10() As String
            Get
                Return m_Yobi10
            End Get
        End Property

        ''' <summary>
        ''' The text is identical to that of Master_update_control.Start_date.
        ''' </summary>
        Private Shared m_Start_date As String = "Start_date"


        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property

        Private Shared m_End_date As String = "End_date"


        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property

        ''' <summary>
        ''' Hidden_flag and Ikou_flag are the only names in this class ending in "_flag".
        ''' </summary>
        Private Shared m_Hidden_flag As String = "Hidden_flag"


        Public Shared ReadOnly Property Hidden_flag() As String
            Get
                Return m_Hidden_flag
            End Get
        End Property

        Private Shared m_Ikou_flag As String = "Ikou_flag"


        Public Shared ReadOnly Property Ikou_flag() As String
            Get
                Return m_Ikou_flag
            End Get
        End Property

		
        ''' <summary>
        ''' The five closing names match those of every other class in this namespace, and each is
        ''' read by its own property, so their order here does not matter.
        ''' </summary>
        Private Shared m_Create_date As String = "Create_date"


        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property

        Private Shared m_Create_user_id As String = "Create_user_id"


        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property

        Private Shared m_Update_date As String = "Update_date"


        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property

        Private Shared m_Update_user_id As String = "Update_user_id"


        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property

        Private Shared m_Data_state As String = "Data_state"


        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

    End Class 

End Namespace
