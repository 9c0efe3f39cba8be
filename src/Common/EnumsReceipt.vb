' Defines the integer code tables used in receipt processing: fee categories, insurance kinds,
' record layouts, unit codes, time bands, departments, prefectures and similar lookups. Most
' members carry a System.ComponentModel.Description attribute with a Japanese display label. A
' caller reaches that label by reflecting on the member's field, while it stores and compares the
' plain Integer value. The enums hold no state and need no call order; each one only fixes how
' names, numbers and labels pair up. Several tables share one number space, such as the uCode_
' members of UnitCode, KikakuCode, SyohoKikakuCode and CalculateLimit, so a value can be cast from
' one to another wherever both declare it.
Namespace Common
''' <summary>
''' Types declared in a Module are promoted into the enclosing namespace, so code that imports
''' FENDAZA.Common can write InsuranceKind without EnumsReceipt. If another type in that namespace
''' has the same name as one of these enums, that enum can only be reached as EnumsReceipt.Name.
''' </summary>
Public Module EnumsReceipt

    ''' <summary>カテゴリー</summary>
    Public Enum divisionCategory
        ''' <summary>
        ''' Values run from 0 to 16 with no gaps, so casting an Integer in that range always lands
        ''' on a named member. None = 0 is also what an unassigned field of this type holds.
        ''' ToString returns the English member name, for example "Examination", not the Description
        ''' label, so a display of the label has to read the attribute.
        ''' </summary>
        <System.ComponentModel.Description("未設定")>
        None = 0
        <System.ComponentModel.Description("初診再診")>
        Examination = 1
        <System.ComponentModel.Description("医学管理")>
        Management = 2
        <System.ComponentModel.Description("在宅")>
        HomeExamination = 3
        <System.ComponentModel.Description("検査")>
        Inspection = 4
        <System.ComponentModel.Description("処方")>
        Prescription = 5
        <System.ComponentModel.Description("処置")>
        Measure = 6
        <System.ComponentModel.Description("画像")>
        Image = 7
        <System.ComponentModel.Description("注射")>
        Injection = 8
        <System.ComponentModel.Description("手術")>
        Operation = 9
        <System.ComponentModel.Description("麻酔")>
        Anesthesia = 10
        <System.ComponentModel.Description("その他")>
        Other = 11
        <System.ComponentModel.Description("リハビリ")>
        Rehabili = 12
        ''' <summary>
        ''' PrescriptionReport = 13 is a category of its own, separate from Prescription = 5, and
        ''' each has its own label.
        ''' </summary>
        <System.ComponentModel.Description("処方箋料")>
        PrescriptionReport = 13
        <System.ComponentModel.Description("精神科専門療法")>
        Mental = 14
        <System.ComponentModel.Description("放射線")>
        Radiation = 15
        ''' <summary>
        ''' The member name starts with a lower-case letter, so Enum.Parse without ignoreCase finds
        ''' it only as "pathological".
        ''' </summary>
        <System.ComponentModel.Description("病理")>
        pathological = 16

    End Enum

    ''' <summary>State</summary>
    Public Enum State
        ''' <summary>
        ''' State has no Description attributes, only trailing comments, so a reflection lookup for
        ''' DescriptionAttribute on these fields finds nothing. DateRecord = 0 is also the value of
        ''' an unset State variable.
        ''' </summary>
        DateRecord = 0  '  日付レコード
        NewRecord = 1  '  新規
        ChangeRecord = 2  '  再診変更
        NormalRecord = 3  '  再診
        ''' <summary>
        ''' OwnOnlyRecord = 4 is the highest State value; casting 5 or more yields an unnamed value
        ''' that ToString prints as a number.
        ''' </summary>
        OwnOnlyRecord = 4  '  自費
    End Enum

    ''' <summary>保険種別</summary>
    Public Enum InsuranceKind
        ''' <summary>
        ''' Each InsuranceKind_NN equals NN for 1 to 9, for example InsuranceKind_05 = 5 for 公費. No
        ''' member has the value 0, yet an uninitialised field holds 0, so ToString on it gives "0"
        ''' and Enum.IsDefined returns False.
        ''' </summary>
        <System.ComponentModel.Description("社保")>
        InsuranceKind_01 = 1
        <System.ComponentModel.Description("国保")>
        InsuranceKind_02 = 2
        <System.ComponentModel.Description("社保退職")>
        InsuranceKind_03 = 3
        <System.ComponentModel.Description("国保退職")>
        InsuranceKind_04 = 4
        <System.ComponentModel.Description("公費")>
        InsuranceKind_05 = 5
        <System.ComponentModel.Description("自費")>
        InsuranceKind_06 = 6
        <System.ComponentModel.Description("生保")>
        InsuranceKind_07 = 7
        <System.ComponentModel.Description("後期高齢")>
        InsuranceKind_08 = 8
        <System.ComponentModel.Description("前期高齢")>
        InsuranceKind_09 = 9
    End Enum

    ''' <summary>点数単位区分</summary>
    Public Enum EnumCalcKbn
        ''' <summary>
        ''' Each suffix equals its value, 0 to 2, and CalcKbn0 = 0 is the default value of an unset
        ''' field.
        ''' </summary>
        <System.ComponentModel.Description("計算")>
        CalcKbn0 = 0
        <System.ComponentModel.Description("定額")>
        CalcKbn1 = 1
        <System.ComponentModel.Description("多数該当")>
        CalcKbn2 = 2
    End Enum

    ''' <summary>年齢区分</summary>
    Public Enum EnumAgeKbn
        ''' <summary>
        ''' There are only two age bands, split at 70. AgeKbn0 = 0 is the default, so an unset field
        ''' reads as the under-70 band.
        ''' </summary>
        <System.ComponentModel.Description("70歳未満")>
        AgeKbn0 = 0
        <System.ComponentModel.Description("70歳以上")>
        AgeKbn1 = 1
    End Enum

    ''' <summary>背反期間</summary>
    Public Enum AntinomyPeriod
        ''' <summary>
        ''' The values are D = 1, M = 2, Y = 3 and W = 4, and none is 0. The single-letter names
        ''' carry no label of their own, so the Description is the only readable text. Compare
        ''' members by equality, because the numbers do not rank the periods.
        ''' </summary>
        <System.ComponentModel.Description("1日につき")>
        D = 1
        <System.ComponentModel.Description("同１月内")>
        M = 2
        <System.ComponentModel.Description("同時")>
        Y = 3
        <System.ComponentModel.Description("1週間につき")>
        W = 4
    End Enum

    ''' <summary>時間区分</summary>
    Public Enum TimeKbn
        ''' <summary>
        ''' TimeKbn skips 3. CType(3, TimeKbn) still succeeds, but it matches no member and prints
        ''' as "3". There is no Flags attribute, so NightOrMorning = 6 is a value of its own and not
        ''' Holiday (2) combined with LateNight (4). Test with equality rather than with And masks;
        ''' for example, 6 And 4 gives 4 and would wrongly match LateNight.
        ''' </summary>
        <System.ComponentModel.Description("時間内")>
        InTime = 0
        <System.ComponentModel.Description("時間外")>
        OutTime = 1
        <System.ComponentModel.Description("休日")>
        Holiday = 2
        <System.ComponentModel.Description("深夜")>
        LateNight = 4
        <System.ComponentModel.Description("時間外特例")>
        OutTimeEx = 5
        <System.ComponentModel.Description("夜間・早朝")>
        NightOrMorning = 6
    End Enum

    ''' <summary>
    ''' Shisetu declares a single member, so any non-zero value stored in it has no name. [Nothing]
    ''' is bracketed because Nothing is a Visual Basic keyword. Written qualified as
    ''' Shisetu.Nothing, it names this member with the value 0. Assigning the bare literal Nothing
    ''' to a Shisetu variable also gives 0, so both forms compare equal.
    ''' </summary>
    Public Enum Shisetu
        <System.ComponentModel.Description("なし")>
        [Nothing] = 0
    End Enum

    ''' <summary>レコード様式</summary>
    Public Enum SocietyRecordKind
        ''' <summary>
        ''' The values do not follow the digits in the member names: SocietyRecordKind31 = 6,
        ''' SocietyRecordKind06 = 8 and SocietyRecordKind63 = 9. Map rows by member or by value,
        ''' never by parsing the name suffix. SocietyRecordKindCombi = 0 is the default.
        ''' </summary>
        <System.ComponentModel.Description("公費の併用")>
        SocietyRecordKindCombi = 0
        <System.ComponentModel.Description("01政府管掌")>
        SocietyRecordKind01 = 1
        <System.ComponentModel.Description("船員保険職務上")>
        SocietyRecordKind02 = 2
        ''' <summary>
        ''' SocietyRecordKind02_Out = 3 sits directly after SocietyRecordKind02 = 2, so the two
        ''' labels for work-related and non-work-related cases are adjacent values.
        ''' </summary>
        <System.ComponentModel.Description("船員保険職務外")>
        SocietyRecordKind02_Out = 3
        <System.ComponentModel.Description("（日）")>
        SocietyRecordKind03 = 4
        <System.ComponentModel.Description("（日特）")>
        SocietyRecordKind04 = 5
        <System.ComponentModel.Description("共済（下船3ヵ月）")>
        SocietyRecordKind31 = 6
        <System.ComponentModel.Description("共済（一般）")>
        SocietyRecordKind31_general = 7
        <System.ComponentModel.Description("組合")>
        SocietyRecordKind06 = 8
        <System.ComponentModel.Description("退職")>
        SocietyRecordKind63 = 9
        ''' <summary>
        ''' SocietyRecordKind07 is declared here but holds 28, beyond the public-expense rows.
        ''' Enum.GetValues returns members sorted by value, so a list built from it puts this row
        ''' after SocietyRecordKindkouhi18 (27) and before SocietyRecordKindTotal (29), not after
        ''' SocietyRecordKind63 as written.
        ''' </summary>
        <System.ComponentModel.Description("自衛官")>
        SocietyRecordKind07 = 28
        ''' <summary>
        ''' For the public-expense rows the value is N + 9. For example, SocietyRecordKindkouhi1 =
        ''' 10 and SocietyRecordKindkouhi18 = 27, giving 18 contiguous slots from 10 to 27.
        ''' </summary>
        <System.ComponentModel.Description("公費１")>
        SocietyRecordKindkouhi1 = 10
        <System.ComponentModel.Description("公費２")>
        SocietyRecordKindkouhi2 = 11
        <System.ComponentModel.Description("公費３")>
        SocietyRecordKindkouhi3 = 12
        <System.ComponentModel.Description("公費４")>
        SocietyRecordKindkouhi4 = 13
        <System.ComponentModel.Description("公費５")>
        SocietyRecordKindkouhi5 = 14
        <System.ComponentModel.Description("公費６")>
        SocietyRecordKindkouhi6 = 15
        <System.ComponentModel.Description("公費7")>
        SocietyRecordKindkouhi7 = 16
        <System.ComponentModel.Description("公費8")>
        SocietyRecordKindkouhi8 = 17
        <System.ComponentModel.Description("公費9")>
        SocietyRecordKindkouhi9 = 18
        <System.ComponentModel.Description("公費10")>
        SocietyRecordKindkouhi10 = 19
        <System.ComponentModel.Description("公費11")>
        SocietyRecordKindkouhi11 = 20
        <System.ComponentModel.Description("公費12")>
        SocietyRecordKindkouhi12 = 21
        <System.ComponentModel.Description("公費13")>
        SocietyRecordKindkouhi13 = 22
        <System.ComponentModel.Description("公費14")>
        SocietyRecordKindkouhi14 = 23
        <System.ComponentModel.Description("公費15")>
        SocietyRecordKindkouhi15 = 24
        <System.ComponentModel.Description("公費16")>
        SocietyRecordKindkouhi16 = 25
        <System.ComponentModel.Description("公費17")>
        SocietyRecordKindkouhi17 = 26
        <System.ComponentModel.Description("公費18")>
        SocietyRecordKindkouhi18 = 27
        ''' <summary>
        ''' SocietyRecordKindTotal = 29 is the largest value, so any listing sorted by value puts
        ''' the total row last.
        ''' </summary>
        <System.ComponentModel.Description("合計")>
        SocietyRecordKindTotal = 29
    End Enum

    ''' <summary>特定器材</summary>
    Public Enum KikakuCode
        ''' <summary>
        ''' KikakuCode reuses UnitCode's numbers and labels for every unit it declares other than 0.
        ''' For example, uCode_33 = 33 is ｇ in both, so CType(CInt(k), UnitCode) carries a member
        ''' across unchanged. uCode_0 = 0 has no UnitCode counterpart, because UnitCode starts at 1.
        ''' </summary>
        <System.ComponentModel.Description("")>
        uCode_0 = 0
        <System.ComponentModel.Description("枚")>
        uCode_6 = 6
        <System.ComponentModel.Description("本")>
        uCode_7 = 7
        <System.ComponentModel.Description("組")>
        uCode_8 = 8
        <System.ComponentModel.Description("セット")>
        uCode_9 = 9
        <System.ComponentModel.Description("個")>
        uCode_10 = 10
        <System.ComponentModel.Description("ｇ")>
        uCode_33 = 33
        <System.ComponentModel.Description("ｍＬ")>
        uCode_36 = 36
        <System.ComponentModel.Description("Ｌ")>
        uCode_37 = 37
        <System.ComponentModel.Description("ｃｍ")>
        uCode_40 = 40
        <System.ComponentModel.Description("ｃｍ２")>
        uCode_41 = 41
        ''' <summary>
        ''' uCode_54 = 54 is the largest KikakuCode value; every value between 10 and 54 that is not
        ''' declared here has no name in this enum.
        ''' </summary>
        <System.ComponentModel.Description("気圧")>
        uCode_54 = 54
    End Enum

    ''' <summary>薬剤(材料)用２か計算区分</summary>
    Public Enum KizamiCalCulation
        ''' <summary>
        ''' KizamiCalCulation has no Description attributes. Each suffix equals its value, 0 to 3,
        ''' and KizamiCalCulation_0 is the default value.
        ''' </summary>
        KizamiCalCulation_0 = 0
        KizamiCalCulation_1 = 1
        KizamiCalCulation_2 = 2
        KizamiCalCulation_3 = 3
    End Enum

    ''' <summary>包括対象(検査)</summary>
    Public Enum HoukatutaisyoKensa
        ''' <summary>
        ''' Each suffix equals its value, 0 to 11 with no gaps. HoukatutaisyoKensa00 = 0 is also the
        ''' default, so an unset field reads as that group.
        ''' </summary>
        <System.ComponentModel.Description("包括項目以外の診療行為")>
        HoukatutaisyoKensa00 = 0
        <System.ComponentModel.Description("血液学検査の包括項目")>
        HoukatutaisyoKensa01 = 1
        <System.ComponentModel.Description("内分泌学的検査の包括項目")>
        HoukatutaisyoKensa02 = 2
        <System.ComponentModel.Description("肝炎ウイルス関連検査の包括項目")>
        HoukatutaisyoKensa03 = 3
        <System.ComponentModel.Description("腫瘍マーカーの包括項目")>
        HoukatutaisyoKensa04 = 4
        <System.ComponentModel.Description("上記以外の腫瘍マーカー")>
        HoukatutaisyoKensa05 = 5
        <System.ComponentModel.Description("出血・凝固検査の包括項目")>
        HoukatutaisyoKensa06 = 6
        <System.ComponentModel.Description("自己抗体検査の包括項目")>
        HoukatutaisyoKensa07 = 7
        <System.ComponentModel.Description("内分泌負荷試験の包括項目")>
        HoukatutaisyoKensa08 = 8
        <System.ComponentModel.Description("感染症免疫学的検査のうち、ウイルス抗体価")>
        HoukatutaisyoKensa09 = 9
        <System.ComponentModel.Description("感染症免疫学的検査のうち、グロブリンクラス別ウイルス抗体価精密測定")>
        HoukatutaisyoKensa10 = 10
        <System.ComponentModel.Description("血漿蛋白免疫学的検査のうち、特異的IgE及びアレルゲン刺激性遊離ヒスタミン（HRT）測定")>
        HoukatutaisyoKensa11 = 11
    End Enum

    ''' <summary>算定限度対象区分</summary>
    Public Enum CalculateLimit
        ''' <summary>
        ''' The values match UnitCode's period units: 121 日, 131 月, 138 週, 141 一連 and 142 to 147 for
        ''' the longer spans. So CType(CInt(limit), UnitCode) gives the UnitCode member whose label
        ''' is the same without the につき suffix. 0 is not declared, so an unset field has no name.
        ''' </summary>
        <System.ComponentModel.Description("日につき")>
        uCode_121 = 121
        <System.ComponentModel.Description("月につき")>
        uCode_131 = 131
        <System.ComponentModel.Description("週につき")>
        uCode_138 = 138
        <System.ComponentModel.Description("一連につき")>
        uCode_141 = 141
        <System.ComponentModel.Description("２週につき")>
        uCode_142 = 142
        <System.ComponentModel.Description("２月につき")>
        uCode_143 = 143
        <System.ComponentModel.Description("３月につき")>
        uCode_144 = 144
        <System.ComponentModel.Description("４月につき")>
        uCode_145 = 145
        <System.ComponentModel.Description("６月につき")>
        uCode_146 = 146
        <System.ComponentModel.Description("１２月につき")>
        uCode_147 = 147
    End Enum

    ''' <summary>算定限度適用区分</summary>
    Public Enum LimitAmountFlg
        ''' <summary>
        ''' This is a two-state flag: 0 means the limit was not reached and 1 means it was. An unset
        ''' field reads as not reached.
        ''' </summary>
        <System.ComponentModel.Description("到達していない")>
        LimitAmountFlg_0 = 0
        <System.ComponentModel.Description("到達した")>
        LimitAmountFlg_1 = 1
    End Enum

    ''' <summary>加算コード</summary>
    Public Enum KasanCode
        ''' <summary>
        ''' KasanCode has only two members, 0 and 7001. The value 7001 equals the text of its
        ''' Description, so CInt(KasanCode.KasanCode_7001).ToString() gives the same string as the
        ''' label.
        ''' </summary>
        <System.ComponentModel.Description("なし")>
        [Nothing] = 0
        <System.ComponentModel.Description("7001")>
        KasanCode_7001 = 7001
    End Enum

    ''' <summary>症状詳記区分</summary>
    Public Enum SymptomRecordKbn
        ''' <summary>
        ''' Each value equals the two-digit prefix in its label; for example, SymptomRecordKbn05 = 5
        ''' with label "05 ...", so CInt(x).ToString("00") rebuilds the prefix. Values jump from 7
        ''' to 50 and from 52 to 90 and 99, and 0 is not a member.
        ''' </summary>
        <System.ComponentModel.Description("01 主たる疾患の臨床症状")>
        SymptomRecordKbn01 = 1
        <System.ComponentModel.Description("02 主たる疾患の診療・検査所見")>
        SymptomRecordKbn02 = 2
        <System.ComponentModel.Description("03 主な治療行為の必要性")>
        SymptomRecordKbn03 = 3
        <System.ComponentModel.Description("04 主な治療行為の経過")>
        SymptomRecordKbn04 = 4
        <System.ComponentModel.Description("05 １００万点以上の薬剤に係わる症状等")>
        SymptomRecordKbn05 = 5
        <System.ComponentModel.Description("06 １００万点以上の処置に係わる症状等")>
        SymptomRecordKbn06 = 6
        <System.ComponentModel.Description("07 その他")>
        SymptomRecordKbn07 = 7
        <System.ComponentModel.Description("50 治験概要")>
        SymptomRecordKbn50 = 50
        <System.ComponentModel.Description("51 疾患別リハビリテージョンに係わる治療継続理由")>
        SymptomRecordKbn51 = 51
        <System.ComponentModel.Description("52 廃用症候群に係わる評価表")>
        SymptomRecordKbn52 = 52
        <System.ComponentModel.Description("90 その他の診療報酬明細書の場合")>
        SymptomRecordKbn90 = 90
        ''' <summary>
        ''' SymptomRecordKbn99 = 99 is the largest value, so it sorts last in any list ordered by
        ''' value.
        ''' </summary>
        <System.ComponentModel.Description("99 レセプト摘要欄コメント")>
        SymptomRecordKbn99 = 99
    End Enum

    ''' <summary>コメント入力パターン</summary>
    Public Enum CommentPattern
        ''' <summary>
        ''' Each value equals its name suffix: 10, 20, 30, 40, 41 and 90. None is 0, so an
        ''' uninitialised field matches no pattern.
        ''' </summary>
        <System.ComponentModel.Description("症状説明等、任意に文字情報を入力するもの")>
        CommentPattern_10 = 10
        <System.ComponentModel.Description("定型のコメントのもの")>
        CommentPattern_20 = 20
        <System.ComponentModel.Description("定型のコメント分に一部文字情報を入力するもの")>
        CommentPattern_30 = 30
        <System.ComponentModel.Description("定型のコメント分に一部数字情報を入力するもの")>
        CommentPattern_40 = 40
        ''' <summary>
        ''' CommentPattern_41 = 41 sits next to 40 in value but has its own label, so code testing
        ''' for 40 does not cover it.
        ''' </summary>
        <System.ComponentModel.Description("レセプト「入院年月日」の項に入力するもの")>
        CommentPattern_41 = 41
        <System.ComponentModel.Description("処置、手術及び画像診断等の部位について修飾語（部位）コードを使用して入力するもの")>
        CommentPattern_90 = 90
    End Enum

    ''' <summary>疾患区分入力コードセット有無</summary>
    Public Enum DivisionDiseaseSet_SetFlg
        ''' <summary>
        ''' SetFlg_0 = 0 marks an ordinary disease name and is the default; SetFlg_1 marks a name
        ''' set.
        ''' </summary>
        <System.ComponentModel.Description("通常の傷病名")>
        SetFlg_0 = 0
        <System.ComponentModel.Description("病名セット")>
        SetFlg_1 = 1
    End Enum

    ''' <summary>特項区分</summary>
    Public Enum SpecialItem
        ''' <summary>
        ''' Each suffix equals its value. There are gaps at 5, 6 and 15, and between 35 and 96. The
        ''' labels put a full-width space between their two characters, so matching them against
        ''' other text must include that character.
        ''' </summary>
        <System.ComponentModel.Description("公")>
        SpecialItem_1 = 1
        <System.ComponentModel.Description("長")>
        SpecialItem_2 = 2
        <System.ComponentModel.Description("長　処")>
        SpecialItem_3 = 3
        <System.ComponentModel.Description("後　保")>
        SpecialItem_4 = 4
        <System.ComponentModel.Description("老　併")>
        SpecialItem_7 = 7
        <System.ComponentModel.Description("老　健")>
        SpecialItem_8 = 8
        <System.ComponentModel.Description("施")>
        SpecialItem_9 = 9
        <System.ComponentModel.Description("第　三")>
        SpecialItem_10 = 10
        <System.ComponentModel.Description("薬　治")>
        SpecialItem_11 = 11
        <System.ComponentModel.Description("器　治")>
        SpecialItem_12 = 12
        <System.ComponentModel.Description("先　進")>
        SpecialItem_13 = 13
        <System.ComponentModel.Description("制　超")>
        SpecialItem_14 = 14
        <System.ComponentModel.Description("長　２")>
        SpecialItem_16 = 16
        <System.ComponentModel.Description("上　位")>
        SpecialItem_17 = 17
        <System.ComponentModel.Description("一　般")>
        SpecialItem_18 = 18
        <System.ComponentModel.Description("低　所")>
        SpecialItem_19 = 19
        <System.ComponentModel.Description("二　割")>
        SpecialItem_20 = 20
        <System.ComponentModel.Description("高　半")>
        SpecialItem_21 = 21
        <System.ComponentModel.Description("多　上")>
        SpecialItem_22 = 22
        <System.ComponentModel.Description("多　一")>
        SpecialItem_23 = 23
        <System.ComponentModel.Description("多　低")>
        SpecialItem_24 = 24
        <System.ComponentModel.Description("出　産")>
        SpecialItem_25 = 25
        <System.ComponentModel.Description("区　ア")>
        SpecialItem_26 = 26
        <System.ComponentModel.Description("区　イ")>
        SpecialItem_27 = 27
        <System.ComponentModel.Description("区　ウ")>
        SpecialItem_28 = 28
        <System.ComponentModel.Description("区　エ")>
        SpecialItem_29 = 29
        <System.ComponentModel.Description("区　オ")>
        SpecialItem_30 = 30
        <System.ComponentModel.Description("多　ア")>
        SpecialItem_31 = 31
        <System.ComponentModel.Description("多　イ")>
        SpecialItem_32 = 32
        <System.ComponentModel.Description("多　ウ")>
        SpecialItem_33 = 33
        <System.ComponentModel.Description("多　エ")>
        SpecialItem_34 = 34
        <System.ComponentModel.Description("多　オ")>
        SpecialItem_35 = 35
        ''' <summary>
        ''' SpecialItem_96 and SpecialItem_97 are the only values above 35; a range check such as
        ''' value &lt;= 35 leaves them out.
        ''' </summary>
        <System.ComponentModel.Description("災　１")>
        SpecialItem_96 = 96
        <System.ComponentModel.Description("災　２")>
        SpecialItem_97 = 97
    End Enum

    ''' <summary>差保険分数区分</summary>
    Public Enum SocietyKubun
        ''' <summary>
        ''' Values run from 0 to 7 without gaps, and SocietyKubun0 = 0 is the default value.
        ''' </summary>
        <System.ComponentModel.Description("医保単独70歳以上低所得")>
        SocietyKubun0 = 0
        <System.ComponentModel.Description("医保単独70歳以上7割")>
        SocietyKubun1 = 1
        <System.ComponentModel.Description("医保単独本人")>
        SocietyKubun2 = 2
        <System.ComponentModel.Description("医保単独家族")>
        SocietyKubun3 = 3
        <System.ComponentModel.Description("医保単独6歳")>
        SocietyKubun4 = 4
        <System.ComponentModel.Description("公費併用")>
        SocietyKubun5 = 5
        <System.ComponentModel.Description("公費公費の併用")>
        SocietyKubun6 = 6
        <System.ComponentModel.Description("公費単独")>
        SocietyKubun7 = 7
    End Enum

    ''' <summary>算定回数対象区分</summary>
    Public Enum MessDev
        ''' <summary>
        ''' The values are 1, 2 and 3, and there is no Flags attribute. Even so, CodeOne Or CodeTwo
        ''' evaluates to 3, the same number as CodeOr.
        ''' </summary>
        <System.ComponentModel.Description("コード①を算定する")>
        CodeOne = 1
        <System.ComponentModel.Description("コード②を算定する")>
        CodeTwo = 2
        <System.ComponentModel.Description("何れか一方を算定する")>
        CodeOr = 3
    End Enum

    ''' <summary>単位コード</summary>
    Public Enum UnitCode
        ''' <summary>
        ''' Each suffix equals its value. The values cover 1 to 60, then 101 to 151, then 153 to
        ''' 157; 152 and 0 are absent. Casting either absent number yields an unnamed value.
        ''' </summary>
        <System.ComponentModel.Description("分")>
        uCode_1 = 1
        <System.ComponentModel.Description("回")>
        uCode_2 = 2
        <System.ComponentModel.Description("種")>
        uCode_3 = 3
        <System.ComponentModel.Description("箱")>
        uCode_4 = 4
        <System.ComponentModel.Description("巻")>
        uCode_5 = 5
        <System.ComponentModel.Description("枚")>
        uCode_6 = 6
        <System.ComponentModel.Description("本")>
        uCode_7 = 7
        <System.ComponentModel.Description("組")>
        uCode_8 = 8
        <System.ComponentModel.Description("セット")>
        uCode_9 = 9
        <System.ComponentModel.Description("個")>
        uCode_10 = 10
        <System.ComponentModel.Description("裂")>
        uCode_11 = 11
        <System.ComponentModel.Description("方向")>
        uCode_12 = 12
        <System.ComponentModel.Description("トローチ")>
        uCode_13 = 13
        <System.ComponentModel.Description("アンプル")>
        uCode_14 = 14
        <System.ComponentModel.Description("カプセル")>
        uCode_15 = 15
        <System.ComponentModel.Description("錠")>
        uCode_16 = 16
        <System.ComponentModel.Description("丸")>
        uCode_17 = 17
        <System.ComponentModel.Description("包")>
        uCode_18 = 18
        <System.ComponentModel.Description("瓶")>
        uCode_19 = 19
        <System.ComponentModel.Description("袋")>
        uCode_20 = 20
        <System.ComponentModel.Description("瓶（袋）")>
        uCode_21 = 21
        <System.ComponentModel.Description("管")>
        uCode_22 = 22
        <System.ComponentModel.Description("シリンジ")>
        uCode_23 = 23
        <System.ComponentModel.Description("回分")>
        uCode_24 = 24
        <System.ComponentModel.Description("テスト分")>
        uCode_25 = 25
        <System.ComponentModel.Description("ガラス筒")>
        uCode_26 = 26
        <System.ComponentModel.Description("桿錠")>
        uCode_27 = 27
        <System.ComponentModel.Description("単位")>
        uCode_28 = 28
        <System.ComponentModel.Description("万単位")>
        uCode_29 = 29
        <System.ComponentModel.Description("フィート")>
        uCode_30 = 30
        <System.ComponentModel.Description("滴")>
        uCode_31 = 31
        <System.ComponentModel.Description("ｍｇ")>
        uCode_32 = 32
        <System.ComponentModel.Description("ｇ")>
        uCode_33 = 33
        <System.ComponentModel.Description("Ｋｇ")>
        uCode_34 = 34
        <System.ComponentModel.Description("ｃｃ")>
        uCode_35 = 35
        <System.ComponentModel.Description("ｍＬ")>
        uCode_36 = 36
        <System.ComponentModel.Description("Ｌ")>
        uCode_37 = 37
        <System.ComponentModel.Description("ｍＬＶ")>
        uCode_38 = 38
        <System.ComponentModel.Description("バイアル")>
        uCode_39 = 39
        <System.ComponentModel.Description("ｃｍ")>
        uCode_40 = 40
        <System.ComponentModel.Description("ｃｍ２")>
        uCode_41 = 41
        <System.ComponentModel.Description("ｍ")>
        uCode_42 = 42
        <System.ComponentModel.Description("μＣｉ")>
        uCode_43 = 43
        <System.ComponentModel.Description("ｍＣｉ")>
        uCode_44 = 44
        <System.ComponentModel.Description("μｇ")>
        uCode_45 = 45
        <System.ComponentModel.Description("管（瓶）")>
        uCode_46 = 46
        <System.ComponentModel.Description("筒")>
        uCode_47 = 47
        <System.ComponentModel.Description("ＧＢｑ")>
        uCode_48 = 48
        <System.ComponentModel.Description("ＭＢｑ")>
        uCode_49 = 49
        <System.ComponentModel.Description("ＫＢｑ")>
        uCode_50 = 50
        <System.ComponentModel.Description("キット")>
        uCode_51 = 51
        <System.ComponentModel.Description("国際単位")>
        uCode_52 = 52
        <System.ComponentModel.Description("患者当り")>
        uCode_53 = 53
        <System.ComponentModel.Description("気圧")>
        uCode_54 = 54
        <System.ComponentModel.Description("缶")>
        uCode_55 = 55
        <System.ComponentModel.Description("手術当り")>
        uCode_56 = 56
        <System.ComponentModel.Description("容器")>
        uCode_57 = 57
        <System.ComponentModel.Description("ｍＬ（ｇ）")>
        uCode_58 = 58
        <System.ComponentModel.Description("ブリスター")>
        uCode_59 = 59
        <System.ComponentModel.Description("シート")>
        uCode_60 = 60
        ''' <summary>
        ''' The values jump here from 60 to 101, so none of 61 to 100 has a UnitCode name.
        ''' </summary>
        <System.ComponentModel.Description("分画")>
        uCode_101 = 101
        <System.ComponentModel.Description("染色")>
        uCode_102 = 102
        <System.ComponentModel.Description("種類")>
        uCode_103 = 103
        <System.ComponentModel.Description("株")>
        uCode_104 = 104
        <System.ComponentModel.Description("菌株")>
        uCode_105 = 105
        <System.ComponentModel.Description("照射")>
        uCode_106 = 106
        <System.ComponentModel.Description("臓器")>
        uCode_107 = 107
        <System.ComponentModel.Description("件")>
        uCode_108 = 108
        <System.ComponentModel.Description("部位")>
        uCode_109 = 109
        <System.ComponentModel.Description("肢")>
        uCode_110 = 110
        <System.ComponentModel.Description("局所")>
        uCode_111 = 111
        <System.ComponentModel.Description("種目")>
        uCode_112 = 112
        <System.ComponentModel.Description("スキャン")>
        uCode_113 = 113
        <System.ComponentModel.Description("コマ")>
        uCode_114 = 114
        <System.ComponentModel.Description("処理")>
        uCode_115 = 115
        <System.ComponentModel.Description("指")>
        uCode_116 = 116
        <System.ComponentModel.Description("歯")>
        uCode_117 = 117
        <System.ComponentModel.Description("面")>
        uCode_118 = 118
        <System.ComponentModel.Description("側")>
        uCode_119 = 119
        <System.ComponentModel.Description("個所")>
        uCode_120 = 120
        ''' <summary>
        ''' uCode_121 = 121 is the value that CalculateLimit.uCode_121 also uses, so the two enums
        ''' convert by value at this point.
        ''' </summary>
        <System.ComponentModel.Description("日")>
        uCode_121 = 121
        <System.ComponentModel.Description("椎間")>
        uCode_122 = 122
        <System.ComponentModel.Description("筋")>
        uCode_123 = 123
        <System.ComponentModel.Description("菌種")>
        uCode_124 = 124
        <System.ComponentModel.Description("項目")>
        uCode_125 = 125
        <System.ComponentModel.Description("箇所")>
        uCode_126 = 126
        <System.ComponentModel.Description("椎弓")>
        uCode_127 = 127
        <System.ComponentModel.Description("食")>
        uCode_128 = 128
        <System.ComponentModel.Description("根管")>
        uCode_129 = 129
        <System.ComponentModel.Description("３分の１顎")>
        uCode_130 = 130
        <System.ComponentModel.Description("月")>
        uCode_131 = 131
        <System.ComponentModel.Description("入院初日")>
        uCode_132 = 132
        <System.ComponentModel.Description("入院中")>
        uCode_133 = 133
        <System.ComponentModel.Description("退院時")>
        uCode_134 = 134
        <System.ComponentModel.Description("初回")>
        uCode_135 = 135
        <System.ComponentModel.Description("口腔")>
        uCode_136 = 136
        <System.ComponentModel.Description("顎")>
        uCode_137 = 137
        <System.ComponentModel.Description("週")>
        uCode_138 = 138
        <System.ComponentModel.Description("窩洞")>
        uCode_139 = 139
        <System.ComponentModel.Description("神経")>
        uCode_140 = 140
        ''' <summary>
        ''' From 141 to 147 the values again match CalculateLimit members one for one, for example
        ''' 143 ２月 against ２月につき.
        ''' </summary>
        <System.ComponentModel.Description("一連")>
        uCode_141 = 141
        <System.ComponentModel.Description("２週")>
        uCode_142 = 142
        <System.ComponentModel.Description("２月")>
        uCode_143 = 143
        <System.ComponentModel.Description("３月")>
        uCode_144 = 144
        <System.ComponentModel.Description("４月")>
        uCode_145 = 145
        <System.ComponentModel.Description("６月")>
        uCode_146 = 146
        <System.ComponentModel.Description("１２月")>
        uCode_147 = 147
        <System.ComponentModel.Description("５年")>
        uCode_148 = 148
        <System.ComponentModel.Description("妊娠中")>
        uCode_149 = 149
        <System.ComponentModel.Description("検査当り")>
        uCode_150 = 150
        <System.ComponentModel.Description("１疾患当り")>
        uCode_151 = 151
        ''' <summary>
        ''' uCode_153 follows uCode_151 directly in the declarations, because 152 is not declared.
        ''' </summary>
        <System.ComponentModel.Description("装置")>
        uCode_153 = 153
        <System.ComponentModel.Description("１歯１回")>
        uCode_154 = 154
        <System.ComponentModel.Description("１口腔１回")>
        uCode_155 = 155
        <System.ComponentModel.Description("床")>
        uCode_156 = 156
        <System.ComponentModel.Description("１顎１回")>
        uCode_157 = 157
    End Enum

    ''' <summary>処方機器コード</summary>
    Public Enum SyohoKikakuCode
        ''' <summary>
        ''' Every value SyohoKikakuCode declares other than 0 is also a UnitCode value, so a cast to
        ''' UnitCode by value keeps the member. Compared with KikakuCode, it lacks 40, 41 and 54 and
        ''' adds drug-form units such as 16 錠 and 15 カプセル.
        ''' </summary>
        <System.ComponentModel.Description("")>
        uCode_0 = 0
        <System.ComponentModel.Description("枚")>
        uCode_6 = 6
        <System.ComponentModel.Description("本")>
        uCode_7 = 7
        <System.ComponentModel.Description("組")>
        uCode_8 = 8
        <System.ComponentModel.Description("セット")>
        uCode_9 = 9
        <System.ComponentModel.Description("個")>
        uCode_10 = 10
        <System.ComponentModel.Description("カプセル")>
        uCode_15 = 15
        <System.ComponentModel.Description("錠")>
        uCode_16 = 16
        <System.ComponentModel.Description("丸")>
        uCode_17 = 17
        <System.ComponentModel.Description("包")>
        uCode_18 = 18
        <System.ComponentModel.Description("瓶")>
        uCode_19 = 19
        <System.ComponentModel.Description("袋")>
        uCode_20 = 20
        <System.ComponentModel.Description("瓶（袋）")>
        uCode_21 = 21
        <System.ComponentModel.Description("管")>
        uCode_22 = 22
        <System.ComponentModel.Description("シリンジ")>
        uCode_23 = 23
        <System.ComponentModel.Description("回分")>
        uCode_24 = 24
        <System.ComponentModel.Description("ガラス")>
        uCode_26 = 26
        <System.ComponentModel.Description("ｇ")>
        uCode_33 = 33
        <System.ComponentModel.Description("ｍＬ")>
        uCode_36 = 36
        <System.ComponentModel.Description("Ｌ")>
        uCode_37 = 37
        <System.ComponentModel.Description("ｍＬＶ")>
        uCode_38 = 38
        <System.ComponentModel.Description("筒")>
        uCode_47 = 47
        <System.ComponentModel.Description("ＭＢｑ")>
        uCode_49 = 49
        <System.ComponentModel.Description("キット")>
        uCode_51 = 51
        <System.ComponentModel.Description("患者当り")>
        uCode_53 = 53
        <System.ComponentModel.Description("缶")>
        uCode_55 = 55
        <System.ComponentModel.Description("容器")>
        uCode_57 = 57
        <System.ComponentModel.Description("ｍＬ（ｇ）")>
        uCode_58 = 58
        <System.ComponentModel.Description("ブリスター")>
        uCode_59 = 59
        ''' <summary>
        ''' uCode_60 = 60 is the largest value here, matching the top of UnitCode's first block.
        ''' </summary>
        <System.ComponentModel.Description("シート")>
        uCode_60 = 60
    End Enum

    ''' <summary>
    ''' Values run from 1 to 28 without gaps, and none is 0, so an unset field holds an unnamed
    ''' value.
    ''' </summary>
    Public Enum UpdateMasterKbn
        <System.ComponentModel.Description("コメント")>
        Comment = 1
        <System.ComponentModel.Description("傷病名")>
        Disease = 2
        <System.ComponentModel.Description("修飾語")>
        Modifier = 3
        <System.ComponentModel.Description("医薬品")>
        Drugs = 4
        <System.ComponentModel.Description("特定器材")>
        Equipment = 5
        <System.ComponentModel.Description("診療行為")>
        MedicalExam = 6
        <System.ComponentModel.Description("診療行為補助")>
        SupportingMaster = 7
        <System.ComponentModel.Description("包括・被包括")>
        Inclusive = 8
        <System.ComponentModel.Description("背反関連1")>
        Revolt1 = 9
        <System.ComponentModel.Description("背反関連2")>
        Revolt2 = 10
        <System.ComponentModel.Description("背反関連3")>
        Revolt3 = 11
        <System.ComponentModel.Description("背反関連4")>
        Revolt4 = 12
        <System.ComponentModel.Description("入院基本料")>
        Hosp = 13
        ''' <summary>
        ''' This member shares its name with the CalculateLimit enum. Written as
        ''' UpdateMasterKbn.CalculateLimit it means this member (14), while a bare CalculateLimit in
        ''' this module names the enum type.
        ''' </summary>
        <System.ComponentModel.Description("算定回数")>
        CalculateLimit = 14
        <System.ComponentModel.Description("短縮")>
        Inputcd = 15
        <System.ComponentModel.Description("入力セット")>
        Inputset = 16
        <System.ComponentModel.Description("用法・用量")>
        Dosage = 17
        <System.ComponentModel.Description("保険番号")>
        InsuranceInfo = 18
        <System.ComponentModel.Description("保険者情報")>
        InsurerInfo = 19
        <System.ComponentModel.Description("算定マスタ")>
        CalculateMst = 20
        <System.ComponentModel.Description("医薬品カラム追加")>
        DrugsVup = 21
        <System.ComponentModel.Description("特定器材カラム追加")>
        EquipmentVup = 22
        <System.ComponentModel.Description("一般名処方")>
        DrugName = 23
        <System.ComponentModel.Description("薬価コード一般名コードリンク")>
        YakkaDrugNameLink = 24
        <System.ComponentModel.Description("レセ電コードYJコード変換")>
        ReceYJConvert = 25
        <System.ComponentModel.Description("ジェネリック")>
        Drugs_generic = 26
        <System.ComponentModel.Description("変更内容")>
        Changed_contents = 27
        ''' <summary>
        ''' ReceYJKikaku = 28 is the highest value; a loop from 1 to 28 visits every member exactly
        ''' once.
        ''' </summary>
        <System.ComponentModel.Description("レセ電コードYJ規格")>
        ReceYJKikaku = 28
    End Enum

    ''' <summary>CSV摘要欄 00特定器材コード摘要入力区分</summary>
    Public Enum Branch
        ''' <summary>
        ''' Branch has no Description attributes. Branch_off = 0 is the default, so an unset field
        ''' reads as off.
        ''' </summary>
        Branch_off = 0
        Branch_on = 1
    End Enum


    ''' <summary>
    ''' The values are 1 to 4 and none is 0, so an unset field holds an unnamed value and prints as
    ''' "0".
    ''' </summary>
    Public Enum CmbTenkiKbn
        <System.ComponentModel.Description("継続")>
        TenkiKbn1 = 1
        <System.ComponentModel.Description("治癒")>
        TenkiKbn2 = 2
        <System.ComponentModel.Description("死亡")>
        TenkiKbn3 = 3
        <System.ComponentModel.Description("中止")>
        TenkiKbn4 = 4
    End Enum

    ''' <summary>特定疾患処方管理</summary>
    Public Enum CmbTokuteitaisyoKbn
        ''' <summary>
        ''' The values are 0, 3, 4, 5, 7 and 8, with gaps at 1, 2 and 6. TokuteitaisyoKbn0 = 0, the
        ''' not-applicable case, is the default.
        ''' </summary>
        <System.ComponentModel.Description("算定対象外")>
        TokuteitaisyoKbn0 = 0
        <System.ComponentModel.Description("皮膚科特定疾患指導管理料（Ⅰ）")>
        TokuteitaisyoKbn3 = 3
        <System.ComponentModel.Description("皮膚科特定疾患指導管理料（Ⅱ）")>
        TokuteitaisyoKbn4 = 4
        <System.ComponentModel.Description("特定疾患療養管理料")>
        TokuteitaisyoKbn5 = 5
        <System.ComponentModel.Description("てんかん指導料")>
        TokuteitaisyoKbn7 = 7
        ''' <summary>
        ''' TokuteitaisyoKbn8 = 8 has its own value, not the sum or combination of 5 and 7, so it
        ''' must be matched directly.
        ''' </summary>
        <System.ComponentModel.Description("特定疾患療養管理料又はてんかん指導料")>
        TokuteitaisyoKbn8 = 8
    End Enum

    ''' <summary>向精神薬種類</summary>
    Public Enum Psyochotropic
        ''' <summary>
        ''' The values are 1 to 4 and none is 0, so an unset field matches no drug class.
        ''' </summary>
        <System.ComponentModel.Description("抗不安薬")>
        Psyochotropic_1 = 1
        <System.ComponentModel.Description("睡眠薬")>
        Psyochotropic_2 = 2
        <System.ComponentModel.Description("抗うつ薬")>
        Psyochotropic_3 = 3
        <System.ComponentModel.Description("抗精神病薬")>
        Psyochotropic_4 = 4
    End Enum

    ''' <summary>(医薬品)加算種類</summary>
    Public Enum EnumMedicine_Kasan
        ''' <summary>
        ''' Kasan_0 = 0 covers both additions 1 and 2, while Kasan_1 covers addition 1 only. An
        ''' unset field therefore reads as the broader case.
        ''' </summary>
        <System.ComponentModel.Description("一般名処方加算１・２")>
        Kasan_0 = 0
        <System.ComponentModel.Description("一般名処方加算１")>
        Kasan_1 = 1
    End Enum

    ''' <summary>(医薬品)内服薬外用薬</summary>
    Public Enum EnumZaikei
        ''' <summary>
        ''' EnumZaikei has two forms; Naifuku = 0 is the default value of an unset field.
        ''' </summary>
        <System.ComponentModel.Description("内服薬")>
        Naifuku = 0
        <System.ComponentModel.Description("外用薬")>
        Gaiyo = 1
    End Enum

    ''' <summary>診療科区分</summary>
    Public Enum TreatmentUnit
        ''' <summary>
        ''' Each suffix equals its value, but the members are declared out of numeric order.
        ''' Enum.GetValues sorts by value, so a list built from it begins 1 内科, 2 精神科, 3 神経科, not in
        ''' declaration order. The values 0, 29 and 32 are absent.
        ''' </summary>
        <System.ComponentModel.Description("内科")>
        TreatmentUnit_01 = 1
        <System.ComponentModel.Description("精神科")>
        TreatmentUnit_02 = 2
        <System.ComponentModel.Description("小児科")>
        TreatmentUnit_09 = 9
        <System.ComponentModel.Description("外科")>
        TreatmentUnit_10 = 10
        <System.ComponentModel.Description("皮膚科")>
        TreatmentUnit_19 = 19
        <System.ComponentModel.Description("ひ尿器科")>
        TreatmentUnit_20 = 20
        <System.ComponentModel.Description("産婦人科（産科又は婦人科）")>
        TreatmentUnit_23 = 23
        <System.ComponentModel.Description("眼科")>
        TreatmentUnit_26 = 26
        <System.ComponentModel.Description("耳鼻いんこう科")>
        TreatmentUnit_27 = 27
        <System.ComponentModel.Description("放射線科（放射線診断科又は放射線治療科）")>
        TreatmentUnit_30 = 30
        <System.ComponentModel.Description("麻酔科")>
        TreatmentUnit_31 = 31
        <System.ComponentModel.Description("アレルギー科")>
        TreatmentUnit_34 = 34
        <System.ComponentModel.Description("リウマチ科")>
        TreatmentUnit_35 = 35
        <System.ComponentModel.Description("リハビリテーション科")>
        TreatmentUnit_36 = 36
        <System.ComponentModel.Description("病理診断科")>
        TreatmentUnit_37 = 37
        <System.ComponentModel.Description("臨床検査科")>
        TreatmentUnit_38 = 38
        <System.ComponentModel.Description("救急科")>
        TreatmentUnit_39 = 39
        ''' <summary>
        ''' From here the declarations return to the low values 3 to 8, which sort ahead of
        ''' TreatmentUnit_09 in any list ordered by value.
        ''' </summary>
        <System.ComponentModel.Description("神経科")>
        TreatmentUnit_03 = 3
        <System.ComponentModel.Description("神経内科")>
        TreatmentUnit_04 = 4
        <System.ComponentModel.Description("呼吸器科")>
        TreatmentUnit_05 = 5
        <System.ComponentModel.Description("消化器科")>
        TreatmentUnit_06 = 6
        <System.ComponentModel.Description("胃腸科")>
        TreatmentUnit_07 = 7
        <System.ComponentModel.Description("循環器科")>
        TreatmentUnit_08 = 8
        <System.ComponentModel.Description("整形外科")>
        TreatmentUnit_11 = 11
        <System.ComponentModel.Description("形成外科")>
        TreatmentUnit_12 = 12
        <System.ComponentModel.Description("美容外科")>
        TreatmentUnit_13 = 13
        <System.ComponentModel.Description("脳神経外科")>
        TreatmentUnit_14 = 14
        <System.ComponentModel.Description("呼吸器外科")>
        TreatmentUnit_15 = 15
        <System.ComponentModel.Description("心臓血管外科")>
        TreatmentUnit_16 = 16
        <System.ComponentModel.Description("小児外科")>
        TreatmentUnit_17 = 17
        <System.ComponentModel.Description("皮膚ひ尿器科")>
        TreatmentUnit_18 = 18
        <System.ComponentModel.Description("性病科")>
        TreatmentUnit_21 = 21
        <System.ComponentModel.Description("こう門科")>
        TreatmentUnit_22 = 22
        <System.ComponentModel.Description("産科")>
        TreatmentUnit_24 = 24
        <System.ComponentModel.Description("婦人科")>
        TreatmentUnit_25 = 25
        <System.ComponentModel.Description("気管食道科")>
        TreatmentUnit_28 = 28
        <System.ComponentModel.Description("心療内科")>
        TreatmentUnit_33 = 33
    End Enum


    ''' <summary>
    ''' Two values only: 0 is labelled 7割 and 1 is labelled 9割. 0 is the default value of an unset
    ''' field.
    ''' </summary>
    Public Enum KoukiRecordKind
        <System.ComponentModel.Description("7割")>
        KoukiRecordKind0 = 0
        <System.ComponentModel.Description("9割")>
        KoukiRecordKind1 = 1
    End Enum

    ''' <summary>
    ''' 0 means not counted and 1 means counted; an unset field reads as not counted.
    ''' </summary>
    Public Enum NissuCountflg
        <System.ComponentModel.Description("カウントしない")>
        NissuCountflg_0 = 0
        <System.ComponentModel.Description("カウントする")>
        NissuCountflg_1 = 1
    End Enum

    ''' <summary>
    ''' UserFlg has no Description attributes, and its member names are lower-case. system = 0 is
    ''' the default value.
    ''' </summary>
    Public Enum UserFlg
        system = 0
        user = 1
    End Enum

    ''' <summary>摘要欄</summary>
    Public Enum SummaryKind
        ''' <summary>
        ''' Values run from 0 to 2, and summarykind0 = 0 is the default value.
        ''' </summary>
        <System.ComponentModel.Description("当月／月遅れ")>
        summarykind0 = 0
        <System.ComponentModel.Description("返戻分")>
        summarykind1 = 1
        <System.ComponentModel.Description("子障親医療")>
        summarykind2 = 2
    End Enum

    ''' <summary>印刷優先区分</summary>
    Public Enum PrintKbn
        ''' <summary>
        ''' printkbn0 = 0 is the default, so an unset field selects the first option, オンライン.
        ''' </summary>
        <System.ComponentModel.Description("オンライン")>
        printkbn0 = 0
        <System.ComponentModel.Description("紙レセプト")>
        printkbn1 = 1
    End Enum

    ''' <summary>
    ''' 再請求区分
    ''' </summary>
    Public Enum FaultKbn
        ''' <summary>
        ''' [Default] is bracketed because Default is a Visual Basic keyword; qualified as
        ''' FaultKbn.Default it names this member. Values run from 0 to 3, and 0 is also what an
        ''' unset field holds.
        ''' </summary>
        <System.ComponentModel.Description("通常")>
        [Default] = 0
        <System.ComponentModel.Description("未請求")>
        NoClaim = 1
        <System.ComponentModel.Description("未請求分を再請求")>
        Claim = 2
        <System.ComponentModel.Description("再請求")>
        ReClaim = 3
    End Enum

    ''' <summary>
    ''' 県名格納用
    ''' </summary>
    Public Enum Prefecture
        ''' <summary>
        ''' Each UnitNN equals NN, from 1 to 47 without gaps. CType(n, Prefecture) is named only for
        ''' n from 1 to 47; for example, 13 gives Unit13 東京都, while 0 or 48 yields an unnamed value.
        ''' </summary>
        <System.ComponentModel.Description("北海道")>
        Unit01 = 1
        <System.ComponentModel.Description("青森県")>
        Unit02 = 2
        <System.ComponentModel.Description("岩手県")>
        Unit03 = 3
        <System.ComponentModel.Description("宮城県")>
        Unit04 = 4
        <System.ComponentModel.Description("秋田県")>
        Unit05 = 5
        <System.ComponentModel.Description("山形県")>
        Unit06 = 6
        <System.ComponentModel.Description("福島県")>
        Unit07 = 7
        <System.ComponentModel.Description("茨城県")>
        Unit08 = 8
        <System.ComponentModel.Description("栃木県")>
        Unit09 = 9
        <System.ComponentModel.Description("群馬県")>
        Unit10 = 10
        <System.ComponentModel.Description("埼玉県")>
        Unit11 = 11
        <System.ComponentModel.Description("千葉県")>
        Unit12 = 12
        <System.ComponentModel.Description("東京都")>
        Unit13 = 13
        <System.ComponentModel.Description("神奈川県")>
        Unit14 = 14
        <System.ComponentModel.Description("新潟県")>
        Unit15 = 15
        <System.ComponentModel.Description("富山県")>
        Unit16 = 16
        <System.ComponentModel.Description("石川県")>
        Unit17 = 17
        <System.ComponentModel.Description("福井県")>
        Unit18 = 18
        <System.ComponentModel.Description("山梨県")>
        Unit19 = 19
        <System.ComponentModel.Description("長野県")>
        Unit20 = 20
        <System.ComponentModel.Description("岐阜県")>
        Unit21 = 21
        <System.ComponentModel.Description("静岡県")>
        Unit22 = 22
        <System.ComponentModel.Description("愛知県")>
        Unit23 = 23
        <System.ComponentModel.Description("三重県")>
        Unit24 = 24
        <System.ComponentModel.Description("滋賀県")>
        Unit25 = 25
        <System.ComponentModel.Description("京都府")>
        Unit26 = 26
        <System.ComponentModel.Description("大阪府")>
        Unit27 = 27
        <System.ComponentModel.Description("兵庫県")>
        Unit28 = 28
        <System.ComponentModel.Description("奈良県")>
        Unit29 = 29
        <System.ComponentModel.Description("和歌山県")>
        Unit30 = 30
        <System.ComponentModel.Description("鳥取県")>
        Unit31 = 31
        <System.ComponentModel.Description("島根県")>
        Unit32 = 32
        <System.ComponentModel.Description("岡山県")>
        Unit33 = 33
        <System.ComponentModel.Description("広島県")>
        Unit34 = 34
        <System.ComponentModel.Description("山口県")>
        Unit35 = 35
        <System.ComponentModel.Description("徳島県")>
        Unit36 = 36
        <System.ComponentModel.Description("香川県")>
        Unit37 = 37
        <System.ComponentModel.Description("愛媛県")>
        Unit38 = 38
        <System.ComponentModel.Description("高知県")>
        Unit39 = 39
        <System.ComponentModel.Description("福岡県")>
        Unit40 = 40
        <System.ComponentModel.Description("佐賀県")>
        Unit41 = 41
        <System.ComponentModel.Description("長崎県")>
        Unit42 = 42
        <System.ComponentModel.Description("熊本県")>
        Unit43 = 43
        <System.ComponentModel.Description("大分県")>
        Unit44 = 44
        <System.ComponentModel.Description("宮崎県")>
        Unit45 = 45
        <System.ComponentModel.Description("鹿児島県")>
        Unit46 = 46
        ''' <summary>
        ''' Unit47 = 47 is the last and largest value, so a check such as value &gt;= 1 AndAlso
        ''' value &lt;= 47 is the same as Enum.IsDefined for this enum.
        ''' </summary>
        <System.ComponentModel.Description("沖縄県")>
        Unit47 = 47
    End Enum

End Module

End Namespace
