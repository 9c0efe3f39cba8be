' Defines the code values that receipt handling stores and compares, as string constants grouped
' in classes nested inside one outer class. The groups cover record kinds, master kinds, treatment
' categories, insurer numbers, disease-name codes and many small flags. There are no methods and
' no mutable state, so a caller reads a value by qualifying it through the outer class and a
' group, then compares it to data as a whole string. Many constants carry a System.ComponentModel
' Description attribute whose Japanese label can be read back through reflection on the field. The
' label and the value are separate literals, so editing one never changes the other.
Imports System.ComponentModel

Namespace CommonReceipt
''' <summary>
''' The outer class is only a container. None of its nested classes declares a method, an instance
''' field or a constructor, so an instance of any of them holds nothing, and values are reached
''' through type names such as CodesReceipt.MasterKind.Drugs.
''' </summary>
Public Class CodesReceipt


    ''' <summary>
    ''' 回数マスタ変更区分
    ''' </summary>
    Public Class MasterHenkouKbn
        ''' <summary>
        ''' The change codes are not contiguous: "4", "6", "7" and "8" have no member, so a field
        ''' holding one of them matches nothing here. Every member in this file is a Const, so its
        ''' literal is copied into each caller when that caller is compiled, and any other assembly
        ''' that uses a changed value must be rebuilt to see the change.
        ''' </summary>
        Public Const NoChange As String = "0"
        Public Const Delete As String = "1"
        Public Const BackIn As String = "2"
        Public Const AddNew As String = "3"
        Public Const Change As String = "5"
        Public Const Finish As String = "9"

    End Class

    ''' <summary>
    ''' 行為区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class DivisionCode
        ''' <summary>
        ''' Each member name repeats its two-digit value, so DivisionCode_54 holds "54". Matching is
        ''' by the two-character string, so a value read as the number 54 must be formatted back to
        ''' "54" before it equals this constant.
        ''' </summary>
        Public Const DivisionCode_11 As String = "11"
        Public Const DivisionCode_12 As String = "12" ' 指導管理(集団1)
        Public Const DivisionCode_13 As String = "13"
        Public Const DivisionCode_14 As String = "14"
        Public Const DivisionCode_21 As String = "21"
        Public Const DivisionCode_22 As String = "22"
        Public Const DivisionCode_23 As String = "23"
        Public Const DivisionCode_24 As String = "24"
        Public Const DivisionCode_25 As String = "25"
        Public Const DivisionCode_26 As String = "26"
        Public Const DivisionCode_27 As String = "27"
        Public Const DivisionCode_31 As String = "31"
        Public Const DivisionCode_32 As String = "32"
        Public Const DivisionCode_33 As String = "33"
        Public Const DivisionCode_40 As String = "40"
        Public Const DivisionCode_50 As String = "50"
        Public Const DivisionCode_54 As String = "54"
        Public Const DivisionCode_60 As String = "60"
        Public Const DivisionCode_64 As String = "64"
        Public Const DivisionCode_70 As String = "70"
        Public Const DivisionCode_80 As String = "80" '麻酔料（麻酔実施料を預かる行）
        Public Const DivisionCode_81 As String = "81"
        Public Const DivisionCode_82 As String = "82"
        Public Const DivisionCode_83 As String = "83"
        Public Const DivisionCode_84 As String = "84" '輸血料
        Public Const DivisionCode_99 As String = "99" 'コメント
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class

    ''' <summary>
    ''' 病名チェックにおける剤形区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Zaikei
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const Zaikei_1 As String = "1"
        ''' <summary>
        ''' There are five single-digit values with gaps, since "2", "5" and "7" are absent. They
        ''' are kept as strings so they compare directly with a one-character field.
        ''' </summary>
        Public Const Zaikei_3 As String = "3"
        Public Const Zaikei_4 As String = "4"
        Public Const Zaikei_6 As String = "6"
        Public Const Zaikei_8 As String = "8"

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class

    ''' <summary>
    ''' 検査グループ区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KensagroupKbn
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const KensagroupKbn_00 As String = "00"
        ''' <summary>
        ''' There are nineteen two-digit codes with leading zeros. Keeping them as strings keeps
        ''' "01" distinct from "1", which a conversion to an integer would merge. Gaps such as "07",
        ''' "09" and "10" mean an unlisted group code matches no member.
        ''' </summary>
        Public Const KensagroupKbn_01 As String = "01"
        Public Const KensagroupKbn_02 As String = "02"
        Public Const KensagroupKbn_03 As String = "03"
        Public Const KensagroupKbn_04 As String = "04"
        Public Const KensagroupKbn_05 As String = "05"
        Public Const KensagroupKbn_06 As String = "06"
        Public Const KensagroupKbn_08 As String = "08"
        Public Const KensagroupKbn_11 As String = "11"
        Public Const KensagroupKbn_13 As String = "13"
        Public Const KensagroupKbn_14 As String = "14"
        Public Const KensagroupKbn_15 As String = "15"
        Public Const KensagroupKbn_16 As String = "16"
        Public Const KensagroupKbn_31 As String = "31"
        Public Const KensagroupKbn_32 As String = "32"
        Public Const KensagroupKbn_33 As String = "33"
        Public Const KensagroupKbn_40 As String = "40"
        Public Const KensagroupKbn_41 As String = "41"
        Public Const KensagroupKbn_42 As String = "42"

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class

    ''' <summary>
    ''' マスタ種別（種類）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MasterKind
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const Disease As String = "B"
        ''' <summary>
        ''' These are single-letter kind codes, except Dosage, which is a single space. A field
        ''' trimmed before comparison therefore no longer equals Dosage. MasterKindName below uses
        ''' the same eight member names.
        ''' </summary>
        Public Const Modifier As String = "Z"
        Public Const Drugs As String = "Y"
        Public Const Equipment As String = "T"
        Public Const MedicalExam As String = "S"
        Public Const Comment As String = "C"
        Public Const Food As String = "F"
        Public Const Dosage As String = " "

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class
    ''' <summary>
    ''' マスタ種別名（種類）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class MasterKindName
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const Disease As String = "傷病名"
        ''' <summary>
        ''' These labels pair with the kinds above only through matching member names, Drugs with
        ''' Drugs and Dosage with Dosage. Nothing in this file links the two classes, so a new kind
        ''' must be added under the same name in both by hand.
        ''' </summary>
        Public Const Modifier As String = "修飾語"
        Public Const Drugs As String = "医薬品"
        Public Const Equipment As String = "特定器材"
        Public Const MedicalExam As String = "診療行為"
        Public Const Comment As String = "コメント"
        Public Const Food As String = "食物"
        Public Const Dosage As String = "用法・用量"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class
    ''' <summary>
    ''' 診療識別
    ''' </summary>
    Public Class CodeKigou
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        <Description("初再診")> _
        Public Const CodeKigouA As String = "A"

        ''' <summary>
        ''' There are fourteen uppercase letters, A through N in order, each with a Description
        ''' label. The letter is the stored value; the label is read back through reflection on the
        ''' field.
        ''' </summary>
        <Description("医学管理")> _
        Public Const CodeKigouB As String = "B"

        <Description("在宅")> _
        Public Const CodeKigouC As String = "C"

        <Description("検査")> _
        Public Const CodeKigouD As String = "D"

        <Description("画像")> _
        Public Const CodeKigouE As String = "E"

        <Description("投薬")> _
        Public Const CodeKigouF As String = "F"

        <Description("注射")> _
        Public Const CodeKigouG As String = "G"

        <Description("リハビリテーション")> _
        Public Const CodeKigouH As String = "H"

        <Description("精神")> _
        Public Const CodeKigouI As String = "I"

        <Description("処置")> _
        Public Const CodeKigouJ As String = "J"

        <Description("手術")> _
        Public Const CodeKigouK As String = "K"

        <Description("麻酔")> _
        Public Const CodeKigouL As String = "L"

        <Description("放射線")> _
        Public Const CodeKigouM As String = "M"

        <Description("病理")> _
        Public Const CodeKigouN As String = "N"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class
    ''' <summary>
    ''' 入力コード区分　　（単独仮名チェック）
    ''' </summary>
    Public Class InputCodeCategory
        ''' <summary>
        ''' A single one-letter value; any other category letter matches nothing in this class.
        ''' </summary>
        Public Const InputCodeCategoryA As String = "A"
    End Class
    ''' <summary>
    ''' 入力コード
    ''' </summary>
    Public Class InputCode
        ''' <summary>
        ''' A single one-letter value, with no label attribute.
        ''' </summary>
        Public Const InputCodeY As String = "Y"
    End Class

    ''' <summary>
    ''' 点数包括診療行為集計
    ''' </summary>
    Public Class Tensuransyukei
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const Tensuransyukei000 As String = "0"
        ''' <summary>
        ''' Tensuransyukei000 holds the one-character "0", while every other member holds three
        ''' digits. Its name suffix is therefore not its value, and a field holding "000" does not
        ''' equal it.
        ''' </summary>
        Public Const Tensuransyukei110 As String = "110"
        Public Const Tensuransyukei120 As String = "120"
        Public Const Tensuransyukei122 As String = "122"
        Public Const Tensuransyukei123 As String = "123"
        Public Const Tensuransyukei124 As String = "124"
        Public Const Tensuransyukei125 As String = "125"
        Public Const Tensuransyukei130 As String = "130"
        Public Const Tensuransyukei140 As String = "140"
        Public Const Tensuransyukei210 As String = "210"
        Public Const Tensuransyukei230 As String = "230"
        Public Const Tensuransyukei240 As String = "240"
        Public Const Tensuransyukei250 As String = "250"
        Public Const Tensuransyukei260 As String = "260"
        Public Const Tensuransyukei270 As String = "270"
        Public Const Tensuransyukei300 As String = "300"
        Public Const Tensuransyukei311 As String = "311"
        Public Const Tensuransyukei321 As String = "321"
        Public Const Tensuransyukei331 As String = "331"
        Public Const Tensuransyukei400 As String = "400"
        Public Const Tensuransyukei500 As String = "500"
        Public Const Tensuransyukei502 As String = "502"
        Public Const Tensuransyukei540 As String = "540"
        Public Const Tensuransyukei600 As String = "600"
        Public Const Tensuransyukei700 As String = "700"
        Public Const Tensuransyukei800 As String = "800"

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class

    ''' <summary>
    ''' 主傷病区分
    ''' </summary>
    Public Class SyuKbn
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Public Const g As String = " "
        ''' <summary>
        ''' Only "1" carries a label. The member g above holds a single space and has no
        ''' Description.
        ''' </summary>
        <Description("主病名である")>
        Public Const SyuKbn1 As String = "1"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class

    ''' <summary>
    ''' 特定対象区分
    ''' </summary>
    Public Class TokuteitaisyoKbn
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        <Description("算定対象外")>
        Public Const TokuteitaisyoKbn00 As String = "00"
        ''' <summary>
        ''' These are two-digit codes with leading zeros, with no member for "01", "02" or "06".
        ''' ByomeikanrenKbn below has similar labels without the leading zero ("03" here, "3"
        ''' there), so a value from one class is not string-equal to its counterpart in the other.
        ''' </summary>
        <Description("皮膚科特定疾患指導管理料（Ⅰ）算定対象")>
        Public Const TokuteitaisyoKbn03 As String = "03"
        <Description("皮膚科特定疾患指導管理料（Ⅱ）算定対象")>
        Public Const TokuteitaisyoKbn04 As String = "04"
        <Description("特定疾患療養管理料算定対象")>
        Public Const TokuteitaisyoKbn05 As String = "05"
        <Description("てんかん指導料算定対象")>
        Public Const TokuteitaisyoKbn07 As String = "07"
        <Description("特定疾患療養管理料又はてんかん指導料算定対象")>
        Public Const TokuteitaisyoKbn08 As String = "08"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class
    ''' <summary>
    ''' 転機区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TenkiKbn
        ''' <summary>
        ''' Codes "1" to "4" carry labels. h holds a single space and is the only member without a
        ''' Description.
        ''' </summary>
        Public Const h As String = " "
        <Description("継続")>
        Public Const TenkiKbn1 As String = "1"
        <Description("治癒")>
        Public Const TenkiKbn2 As String = "2"
        <Description("死亡")>
        Public Const TenkiKbn3 As String = "3"
        <Description("中止")>
        Public Const TenkiKbn4 As String = "4"
    End Class
    ''' <summary>
    ''' 疑い区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class UtagaiFlg
        ''' <summary>
        ''' The label of "3" combines the meanings labelled for "1" and "2". Because the codes are
        ''' matched as whole strings, a test for "1" alone does not match "3".
        ''' </summary>
        Public Const i As String = " "
        <Description("疑い")>
        Public Const UtagaiFlg1 As String = "1"
        <Description("急性")>
        Public Const UtagaiFlg2 As String = "2"
        <Description("急性かつ疑い")>
        Public Const UtagaiFlg3 As String = "3"
    End Class
    ''' <summary>
    ''' 症状詳記区分コード
    ''' 1:主たる疾患名臨床症状
    ''' 2:主たる疾患の診療・検査所見
    ''' 3:主な治療行為の必要性
    ''' 4:主な治療行為の経過
    ''' 5:100万点以上の薬剤に係わる症状等
    ''' 6:100万点以上の処置に係わる症状等
    ''' 7:その他の診療報酬明細書の場合
    ''' 50：治験概要
    ''' 51：疾患別リハビリテージョンに係わる治療継続理由
    ''' 52：廃用症候群に係わる評価表
    ''' 90:その他の診療報酬明細書の場合
    ''' 99:レセプトの摘要欄コメント
    ''' </summary>
    ''' <remarks></remarks>
    Public Class cmbSymptomKbn
        ''' <summary>
        ''' Every value has two digits with a leading zero, and each Description starts with that
        ''' same value followed by a space and the label. Splitting a label at its first space
        ''' recovers the code: "50 治験概要" gives "50". The summary above lists the low codes without
        ''' their leading zero, but the stored values have it.
        ''' </summary>
        <Description("01 主たる疾患の臨床症状")> _
        Public Const cmbSymptomKbn01 As String = "01"
        <Description("02 主たる疾患の診療・検査所見")> _
        Public Const cmbSymptomKbn02 As String = "02"
        <Description("03 主な治療行為の必要性")> _
        Public Const cmbSymptomKbn03 As String = "03"
        <Description("04 主な治療行為の経過")> _
        Public Const cmbSymptomKbn04 As String = "04"
        <Description("05 １００万点以上の薬剤に係わる症状等")> _
        Public Const cmbSymptomKbn05 As String = "05"
        <Description("06 １００万点以上の処置に係わる症状等")> _
        Public Const cmbSymptomKbn06 As String = "06"
        <Description("07 その他")> _
        Public Const cmbSymptomKbn07 As String = "07"
        <Description("50 治験概要")> _
        Public Const cmbSymptomKbn50 As String = "50"
        <Description("51 疾患別リハビリテージョンに係わる治療継続理由")> _
        Public Const cmbSymptomKbn51 As String = "51"
        <Description("52 廃用症候群に係わる評価表")> _
        Public Const cmbSymptomKbn52 As String = "52"
        <Description("90 その他の診療報酬明細書の場合")> _
        Public Const cmbSymptomKbn90 As String = "90"
        <Description("99 レセプト摘要欄コメント")> _
        Public Const cmbSymptomKbn99 As String = "99"
    End Class

    ''' <summary>
    ''' 家族区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Family
        ''' <summary>
        ''' Family1 and Family2 are labelled. j holds a single space without a label.
        ''' </summary>
        Public Const j As String = " "
        <Description("本人")> _
        Public Const Family1 As String = "1"
        <Description("家族")> _
        Public Const Family2 As String = "2"
    End Class
    ''' <summary>
    ''' 事由区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Reason
        ''' <summary>
        ''' Reason codes "1" to "4" are labelled. k holds a single space and has no label.
        ''' </summary>
        Public Const k As String = " "
        <Description("通常")> _
        Public Const Reason1 As String = "1"
        <Description("職務上")> _
        Public Const Reason2 As String = "2"
        <Description("下船後３カ月以内")> _
        Public Const Reason3 As String = "3"
        <Description("通常災害")> _
        Public Const Reason4 As String = "4"
    End Class
    ''' <summary>
    ''' 更新区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Renewal
        ''' <summary>
        ''' There are two labelled renewal codes. l again holds a single space with no Description.
        ''' </summary>
        Public Const l As String = " "
        <Description("継続療養")> _
        Public Const Renewal1 As String = "1"
        <Description("任意継続")> _
        Public Const Renewal2 As String = "2"

    End Class

    ''' <summary>
    ''' 精算区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Payment
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const paymentinsurance As String = "00"
        ''' <summary>
        ''' paymentinsurance is two characters, "00", so a field holding "0" does not equal it.
        ''' </summary>
        Public Const paymentnothing As String = ""

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Class
    ''' <summary>
    ''' 保険公費区分
    ''' </summary>
    ''' <remarks></remarks>
    Public Class InsuranceOrPublic
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Public Const InsuranceOrPublic1 As String = "1"
        ''' <summary>
        ''' There are nine single-digit codes, "1" to "9", with no Description attributes.
        ''' InsOrPubilc below shares the strings "1" to "3" and labels them. The two classes are
        ''' separate declarations, so equal strings in them are not tied to each other.
        ''' </summary>
        Public Const InsuranceOrPublic2 As String = "2"
        Public Const InsuranceOrPublic3 As String = "3"
        Public Const InsuranceOrPublic4 As String = "4"
        Public Const InsuranceOrPublic5 As String = "5"
        Public Const InsuranceOrPublic6 As String = "6"
        Public Const InsuranceOrPublic7 As String = "7"
        Public Const InsuranceOrPublic8 As String = "8"
        Public Const InsuranceOrPublic9 As String = "9"


    End Class
    ''' <summary>
    ''' 通番項目
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Tuban
        ''' <summary>
        ''' A single code, "0", labelled as the base item.
        ''' </summary>
        <Description("基本項目")> _
        Public Const BaseItem As String = "0"
    End Class
    ''' <summary>
    ''' 年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public Class UpperLowerAge
        ''' <summary>
        ''' Nothing is a Visual Basic keyword, so the member name needs square brackets in its
        ''' declaration, a pattern repeated in many flag classes below. The age values are
        ''' two-character codes mixing letters and digits. Only "00" is all digits, so the others
        ''' cannot be parsed as integers.
        ''' </summary>
        <Description("なし")> _
        Public Const [Nothing] As String = "00"
        <Description("新生児")> _
        Public Const Newborn As String = "AA"
        <Description("３歳に達した日の翌月の１日")> _
        Public Const Age3 As String = "B3"
        <Description("１５歳に達した日の翌月の１日")> _
        Public Const Age15 As String = "BF"
        <Description("２０歳に達した日の翌月の１日")> _
        Public Const Age20 As String = "BK"
    End Class
    ''' <summary>
    ''' 画像等手術支援加算
    ''' 0:なし
    ''' 1:画像等手術加算（ナビゲーション）
    ''' 2:画像等手術支援加算（実物大臓器立体モデル）
    ''' 3:画像等手術加算（ナビゲーション） または 画像等手術支援加算（実物大臓器立体モデル）
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ImageOperationKbn
        ''' <summary>
        ''' "0" is labelled none, and "3" is labelled as either of the options labelled for "1" and
        ''' "2". Because values match as whole strings, a test written only for "1" does not accept
        ''' "3".
        ''' </summary>
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        <Description("画像等手術支援加算（ナビゲーション）")> _
        Public Const ImageOperationKbn1 As String = "1"
        <Description("画像等手術支援加算（実物大臓器立体モデル）")> _
        Public Const ImageOperationKbn2 As String = "2"
        <Description("画像等手術支援加算（ナビゲーション） または 画像等手術支援加算（実物大臓器立体モデル）")> _
        Public Const ImageOperationKbn3 As String = "3"
    End Class
    ''' <summary>
    ''' 処置の乳幼児加算
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SyochiNyuyoujiKbn
        ''' <summary>
        ''' There are six single-digit codes, "0" to "5". The labels differ by age band and by the
        ''' bracketed figure, and each attribute is written on the same line as its constant.
        ''' </summary>
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("３歳未満乳幼児加算（処置）（１００）")> Public Const SyochiNyuyoujiKbn1 As String = "1"
        <Description("３歳未満乳幼児加算（処置）（５０）")> Public Const SyochiNyuyoujiKbn2 As String = "2"
        <Description("６歳未満乳幼児加算（処置）（１００）")> Public Const SyochiNyuyoujiKbn3 As String = "3"
        <Description("６歳未満乳幼児加算（処置）（７５）")> Public Const SyochiNyuyoujiKbn4 As String = "4"
        <Description("６歳未満乳幼児加算（処置）（５０）")> Public Const SyochiNyuyoujiKbn5 As String = "5"
    End Class
    Public Class KyokuTeiKbn
        <Description("なし")> Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Like the two-state flag classes that follow, "0" is labelled none and one other code
        ''' marks the addition.
        ''' </summary>
        <Description("極低出生体重児加算（手術）")> Public Const KyokuTeiKbn1 As String = "1"
    End Class
    ''' <summary>
    ''' 脊髄誘発電位等測定加算
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Sekizuiyuhatu
        <Description("なし")> Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' A two-state flag: "0" for none and "1" for the addition.
        ''' </summary>
        <Description("脊髄誘発電位測定等加算")> Public Const Sekizuiyuhatu1 As String = "1"
    End Class
    ''' <summary>
    ''' 頸部郭清
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Keibu
        <Description("なし")> Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Two states again, with "1" as the only non-zero code.
        ''' </summary>
        <Description("頸部郭清術併施加算")> Public Const Keibu1 As String = "1"
    End Class
    Public Class Zidouhougou
        <Description("なし")> Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Zidouhougou, TyoonpakasanKb and Tyoonpagyokosekai mark their addition with "1".
        ''' </summary>
        <Description("自動縫合器加算")> Public Const Zidouhougou1 As String = "1"
    End Class
    Public Class TyoonpakasanKb
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("超音波内視鏡検査加算")> Public Const TyoonpakasanKb1 As String = "1"
    End Class
    Public Class Zidou
        <Description("なし")> Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' This class marks its addition with "2" rather than "1". A test that equates the flag
        ''' with "1" misses this value, while a test for not equal to "0" treats it like the other
        ''' two-state classes.
        ''' </summary>
        <Description("自動吻合器加算")> Public Const Zidou2 As String = "2"
    End Class
    Public Class Tyoonpagyokosekai
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("超音波凝固切開装置等加算")> Public Const Tyoonpagyokosekai1 As String = "1"
    End Class
    ''' <summary>
    ''' 時間加算区分
    ''' 0:時間内
    ''' 1:時間外
    ''' 2:休日
    ''' 3:初診料の休日
    ''' 4:深夜
    ''' 5:時間外特例
    ''' 6:夜間・早朝
    ''' 7:夜間
    ''' 8:時間外、深夜、時間外特例手術、1000点以上の処置
    ''' 9:休日手術、1000点以上の処置
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TimekasanKbn
        ''' <summary>
        ''' There are ten contiguous single-digit codes, "0" to "9". "8" and "9" are labelled for
        ''' surgery and for procedures of 1000 points or more rather than a plain time band. Their
        ''' member names do not contain their values: J_K_Time1 holds "8" and J_K_Time2 holds "9".
        ''' </summary>
        <Description("時間内")> _
        Public Const InTime As String = "0"
        <Description("時間外")> _
        Public Const OutTime As String = "1"
        <Description("休日")> _
        Public Const Holiday As String = "2"
        <Description("初診料の休日")> _
        Public Const Holiday_FirstVisit As String = "3"
        <Description("深夜")> _
        Public Const LateNight As String = "4"
        <Description("時間外特例")> _
        Public Const OutTimeEx As String = "5"
        <Description("夜間・早朝")> _
        Public Const NightOrMorning As String = "6"
        <Description("夜間")> _
        Public Const Night As String = "7"

        <Description("時間外、深夜、時間外特例手術、1000点以上処置")> _
        Public Const J_K_Time1 As String = "8"

        <Description("休日手術、1000点以上処置")> _
        Public Const J_K_Time2 As String = "9"

    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 外来管理加算区分】
    Public Class GairaikanrikasanKbn
        ''' <summary>
        ''' Here "2" is labelled as the addition itself, while "0" and "1" classify other treatment
        ''' items as billable when requirements are met or not billable.
        ''' </summary>
        <Description("要件を満たす場合、算定できる診療行為")> _
        Public Const GairaikanrikasanKbn0 As String = "0"
        <Description("算定できない診療行為")> _
        Public Const GairaikanrikasanKbn1 As String = "1"
        <Description("外来管理加算")> _
        Public Const GairaikanrikasanKbn2 As String = "2"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 検査等実施判断料区分】
    Public Class KensaKbn
        ''' <summary>
        ''' Per the labels, "1" marks an item related to an examination fee, "2" marks the fee
        ''' itself, and "0" is none.
        ''' </summary>
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        <Description("検査等の実施料又は判断量に係る診療行為")> _
        Public Const KensaKbn1 As String = "1"
        <Description("検査等の実施料又は判断料")> _
        Public Const KensaKbn2 As String = "2"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 逓減計算の対象となる診療行為区分】
    Public Class TeigentaisyoKbn
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Two states: "0" none, "1" an item subject to the decreasing calculation.
        ''' </summary>
        <Description("逓減計算の対象となる診療行為及び逓減コード")> _
        Public Const TeigentaisyoKbn1 As String = "1"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 通則年齢加算区分】
    Public Class TusokuAge
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Two states: "0" none, "1" an item where the general age addition applies.
        ''' </summary>
        <Description("通則年齢項目自体及び通則年齢加算が算定可能な診療行為")> _
        Public Const TusokuAge1 As String = "1"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 告示・通知等区分】
    Public Class KokuziKbn
        ''' <summary>
        ''' Only odd digits are defined, "1", "3", "5", "7" and "9", so an even code matches no
        ''' member.
        ''' </summary>
        <Description("基本項目（告示）")> _
        Public Const KokuziKbn1 As String = "1"
        <Description("合成項目")> _
        Public Const KokuziKbn3 As String = "3"
        <Description("準用項目（通知）")> _
        Public Const KokuziKbn5 As String = "5"
        <Description("加算項目（告示）")> _
        Public Const KokuziKbn7 As String = "7"
        <Description("通則加算項目")> _
        Public Const KokuziKbn9 As String = "9"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 金額種別区分】
    Public Class AmountKind
        ''' <summary>
        ''' The values "0", "1" and "2" reappear in AmountKindEquipment below with different labels.
        ''' The meaning of an amount-kind string therefore depends on which class the caller checks
        ''' it against.
        ''' </summary>
        <Description("廃止医薬品")> _
        Public Const AmountKind0 As String = "0"
        <Description("金額")> _
        Public Const AmountKind1 As String = "1"
        <Description("都道府県購入価格")> _
        Public Const AmountKind2 As String = "2"
        <Description("減点")> _
        Public Const AmountKind7 As String = "7"
        <Description("特定療養費支給対象医薬品")> _
        Public Const AmountKind8 As String = "8"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【明細書識別コード】
    Public Class RecordKind
        ''' <summary>
        ''' There are ten two-letter record identifiers. Each Description equals its value, so
        ''' reading the attribute gives the same text as the constant.
        ''' </summary>
        <Description("IR")> Public Const RecordKind_IR As String = "IR"
        <Description("RE")> Public Const RecordKind_RE As String = "RE"
        <Description("HO")> Public Const RecordKind_HO As String = "HO"
        <Description("KO")> Public Const RecordKind_KO As String = "KO"
        <Description("SI")> Public Const RecordKind_SI As String = "SI"
        <Description("IY")> Public Const RecordKind_IY As String = "IY"
        <Description("TO")> Public Const RecordKind_TO As String = "TO"
        <Description("CO")> Public Const RecordKind_CO As String = "CO"
        <Description("SJ")> Public Const RecordKind_SJ As String = "SJ"
        <Description("GO")> Public Const RecordKind_GO As String = "GO"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 金額種別区分】
    Public Class AmountKindEquipment
        ''' <summary>
        ''' The values are "0", "1", "2", "4", "5" and "9". "1" and "4" are both labelled as amounts
        ''' but differ in whether a two-digit fractional part is present.
        ''' </summary>
        <Description("廃止特定器材")> _
        Public Const AmountKindEquipment0 As String = "0"
        <Description("金額（整数部７桁、小数部２桁）")> _
        Public Const AmountKindEquipment1 As String = "1"
        <Description("購入価格")> _
        Public Const AmountKindEquipment2 As String = "2"
        <Description("金額（整数部のみ）")> _
        Public Const AmountKindEquipment4 As String = "4"
        <Description("％加算")> _
        Public Const AmountKindEquipment5 As String = "5"
        <Description("乗算割合")> _
        Public Const AmountKindEquipment9 As String = "9"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 年齢加算区分】
    Public Class AgeKasanKbn
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        ''' <summary>
        ''' Two states: "0" none, "1" equipment for which an age addition applies.
        ''' </summary>
        <Description("通年齢加算又は年齢加算が算定可能な特定器材")> _
        Public Const AgeKasanKbn1 As String = "1"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【特定器材 酸素区分】
    Public Class SansoKbn
        ''' <summary>
        ''' The codes are "0" to "5" plus "9". "2" through "5" are labelled as oxygen container
        ''' types, and "9" is labelled nitrogen, so "6" to "8" match nothing.
        ''' </summary>
        <Description("なし")> _
        Public Const [Nothing] As String = "0"
        <Description("酸素補正率及び高気圧酸素加算")> _
        Public Const SansoKbn1 As String = "1"
        <Description("定置式液化酸素貯槽（ＣＥ）")> _
        Public Const SansoKbn2 As String = "2"
        <Description("可搬式液化酸素容器（ＬＧＣ）")> _
        Public Const SansoKbn3 As String = "3"
        <Description("大型ボンベ")> _
        Public Const SansoKbn4 As String = "4"
        <Description("小型ボンベ")> _
        Public Const SansoKbn5 As String = "5"
        <Description("窒素")> _
        Public Const SansoKbn9 As String = "9"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【行為情報設定】実日数区分
    Public Class Zitukaisu
        ''' <summary>
        ''' "1" and "3" carry the same label text. Looking a code up by its Description therefore
        ''' finds two fields with different values.
        ''' </summary>
        <Description("実日数チェックを行わない・当該診療行為の算定日数が実日数以下のチェックを行う・外泊")> _
        Public Const Zitukaisu0 As String = "0"
        <Description("初診料")> _
        Public Const Zitukaisu1 As String = "1"
        <Description("再診料、外来診療料自体、又は再診料、外来診療料が含まれる診療行為")> _
        Public Const Zitukaisu2 As String = "2"
        <Description("初診料")> _
        Public Const Zitukaisu3 As String = "3"
    End Class
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【診療行為情報】指導管理等の区分
    Public Class Shidoukanri
        ''' <summary>
        ''' The member suffixes have two digits but the values are not zero-padded, so Shidoukanri05
        ''' holds "5". Members are also declared out of numeric order: 14 and 35 follow 38.
        ''' </summary>
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("特定疾患療養管理料")> Public Const Shidoukanri01 As String = "1"
        <Description("ウイルス疾患指導料")> Public Const Shidoukanri02 As String = "2"
        <Description("特定薬剤治療管理料")> Public Const Shidoukanri05 As String = "5"
        <Description("小児特定疾患カウンセリング料")> Public Const Shidoukanri06 As String = "6"
        <Description("小児科療養指導料")> Public Const Shidoukanri34 As String = "34"
        <Description("てんかん指導料")> Public Const Shidoukanri36 As String = "36"
        <Description("難病外来指導管理料")> Public Const Shidoukanri38 As String = "38"
        <Description("皮膚科特定疾患指導管理料（１）")> Public Const Shidoukanri14 As String = "14"
        <Description("皮膚科特定疾患指導管理料（２）")> Public Const Shidoukanri35 As String = "35"
        <Description("慢性疼痛疾患管理料")> Public Const Shidoukanri46 As String = "46"
        <Description("小児悪性腫瘍患者指導管理料")> Public Const Shidoukanri47 As String = "47"
        <Description("耳鼻咽喉科特定疾患指導管理料")> Public Const Shidoukanri60 As String = "60"
    End Class
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【診療行為情報】病名関連区分
    Public Class ByomeikanrenKbn
        ''' <summary>
        ''' Same unpadded style: ByomeikanrenKbn09 holds "9", and there is no member for "1", "2",
        ''' "6" or "8".
        ''' </summary>
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("皮膚科特定疾患指導管理料（１）")> Public Const ByomeikanrenKbn03 As String = "3"
        <Description("皮膚科特定疾患指導管理料（２）")> Public Const ByomeikanrenKbn04 As String = "4"
        <Description("特定疾患療養管理料")> Public Const ByomeikanrenKbn05 As String = "5"
        <Description("てんかん指導料")> Public Const ByomeikanrenKbn07 As String = "7"
        <Description("難病外来指導管理料")> Public Const ByomeikanrenKbn09 As String = "9"
    End Class
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【医薬品情報】麻薬・毒薬区分
    Public Class Mayakudokuyaku
        ''' <summary>
        ''' "4" has no member, so codes "0" to "3" and "5" are the only matches.
        ''' </summary>
        <Description("なし")> Public Const [Nothing] As String = "0"
        <Description("麻薬")> Public Const Mayakudokuyaku1 As String = "1"
        <Description("毒薬")> Public Const Mayakudokuyaku2 As String = "2"
        <Description("覚せい剤原料")> Public Const Mayakudokuyaku3 As String = "3"
        <Description("向精神薬")> Public Const Mayakudokuyaku5 As String = "5"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '【NSPFC002】難病区分
    Public Class NanbyouKbn
        ''' <summary>
        ''' Two-digit values with a leading zero, "00" and "09", unlike the unpadded codes in the
        ''' classes just above.
        ''' </summary>
        <Description("なし")> Public Const [Nothing] As String = "00"
        <Description("難病外来指導管理料算定対象")> Public Const NanbyouKbn9 As String = "09"
    End Class

    '負担区分
    Public Class Burdenkbn
        ''' <summary>
        ''' The suffix 99 of Burdenkbn99 is not its value. The other four members hold "0" to "3",
        ''' matching their suffixes.
        ''' </summary>
        <Description("下記以外")> Public Const Burdenkbn99 As String = ""
        <Description("使用しない")> Public Const Burdenkbn0 As String = "0"
        <Description("負担あり")> Public Const Burdenkbn1 As String = "1"
        <Description("負担なし")> Public Const Burdenkbn2 As String = "2"
        <Description("負担あり（固定）")> Public Const Burdenkbn3 As String = "3"
    End Class

    ''' <summary>
    ''' These are three-digit codes. "054" also appears as InsuranceCode.KO_054, and the two are
    ''' separate literals that must be changed together if either changes.
    ''' </summary>
    Public Class InsuranceNo
        <Description("国保")> Public Const InsuranceNo060 As String = "060"
        <Description("協会けんぽ")> Public Const InsuranceNo009 As String = "009"
        <Description("後期高齢")> Public Const InsuranceNo039 As String = "039"
        <Description("自費")> Public Const InsuranceNo980 As String = "980"
        <Description("難病医療")> Public Const InsuranceNo054 As String = "054"
    End Class

    Public Class InsurerNo
        <Description("北海道")> Public Const InsurerNo01 As String = "01010016"
        <Description("青　森")> Public Const InsurerNo02 As String = "01020015"
        <Description("岩　手")> Public Const InsurerNo03 As String = "01030014"
        <Description("宮　城")> Public Const InsurerNo04 As String = "01040013"
        <Description("秋　田")> Public Const InsurerNo05 As String = "01050012"
        <Description("山　形")> Public Const InsurerNo06 As String = "01060011"
        <Description("福　島")> Public Const InsurerNo07 As String = "01070010"
        <Description("茨　城")> Public Const InsurerNo08 As String = "01080019"
        <Description("栃　木")> Public Const InsurerNo09 As String = "01090018"
        <Description("群　馬")> Public Const InsurerNo10 As String = "01100015"
        <Description("埼　玉")> Public Const InsurerNo11 As String = "01110014"
        <Description("千　葉")> Public Const InsurerNo12 As String = "01120013"
        <Description("東　京")> Public Const InsurerNo13 As String = "01130012"
        <Description("神奈川")> Public Const InsurerNo14 As String = "01140011"
        <Description("新　潟")> Public Const InsurerNo15 As String = "01150010"
        <Description("富　山")> Public Const InsurerNo16 As String = "01160019"
        <Description("石　川")> Public Const InsurerNo17 As String = "01170018"
        <Description("福　井")> Public Const InsurerNo18 As String = "01180017"
        <Description("山　梨")> Public Const InsurerNo19 As String = "01190016"
        <Description("長　野")> Public Const InsurerNo20 As String = "01200013"
        <Description("岐　阜")> Public Const InsurerNo21 As String = "01210012"
        <Description("静　岡")> Public Const InsurerNo22 As String = "01220011"
        <Description("愛　知")> Public Const InsurerNo23 As String = "01230010"
        <Description("三　重")> Public Const InsurerNo24 As String = "01240019"
        <Description("滋　賀")> Public Const InsurerNo25 As String = "01250018"
        <Description("京　都")> Public Const InsurerNo26 As String = "01260017"
        <Description("大　阪")> Public Const InsurerNo27 As String = "01270016"
        <Description("兵　庫")> Public Const InsurerNo28 As String = "01280015"
        <Description("奈　良")> Public Const InsurerNo29 As String = "01290014"
        <Description("和歌山")> Public Const InsurerNo30 As String = "01300011"
        <Description("鳥　取")> Public Const InsurerNo31 As String = "01310010"
        <Description("島　根")> Public Const InsurerNo32 As String = "01320019"
        <Description("岡　山")> Public Const InsurerNo33 As String = "01330018"
        <Description("広　島")> Public Const InsurerNo34 As String = "01340017"
        <Description("山　口")> Public Const InsurerNo35 As String = "01350016"
        <Description("徳　島")> Public Const InsurerNo36 As String = "01360015"
        <Description("香　川")> Public Const InsurerNo37 As String = "01370014"
        <Description("愛　媛")> Public Const InsurerNo38 As String = "01380013"
        <Description("高　知")> Public Const InsurerNo39 As String = "01390012"
        <Description("福　岡")> Public Const InsurerNo40 As String = "01400019"
        <Description("佐　賀")> Public Const InsurerNo41 As String = "01410018"
        <Description("長　崎")> Public Const InsurerNo42 As String = "01420017"
        <Description("熊　本")> Public Const InsurerNo43 As String = "01430016"
        <Description("大　分")> Public Const InsurerNo44 As String = "01440015"
        <Description("宮　崎")> Public Const InsurerNo45 As String = "01450014"
        <Description("鹿児島")> Public Const InsurerNo46 As String = "01460013"
        <Description("沖　縄")> Public Const InsurerNo47 As String = "01470012"

    End Class
    Public Class InsurerNoKouki
        ''' <summary>
        ''' This class uses the same forty-seven member names and identical labels as InsurerNo, but
        ''' holds different numbers. InsurerNo13 gives a different value depending on which class
        ''' qualifies it.
        ''' </summary>
        <Description("北海道")> Public Const InsurerNo01 As String = "39010004"
        <Description("青　森")> Public Const InsurerNo02 As String = "39020003"
        <Description("岩　手")> Public Const InsurerNo03 As String = "39030002"
        <Description("宮　城")> Public Const InsurerNo04 As String = "39040001"
        <Description("秋　田")> Public Const InsurerNo05 As String = "39050000"
        <Description("山　形")> Public Const InsurerNo06 As String = "39060009"
        <Description("福　島")> Public Const InsurerNo07 As String = "39070008"
        <Description("茨　城")> Public Const InsurerNo08 As String = "39080007"
        <Description("栃　木")> Public Const InsurerNo09 As String = "39090006"
        <Description("群　馬")> Public Const InsurerNo10 As String = "39100003"
        <Description("埼　玉")> Public Const InsurerNo11 As String = "39110002"
        <Description("千　葉")> Public Const InsurerNo12 As String = "39120001"
        <Description("東　京")> Public Const InsurerNo13 As String = "39130000"
        <Description("神奈川")> Public Const InsurerNo14 As String = "39140009"
        <Description("新　潟")> Public Const InsurerNo15 As String = "39150008"
        <Description("富　山")> Public Const InsurerNo16 As String = "39160007"
        <Description("石　川")> Public Const InsurerNo17 As String = "39170006"
        <Description("福　井")> Public Const InsurerNo18 As String = "39180005"
        <Description("山　梨")> Public Const InsurerNo19 As String = "39190004"
        <Description("長　野")> Public Const InsurerNo20 As String = "39200001"
        <Description("岐　阜")> Public Const InsurerNo21 As String = "39210000"
        <Description("静　岡")> Public Const InsurerNo22 As String = "39220009"
        <Description("愛　知")> Public Const InsurerNo23 As String = "39230008"
        <Description("三　重")> Public Const InsurerNo24 As String = "39240007"
        <Description("滋　賀")> Public Const InsurerNo25 As String = "39250006"
        <Description("京　都")> Public Const InsurerNo26 As String = "39260005"
        <Description("大　阪")> Public Const InsurerNo27 As String = "39270004"
        <Description("兵　庫")> Public Const InsurerNo28 As String = "39280003"
        <Description("奈　良")> Public Const InsurerNo29 As String = "39290002"
        <Description("和歌山")> Public Const InsurerNo30 As String = "39300009"
        <Description("鳥　取")> Public Const InsurerNo31 As String = "39310008"
        <Description("島　根")> Public Const InsurerNo32 As String = "39320007"
        <Description("岡　山")> Public Const InsurerNo33 As String = "39330006"
        <Description("広　島")> Public Const InsurerNo34 As String = "39340005"
        <Description("山　口")> Public Const InsurerNo35 As String = "39350004"
        <Description("徳　島")> Public Const InsurerNo36 As String = "39360003"
        <Description("香　川")> Public Const InsurerNo37 As String = "39370002"
        <Description("愛　媛")> Public Const InsurerNo38 As String = "39380001"
        <Description("高　知")> Public Const InsurerNo39 As String = "39390000"
        <Description("福　岡")> Public Const InsurerNo40 As String = "39400007"
        <Description("佐　賀")> Public Const InsurerNo41 As String = "39410006"
        <Description("長　崎")> Public Const InsurerNo42 As String = "39420005"
        <Description("熊　本")> Public Const InsurerNo43 As String = "39430004"
        <Description("大　分")> Public Const InsurerNo44 As String = "39440003"
        <Description("宮　崎")> Public Const InsurerNo45 As String = "39450002"
        <Description("鹿児島")> Public Const InsurerNo46 As String = "39460001"
        <Description("沖　縄")> Public Const InsurerNo47 As String = "39470000"

    End Class
    Public Class InsurerNoEtc
        ''' <summary>
        ''' A six-digit number, shorter than the eight-digit insurer numbers above.
        ''' </summary>
        <Description("国保")> Public Const InsurerNo_kokuho As String = "290031"
    End Class
    Public Class InsOrPubilc
        ''' <summary>
        ''' Codes "1" to "3" with labels; these strings also occur unlabelled in InsuranceOrPublic.
        ''' </summary>
        <Description("医保")> Public Const InsOrPubilc1 As String = "1"
        <Description("公費")> Public Const InsOrPubilc2 As String = "2"
        <Description("後期高齢")> Public Const InsOrPubilc3 As String = "3"
    End Class

    Public Class TandokuKubun
        ''' <summary>
        ''' "1" is labelled single use, and "2" to "4" are labelled by how many kinds are combined.
        ''' </summary>
        <Description("単独")> Public Const TandokuKubun1 As String = "1"
        <Description("2種併用")> Public Const TandokuKubun2 As String = "2"
        <Description("3種併用")> Public Const TandokuKubun3 As String = "3"
        <Description("4種併用")> Public Const TandokuKubun4 As String = "4"
    End Class

    Public Class SelfOrFamilyKubun
        ''' <summary>
        ''' Member suffixes do not follow the values: SelfOrFamilyKubun1 holds "2" while
        ''' SelfOrFamilyKubun0 holds "0". Compare against the constant itself, not a string built
        ''' from the member name.
        ''' </summary>
        <Description("本人・入院外")> Public Const SelfOrFamilyKubun1 As String = "2"
        <Description("家族・入院外")> Public Const SelfOrFamilyKubun6 As String = "6"
        <Description("高齢受給者・低所得")> Public Const SelfOrFamilyKubun8 As String = "8"
        <Description("高齢受給者・7割")> Public Const SelfOrFamilyKubun0 As String = "0"
        <Description("未就学者")> Public Const SelfOrFamilyKubun4 As String = "4"
    End Class

    Public Class SubStringInsuranceNo

        ''' <summary>
        ''' There are fifteen two-character values, each labelled with itself. They are declared out
        ''' of numeric order, with "06" after "34" and "07" last, which has no effect on the
        ''' constants.
        ''' </summary>
        <Description("01")> Public Const SubStringInsuranceNo01 As String = "01"
        <Description("02")> Public Const SubStringInsuranceNo02 As String = "02"
        <Description("03")> Public Const SubStringInsuranceNo03 As String = "03"
        <Description("04")> Public Const SubStringInsuranceNo04 As String = "04"
        <Description("31")> Public Const SubStringInsuranceNo31 As String = "31"
        <Description("32")> Public Const SubStringInsuranceNo32 As String = "32"
        <Description("33")> Public Const SubStringInsuranceNo33 As String = "33"
        <Description("34")> Public Const SubStringInsuranceNo34 As String = "34"
        <Description("06")> Public Const SubStringInsuranceNo06 As String = "06"
        <Description("63")> Public Const SubStringInsuranceNo63 As String = "63"
        <Description("72")> Public Const SubStringInsuranceNo72 As String = "72"
        <Description("73")> Public Const SubStringInsuranceNo73 As String = "73"
        <Description("74")> Public Const SubStringInsuranceNo74 As String = "74"
        <Description("75")> Public Const SubStringInsuranceNo75 As String = "75"
        <Description("07")> Public Const SubStringInsuranceNo07 As String = "07"
    End Class

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ''' <summary>
    ''' KIZAMI_ERR_HANDLEテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KizamiErrHandle
        ''' <summary>
        ''' Four codes, "0" to "3", whose Descriptions repeat the value.
        ''' </summary>
        <Description("0")> Public Const KizamiErrHandle0 As String = "0"
        <Description("1")> Public Const KizamiErrHandle1 As String = "1"
        <Description("2")> Public Const KizamiErrHandle2 As String = "2"
        <Description("3")> Public Const KizamiErrHandle3 As String = "3"

    End Class
    '【レセプトの特定項目部の項番】
    Public Class SpecialItemNo
        ''' <summary>
        ''' SpecialItemNo_0 holds two spaces, the same width as the two-digit codes, and has no
        ''' label. The other suffixes are unpadded while the values are padded, so SpecialItemNo_1
        ''' holds "01". Numbers 05, 06 and 15 have no member.
        ''' </summary>
        Public Const SpecialItemNo_0 As String = "  "
        <Description("公")> Public Const SpecialItemNo_1 As String = "01"
        <Description("長")> Public Const SpecialItemNo_2 As String = "02"
        <Description("長　処")> Public Const SpecialItemNo_3 As String = "03"
        <Description("後　保")> Public Const SpecialItemNo_4 As String = "04"
        <Description("老　併")> Public Const SpecialItemNo_7 As String = "07"
        <Description("老　健")> Public Const SpecialItemNo_8 As String = "08"
        <Description("施")> Public Const SpecialItemNo_9 As String = "09"
        <Description("第　三")> Public Const SpecialItemNo_10 As String = "10"
        <Description("薬　治")> Public Const SpecialItemNo_11 As String = "11"
        <Description("器　治")> Public Const SpecialItemNo_12 As String = "12"
        <Description("先　進")> Public Const SpecialItemNo_13 As String = "13"
        <Description("制　超")> Public Const SpecialItemNo_14 As String = "14"
        <Description("長　２")> Public Const SpecialItemNo_16 As String = "16"
        <Description("上　位")> Public Const SpecialItemNo_17 As String = "17"
        <Description("一　般")> Public Const SpecialItemNo_18 As String = "18"
        <Description("低　所")> Public Const SpecialItemNo_19 As String = "19"
        <Description("二　割")> Public Const SpecialItemNo_20 As String = "20"
        <Description("高　半")> Public Const SpecialItemNo_21 As String = "21"
        <Description("多　上")> Public Const SpecialItemNo_22 As String = "22"
        <Description("多　一")> Public Const SpecialItemNo_23 As String = "23"
        <Description("多　低")> Public Const SpecialItemNo_24 As String = "24"
        <Description("出　産")> Public Const SpecialItemNo_25 As String = "25"
        <Description("区　ア")> Public Const SpecialItemNo_26 As String = "26"
        <Description("区　イ")> Public Const SpecialItemNo_27 As String = "27"
        <Description("区　ウ")> Public Const SpecialItemNo_28 As String = "28"
        <Description("区　エ")> Public Const SpecialItemNo_29 As String = "29"
        <Description("区　オ")> Public Const SpecialItemNo_30 As String = "30"
        <Description("多　ア")> Public Const SpecialItemNo_31 As String = "31"
        <Description("多　イ")> Public Const SpecialItemNo_32 As String = "32"
        <Description("多　ウ")> Public Const SpecialItemNo_33 As String = "33"
        <Description("多　エ")> Public Const SpecialItemNo_34 As String = "34"
        <Description("多　オ")> Public Const SpecialItemNo_35 As String = "35"
        ''' <summary>
        ''' "96" and "97" stand apart from the run 01 to 35 above.
        ''' </summary>
        <Description("災　１")> Public Const SpecialItemNo_96 As String = "96"
        <Description("災　２")> Public Const SpecialItemNo_97 As String = "97"
    End Class

    Public Class age_kbn
        ''' <summary>
        ''' Two values, "0" and "1", with no labels.
        ''' </summary>
        Public Const under As String = "0"
        Public Const over As String = "1"
    End Class

    Public Class CalcKbn
        ''' <summary>
        ''' "0" is labelled calculated, "1" fixed, and "2" the many-cases value.
        ''' </summary>
        <Description("計算")> Public Const Calc As String = "0"
        <Description("固定")> Public Const Fix As String = "1"
        <Description("多数該当")> Public Const Many As String = "2"
    End Class

    Public Class KinkiLevelName
        ''' <summary>
        ''' Each value joins the level number, a space and the label, so it is never the bare
        ''' number. Splitting at the first space gives "1" from "1 禁止" and "99" from "99 その他". The
        ''' Description holds the label alone.
        ''' </summary>
        <Description("禁止")> Public Const Level_1 As String = "1 禁止"
        <Description("原則禁止")> Public Const Level_2 As String = "2 原則禁止"
        <Description("相対禁止")> Public Const Level_3 As String = "3 相対禁止"
        <Description("希望禁止")> Public Const Level_4 As String = "4 希望禁止"
        <Description("慎重投与")> Public Const Level_5 As String = "5 慎重投与"
        <Description("注意")> Public Const Level_6 As String = "6 注意"
        <Description("その他")> Public Const Level_99 As String = "99 その他"
    End Class

    Public Class Code
        '仮病名
        Public Const C_140000190 As String = "140000190"
        Public Const C_140000290 As String = "140000290"
        Public Const C_140000390 As String = "140000390"
        Public Const C_140000490 As String = "140000490"
        '他に記載した病名に対する仮病名
        Public Const C_140055390 As String = "140055390"
        Public Const C_140055290 As String = "140055290"
        Public Const C_140055490 As String = "140055490"
        Public Const C_140055590 As String = "140055590"
        '単独で使用すべきではない病名
        Public Const C_150371390 As String = "150371390"
        Public Const C_150371290 As String = "150371290"
        Public Const C_150371490 As String = "150371490"
        Public Const C_150371590 As String = "150371590"

        ''' <summary>
        ''' This run of five codes has no group comment; it is listed between the groups above and
        ''' the single code below.
        ''' </summary>
        Public Const C_150000490 As String = "150000490"
        Public Const C_150000590 As String = "150000590"
        Public Const C_150000690 As String = "150000690"
        Public Const C_150000790 As String = "150000790"
        Public Const C_160000190 As String = "160000190"

        'DPC
        Public Const C_150268970 As String = "150268970"

    End Class

    Public Class codeDrugs
        ''' <summary>
        ''' Two nine-digit codes.
        ''' </summary>
        Public Const C_630010002 As String = "630010002"
        Public Const C_630010005 As String = "630010005"
    End Class
    Public Class ShisetuCode
        ''' <summary>
        ''' These are four-digit codes in two runs, 3362 to 3364 and 3397 to 3399.
        ''' </summary>
        Public Const F_C_3362 As String = "3362"
        Public Const F_C_3363 As String = "3363"
        Public Const F_C_3364 As String = "3364"
        Public Const F_C_3397 As String = "3397"
        Public Const F_C_3398 As String = "3398"
        Public Const F_C_3399 As String = "3399"
    End Class
    Public Class InsuranceCode
        ''' <summary>
        ''' The same "054" string as InsuranceNo.InsuranceNo054, declared separately.
        ''' </summary>
        Public Const KO_054 As String = "054"
    End Class

    Public Class GenericPattern
        Public Const GenericKbn_ As String = ""
        ''' <summary>
        ''' GenericKbn_0 to GenericKbn_3 hold their suffix digit. GenericKbn_ above has no suffix
        ''' digit and holds no characters.
        ''' </summary>
        Public Const GenericKbn_0 As String = "0"
        Public Const GenericKbn_1 As String = "1"
        Public Const GenericKbn_2 As String = "2"
        Public Const GenericKbn_3 As String = "3"
    End Class
End Class
End Namespace
