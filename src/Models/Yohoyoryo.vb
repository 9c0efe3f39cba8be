' Declares the data shapes for the Yohoyoryo tables and views as partial classes of read-write
' String auto-properties with no logic. The two table classes derive from ModelBase, and the
' Business classes of the same names subclass all four to add constructors that fill these
' properties. Every field is typed String, so values are held as text and any parsing falls to the
' code that reads them.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Namespace Models
'fieldsテーブル
Public Partial Class Yohoyoryo_all
    Inherits ModelBase

    ''' <summary>
    ''' Yohoyoryo_all derives from ModelBase and declares 63 String auto-properties that start as
    ''' Nothing; their order is the argument order of the Business constructor. Each name carries
    ''' the Yoho_ prefix that Yohoyoryo_stage2 drops, so these names are not shared with that class
    ''' and nothing can copy between them by name.
    ''' </summary>
    Public Property Yoho_YJcode As String
    Public Property Yoho_sikkan_code As String
    Public Property Yoho_ryoho_kubun As String
    Public Property Yoho_ryoho_code As String
    Public Property Yoho_nenrei_taiju_menseki_kubun As String
    Public Property Yoho_nenrei_kubun_code As String
    Public Property Yoho_taiju_keisu As String
    Public Property Yoho_taihyomenseki_keisu As String
    Public Property Yoho_taihyomenseki_tani As String
    Public Property Yoho_toyoryo_kubun As String
    Public Property Yoho_toyokaisu_kubun_kagen As String
    Public Property Yoho_toyokaisu_kubun_jogen As String
    ''' <summary>
    ''' Yoho_toyokeiro1 through Yoho_toyokeiro7 are seven independent properties with no collection
    ''' behind them, so code that walks them has to name each one.
    ''' </summary>
    Public Property Yoho_toyokeiro1 As String
    Public Property Yoho_toyokeiro2 As String
    Public Property Yoho_toyokeiro3 As String
    Public Property Yoho_toyokeiro4 As String
    Public Property Yoho_toyokeiro5 As String
    Public Property Yoho_toyokeiro6 As String
    Public Property Yoho_toyokeiro7 As String
    Public Property Yoho_toyotani As String
    Public Property Yoho_toyosaishoyoryo As String
    Public Property Yoho_toyotujoyoryo_saisho As String
    Public Property Yoho_toyotujoyoryo_saidai As String
    Public Property Yoho_toyosaidaiyoryo As String
    Public Property Yoho_toyoshokiryo_saisho As String
    Public Property Yoho_toyoshokiryo_saidai As String
    Public Property Yoho_toyoijiryo_saisho As String
    Public Property Yoho_toyoijiryo_saidai As String
    Public Property Yoho_toyotani_sz As String
    Public Property Yoho_toyosaishoyoryo_sz As String
    Public Property Yoho_toyotujoyoryo_saisho_sz As String
    Public Property Yoho_toyotujoyoryo_saidai_sz As String
    Public Property Yoho_toyosaidaiyoryo_sz As String
    Public Property Yoho_toyoshokiryo_saisho_sz As String
    Public Property Yoho_toyoshokiryo_saidai_sz As String
    Public Property Yoho_toyoijiryo_saisho_sz As String
    Public Property Yoho_toyoijiryo_saidai_sz As String
    Public Property Yoho_mujokentoyoryo_jogen_kubun As String
    Public Property Yoho_mujokentoyoryo_jogen As String
    Public Property Yoho_mujokentoyoryo_jogen_sz As String
    ''' <summary>
    ''' The double underscore is part of the name and is matched exactly by the Business constructor
    ''' parameter and the Schema row column.
    ''' </summary>
    Public Property Yoho_mujokentoyoryo__tani_kubun As String
    Public Property Yoho_tujo_toyakunisu_jogen As String
    Public Property Yoho_tujo_toyakunisu_kagen As String
    Public Property Yoho_toyakunisu_jogen As String
    Public Property Yoho_kyuyaku_nissu_kagen As String
    Public Property Yoho_toyaku_kur_saisho As String
    Public Property Yoho_toyaku_kur_saidai As String
    Public Property Yoho_toyosokudo_kubun As String
    Public Property Yoho_toyosokudo_jikan_keisu As String
    Public Property Yoho_toyosokudo_jikan_keisu_tani As String
    Public Property Yoho_toyosokudo_taiju_keisu As String
    Public Property Yoho_toyosokudo_taiju_keisu_tani As String
    Public Property Yoho_toyosokudo_taihyomenseki_keisu As String
    Public Property Yoho_toyosokudo_taihyomenseki_keisu_tani As String
    Public Property Yoho_tazai_heiyo_kubun As String
    Public Property Yoho_tazai_heiyo_code1 As String
    Public Property Yoho_tazai_heiyo_code2 As String
    Public Property Yoho_tazai_heiyo_code3 As String
    Public Property Yoho_tekigizogen_kubun As String
    Public Property Yoho_setumei As String
    Public Property Yoho_bikou As String
    Public Property Yoho_kaitonichi_flag As String
    Public Property Yoho_yobi_flag As String

