' Wraps each of the four Models classes for the Yohoyoryo tables and views in a Business subclass
' that adds only constructors: an empty one, one taking every field as an argument, and one
' copying from the matching FENDAZA.Schema row type. Values flow from a schema row or a caller's
' argument list straight into the inherited properties, one assignment per property, with no
' conversion, validation or defaulting, so an object holds exactly what it was given. The two
' table classes also take Base_id, the create and update stamps and Data_state, while the two
' _view classes set none of these. Only the parameterless constructors call InitializeClass, which
' is empty in every class.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
'-----------------------------------------------------------------------
'用法用量マスタテーブル拡張
'-----------------------------------------------------------------------
Namespace Business
''' <summary>
''' Adds constructors to the generated model. The base must be named in full: inside
''' FENDAZA.Business the bare name Yohoyoryo_all would resolve to this class itself.
''' </summary>
Public Class Yohoyoryo_all
    Inherits FENDAZA.Models.Yohoyoryo_all

    ''' <summary>
    ''' The parameterless constructor leaves every String property Nothing and goes through
    ''' InitializeClass, the one hook for setup on this path; it suits callers that fill properties
    ''' one at a time.
    ''' </summary>
    Public Sub New()
        ' InitializeClass is private and empty, so this call does nothing yet; code placed in it
        ' runs only here, because the other two constructors never call it.
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes the 63 String columns in the same order as the property list of Models.Yohoyoryo_all,
    ''' then Base_id, the create and update stamps and Data_state. Because the first 63 parameters
    ''' share one type, swapping two positional arguments still compiles and stores each value in
    ''' the wrong property; named arguments avoid that. Adding or removing a column means changing
    ''' this signature, its assignments, the row constructor and every caller together.
    ''' </summary>
    Public Sub New(ByVal yoho_YJcode As String, ByVal yoho_sikkan_code As String, ByVal yoho_ryoho_kubun As String, ByVal yoho_ryoho_code As String, ByVal yoho_nenrei_taiju_menseki_kubun As String, ByVal yoho_nenrei_kubun_code As String, ByVal yoho_taiju_keisu As String, ByVal yoho_taihyomenseki_keisu As String, ByVal yoho_taihyomenseki_tani As String, ByVal yoho_toyoryo_kubun As String, ByVal yoho_toyokaisu_kubun_kagen As String, ByVal yoho_toyokaisu_kubun_jogen As String, ByVal yoho_toyokeiro1 As String, ByVal yoho_toyokeiro2 As String, ByVal yoho_toyokeiro3 As String, ByVal yoho_toyokeiro4 As String, ByVal yoho_toyokeiro5 As String, ByVal yoho_toyokeiro6 As String, ByVal yoho_toyokeiro7 As String, ByVal yoho_toyotani As String, ByVal yoho_toyosaishoyoryo As String, ByVal yoho_toyotujoyoryo_saisho As String, ByVal yoho_toyotujoyoryo_saidai As String, ByVal yoho_toyosaidaiyoryo As String, ByVal yoho_toyoshokiryo_saisho As String, ByVal yoho_toyoshokiryo_saidai As String, ByVal yoho_toyoijiryo_saisho As String, ByVal yoho_toyoijiryo_saidai As String, ByVal yoho_toyotani_sz As String, ByVal yoho_toyosaishoyoryo_sz As String, ByVal yoho_toyotujoyoryo_saisho_sz As String, ByVal yoho_toyotujoyoryo_saidai_sz As String, ByVal yoho_toyosaidaiyoryo_sz As String, ByVal yoho_toyoshokiryo_saisho_sz As String, ByVal yoho_toyoshokiryo_saidai_sz As String, ByVal yoho_toyoijiryo_saisho_sz As String, ByVal yoho_toyoijiryo_saidai_sz As String, ByVal yoho_mujokentoyoryo_jogen_kubun As String, ByVal yoho_mujokentoyoryo_jogen As String, ByVal yoho_mujokentoyoryo_jogen_sz As String, ByVal yoho_mujokentoyoryo__tani_kubun As String, ByVal yoho_tujo_toyakunisu_jogen As String, ByVal yoho_tujo_toyakunisu_kagen As String, ByVal yoho_toyakunisu_jogen As String, ByVal yoho_kyuyaku_nissu_kagen As String, ByVal yoho_toyaku_kur_saisho As String, ByVal yoho_toyaku_kur_saidai As String, ByVal yoho_toyosokudo_kubun As String, ByVal yoho_toyosokudo_jikan_keisu As String, ByVal yoho_toyosokudo_jikan_keisu_tani As String, ByVal yoho_toyosokudo_taiju_keisu As String, ByVal yoho_toyosokudo_taiju_keisu_tani As String, ByVal yoho_toyosokudo_taihyomenseki_keisu As String, ByVal yoho_toyosokudo_taihyomenseki_keisu_tani As String, ByVal yoho_tazai_heiyo_kubun As String, ByVal yoho_tazai_heiyo_code1 As String, ByVal yoho_tazai_heiyo_code2 As String, ByVal yoho_tazai_heiyo_code3 As String, ByVal yoho_tekigizogen_kubun As String, ByVal yoho_setumei As String, ByVal yoho_bikou As String, ByVal yoho_kaitonichi_flag As String, ByVal yoho_yobi_flag As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

        ' VB names are case-insensitive, so each parameter hides the property it matches and only
        ' the Me. qualifier makes the left side the property. Without it, each line would assign a
        ' parameter to itself and leave the property Nothing.
        Me.Yoho_YJcode = yoho_YJcode
        Me.Yoho_sikkan_code = yoho_sikkan_code
        Me.Yoho_ryoho_kubun = yoho_ryoho_kubun
        Me.Yoho_ryoho_code = yoho_ryoho_code
        Me.Yoho_nenrei_taiju_menseki_kubun = yoho_nenrei_taiju_menseki_kubun
        Me.Yoho_nenrei_kubun_code = yoho_nenrei_kubun_code
        Me.Yoho_taiju_keisu = yoho_taiju_keisu
        Me.Yoho_taihyomenseki_keisu = yoho_taihyomenseki_keisu
        Me.Yoho_taihyomenseki_tani = yoho_taihyomenseki_tani
        Me.Yoho_toyoryo_kubun = yoho_toyoryo_kubun
        Me.Yoho_toyokaisu_kubun_kagen = yoho_toyokaisu_kubun_kagen
        Me.Yoho_toyokaisu_kubun_jogen = yoho_toyokaisu_kubun_jogen
        Me.Yoho_toyokeiro1 = yoho_toyokeiro1
        Me.Yoho_toyokeiro2 = yoho_toyokeiro2
        Me.Yoho_toyokeiro3 = yoho_toyokeiro3
        Me.Yoho_toyokeiro4 = yoho_toyokeiro4
        Me.Yoho_toyokeiro5 = yoho_toyokeiro5
        Me.Yoho_toyokeiro6 = yoho_toyokeiro6
        Me.Yoho_toyokeiro7 = yoho_toyokeiro7
        Me.Yoho_toyotani = yoho_toyotani
        Me.Yoho_toyosaishoyoryo = yoho_toyosaishoyoryo
        Me.Yoho_toyotujoyoryo_saisho = yoho_toyotujoyoryo_saisho
        Me.Yoho_toyotujoyoryo_saidai = yoho_toyotujoyoryo_saidai
        Me.Yoho_toyosaidaiyoryo = yoho_toyosaidaiyoryo
        Me.Yoho_toyoshokiryo_saisho = yoho_toyoshokiryo_saisho
        Me.Yoho_toyoshokiryo_saidai = yoho_toyoshokiryo_saidai
        Me.Yoho_toyoijiryo_saisho = yoho_toyoijiryo_saisho
        Me.Yoho_toyoijiryo_saidai = yoho_toyoijiryo_saidai
        Me.Yoho_toyotani_sz = yoho_toyotani_sz
        Me.Yoho_toyosaishoyoryo_sz = yoho_toyosaishoyoryo_sz
        Me.Yoho_toyotujoyoryo_saisho_sz = yoho_toyotujoyoryo_saisho_sz
        Me.Yoho_toyotujoyoryo_saidai_sz = yoho_toyotujoyoryo_saidai_sz
        Me.Yoho_toyosaidaiyoryo_sz = yoho_toyosaidaiyoryo_sz
        Me.Yoho_toyoshokiryo_saisho_sz = yoho_toyoshokiryo_saisho_sz
        Me.Yoho_toyoshokiryo_saidai_sz = yoho_toyoshokiryo_saidai_sz
        Me.Yoho_toyoijiryo_saisho_sz = yoho_toyoijiryo_saisho_sz
        Me.Yoho_toyoijiryo_saidai_sz = yoho_toyoijiryo_saidai_sz
        Me.Yoho_mujokentoyoryo_jogen_kubun = yoho_mujokentoyoryo_jogen_kubun
        Me.Yoho_mujokentoyoryo_jogen = yoho_mujokentoyoryo_jogen
        Me.Yoho_mujokentoyoryo_jogen_sz = yoho_mujokentoyoryo_jogen_sz
        ' The double underscore appears identically in the parameter, the property and the Schema
        ' row column, so a rename has to touch all three; Yohoyoryo_stage2 spells its counterpart
        ' with one underscore, so the two never pair up by name.
        Me.Yoho_mujokentoyoryo__tani_kubun = yoho_mujokentoyoryo__tani_kubun
        Me.Yoho_tujo_toyakunisu_jogen = yoho_tujo_toyakunisu_jogen
        Me.Yoho_tujo_toyakunisu_kagen = yoho_tujo_toyakunisu_kagen
        Me.Yoho_toyakunisu_jogen = yoho_toyakunisu_jogen
        Me.Yoho_kyuyaku_nissu_kagen = yoho_kyuyaku_nissu_kagen
        Me.Yoho_toyaku_kur_saisho = yoho_toyaku_kur_saisho
        Me.Yoho_toyaku_kur_saidai = yoho_toyaku_kur_saidai
        Me.Yoho_toyosokudo_kubun = yoho_toyosokudo_kubun
        Me.Yoho_toyosokudo_jikan_keisu = yoho_toyosokudo_jikan_keisu
        Me.Yoho_toyosokudo_jikan_keisu_tani = yoho_toyosokudo_jikan_keisu_tani
        Me.Yoho_toyosokudo_taiju_keisu = yoho_toyosokudo_taiju_keisu
        Me.Yoho_toyosokudo_taiju_keisu_tani = yoho_toyosokudo_taiju_keisu_tani
        Me.Yoho_toyosokudo_taihyomenseki_keisu = yoho_toyosokudo_taihyomenseki_keisu
        Me.Yoho_toyosokudo_taihyomenseki_keisu_tani = yoho_toyosokudo_taihyomenseki_keisu_tani
        Me.Yoho_tazai_heiyo_kubun = yoho_tazai_heiyo_kubun
        Me.Yoho_tazai_heiyo_code1 = yoho_tazai_heiyo_code1
        Me.Yoho_tazai_heiyo_code2 = yoho_tazai_heiyo_code2
        Me.Yoho_tazai_heiyo_code3 = yoho_tazai_heiyo_code3
        Me.Yoho_tekigizogen_kubun = yoho_tekigizogen_kubun
        Me.Yoho_setumei = yoho_setumei
        Me.Yoho_bikou = yoho_bikou
        Me.Yoho_kaitonichi_flag = yoho_kaitonichi_flag
        Me.Yoho_yobi_flag = yoho_yobi_flag
        ' The last six assignments fill the stamps and state rather than table columns, taken from
        ' the arguments as given: this constructor does not read the clock or the current user
        ' itself.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is of the DataState type from FENDAZA.Common.Enums, which is what that import
        ' supplies here.
        Me.Data_state = data_state

    End Sub

    ''' <summary>
    ''' Builds the object from a FENDAZA.Schema.Yohoyoryo_allRow, reading each row property once and
    ''' storing its value unchanged. Nothing checks row for Nothing, so a null row fails with a
    ''' NullReferenceException on the first read; like the field constructor, this path skips
    ''' InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Yohoyoryo_allRow)

        ' Every assignment is independent, so their order has no effect on the result; a column
        ' added to both the row and the model but not copied here is left Nothing without any
        ' error.
        Me.Yoho_YJcode = row.Yoho_YJcode
        Me.Yoho_sikkan_code = row.Yoho_sikkan_code
        Me.Yoho_ryoho_kubun = row.Yoho_ryoho_kubun
        Me.Yoho_ryoho_code = row.Yoho_ryoho_code
        Me.Yoho_nenrei_taiju_menseki_kubun = row.Yoho_nenrei_taiju_menseki_kubun
        Me.Yoho_nenrei_kubun_code = row.Yoho_nenrei_kubun_code
        Me.Yoho_taiju_keisu = row.Yoho_taiju_keisu
        Me.Yoho_taihyomenseki_keisu = row.Yoho_taihyomenseki_keisu
        Me.Yoho_taihyomenseki_tani = row.Yoho_taihyomenseki_tani
        Me.Yoho_toyoryo_kubun = row.Yoho_toyoryo_kubun
        Me.Yoho_toyokaisu_kubun_kagen = row.Yoho_toyokaisu_kubun_kagen
        Me.Yoho_toyokaisu_kubun_jogen = row.Yoho_toyokaisu_kubun_jogen
        Me.Yoho_toyokeiro1 = row.Yoho_toyokeiro1
        Me.Yoho_toyokeiro2 = row.Yoho_toyokeiro2
        Me.Yoho_toyokeiro3 = row.Yoho_toyokeiro3
        Me.Yoho_toyokeiro4 = row.Yoho_toyokeiro4
        Me.Yoho_toyokeiro5 = row.Yoho_toyokeiro5
        Me.Yoho_toyokeiro6 = row.Yoho_toyokeiro6
        Me.Yoho_toyokeiro7 = row.Yoho_toyokeiro7
        Me.Yoho_toyotani = row.Yoho_toyotani
        Me.Yoho_toyosaishoyoryo = row.Yoho_toyosaishoyoryo
        Me.Yoho_toyotujoyoryo_saisho = row.Yoho_toyotujoyoryo_saisho
        Me.Yoho_toyotujoyoryo_saidai = row.Yoho_toyotujoyoryo_saidai
        Me.Yoho_toyosaidaiyoryo = row.Yoho_toyosaidaiyoryo
        Me.Yoho_toyoshokiryo_saisho = row.Yoho_toyoshokiryo_saisho
        Me.Yoho_toyoshokiryo_saidai = row.Yoho_toyoshokiryo_saidai
        Me.Yoho_toyoijiryo_saisho = row.Yoho_toyoijiryo_saisho
        Me.Yoho_toyoijiryo_saidai = row.Yoho_toyoijiryo_saidai
        Me.Yoho_toyotani_sz = row.Yoho_toyotani_sz
        Me.Yoho_toyosaishoyoryo_sz = row.Yoho_toyosaishoyoryo_sz
        Me.Yoho_toyotujoyoryo_saisho_sz = row.Yoho_toyotujoyoryo_saisho_sz
        Me.Yoho_toyotujoyoryo_saidai_sz = row.Yoho_toyotujoyoryo_saidai_sz
        Me.Yoho_toyosaidaiyoryo_sz = row.Yoho_toyosaidaiyoryo_sz
        Me.Yoho_toyoshokiryo_saisho_sz = row.Yoho_toyoshokiryo_saisho_sz
        Me.Yoho_toyoshokiryo_saidai_sz = row.Yoho_toyoshokiryo_saidai_sz
        Me.Yoho_toyoijiryo_saisho_sz = row.Yoho_toyoijiryo_saisho_sz
        Me.Yoho_toyoijiryo_saidai_sz = row.Yoho_toyoijiryo_saidai_sz
        Me.Yoho_mujokentoyoryo_jogen_kubun = row.Yoho_mujokentoyoryo_jogen_kubun
        Me.Yoho_mujokentoyoryo_jogen = row.Yoho_mujokentoyoryo_jogen
        Me.Yoho_mujokentoyoryo_jogen_sz = row.Yoho_mujokentoyoryo_jogen_sz
        Me.Yoho_mujokentoyoryo__tani_kubun = row.Yoho_mujokentoyoryo__tani_kubun
        Me.Yoho_tujo_toyakunisu_jogen = row.Yoho_tujo_toyakunisu_jogen
        Me.Yoho_tujo_toyakunisu_kagen = row.Yoho_tujo_toyakunisu_kagen
        Me.Yoho_toyakunisu_jogen = row.Yoho_toyakunisu_jogen
        Me.Yoho_kyuyaku_nissu_kagen = row.Yoho_kyuyaku_nissu_kagen
        Me.Yoho_toyaku_kur_saisho = row.Yoho_toyaku_kur_saisho
        Me.Yoho_toyaku_kur_saidai = row.Yoho_toyaku_kur_saidai
        Me.Yoho_toyosokudo_kubun = row.Yoho_toyosokudo_kubun
        Me.Yoho_toyosokudo_jikan_keisu = row.Yoho_toyosokudo_jikan_keisu
        Me.Yoho_toyosokudo_jikan_keisu_tani = row.Yoho_toyosokudo_jikan_keisu_tani
        Me.Yoho_toyosokudo_taiju_keisu = row.Yoho_toyosokudo_taiju_keisu
        Me.Yoho_toyosokudo_taiju_keisu_tani = row.Yoho_toyosokudo_taiju_keisu_tani
        Me.Yoho_toyosokudo_taihyomenseki_keisu = row.Yoho_toyosokudo_taihyomenseki_keisu
        Me.Yoho_toyosokudo_taihyomenseki_keisu_tani = row.Yoho_toyosokudo_taihyomenseki_keisu_tani
        Me.Yoho_tazai_heiyo_kubun = row.Yoho_tazai_heiyo_kubun
        Me.Yoho_tazai_heiyo_code1 = row.Yoho_tazai_heiyo_code1
        Me.Yoho_tazai_heiyo_code2 = row.Yoho_tazai_heiyo_code2
        Me.Yoho_tazai_heiyo_code3 = row.Yoho_tazai_heiyo_code3
        Me.Yoho_tekigizogen_kubun = row.Yoho_tekigizogen_kubun
        Me.Yoho_setumei = row.Yoho_setumei
        Me.Yoho_bikou = row.Yoho_bikou
        Me.Yoho_kaitonichi_flag = row.Yoho_kaitonichi_flag
        Me.Yoho_yobi_flag = row.Yoho_yobi_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        ' Data_state is copied from the row rather than reset, so an object built here reports
        ' whatever state the row carries.
        Me.Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Private and empty; each class in this file has its own copy, and only the parameterless
    ''' constructor of the same class reaches it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class

''' <summary>
''' Business counterpart of Models.Yohoyoryo_all_view, named in full for the same reason as
''' Yohoyoryo_all. It combines a subset of the Yoho_ fields with Drug_, Nenrei_kubun_, Toyokaisu_
''' and Tani_ fields, and its constructors set no Base_id, stamps or Data_state.
''' </summary>
Public Class Yohoyoryo_all_view
    Inherits FENDAZA.Models.Yohoyoryo_all_view

    ''' <summary>
    ''' Leaves all 21 String properties Nothing and runs the empty InitializeClass hook.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes the 21 fields in the property order of Models.Yohoyoryo_all_view, all as String, so
    ''' only position ties an argument to its property and a swapped pair compiles. The same
    ''' case-insensitive hiding as in Yohoyoryo_all makes each Me. qualifier below required.
    ''' </summary>
    Public Sub New(ByVal drug_code As String, ByVal drug_name As String, ByVal yoho_nenrei_taiju_menseki_kubun As String, ByVal yoho_nenrei_kubun_code As String, ByVal nenrei_kubun_mei As String, ByVal nenrei_kubun_nenrei_kansan_saisho As String, ByVal nenrei_kubun_nenrei_kansan_saidai As String, ByVal nenrei_kubun_nissu_kansan_saisho As String, ByVal nenrei_kubun_nissu_kansa_saidai As String, ByVal yoho_taiju_keisu As String, ByVal yoho_taihyomenseki_keisu As String, ByVal yoho_toyoryo_kubun As String, ByVal yoho_toyokaisu_kubun_jogen As String, ByVal toyokaisu_mei As String, ByVal toyokaisu_keisu As String, ByVal yoho_toyakunisu_jogen As String, ByVal tani_mei As String, ByVal tani_mei_sz As String, ByVal yoho_toyosaidaiyoryo_sz As String, ByVal yoho_mujokentoyoryo_jogen_kubun As String, ByVal yoho_mujokentoyoryo_jogen_sz As String)

        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        Me.Yoho_nenrei_taiju_menseki_kubun = yoho_nenrei_taiju_menseki_kubun
        Me.Yoho_nenrei_kubun_code = yoho_nenrei_kubun_code
        Me.Nenrei_kubun_mei = nenrei_kubun_mei
        Me.Nenrei_kubun_nenrei_kansan_saisho = nenrei_kubun_nenrei_kansan_saisho
        Me.Nenrei_kubun_nenrei_kansan_saidai = nenrei_kubun_nenrei_kansan_saidai
        Me.Nenrei_kubun_nissu_kansan_saisho = nenrei_kubun_nissu_kansan_saisho
        ' This name is spelled kansa while its saisho partner is spelled kansan; parameter,
        ' property and row column all keep that spelling, so searching or mapping by the partner's
        ' pattern will miss it.
        Me.Nenrei_kubun_nissu_kansa_saidai = nenrei_kubun_nissu_kansa_saidai
        Me.Yoho_taiju_keisu = yoho_taiju_keisu
        Me.Yoho_taihyomenseki_keisu = yoho_taihyomenseki_keisu
        Me.Yoho_toyoryo_kubun = yoho_toyoryo_kubun
        Me.Yoho_toyokaisu_kubun_jogen = yoho_toyokaisu_kubun_jogen
        Me.Toyokaisu_mei = toyokaisu_mei
        Me.Toyokaisu_keisu = toyokaisu_keisu
        Me.Yoho_toyakunisu_jogen = yoho_toyakunisu_jogen
        Me.Tani_mei = tani_mei
        Me.Tani_mei_sz = tani_mei_sz
        Me.Yoho_toyosaidaiyoryo_sz = yoho_toyosaidaiyoryo_sz
        Me.Yoho_mujokentoyoryo_jogen_kubun = yoho_mujokentoyoryo_jogen_kubun
        Me.Yoho_mujokentoyoryo_jogen_sz = yoho_mujokentoyoryo_jogen_sz

    End Sub

    ''' <summary>
    ''' Copies a FENDAZA.Schema.Yohoyoryo_all_viewRow field by field with no conversion; as with the
    ''' table row constructor, a Nothing row throws on the first read and InitializeClass is not
    ''' called.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Yohoyoryo_all_viewRow)

        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Yoho_nenrei_taiju_menseki_kubun = row.Yoho_nenrei_taiju_menseki_kubun
        Me.Yoho_nenrei_kubun_code = row.Yoho_nenrei_kubun_code
        Me.Nenrei_kubun_mei = row.Nenrei_kubun_mei
        Me.Nenrei_kubun_nenrei_kansan_saisho = row.Nenrei_kubun_nenrei_kansan_saisho
        Me.Nenrei_kubun_nenrei_kansan_saidai = row.Nenrei_kubun_nenrei_kansan_saidai
        Me.Nenrei_kubun_nissu_kansan_saisho = row.Nenrei_kubun_nissu_kansan_saisho
        Me.Nenrei_kubun_nissu_kansa_saidai = row.Nenrei_kubun_nissu_kansa_saidai
        Me.Yoho_taiju_keisu = row.Yoho_taiju_keisu
        Me.Yoho_taihyomenseki_keisu = row.Yoho_taihyomenseki_keisu
        Me.Yoho_toyoryo_kubun = row.Yoho_toyoryo_kubun
        Me.Yoho_toyokaisu_kubun_jogen = row.Yoho_toyokaisu_kubun_jogen
        Me.Toyokaisu_mei = row.Toyokaisu_mei
        Me.Toyokaisu_keisu = row.Toyokaisu_keisu
        Me.Yoho_toyakunisu_jogen = row.Yoho_toyakunisu_jogen
        Me.Tani_mei = row.Tani_mei
        Me.Tani_mei_sz = row.Tani_mei_sz
        Me.Yoho_toyosaidaiyoryo_sz = row.Yoho_toyosaidaiyoryo_sz
        Me.Yoho_mujokentoyoryo_jogen_kubun = row.Yoho_mujokentoyoryo_jogen_kubun
        Me.Yoho_mujokentoyoryo_jogen_sz = row.Yoho_mujokentoyoryo_jogen_sz

    End Sub

    ''' <summary>
    ''' Private, empty hook reached only from this class's parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class

