' Holds one Disease row as plain state. It has 54 private fields, 41 of them String, each behind a
' read/write property whose getter returns it and whose setter stores the argument with no parsing
' or check. Thirteen fields end in _henkou beside fields of similar name, and four name fields
' each have a *_keta Integer. The class keeps no link between any of these. There is no Integer
' ID: DataObjectField marks Disease_code and Start_date together as the key, and PrimaryID throws
' on every read.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 病名マスタ "
    ''' <summary>
    ''' Binary serialization writes all 54 private fields, so renaming or retyping any of them
    ''' breaks reading data serialized before the change.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Disease
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>変更区分</summary>
        Private m_Henkou_kbn As String
        '''' <summary>マスタ区分</summary>
        Private m_Master_kind As String
        '''' <summary>病名コード</summary>
        Private m_Disease_code As String
        '''' <summary>移行先コード</summary>
        Private m_Ikosaki_code As String
        '''' <summary>病名名称 桁数</summary>
        Private m_Disease_name_keta As Integer
        '''' <summary>病名名称</summary>
        Private m_Disease_name As String
        '''' <summary>病名漢字短縮名称 桁数</summary>
        Private m_Disease_sname_keta As Integer
        '''' <summary>病名漢字短縮名称</summary>
        Private m_Disease_sname As String
        '''' <summary>病名カナ名称 桁数</summary>
        Private m_Disease_kananame_keta As Integer
        '''' <summary>病名カナ名称</summary>
        Private m_Disease_kananame As String
        '''' <summary>管理番号</summary>
        Private m_Kanri_bango As String
        '''' <summary>区分</summary>
        Private m_Kibun As String
        '''' <summary>コード交換</summary>
        Private m_Koukan_code As String
        '''' <summary>ICD10－(1)</summary>
        Private m_Icd101 As String
        '''' <summary>ICD10－(2)</summary>
        Private m_Icd102 As String
        '''' <summary>予備１</summary>
        Private m_Yobi1 As String
        '''' <summary>予備２</summary>
        Private m_Yobi2 As String
        '''' <summary>予備３</summary>
        Private m_Yobi3 As String
        '''' <summary>使用禁止区分</summary>
        Private m_Shiyokinshi_kbn As String
        '''' <summary>保険請求外区分</summary>
        Private m_Hokenseikyugai_kbn As String
        '''' <summary>特定対象コード区分</summary>
        Private m_Tokuteitaisyo_kbn As String
        '''' <summary>採取</summary>
        Private m_Syusai_date As String
        '''' <summary>変更</summary>
        Private m_Henkou_date As String
        '''' <summary>廃止</summary>
        Private m_Haishi_date As String
        '''' <summary>病名名称（変更前）</summary>
        Private m_Disease_name_henkou As String
        '''' <summary>病名漢字短縮名称（変更前）</summary>
        Private m_Disease_sname_henkou As String
        '''' <summary>病名カナ名称（変更前）</summary>
        Private m_Disease_kananame_henkou As String
        '''' <summary>区分（変更前）</summary>
        Private m_Kubun_henkou As String
        '''' <summary>コード交換（変更前）</summary>
        Private m_Koukan_code_henkou As String
        '''' <summary>ICD10－(1)（変更前）</summary>
        Private m_Icd101_henkou As String
        '''' <summary>ICD10－(2)（変更前）</summary>
        Private m_Icd102_henkou As String
        '''' <summary>歯科傷病名称（変更前）</summary>
        Private m_Shika_sname_henkou As String
        '''' <summary>難病区分（変更前）</summary>
        Private m_Nanbyou_henkou As String
        '''' <summary>歯科特定疾患用区分（変更前）</summary>
        Private m_Shika_tokutei_henkou As String
        '''' <summary>使用禁止区分（変更前）</summary>
        Private m_Shiyokinshi_kb_henkou As String
        '''' <summary>保険請求外区分（変更前）</summary>
        Private m_Hokenseikyugai_kb_henkou As String
        '''' <summary>特定コード対象区分（変更前）</summary>
        Private m_Tokutei_kb_henkou As String
        '''' <summary>移行先管理番号</summary>
        Private m_Ikosaki_kanribango As String
        '''' <summary>歯科傷病名称</summary>
        Private m_Shika_sname As String
        '''' <summary>総合マスタ－予備４</summary>
        Private m_Yobi4 As String
        '''' <summary>総合マスタ－予備５</summary>
        Private m_Yobi5 As String
        '''' <summary>歯科傷病名称 桁数</summary>
        Private m_Shika_sname_keta As Integer
        '''' <summary>難病区分</summary>
        Private m_Nanbyou_kbn As String
        '''' <summary>歯科特定疾患用区分</summary>
        Private m_Shika_tokutei_kbn As String
        '''' <summary>総合マスタ－予備６</summary>
        Private m_Yobi6 As String
        '''' <summary>ユーザー保存フラグ</summary>
        Private m_User_flg As Integer
        '''' <summary>有効期間F</summary>
        Private m_Start_date As Date
        '''' <summary>有効期間T</summary>
        Private m_End_date As Date
        '''' <summary>非表示フラグ</summary>
        Private m_Hidden_flag As Boolean
        '''' <summary>作成日時</summary>
        Private m_Create_date As Date
        '''' <summary>作成スタッフID</summary>
        Private m_Create_user_id As Integer
        '''' <summary>更新日時</summary>
        Private m_Update_date As Date
        '''' <summary>更新スタッフID</summary>
        Private m_Update_user_id As Integer
        '''' <summary>データ状態区分</summary>
        Private m_Data_state As DataState
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' The 41 String fields start as Nothing; the seven Integer fields (four *_keta, User_flg
        ''' and the two staff IDs) start at 0; Hidden_flag starts False; and the four Date fields
        ''' start at Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The 54 parameters follow the field declaration order one for one; since they are
        ''' positional and mostly String, two adjacent String arguments can be swapped without a
        ''' compile error.
        ''' </summary>
        Public Sub New(ByVal henkou_kbn As String, ByVal master_kind As String, ByVal disease_code As String, ByVal ikosaki_code As String, ByVal disease_name_keta As Integer, ByVal disease_name As String, ByVal disease_sname_keta As Integer, ByVal disease_sname As String, ByVal disease_kananame_keta As Integer, ByVal disease_kananame As String, ByVal kanri_bango As String, ByVal kibun As String, ByVal koukan_code As String, ByVal icd101 As String, ByVal icd102 As String, ByVal yobi1 As String, ByVal yobi2 As String, ByVal yobi3 As String, ByVal shiyokinshi_kbn As String, ByVal hokenseikyugai_kbn As String, ByVal tokuteitaisyo_kbn As String, ByVal syusai_date As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal disease_name_henkou As String, ByVal disease_sname_henkou As String, ByVal disease_kananame_henkou As String, ByVal kubun_henkou As String, ByVal koukan_code_henkou As String, ByVal icd101_henkou As String, ByVal icd102_henkou As String, ByVal shika_sname_henkou As String, ByVal nanbyou_henkou As String, ByVal shika_tokutei_henkou As String, ByVal shiyokinshi_kb_henkou As String, ByVal hokenseikyugai_kb_henkou As String, ByVal tokutei_kb_henkou As String, ByVal ikosaki_kanribango As String, ByVal shika_sname As String, ByVal yobi4 As String, ByVal yobi5 As String, ByVal shika_sname_keta As Integer, ByVal nanbyou_kbn As String, ByVal shika_tokutei_kbn As String, ByVal yobi6 As String, ByVal user_flg As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal hidden_flag As Boolean, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>変更区分</summary>
        Public Property Henkou_kbn() As String
            Get
                ' Held as text with no set of allowed values enforced, so a one-character code, an
                ' empty string or Nothing are all stored.
                Return m_Henkou_kbn
            End Get
            Set(ByVal Value As String)
                m_Henkou_kbn = Value
            End Set
        End Property
        '''' <summary>マスタ区分</summary>
        Public Property Master_kind() As String
            Get
                ' Stored as text alongside Henkou_kbn; neither is validated, and the class never
                ' filters or branches on either.
                Return m_Master_kind
            End Get
            Set(ByVal Value As String)
                m_Master_kind = Value
            End Set
        End Property
        '''' <summary>病名コード</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Disease_code() As String
            Get
                ' One half of the key DataObjectField declares, together with Start_date; as a
                ' String it keeps leading zeros, so "0012" and "12" are different codes.
                Return m_Disease_code
            End Get
            Set(ByVal Value As String)
                m_Disease_code = Value
            End Set
        End Property
        '''' <summary>移行先コード</summary>
        Public Property Ikosaki_code() As String
            Get
                ' Another code stored as plain text; the class neither resolves it to a second
                ' Disease object nor checks that it matches any Disease_code.
                Return m_Ikosaki_code
            End Get
            Set(ByVal Value As String)
                m_Ikosaki_code = Value
            End Set
        End Property
        '''' <summary>病名名称 桁数</summary>
        Public Property Disease_name_keta() As Integer
            Get
                ' Stored independently of Disease_name: assigning a five-character name on a new
                ' object leaves this at its default of 0.
                Return m_Disease_name_keta
            End Get
            Set(ByVal Value As Integer)
                m_Disease_name_keta = Value
            End Set
        End Property
        '''' <summary>病名名称</summary>
        Public Property Disease_name() As String
            Get
                ' No length is enforced against Disease_name_keta; String.Length counts UTF-16
                ' code units, which need not equal a count stored by whoever filled the keta
                ' field.
                Return m_Disease_name
            End Get
            Set(ByVal Value As String)
                m_Disease_name = Value
            End Set
        End Property
        '''' <summary>病名漢字短縮名称 桁数</summary>
        Public Property Disease_sname_keta() As Integer
            Get
                Return m_Disease_sname_keta
            End Get
            Set(ByVal Value As Integer)
                m_Disease_sname_keta = Value
            End Set
        End Property
        '''' <summary>病名漢字短縮名称</summary>
        Public Property Disease_sname() As String
            Get
                ' Same arrangement as Disease_name: the name and Disease_sname_keta are separate
                ' fields, and nothing here keeps them in step.
                Return m_Disease_sname
            End Get
            Set(ByVal Value As String)
                m_Disease_sname = Value
            End Set
        End Property
        '''' <summary>病名カナ名称 桁数</summary>
        Public Property Disease_kananame_keta() As Integer
            Get
                Return m_Disease_kananame_keta
            End Get
            Set(ByVal Value As Integer)
                m_Disease_kananame_keta = Value
            End Set
        End Property
        '''' <summary>病名カナ名称</summary>
        Public Property Disease_kananame() As String
            Get
                ' Stored as given, with no character conversion or character-class check.
                Return m_Disease_kananame
            End Get
            Set(ByVal Value As String)
                m_Disease_kananame = Value
            End Set
        End Property
        '''' <summary>管理番号</summary>
        Public Property Kanri_bango() As String
            Get
                ' Text, not a number, so leading zeros and non-digit characters are kept exactly.
                Return m_Kanri_bango
            End Get
            Set(ByVal Value As String)
                m_Kanri_bango = Value
            End Set
        End Property
        '''' <summary>区分</summary>
        Public Property Kibun() As String
            Get
                ' A plain String with no enum behind it, so any text is accepted and tests must
                ' compare exact strings.
                Return m_Kibun
            End Get
            Set(ByVal Value As String)
                m_Kibun = Value
            End Set
        End Property
        '''' <summary>コード交換</summary>
        Public Property Koukan_code() As String
            Get
                Return m_Koukan_code
            End Get
            Set(ByVal Value As String)
                m_Koukan_code = Value
            End Set
        End Property
        '''' <summary>ICD10－(1)</summary>
        Public Property Icd101() As String
            Get
                ' Raw text with no format check, so spaces, dots or lower-case letters remain as
                ' given.
                Return m_Icd101
            End Get
            Set(ByVal Value As String)
                m_Icd101 = Value
            End Set
        End Property
        '''' <summary>ICD10－(2)</summary>
        Public Property Icd102() As String
            Get
                ' Independent of Icd101; either may hold a value while the other is Nothing.
                Return m_Icd102
            End Get
            Set(ByVal Value As String)
                m_Icd102 = Value
            End Set
        End Property
        '''' <summary>予備１</summary>
        Public Property Yobi1() As String
            Get
                ' Yobi1 to Yobi3 are String slots that this class neither reads nor interprets.
                Return m_Yobi1
            End Get
            Set(ByVal Value As String)
                m_Yobi1 = Value
            End Set
        End Property
        '''' <summary>予備２</summary>
        Public Property Yobi2() As String
            Get
                Return m_Yobi2
            End Get
            Set(ByVal Value As String)
                m_Yobi2 = Value
            End Set
        End Property
        '''' <summary>予備３</summary>
        Public Property Yobi3() As String
            Get
                Return m_Yobi3
            End Get
            Set(ByVal Value As String)
                m_Yobi3 = Value
            End Set
        End Property
        '''' <summary>使用禁止区分</summary>
        Public Property Shiyokinshi_kbn() As String
            Get
                ' Kept as a String rather than a Boolean or enum, so tests compare text; VB's =
                ' treats Nothing and "" as equal, but String.Equals does not, so use one
                ' comparison style throughout.
                Return m_Shiyokinshi_kbn
            End Get
            Set(ByVal Value As String)
                m_Shiyokinshi_kbn = Value
            End Set
        End Property
        '''' <summary>保険請求外区分</summary>
        Public Property Hokenseikyugai_kbn() As String
            Get
                ' Another text code; a new object holds Nothing here rather than any explicit
                ' "off" value.
                Return m_Hokenseikyugai_kbn
            End Get
            Set(ByVal Value As String)
                m_Hokenseikyugai_kbn = Value
            End Set
        End Property
        '''' <summary>特定対象コード区分</summary>
        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return m_Tokuteitaisyo_kbn
            End Get
            Set(ByVal Value As String)
                ' Disease_bookmark declares a String field with the same name; nothing copies one
                ' into the other, so a bookmark's value can differ from this row's.
                m_Tokuteitaisyo_kbn = Value
            End Set
        End Property
        '''' <summary>採取</summary>
        Public Property Syusai_date() As String
            Get
                ' Despite the date-like name, this is a String: nothing is parsed, so a malformed
                ' or empty value is stored without error, and any conversion to Date is left to
                ' readers.
                Return m_Syusai_date
            End Get
            Set(ByVal Value As String)
                m_Syusai_date = Value
            End Set
        End Property
        '''' <summary>変更</summary>
        Public Property Henkou_date() As String
            Get
                ' Also text, so a string comparison orders values character by character, and
                ' values of different widths sort out of numeric order, e.g. "9" after "10".
                Return m_Henkou_date
            End Get
            Set(ByVal Value As String)
                m_Henkou_date = Value
            End Set
        End Property
        '''' <summary>廃止</summary>
        Public Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
            Set(ByVal Value As String)
                m_Haishi_date = Value
            End Set
        End Property
        '''' <summary>病名名称（変更前）</summary>
        Public Property Disease_name_henkou() As String
            Get
                ' No setter here writes into any _henkou field, so assigning Disease_name leaves
                ' Disease_name_henkou exactly as it was.
                Return m_Disease_name_henkou
            End Get
            Set(ByVal Value As String)
                m_Disease_name_henkou = Value
            End Set
        End Property
        '''' <summary>病名漢字短縮名称（変更前）</summary>
        Public Property Disease_sname_henkou() As String
            Get
                Return m_Disease_sname_henkou
            End Get
            Set(ByVal Value As String)
                m_Disease_sname_henkou = Value
            End Set
        End Property
        '''' <summary>病名カナ名称（変更前）</summary>
        Public Property Disease_kananame_henkou() As String
            Get
                Return m_Disease_kananame_henkou
            End Get
            Set(ByVal Value As String)
                m_Disease_kananame_henkou = Value
            End Set
        End Property
        '''' <summary>区分（変更前）</summary>
        Public Property Kubun_henkou() As String
            Get
                Return m_Kubun_henkou
            End Get
            Set(ByVal Value As String)
                m_Kubun_henkou = Value
            End Set
        End Property
        '''' <summary>コード交換（変更前）</summary>
        Public Property Koukan_code_henkou() As String
            Get
                Return m_Koukan_code_henkou
            End Get
            Set(ByVal Value As String)
                m_Koukan_code_henkou = Value
            End Set
        End Property
        '''' <summary>ICD10－(1)（変更前）</summary>
        Public Property Icd101_henkou() As String
            Get
                Return m_Icd101_henkou
            End Get
            Set(ByVal Value As String)
                ' Stored independently like the other _henkou fields: it keeps whatever value was
                ' last assigned to it, regardless of Icd101.
                m_Icd101_henkou = Value
            End Set
        End Property
        '''' <summary>ICD10－(2)（変更前）</summary>
        Public Property Icd102_henkou() As String
            Get
                Return m_Icd102_henkou
            End Get
            Set(ByVal Value As String)
                m_Icd102_henkou = Value
            End Set
        End Property
        '''' <summary>歯科傷病名称（変更前）</summary>
        Public Property Shika_sname_henkou() As String
            Get
                Return m_Shika_sname_henkou
            End Get
            Set(ByVal Value As String)
                m_Shika_sname_henkou = Value
            End Set
        End Property
        '''' <summary>難病区分（変更前）</summary>
        Public Property Nanbyou_henkou() As String
            Get
                Return m_Nanbyou_henkou
            End Get
            Set(ByVal Value As String)
                m_Nanbyou_henkou = Value
            End Set
        End Property
        '''' <summary>歯科特定疾患用区分（変更前）</summary>
        Public Property Shika_tokutei_henkou() As String
            Get
                Return m_Shika_tokutei_henkou
            End Get
            Set(ByVal Value As String)
                m_Shika_tokutei_henkou = Value
            End Set
        End Property
        '''' <summary>使用禁止区分（変更前）</summary>
        Public Property Shiyokinshi_kb_henkou() As String
            Get
                ' The name uses _kb_ where Shiyokinshi_kbn uses _kbn, so name-based mapping such
                ' as reflection must match each spelling exactly.
                Return m_Shiyokinshi_kb_henkou
            End Get
            Set(ByVal Value As String)
                m_Shiyokinshi_kb_henkou = Value
            End Set
        End Property
        '''' <summary>保険請求外区分（変更前）</summary>
        Public Property Hokenseikyugai_kb_henkou() As String
            Get
                Return m_Hokenseikyugai_kb_henkou
            End Get
            Set(ByVal Value As String)
                m_Hokenseikyugai_kb_henkou = Value
            End Set
        End Property
        '''' <summary>特定コード対象区分（変更前）</summary>
        Public Property Tokutei_kb_henkou() As String
            Get
                Return m_Tokutei_kb_henkou
            End Get
            Set(ByVal Value As String)
                m_Tokutei_kb_henkou = Value
            End Set
        End Property
        '''' <summary>移行先管理番号</summary>
        Public Property Ikosaki_kanribango() As String
            Get
                ' Text like Kanri_bango; the two are separate fields, and nothing here
                ' cross-checks them.
                Return m_Ikosaki_kanribango
            End Get
            Set(ByVal Value As String)
                m_Ikosaki_kanribango = Value
            End Set
        End Property
        '''' <summary>歯科傷病名称</summary>
        Public Property Shika_sname() As String
            Get
                Return m_Shika_sname
            End Get
            Set(ByVal Value As String)
                m_Shika_sname = Value
            End Set
        End Property
        '''' <summary>総合マスタ－予備４</summary>
        Public Property Yobi4() As String
            Get
                ' Yobi4 to Yobi6 are further String slots, declared apart from Yobi1 to Yobi3, and
                ' none is read or interpreted by this class.
                Return m_Yobi4
            End Get
            Set(ByVal Value As String)
                m_Yobi4 = Value
            End Set
        End Property
        '''' <summary>総合マスタ－予備５</summary>
        Public Property Yobi5() As String
            Get
                Return m_Yobi5
            End Get
            Set(ByVal Value As String)
                m_Yobi5 = Value
            End Set
        End Property
        '''' <summary>歯科傷病名称 桁数</summary>
        Public Property Shika_sname_keta() As Integer
            Get
                ' Declared after Shika_sname, Yobi4 and Yobi5, away from its name field, but like
                ' the other *_keta counts it is stored independently and never derived from
                ' Shika_sname.
                Return m_Shika_sname_keta
            End Get
            Set(ByVal Value As Integer)
                m_Shika_sname_keta = Value
            End Set
        End Property
        '''' <summary>難病区分</summary>
        Public Property Nanbyou_kbn() As String
            Get
                ' A String code, unlike the enum-typed Data_state, so no compile-time check limits
                ' its values.
                Return m_Nanbyou_kbn
            End Get
            Set(ByVal Value As String)
                m_Nanbyou_kbn = Value
            End Set
        End Property
        '''' <summary>歯科特定疾患用区分</summary>
        Public Property Shika_tokutei_kbn() As String
            Get
                Return m_Shika_tokutei_kbn
            End Get
            Set(ByVal Value As String)
                m_Shika_tokutei_kbn = Value
            End Set
        End Property
        '''' <summary>総合マスタ－予備６</summary>
        Public Property Yobi6() As String
            Get
                Return m_Yobi6
            End Get
            Set(ByVal Value As String)
                m_Yobi6 = Value
            End Set
        End Property
        '''' <summary>ユーザー保存フラグ</summary>
        Public Property User_flg() As Integer
            Get
                ' An Integer, unlike the Boolean Hidden_flag, so values other than 0 and 1 are
                ' accepted; the class attaches no meaning to any of them.
                Return m_User_flg
            End Get
            Set(ByVal Value As Integer)
                m_User_flg = Value
            End Set
        End Property
        '''' <summary>有効期間F</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Start_date() As Date
            Get
                ' The second half of the declared key: several objects may share one Disease_code
                ' and differ only in Start_date, so both must be compared to pick out one entry.
                Return m_Start_date
            End Get
            Set(ByVal Value As Date)
                m_Start_date = Value
            End Set
        End Property
        '''' <summary>有効期間T</summary>
        Public Property End_date() As Date
            Get
                ' Not checked against Start_date; an End_date earlier than Start_date, or one left
                ' at Date.MinValue, is stored as given.
                Return m_End_date
            End Get
            Set(ByVal Value As Date)
                m_End_date = Value
            End Set
        End Property
        '''' <summary>非表示フラグ</summary>
        Public Property Hidden_flag() As Boolean
            Get
                Return m_Hidden_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Only stored; the class never filters hidden entries out of any list.
                m_Hidden_flag = Value
            End Set
        End Property
        '''' <summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                ' Audit fields are not stamped here; they stay at Date.MinValue and 0 until
                ' assigned.
                m_Create_date = Value
            End Set
        End Property
        '''' <summary>作成スタッフID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        '''' <summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        '''' <summary>更新スタッフID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        '''' <summary>データ状態区分</summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                ' None of the setters above updates this, so changing a field leaves Data_state as
                ' it was.
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Every read throws a plain System.Exception, since the key here is the String
                ' Disease_code with Start_date, which an Integer cannot carry; code that reads
                ' PrimaryID on arbitrary Model objects must leave out Disease or catch Exception.
                Throw New Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
