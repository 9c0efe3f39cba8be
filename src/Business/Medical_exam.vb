Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' The base type is written with its full namespace because, inside Namespace Business, the
    ''' plain name Medical_exam resolves to this class itself. Inheriting from that would not
    ''' compile, even though FENDAZA.Models is imported.
    ''' </summary>
    Public Class Medical_exam
        Inherits FENDAZA.Models.Medical_exam

#Region "Constructors"
        ''' <summary>
        ''' Creates an instance without setting any inherited property. Every value stays at
        ''' whatever the base class gives it, so callers must fill the properties in themselves.
        ''' This is the only constructor that runs InitializeClass.
        ''' </summary>
        Public Sub New()
            Call InitializeClass()
        End Sub
        ''' <summary>
        ''' Every argument is positional and required, 131 in all. Many neighbouring parameters
        ''' share a type (String next to String, Integer next to Integer), so passing two of them in
        ''' the wrong order still compiles and silently stores values under the wrong properties.
        ''' When adding or removing a property, update this signature, its assignments, the row
        ''' constructor below and every call site together.
        ''' </summary>
        Public Sub New( _
            ByVal henkou_kbn As String, _
            ByVal master_kind As String, _
            ByVal medical_code As String, _
            ByVal medical_name_keta As Integer, _
            ByVal medical_name As String, _
            ByVal medical_kananame_keta As Integer, _
            ByVal medical_kananame As String, _
            ByVal kikaku_code As Integer, _
            ByVal kikaku_keta As String, _
            ByVal kikaku_name As String, _
            ByVal tensu_discrimination As String, _
            ByVal tensu As Decimal, _
            ByVal nyugaitekiyo_kbn As String, _
            ByVal oldtekiyo_kbn As String, _
            ByVal tensuransyukei As Integer, _
            ByVal houkatutaisyo_kensa As Integer, _
            ByVal yobi1 As String, _
            ByVal DPC As String, _
            ByVal byoshintekiyo_kbn As String, _
            ByVal image_operation_kbn As String, _
            ByVal medical_observe_kbn As String, _
            ByVal kango_kasan As Integer, _
            ByVal anesthesia_kbn As String, _
            ByVal nyuinkihon As Integer, _
            ByVal byomeikanren_kbn As Integer, _
            ByVal shidoukanri As Integer, _
            ByVal zitunissu As String, _
            ByVal zitukaisu As String, _
            ByVal iyauhinkanren_kbn As String, _
            ByVal kizami_discrimination As String, _
            ByVal lower_limit As Integer, _
            ByVal upper_limit As Integer, _
            ByVal kizami As Integer, _
            ByVal kizami_tensu As Decimal, _
            ByVal err_syori As String, _
            ByVal upper_limit_kaisu As Integer, _
            ByVal err_syori_kbn As String, _
            ByVal kasan_code As Integer, _
            ByVal tuban As String, _
            ByVal tusoku_age As String, _
            ByVal lower_age As String, _
            ByVal upper_age As String, _
            ByVal timekasan_kbn As String, _
            ByVal kizyunhutekigou_kbn As String, _
            ByVal kizyunhutekigou_kizyun As Integer, _
            ByVal syochi_nyuyouji_kbn As String, _
            ByVal kyoku_tei_kbn As String, _
            ByVal Hospitalization_kbn As String, _
            ByVal donor_kbn As String, _
            ByVal kensa_kbn As String, _
            ByVal kensagroup_kbn As String, _
            ByVal teigentaisyo_kbn As String, _
            ByVal sekizuiyuhatu As String, _
            ByVal keibu As String, _
            ByVal zidouhougou As String, _
            ByVal gairaikanrikasan_kbn As String, _
            ByVal old_tensu_discrimination As String, _
            ByVal old_tensu As Decimal, _
            ByVal kanjinamehenkou_kb As String, _
            ByVal kananamehenkou_kb As String, _
            ByVal kentaikensa_komento As String, _
            ByVal tusokukasantaisyogai_kb As String, _
            ByVal houkatu_kb As Integer, _
            ByVal tyoonpakasan_kb As String, _
            ByVal nyuinkihon_kb As Integer, _
            ByVal tensuransyukei_nyuin As Integer, _
            ByVal zidou As String, _
            ByVal kokuzi_kbn1 As String, _
            ByVal kokuzi_kbn2 As String, _
            ByVal area_kasan As String, _
            ByVal sickbed_kbn As String, _
            ByVal shisetu1 As Integer, _
            ByVal shisetu2 As Integer, _
            ByVal shisetu3 As Integer, _
            ByVal shisetu4 As Integer, _
            ByVal shisetu5 As Integer, _
            ByVal shisetu6 As Integer, _
            ByVal shisetu7 As Integer, _
            ByVal shisetu8 As Integer, _
            ByVal shisetu9 As Integer, _
            ByVal shisetu10 As Integer, _
            ByVal tyoonpagyokosekai As String, _
            ByVal tankitaizai_ope As String, _
            ByVal dental_kbn As String, _
            ByVal code_kigou As String, _
            ByVal kokuzi_kigou As String, _
            ByVal henkou_date As String, _
            ByVal haishi_date As String, _
            ByVal order_no As Integer, _
            ByVal code_syou As String, _
            ByVal code_bu As Integer, _
            ByVal kubun_bango As Integer, _
            ByVal kubun_edaban As Integer, _
            ByVal page_bango As Integer, _
            ByVal kokuzi_syou As String, _
            ByVal kokuzi_bu As Integer, _
            ByVal kubun_bango2 As Integer, _
            ByVal kubun_edaban2 As Integer, _
            ByVal page_bango2 As Integer, _
            ByVal lower_age_kasan1 As String, _
            ByVal upper_age_kasan1 As String, _
            ByVal agekasan_code_kasan1 As Integer, _
            ByVal lower_age_kasan2 As String, _
            ByVal upper_age_kasan2 As String, _
            ByVal agekasan_code_kasan2 As Integer, _
            ByVal lower_age_kasan3 As String, _
            ByVal upper_age_kasan3 As String, _
            ByVal agekasan_code_kasan3 As Integer, _
            ByVal lower_age_kasan4 As String, _
            ByVal upper_age_kasan4 As String, _
            ByVal agekasan_code_kasan4 As Integer, _
            ByVal idoukanren As Integer, _
            ByVal medical_name_standard As String, _
            ByVal yobi2 As String, _
            ByVal yobi3 As String, _
            ByVal yobi4 As String, _
            ByVal yobi5 As String, _
            ByVal yobi6 As String, _
            ByVal yobi7 As String, _
            ByVal yobi8 As Integer, _
            ByVal yobi9 As Integer, _
            ByVal yobi10 As Integer, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal hidden_flag As Boolean, _
            ByVal ikou_flag As Boolean, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            ' The Me. prefix is what makes these assignments work. Visual Basic names are
            ' case-insensitive, so the parameter henkou_kbn hides the inherited property
            ' Henkou_kbn. Without Me., each line would assign the parameter to itself and leave
            ' the property unset.
            Me.Henkou_kbn = henkou_kbn
            Me.Master_kind = master_kind
            Me.Medical_code = medical_code
            Me.Medical_name_keta = medical_name_keta
            Me.Medical_name = medical_name
            Me.Medical_kananame_keta = medical_kananame_keta
            Me.Medical_kananame = medical_kananame
            Me.Kikaku_code = kikaku_code
            Me.Kikaku_keta = kikaku_keta
            Me.Kikaku_name = kikaku_name
            Me.Tensu_discrimination = tensu_discrimination
            ' Tensu is taken as Decimal and stored with no rounding or scaling, so whatever
            ' precision the caller passes is kept.
            Me.Tensu = tensu
            Me.Nyugaitekiyo_kbn = nyugaitekiyo_kbn
            Me.Oldtekiyo_kbn = oldtekiyo_kbn
            Me.Tensuransyukei = tensuransyukei
            Me.Houkatutaisyo_kensa = houkatutaisyo_kensa
            Me.Yobi1 = yobi1
            ' Here the parameter and the property are spelled DPC exactly alike. Only the Me.
            ' qualifier tells them apart: the left side is the inherited property and the right
            ' side is the argument.
            Me.DPC = DPC
            Me.Byoshintekiyo_kbn = byoshintekiyo_kbn
            Me.Image_operation_kbn = image_operation_kbn
            Me.Medical_observe_kbn = medical_observe_kbn
            Me.Kango_kasan = kango_kasan
            Me.Anesthesia_kbn = anesthesia_kbn
            Me.Nyuinkihon = nyuinkihon
            Me.Byomeikanren_kbn = byomeikanren_kbn
            Me.Shidoukanri = shidoukanri
            Me.Zitunissu = zitunissu
            Me.Zitukaisu = zitukaisu
            Me.Iyauhinkanren_kbn = iyauhinkanren_kbn
            Me.Kizami_discrimination = kizami_discrimination
            ' Lower_limit, Upper_limit, Kizami and Kizami_tensu are stored as given. Nothing here
            ' checks that Lower_limit is at most Upper_limit or that Kizami is non-zero. Any code
            ' that later divides by Kizami or walks the range has to guard those cases itself.
            Me.Lower_limit = lower_limit
            Me.Upper_limit = upper_limit
            Me.Kizami = kizami
            Me.Kizami_tensu = kizami_tensu
            Me.Err_syori = err_syori
            Me.Upper_limit_kaisu = upper_limit_kaisu
            Me.Err_syori_kbn = err_syori_kbn
            Me.Kasan_code = kasan_code
            Me.Tuban = tuban
            Me.Tusoku_age = tusoku_age
            Me.Lower_age = lower_age
            Me.Upper_age = upper_age
            Me.Timekasan_kbn = timekasan_kbn
            Me.Kizyunhutekigou_kbn = kizyunhutekigou_kbn
            Me.Kizyunhutekigou_kizyun = kizyunhutekigou_kizyun
            Me.Syochi_nyuyouji_kbn = syochi_nyuyouji_kbn
            Me.Kyoku_tei_kbn = kyoku_tei_kbn
            ' The capitalised parameter Hospitalization_kbn still only matches the property
            ' through Me. because of case-insensitivity, the same as the lower-case parameters.
            Me.Hospitalization_kbn = Hospitalization_kbn
            Me.Donor_kbn = donor_kbn
            Me.Kensa_kbn = kensa_kbn
            Me.Kensagroup_kbn = kensagroup_kbn
            Me.Teigentaisyo_kbn = teigentaisyo_kbn
            Me.Sekizuiyuhatu = sekizuiyuhatu
            Me.Keibu = keibu
            Me.Zidouhougou = zidouhougou
            Me.Gairaikanrikasan_kbn = gairaikanrikasan_kbn
            Me.Old_tensu_discrimination = old_tensu_discrimination
            ' Old_tensu and Old_tensu_discrimination are copied independently of Tensu and
            ' Tensu_discrimination. No relation between the old and current pairs is computed or
            ' enforced here.
            Me.Old_tensu = old_tensu
            Me.Kanjinamehenkou_kb = kanjinamehenkou_kb
            Me.Kananamehenkou_kb = kananamehenkou_kb
            Me.Kentaikensa_komento = kentaikensa_komento
            Me.Tusokukasantaisyogai_kb = tusokukasantaisyogai_kb
            Me.Houkatu_kb = houkatu_kb
            Me.Tyoonpakasan_kb = tyoonpakasan_kb
            Me.Nyuinkihon_kb = nyuinkihon_kb
            Me.Tensuransyukei_nyuin = tensuransyukei_nyuin
            Me.Zidou = zidou
            Me.Kokuzi_kbn1 = kokuzi_kbn1
            Me.Kokuzi_kbn2 = kokuzi_kbn2
            Me.Area_kasan = area_kasan
            Me.Sickbed_kbn = sickbed_kbn
            ' Shisetu1 to Shisetu10 are ten separate Integer properties rather than a collection,
            ' so the count is fixed at ten. Adding another means touching the base class, both
            ' constructors and every positional call.
            Me.Shisetu1 = shisetu1
            Me.Shisetu2 = shisetu2
            Me.Shisetu3 = shisetu3
            Me.Shisetu4 = shisetu4
            Me.Shisetu5 = shisetu5
            Me.Shisetu6 = shisetu6
            Me.Shisetu7 = shisetu7
            Me.Shisetu8 = shisetu8
            Me.Shisetu9 = shisetu9
            Me.Shisetu10 = shisetu10
            Me.Tyoonpagyokosekai = tyoonpagyokosekai
            Me.Tankitaizai_ope = tankitaizai_ope
            Me.Dental_kbn = dental_kbn
            Me.Code_kigou = code_kigou
            Me.Kokuzi_kigou = kokuzi_kigou
            ' Henkou_date and Haishi_date arrive as String and are stored verbatim, with no
            ' parsing. An empty or malformed text is kept as is, unlike Start_date and End_date,
            ' which are typed Date.
            Me.Henkou_date = henkou_date
            Me.Haishi_date = haishi_date
            Me.Order_no = order_no
            Me.Code_syou = code_syou
            Me.Code_bu = code_bu
            Me.Kubun_bango = kubun_bango
            Me.Kubun_edaban = kubun_edaban
            Me.Page_bango = page_bango
            Me.Kokuzi_syou = kokuzi_syou
            Me.Kokuzi_bu = kokuzi_bu
            Me.Kubun_bango2 = kubun_bango2
            Me.Kubun_edaban2 = kubun_edaban2
            Me.Page_bango2 = page_bango2
            ' The four age groups each carry three values: lower age and upper age as String, and
            ' a code as Integer. They are assigned group by group in the same order as the
            ' parameters, with no check that the lower value precedes the upper.
            Me.Lower_age_kasan1 = lower_age_kasan1
            Me.Upper_age_kasan1 = upper_age_kasan1
            Me.Agekasan_code_kasan1 = agekasan_code_kasan1
            Me.Lower_age_kasan2 = lower_age_kasan2
            Me.Upper_age_kasan2 = upper_age_kasan2
            Me.Agekasan_code_kasan2 = agekasan_code_kasan2
            Me.Lower_age_kasan3 = lower_age_kasan3
            Me.Upper_age_kasan3 = upper_age_kasan3
            Me.Agekasan_code_kasan3 = agekasan_code_kasan3
            Me.Lower_age_kasan4 = lower_age_kasan4
            Me.Upper_age_kasan4 = upper_age_kasan4
            Me.Agekasan_code_kasan4 = agekasan_code_kasan4
            Me.Idoukanren = idoukanren
            Me.Medical_name_standard = medical_name_standard
            ' Yobi2 to Yobi7 are String and Yobi8 to Yobi10 are Integer. Keep that split in mind
            ' when passing arguments by position.
            Me.Yobi2 = yobi2
            Me.Yobi3 = yobi3
            Me.Yobi4 = yobi4
            Me.Yobi5 = yobi5
            Me.Yobi6 = yobi6
            Me.Yobi7 = yobi7
            Me.Yobi8 = yobi8
            Me.Yobi9 = yobi9
            Me.Yobi10 = yobi10
            ' Start_date and End_date are stored without comparing them, so an End_date earlier
            ' than Start_date is accepted.
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Hidden_flag = hidden_flag
            Me.Ikou_flag = ikou_flag
            ' The creation and update dates and user ids come only from the arguments, not from
            ' the clock or any current-user lookup. A caller building a brand-new record must
            ' supply them explicitly.
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' The DataState value is passed through unchanged, so the caller decides which state a
            ' newly built object starts in.
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies a Medical_examRow into a new instance, assigning the same 131 properties in the
        ''' same order as the positional constructor. Like that constructor, it does not run
        ''' InitializeClass. A column added to the row type is picked up here only once a matching
        ''' line is added.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Medical_examRow)
            ' Each value is read through the row's own typed property, and this constructor adds
            ' no null or missing-value check. Whatever those getters do for an empty column
            ' propagates straight out of New.
            Me.Henkou_kbn = row.Henkou_kbn
            Me.Master_kind = row.Master_kind
            Me.Medical_code = row.Medical_code
            Me.Medical_name_keta = row.Medical_name_keta
            Me.Medical_name = row.Medical_name
            Me.Medical_kananame_keta = row.Medical_kananame_keta
            Me.Medical_kananame = row.Medical_kananame
            Me.Kikaku_code = row.Kikaku_code
            Me.Kikaku_keta = row.Kikaku_keta
            Me.Kikaku_name = row.Kikaku_name
            Me.Tensu_discrimination = row.Tensu_discrimination
            Me.Tensu = row.Tensu
            Me.Nyugaitekiyo_kbn = row.Nyugaitekiyo_kbn
            Me.Oldtekiyo_kbn = row.Oldtekiyo_kbn
            Me.Tensuransyukei = row.Tensuransyukei
            Me.Houkatutaisyo_kensa = row.Houkatutaisyo_kensa
            Me.Yobi1 = row.Yobi1
            Me.DPC = row.DPC
            Me.Byoshintekiyo_kbn = row.Byoshintekiyo_kbn
            Me.Image_operation_kbn = row.Image_operation_kbn
            Me.Medical_observe_kbn = row.Medical_observe_kbn
            Me.Kango_kasan = row.Kango_kasan
            Me.Anesthesia_kbn = row.Anesthesia_kbn
            Me.Nyuinkihon = row.Nyuinkihon
            Me.Byomeikanren_kbn = row.Byomeikanren_kbn
            Me.Shidoukanri = row.Shidoukanri
            Me.Zitunissu = row.Zitunissu
            Me.Zitukaisu = row.Zitukaisu
            Me.Iyauhinkanren_kbn = row.Iyauhinkanren_kbn
            Me.Kizami_discrimination = row.Kizami_discrimination
            Me.Lower_limit = row.Lower_limit
            Me.Upper_limit = row.Upper_limit
            Me.Kizami = row.Kizami
            Me.Kizami_tensu = row.Kizami_tensu
            Me.Err_syori = row.Err_syori
            Me.Upper_limit_kaisu = row.Upper_limit_kaisu
            Me.Err_syori_kbn = row.Err_syori_kbn
            Me.Kasan_code = row.Kasan_code
            Me.Tuban = row.Tuban
            Me.Tusoku_age = row.Tusoku_age
            Me.Lower_age = row.Lower_age
            Me.Upper_age = row.Upper_age
            Me.Timekasan_kbn = row.Timekasan_kbn
            Me.Kizyunhutekigou_kbn = row.Kizyunhutekigou_kbn
            Me.Kizyunhutekigou_kizyun = row.Kizyunhutekigou_kizyun
            Me.Syochi_nyuyouji_kbn = row.Syochi_nyuyouji_kbn
            Me.Kyoku_tei_kbn = row.Kyoku_tei_kbn
            Me.Hospitalization_kbn = row.Hospitalization_kbn
            Me.Donor_kbn = row.Donor_kbn
            Me.Kensa_kbn = row.Kensa_kbn
            Me.Kensagroup_kbn = row.Kensagroup_kbn
            Me.Teigentaisyo_kbn = row.Teigentaisyo_kbn
            Me.Sekizuiyuhatu = row.Sekizuiyuhatu
            Me.Keibu = row.Keibu
            Me.Zidouhougou = row.Zidouhougou
            Me.Gairaikanrikasan_kbn = row.Gairaikanrikasan_kbn
            Me.Old_tensu_discrimination = row.Old_tensu_discrimination
            Me.Old_tensu = row.Old_tensu
            Me.Kanjinamehenkou_kb = row.Kanjinamehenkou_kb
            Me.Kananamehenkou_kb = row.Kananamehenkou_kb
            Me.Kentaikensa_komento = row.Kentaikensa_komento
            Me.Tusokukasantaisyogai_kb = row.Tusokukasantaisyogai_kb
            Me.Houkatu_kb = row.Houkatu_kb
            Me.Tyoonpakasan_kb = row.Tyoonpakasan_kb
            Me.Nyuinkihon_kb = row.Nyuinkihon_kb
            Me.Tensuransyukei_nyuin = row.Tensuransyukei_nyuin
            Me.Zidou = row.Zidou
            Me.Kokuzi_kbn1 = row.Kokuzi_kbn1
            Me.Kokuzi_kbn2 = row.Kokuzi_kbn2
            Me.Area_kasan = row.Area_kasan
            Me.Sickbed_kbn = row.Sickbed_kbn
            Me.Shisetu1 = row.Shisetu1
            Me.Shisetu2 = row.Shisetu2
            Me.Shisetu3 = row.Shisetu3
            Me.Shisetu4 = row.Shisetu4
            Me.Shisetu5 = row.Shisetu5
            Me.Shisetu6 = row.Shisetu6
            Me.Shisetu7 = row.Shisetu7
            Me.Shisetu8 = row.Shisetu8
            Me.Shisetu9 = row.Shisetu9
            Me.Shisetu10 = row.Shisetu10
            Me.Tyoonpagyokosekai = row.Tyoonpagyokosekai
            Me.Tankitaizai_ope = row.Tankitaizai_ope
            Me.Dental_kbn = row.Dental_kbn
            Me.Code_kigou = row.Code_kigou
            Me.Kokuzi_kigou = row.Kokuzi_kigou
            Me.Henkou_date = row.Henkou_date
            Me.Haishi_date = row.Haishi_date
            Me.Order_no = row.Order_no
            Me.Code_syou = row.Code_syou
            Me.Code_bu = row.Code_bu
            Me.Kubun_bango = row.Kubun_bango
            Me.Kubun_edaban = row.Kubun_edaban
            Me.Page_bango = row.Page_bango
            Me.Kokuzi_syou = row.Kokuzi_syou
            Me.Kokuzi_bu = row.Kokuzi_bu
            Me.Kubun_bango2 = row.Kubun_bango2
            Me.Kubun_edaban2 = row.Kubun_edaban2
            Me.Page_bango2 = row.Page_bango2
            Me.Lower_age_kasan1 = row.Lower_age_kasan1
            Me.Upper_age_kasan1 = row.Upper_age_kasan1
            Me.Agekasan_code_kasan1 = row.Agekasan_code_kasan1
            Me.Lower_age_kasan2 = row.Lower_age_kasan2
            Me.Upper_age_kasan2 = row.Upper_age_kasan2
            Me.Agekasan_code_kasan2 = row.Agekasan_code_kasan2
            Me.Lower_age_kasan3 = row.Lower_age_kasan3
            Me.Upper_age_kasan3 = row.Upper_age_kasan3
            Me.Agekasan_code_kasan3 = row.Agekasan_code_kasan3
            Me.Lower_age_kasan4 = row.Lower_age_kasan4
            Me.Upper_age_kasan4 = row.Upper_age_kasan4
            Me.Agekasan_code_kasan4 = row.Agekasan_code_kasan4
            Me.Idoukanren = row.Idoukanren
            Me.Medical_name_standard = row.Medical_name_standard
            Me.Yobi2 = row.Yobi2
            Me.Yobi3 = row.Yobi3
            Me.Yobi4 = row.Yobi4
            Me.Yobi5 = row.Yobi5
            Me.Yobi6 = row.Yobi6
            Me.Yobi7 = row.Yobi7
            Me.Yobi8 = row.Yobi8
            Me.Yobi9 = row.Yobi9
            Me.Yobi10 = row.Yobi10
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Hidden_flag = row.Hidden_flag
            Me.Ikou_flag = row.Ikou_flag
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            ' Data_state is taken from the row as well, so the object carries the state recorded
            ' on the row rather than one chosen by the caller.
            Me.Data_state = row.Data_state
        End Sub
        ''' <summary>
        ''' Only the parameterless constructor calls this. Anything added here will not apply to
        ''' objects built from arguments or from a Medical_examRow.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
#End Region


    End Class
End Namespace