End Class

'fieldsテーブル
Public Partial Class Yohoyoryo_all_view

    ''' <summary>
    ''' Yohoyoryo_all_view declares no base class in this part and no Base_id or stamp properties;
    ''' its 21 properties start as Nothing. Drug_code and Drug_name have no counterpart in
    ''' Yohoyoryo_all, while the Yoho_ properties that follow keep that class's exact names.
    ''' </summary>
    Public Property Drug_code As String
    Public Property Drug_name As String
    Public Property Yoho_nenrei_taiju_menseki_kubun As String
    Public Property Yoho_nenrei_kubun_code As String
    Public Property Nenrei_kubun_mei As String
    Public Property Nenrei_kubun_nenrei_kansan_saisho As String
    Public Property Nenrei_kubun_nenrei_kansan_saidai As String
    Public Property Nenrei_kubun_nissu_kansan_saisho As String
    Public Property Nenrei_kubun_nissu_kansa_saidai As String
    Public Property Yoho_taiju_keisu As String
    Public Property Yoho_taihyomenseki_keisu As String
    Public Property Yoho_toyoryo_kubun As String
    Public Property Yoho_toyokaisu_kubun_jogen As String
    Public Property Toyokaisu_mei As String
    Public Property Toyokaisu_keisu As String
    Public Property Yoho_toyakunisu_jogen As String
    Public Property Tani_mei As String
    Public Property Tani_mei_sz As String
    Public Property Yoho_toyosaidaiyoryo_sz As String
    Public Property Yoho_mujokentoyoryo_jogen_kubun As String
    Public Property Yoho_mujokentoyoryo_jogen_sz As String

End Class

'------------------------
'ステージ2-2（通常）
'------------------------
Public Partial Class Yohoyoryo_stage2

    Inherits ModelBase

    ''' <summary>
    ''' Yohoyoryo_stage2 derives from ModelBase like Yohoyoryo_all but declares 27 unprefixed String
    ''' properties, whose order is the argument order of its Business constructor.
    ''' </summary>
    Public Property YJcode As String
    Public Property Nenrei_saisho As String
    Public Property Nenrei_saidai As String
    Public Property Nichirei_saisho As String
    Public Property Nichirei_saidai As String
    Public Property Taiju_keisu As String
    Public Property Taihyomenseki_keisu As String
    Public Property Taihyomenseki_tani As String
    Public Property Toyoryo_kubun As String
    Public Property Toyokaisu_kagen As String
    Public Property Toyokaisu_jogen As String
    Public Property Toyokeiro_daibunrui_code As String
    ''' <summary>
    ''' A single Toyokeiro sits beside Toyokeiro_daibunrui_code where Yohoyoryo_all has seven
    ''' numbered Yoho_toyokeiro properties.
    ''' </summary>
    Public Property Toyokeiro As String
    Public Property Toyotani As String
    Public Property Toyosaishoyoryo As String
    Public Property Toyotujoyoryo_saisho As String
    Public Property Toyotujoyoryo_saidai As String
    Public Property Toyosaidaiyoryo As String
    Public Property Toyotani_sz As String
    Public Property Toyosaishoyoryo_sz As String
    Public Property Toyotujoyoryo_saisho_sz As String
    Public Property Toyotujoyoryo_saidai_sz As String
    Public Property Toyosaidaiyoryo_sz As String
    Public Property Mujokentoyoryo_jogen_kubun As String
    Public Property Mujokentoyoryo_jogen As String
    Public Property Mujokentoyoryo_jogen_sz As String
    Public Property Mujokentoyoryo_tani_kubun As String

End Class

Public Partial Class Yohoyoryo_stage2_view

    ''' <summary>
    ''' Yohoyoryo_stage2_view declares no base class in this part; its 12 properties reuse stage-two
    ''' names apart from Drug_code, Drug_name and Tani_mei_sz.
    ''' </summary>
    Public Property Drug_code As String
    Public Property Drug_name As String
    Public Property Nenrei_saisho As String
    Public Property Nenrei_saidai As String
    Public Property Taiju_keisu As String
    Public Property Taihyomenseki_keisu As String
    Public Property Toyoryo_kubun As String
    Public Property Toyokaisu_jogen As String
    Public Property Tani_mei_sz As String
    Public Property Toyosaidaiyoryo_sz As String
    Public Property Mujokentoyoryo_jogen_kubun As String
    Public Property Mujokentoyoryo_jogen_sz As String

End Class


End Namespace
