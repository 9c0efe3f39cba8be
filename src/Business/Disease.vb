' Business-layer disease master record built on the inherited model, created empty, from one
' argument per property, or from a schema row. Both filling constructors set the same fifty-four
' properties in the same order, so a property added to the model needs a line in each. None of the
' values is checked, trimmed or converted before it is stored.
Namespace Business
    Public Class Disease
        Inherits FENDAZA.Models.Disease

#Region "Constructor"

        Public Sub New()
            ' InitializeClass is empty, so an instance made here carries only the base model's
            ' defaults until its properties are set.
            InitializeClass()
        End Sub

        Public Sub New(henkou_kbn As String, master_kind As String, disease_code As String, ikosaki_code As String,
            disease_name_keta As Integer, disease_name As String, disease_sname_keta As Integer, disease_sname As String,
            disease_kananame_keta As Integer, disease_kananame As String, kanri_bango As String, kibun As String,
            koukan_code As String, icd101 As String, icd102 As String, yobi1 As String, yobi2 As String, yobi3 As String,
            shiyokinshi_kbn As String, hokenseikyugai_kbn As String, tokuteitaisyo_kbn As String, syusai_date As String,
            henkou_date As String, haishi_date As String, disease_name_henkou As String, disease_sname_henkou As String,
            disease_kananame_henkou As String, kubun_henkou As String, koukan_code_henkou As String, icd101_henkou As String,
            icd102_henkou As String, shika_sname_henkou As String, nanbyou_henkou As String, shika_tokutei_henkou As String,
            shiyokinshi_kb_henkou As String, hokenseikyugai_kb_henkou As String, tokutei_kb_henkou As String,
            ikosaki_kanribango As String, shika_sname As String, yobi4 As String, yobi5 As String, shika_sname_keta As Integer,
            nanbyou_kbn As String, shika_tokutei_kbn As String, yobi6 As String, user_flg As Integer, start_date As Date,
            end_date As Date, hidden_flag As Boolean, create_date As Date, create_user_id As Integer, update_date As Date,
            update_user_id As Integer, data_state As Common.Enums.DataState)

            ' Me. is needed on every line because Visual Basic ignores case, so henkou_kbn and
            ' Henkou_kbn name the same identifier and the unqualified parameter would win.
            Me.Henkou_kbn = henkou_kbn
            Me.Master_kind = master_kind
            Me.Disease_code = disease_code
            Me.Ikosaki_code = ikosaki_code
            ' The integer keta values are stored apart from the strings they sit beside, and
            ' nothing here checks one against the other.
            Me.Disease_name_keta = disease_name_keta
            Me.Disease_name = disease_name
            Me.Disease_sname_keta = disease_sname_keta
            Me.Disease_sname = disease_sname
            Me.Disease_kananame_keta = disease_kananame_keta
            Me.Disease_kananame = disease_kananame
            Me.Kanri_bango = kanri_bango
            Me.Kibun = kibun
            Me.Koukan_code = koukan_code
            Me.Icd101 = icd101
            Me.Icd102 = icd102
            ' Yobi1 to Yobi6 are spread through the list rather than kept together: Yobi4 and
            ' Yobi5 come after Shika_sname, and Yobi6 after Shika_tokutei_kbn. Counting positions
            ' is therefore easy to get wrong.
            Me.Yobi1 = yobi1
            Me.Yobi2 = yobi2
            Me.Yobi3 = yobi3
            Me.Shiyokinshi_kbn = shiyokinshi_kbn
            Me.Hokenseikyugai_kbn = hokenseikyugai_kbn
            Me.Tokuteitaisyo_kbn = tokuteitaisyo_kbn
            ' Syusai_date, Henkou_date and Haishi_date arrive as String and are kept as text;
            ' unlike Start_date and End_date, they are not parsed into Date here.
            Me.Syusai_date = syusai_date
            Me.Henkou_date = henkou_date
            Me.Haishi_date = haishi_date
            ' The run of henkou strings from here to Tokutei_kb_henkou is stored exactly as given,
            ' one property per argument.
            Me.Disease_name_henkou = disease_name_henkou
            Me.Disease_sname_henkou = disease_sname_henkou
            Me.Disease_kananame_henkou = disease_kananame_henkou
            Me.Kubun_henkou = kubun_henkou
            Me.Koukan_code_henkou = koukan_code_henkou
            Me.Icd101_henkou = icd101_henkou
            Me.Icd102_henkou = icd102_henkou
            Me.Shika_sname_henkou = shika_sname_henkou
            Me.Nanbyou_henkou = nanbyou_henkou
            Me.Shika_tokutei_henkou = shika_tokutei_henkou
            Me.Shiyokinshi_kb_henkou = shiyokinshi_kb_henkou
            Me.Hokenseikyugai_kb_henkou = hokenseikyugai_kb_henkou
            Me.Tokutei_kb_henkou = tokutei_kb_henkou
            Me.Ikosaki_kanribango = ikosaki_kanribango
            Me.Shika_sname = shika_sname
            Me.Yobi4 = yobi4
            Me.Yobi5 = yobi5
            Me.Shika_sname_keta = shika_sname_keta
            Me.Nanbyou_kbn = nanbyou_kbn
            Me.Shika_tokutei_kbn = shika_tokutei_kbn
            Me.Yobi6 = yobi6
            ' User_flg is an Integer while Hidden_flag is a Boolean, and both are stored without
            ' interpretation.
            Me.User_flg = user_flg
            ' Start_date and End_date are stored as passed; the constructor does not require
            ' Start_date to precede End_date.
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Hidden_flag = hidden_flag
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is the only enum-typed value here, and it is assigned without being
            ' validated against the enum's defined members.
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Maps a schema row one-to-one onto the model, reading each value through the row's
        ''' property of the same name; it does not call InitializeClass.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.DiseaseRow)

            ' row is read without a Nothing check, so a Nothing row fails with
            ' NullReferenceException here, before any property is set.
            Me.Henkou_kbn = row.Henkou_kbn
            Me.Master_kind = row.Master_kind
            Me.Disease_code = row.Disease_code
            Me.Ikosaki_code = row.Ikosaki_code
            ' Disease_name_keta is read from the row as it is, so a row whose keta disagrees with
            ' its name string is accepted unchanged.
            Me.Disease_name_keta = row.Disease_name_keta
            Me.Disease_name = row.Disease_name
            Me.Disease_sname_keta = row.Disease_sname_keta
            Me.Disease_sname = row.Disease_sname
            Me.Disease_kananame_keta = row.Disease_kananame_keta
            Me.Disease_kananame = row.Disease_kananame
            Me.Kanri_bango = row.Kanri_bango
            Me.Kibun = row.Kibun
            Me.Koukan_code = row.Koukan_code
            Me.Icd101 = row.Icd101
            Me.Icd102 = row.Icd102
            Me.Yobi1 = row.Yobi1
            Me.Yobi2 = row.Yobi2
            Me.Yobi3 = row.Yobi3
            Me.Shiyokinshi_kbn = row.Shiyokinshi_kbn
            Me.Hokenseikyugai_kbn = row.Hokenseikyugai_kbn
            Me.Tokuteitaisyo_kbn = row.Tokuteitaisyo_kbn
            Me.Syusai_date = row.Syusai_date
            Me.Henkou_date = row.Henkou_date
            Me.Haishi_date = row.Haishi_date
            Me.Disease_name_henkou = row.Disease_name_henkou
            Me.Disease_sname_henkou = row.Disease_sname_henkou
            Me.Disease_kananame_henkou = row.Disease_kananame_henkou
            Me.Kubun_henkou = row.Kubun_henkou
            Me.Koukan_code_henkou = row.Koukan_code_henkou
            Me.Icd101_henkou = row.Icd101_henkou
            Me.Icd102_henkou = row.Icd102_henkou
            Me.Shika_sname_henkou = row.Shika_sname_henkou
            Me.Nanbyou_henkou = row.Nanbyou_henkou
            Me.Shika_tokutei_henkou = row.Shika_tokutei_henkou
            Me.Shiyokinshi_kb_henkou = row.Shiyokinshi_kb_henkou
            Me.Hokenseikyugai_kb_henkou = row.Hokenseikyugai_kb_henkou
            Me.Tokutei_kb_henkou = row.Tokutei_kb_henkou
            Me.Ikosaki_kanribango = row.Ikosaki_kanribango
            Me.Shika_sname = row.Shika_sname
            Me.Yobi4 = row.Yobi4
            Me.Yobi5 = row.Yobi5
            Me.Shika_sname_keta = row.Shika_sname_keta
            Me.Nanbyou_kbn = row.Nanbyou_kbn
            Me.Shika_tokutei_kbn = row.Shika_tokutei_kbn
            Me.Yobi6 = row.Yobi6
            Me.User_flg = row.User_flg
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Hidden_flag = row.Hidden_flag
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

#End Region

#Region "PrivateMethod"

        Private Sub InitializeClass()


        End Sub

#End Region


    End Class
End Namespace