'------------------------
'ステージ2-2（通常）
'------------------------
Public Class Yohoyoryo_stage2

    Inherits FENDAZA.Models.Yohoyoryo_stage2

    ''' <summary>
    ''' Parameterless path for the stage-two class; its 27 String properties start as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes 27 String columns in property order, then Base_id, the create and update stamps and
    ''' Data_state. None of these names carries the Yoho_ prefix used by Yohoyoryo_all, so values
    ''' cannot move between the two classes by matching names, and a swapped pair of String
    ''' arguments compiles just as it does there.
    ''' </summary>
    Public Sub New(ByVal YJcode As String, ByVal nenrei_saisho As String, ByVal nenrei_saidai As String, ByVal nichirei_saisho As String, ByVal nichirei_saidai As String, ByVal taiju_keisu As String, ByVal taihyomenseki_keisu As String, ByVal taihyomenseki_tani As String, ByVal toyoryo_kubun As String, ByVal toyokaisu_kagen As String, ByVal toyokaisu_jogen As String, ByVal toyokeiro_daibunrui_code As String, ByVal toyokeiro As String, ByVal toyotani As String, ByVal toyosaishoyoryo As String, ByVal toyotujoyoryo_saisho As String, ByVal toyotujoyoryo_saidai As String, ByVal toyosaidaiyoryo As String, ByVal toyotani_sz As String, ByVal toyosaishoyoryo_sz As String, ByVal toyotujoyoryo_saisho_sz As String, ByVal toyotujoyoryo_saidai_sz As String, ByVal toyosaidaiyoryo_sz As String, ByVal mujokentoyoryo_jogen_kubun As String, ByVal mujokentoyoryo_jogen As String, ByVal mujokentoyoryo_jogen_sz As String, ByVal mujokentoyoryo_tani_kubun As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)

        ' Here parameter and property are spelled identically, case included, so without Me. this
        ' line would assign the parameter to itself.
        Me.YJcode = YJcode
        Me.Nenrei_saisho = nenrei_saisho
        Me.Nenrei_saidai = nenrei_saidai
        Me.Nichirei_saisho = nichirei_saisho
        Me.Nichirei_saidai = nichirei_saidai
        Me.Taiju_keisu = taiju_keisu
        Me.Taihyomenseki_keisu = taihyomenseki_keisu
        Me.Taihyomenseki_tani = taihyomenseki_tani
        Me.Toyoryo_kubun = toyoryo_kubun
        Me.Toyokaisu_kagen = toyokaisu_kagen
        Me.Toyokaisu_jogen = toyokaisu_jogen
        Me.Toyokeiro_daibunrui_code = toyokeiro_daibunrui_code
        Me.Toyokeiro = toyokeiro
        Me.Toyotani = toyotani
        Me.Toyosaishoyoryo = toyosaishoyoryo
        Me.Toyotujoyoryo_saisho = toyotujoyoryo_saisho
        Me.Toyotujoyoryo_saidai = toyotujoyoryo_saidai
        Me.Toyosaidaiyoryo = toyosaidaiyoryo
        Me.Toyotani_sz = toyotani_sz
        Me.Toyosaishoyoryo_sz = toyosaishoyoryo_sz
        Me.Toyotujoyoryo_saisho_sz = toyotujoyoryo_saisho_sz
        Me.Toyotujoyoryo_saidai_sz = toyotujoyoryo_saidai_sz
        Me.Toyosaidaiyoryo_sz = toyosaidaiyoryo_sz
        Me.Mujokentoyoryo_jogen_kubun = mujokentoyoryo_jogen_kubun
        Me.Mujokentoyoryo_jogen = mujokentoyoryo_jogen
        Me.Mujokentoyoryo_jogen_sz = mujokentoyoryo_jogen_sz
        ' Single underscore here against the double one in Yohoyoryo_all; any code pairing the two
        ' classes must match these names by hand.
        Me.Mujokentoyoryo_tani_kubun = mujokentoyoryo_tani_kubun
        ' The stamps and Data_state come from the caller unchanged, exactly as in Yohoyoryo_all.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub

    ''' <summary>
    ''' Copies a FENDAZA.Schema.Yohoyoryo_stage2Row including its stamps and Data_state; a Nothing
    ''' row throws on the first read, and InitializeClass is skipped.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Yohoyoryo_stage2Row)

        Me.YJcode = row.YJcode
        Me.Nenrei_saisho = row.Nenrei_saisho
        Me.Nenrei_saidai = row.Nenrei_saidai
        Me.Nichirei_saisho = row.Nichirei_saisho
        Me.Nichirei_saidai = row.Nichirei_saidai
        Me.Taiju_keisu = row.Taiju_keisu
        Me.Taihyomenseki_keisu = row.Taihyomenseki_keisu
        Me.Taihyomenseki_tani = row.Taihyomenseki_tani
        Me.Toyoryo_kubun = row.Toyoryo_kubun
        Me.Toyokaisu_kagen = row.Toyokaisu_kagen
        Me.Toyokaisu_jogen = row.Toyokaisu_jogen
        ' Toyokeiro_daibunrui_code and Toyokeiro are copied as two separate columns; nothing here
        ' derives one from the other.
        Me.Toyokeiro_daibunrui_code = row.Toyokeiro_daibunrui_code
        Me.Toyokeiro = row.Toyokeiro
        Me.Toyotani = row.Toyotani
        Me.Toyosaishoyoryo = row.Toyosaishoyoryo
        Me.Toyotujoyoryo_saisho = row.Toyotujoyoryo_saisho
        Me.Toyotujoyoryo_saidai = row.Toyotujoyoryo_saidai
        Me.Toyosaidaiyoryo = row.Toyosaidaiyoryo
        Me.Toyotani_sz = row.Toyotani_sz
        Me.Toyosaishoyoryo_sz = row.Toyosaishoyoryo_sz
        Me.Toyotujoyoryo_saisho_sz = row.Toyotujoyoryo_saisho_sz
        Me.Toyotujoyoryo_saidai_sz = row.Toyotujoyoryo_saidai_sz
        Me.Toyosaidaiyoryo_sz = row.Toyosaidaiyoryo_sz
        Me.Mujokentoyoryo_jogen_kubun = row.Mujokentoyoryo_jogen_kubun
        Me.Mujokentoyoryo_jogen = row.Mujokentoyoryo_jogen
        Me.Mujokentoyoryo_jogen_sz = row.Mujokentoyoryo_jogen_sz
        Me.Mujokentoyoryo_tani_kubun = row.Mujokentoyoryo_tani_kubun
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Private, empty hook reached only from this class's parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class

''' <summary>
''' Business counterpart of Models.Yohoyoryo_stage2_view; its 12 fields are stage-two names plus
''' Drug_code, Drug_name and Tani_mei_sz, and like the other view class it sets no Base_id, stamps
''' or Data_state.
''' </summary>
Public Class Yohoyoryo_stage2_view
    Inherits FENDAZA.Models.Yohoyoryo_stage2_view

    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' All 12 parameters are String and follow the property order, so a swapped pair of positional
    ''' arguments compiles without complaint.
    ''' </summary>
    Public Sub New(ByVal drug_code As String, ByVal drug_name As String, ByVal nenrei_saisho As String, ByVal nenrei_saidai As String, ByVal taiju_keisu As String, ByVal taihyomenseki_keisu As String, ByVal toyoryo_kubun As String, ByVal toyokaisu_jogen As String, ByVal tani_mei_sz As String, ByVal toyosaidaiyoryo_sz As String, ByVal mujokentoyoryo_jogen_kubun As String, ByVal mujokentoyoryo_jogen_sz As String)

        Me.Drug_code = drug_code
        Me.Drug_name = drug_name
        ' The qualifier matters here for the same reason as above: each lowercase parameter is the
        ' same identifier as its property.
        Me.Nenrei_saisho = nenrei_saisho
        Me.Nenrei_saidai = nenrei_saidai
        Me.Taiju_keisu = taiju_keisu
        Me.Taihyomenseki_keisu = taihyomenseki_keisu
        Me.Toyoryo_kubun = toyoryo_kubun
        Me.Toyokaisu_jogen = toyokaisu_jogen
        Me.Tani_mei_sz = tani_mei_sz
        Me.Toyosaidaiyoryo_sz = toyosaidaiyoryo_sz
        Me.Mujokentoyoryo_jogen_kubun = mujokentoyoryo_jogen_kubun
        Me.Mujokentoyoryo_jogen_sz = mujokentoyoryo_jogen_sz

    End Sub

    ''' <summary>
    ''' Copies a FENDAZA.Schema.Yohoyoryo_stage2_viewRow field by field with no conversion; a
    ''' Nothing row throws on the first read.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Yohoyoryo_stage2_viewRow)

        Me.Drug_code = row.Drug_code
        Me.Drug_name = row.Drug_name
        Me.Nenrei_saisho = row.Nenrei_saisho
        Me.Nenrei_saidai = row.Nenrei_saidai
        Me.Taiju_keisu = row.Taiju_keisu
        Me.Taihyomenseki_keisu = row.Taihyomenseki_keisu
        Me.Toyoryo_kubun = row.Toyoryo_kubun
        Me.Toyokaisu_jogen = row.Toyokaisu_jogen
        Me.Tani_mei_sz = row.Tani_mei_sz
        Me.Toyosaidaiyoryo_sz = row.Toyosaidaiyoryo_sz
        Me.Mujokentoyoryo_jogen_kubun = row.Mujokentoyoryo_jogen_kubun
        Me.Mujokentoyoryo_jogen_sz = row.Mujokentoyoryo_jogen_sz

    End Sub

    ''' <summary>
    ''' Private, empty hook reached only from this class's parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class

End Namespace
