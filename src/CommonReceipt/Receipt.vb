Imports System.ComponentModel

Namespace CommonReceipt
''' <summary>
''' Receipt has no instance members and serves only as a container: callers reach values as
''' Receipt.Newborm_Days or Receipt.MedicalCode.A_111000110. Its nested MedicalCode class holds
''' nine-digit procedure codes and DiseaseCode holds seven-digit disease codes, all as strings. Most
''' fields carry the same label twice. The XML summary is seen only by the editor and documentation
''' tools, while the DescriptionAttribute can be read at run time through reflection, so a wording
''' change must be made in both places to keep them matching. Because the two kinds of code differ
''' in length, code that handles both should not assume a fixed width.
''' </summary>
Public Class Receipt
    ''' <summary>
    ''' This is the newborn limit in days. It is a Public Const, so the value 28 is copied into
    ''' every assembly that references it when that assembly is compiled. If you change it here,
    ''' rebuild every project that uses it; otherwise they keep the old value. This field holds only
    ''' the number, and the calling code decides whether the check is "under 28" or "28 or less".
    ''' For example, a patient 27 days old passes either check, but one exactly 28 days old passes
    ''' only the "28 or less" form.
    ''' </summary>
    Public Const Newborm_Days As Integer = 28
    ''' <summary>
    ''' This is the text shown to the user when no further group exists. Like the other constants,
    ''' it is copied into referencing assemblies at compile time, so changing the wording needs a
    ''' rebuild of those callers as well. The text is Japanese, so the file must be saved in an
    ''' encoding that keeps these characters, or the message will show up garbled.
    ''' </summary>
    Public Const QRErrMsg As String = "これ以上グループはありません。"

    ''' <summary>
    ''' 診療行為コード
    ''' </summary>
    Public Class MedicalCode
        ''' <summary>A000:初診</summary>
        <Description("A000:初診")> Public Const A_111000110 As String = "111000110"
        ''' <summary>A000:初診（乳幼児）加算</summary>
        <Description("A000:初診（乳幼児）加算")> Public Const A_111000370 As String = "111000370"
        ''' <summary>A000:初診（同日複数診療科）</summary>
        <Description("A000:初診（同日複数診療科）")> Public Const A_111011810 As String = "111011810"

        ''' <summary>A001:再診</summary>
        <Description("A001:再診")> Public Const A_112007410 As String = "112007410"
        ''' <summary>A001:再診（乳幼児）加算</summary>
        <Description("A001:再診（乳幼児）加算")> Public Const A_112000970 As String = "112000970"
        ''' <summary>A001:同日再診</summary>
        <Description("A001:同日再診")> Public Const A_112008350 As String = "112008350"
        ''' <summary>A001:時間外（再診）</summary>
        <Description("A001:時間外（再診）")> Public Const A_112001110 As String = "112001110"
        ''' <summary>A001:休日（再診）</summary>
        <Description("A001:休日（再診）")> Public Const A_112001210 As String = "112001210"
        ''' <summary>A001:深夜（再診）</summary>
        <Description("A001:深夜（再診）")> Public Const A_112001310 As String = "112001310"
        ''' <summary>A001:時間外特例（再診）</summary>
        <Description("A001:時間外特例（再診）")> Public Const A_112001410 As String = "112001410"

        ''' <summary>A001:再診（夜間・早朝）加算</summary>
        <Description("A001:再診（夜間・早朝）加算")> Public Const A_112015570 As String = "112015570"
        ''' <summary>A001:再診（乳幼児時間外）加算）</summary>
        <Description("A001:再診（乳幼児時間外）加算）")> Public Const A_112014770 As String = "112014770"
        ''' <summary>A001:再診（乳幼児休日）加算</summary>
        <Description("A001:再診（乳幼児休日）加算")> Public Const A_112014870 As String = "112014870"
        ''' <summary>A001:再診（乳幼児深夜）加算</summary>
        <Description("A001:再診（乳幼児深夜）加算")> Public Const A_112014970 As String = "112014970"
        ''' <summary>A001:再診（乳幼児時間外特例医療機関）加算</summary>
        <Description("A001:再診（乳幼児時間外特例医療機関）加算")> Public Const A_112015070 As String = "112015070"
        ''' <summary>A001:明細書発行体制等加算</summary>
        <Description("A001:明細書発行体制等加算")> Public Const A_112015770 As String = "112015770"

        ''' <summary>J000:３歳未満乳幼児加算（処置）（１００）</summary>
        <Description("J000:３歳未満乳幼児加算（処置）（１００）")> Public Const J_140049170 As String = "140049170"
        ''' <summary>J000:３歳未満乳幼児加算（処置）（５０）</summary>
        <Description("J000:３歳未満乳幼児加算（処置）（５０）")> Public Const J_140049470 As String = "140049470"
        ''' <summary>J000:６歳未満乳幼児加算（処置）（１００）</summary>
        <Description("J000:６歳未満乳幼児加算（処置）（１００）")> Public Const J_140031870 As String = "140031870"
        ''' <summary>J000:６歳未満乳幼児加算（処置）（７５）</summary>
        <Description("J000:６歳未満乳幼児加算（処置）（７５）")> Public Const J_140049370 As String = "140049370"
        ''' <summary>J000:６歳未満乳幼児加算（処置）（５０）</summary>
        <Description("J000:６歳未満乳幼児加算（処置）（５０）")> Public Const J_140050670 As String = "140050670"

        ''' <summary>J036:非還納性ヘルニア徒手整復法</summary>
        <Description("J036:非還納性ヘルニア徒手整復法")> Public Const J_140007510 As String = "140007510"
        ''' <summary>J036:新生児加算（非還納性ヘルニア徒手整復法）</summary>
        <Description("J036:新生児加算（非還納性ヘルニア徒手整復法）")> Public Const J_140049570 As String = "140049570"

        ''' <summary>G000:外来化学療法加算１</summary>
        <Description("G000:外来化学療法加算１")> Public Const G_130010870 As String = "130010870"
        ''' <summary>G000:外来化学療法加算１（１５歳未満）</summary>
        <Description("G000:外来化学療法加算１（１５歳未満）")> Public Const G_130010970 As String = "130010970"
        ''' <summary>G000:外来化学療法加算２</summary>
        <Description("G000:外来化学療法加算２")> Public Const G_130011390 As String = "130011390"
        ''' <summary>G000:外来化学療法加算２（１５歳未満）</summary>
        <Description("G000:外来化学療法加算２（１５歳未満）")> Public Const G_130011490 As String = "130011490"

        ''' <summary>G005-2:中心静脈注射用カテーテル挿入（乳幼児）加算</summary>
        <Description("G005-2:中心静脈注射用カテーテル挿入（乳幼児）加算")> Public Const G_130009570 As String = "130009570"
        ''' <summary>G005-2:中心静脈注射用カテーテル挿入（切開法）加算</summary>
        <Description("G005-2:中心静脈注射用カテーテル挿入（切開法）加算")> Public Const G_130011570 As String = "130011570"

        ''' <summary>D000:検査逓減</summary>
        <Description("D000:検査逓減")> Public Const D_160000190 As String = "160000190"

        ''' <summary>D002:染色加算</summary>
        <Description("D002:染色加算")> Public Const D_160005170 As String = "160005170"

        ''' <summary>D005:オキシダーゼ染色加算（像）</summary>
        <Description("D005:オキシダーゼ染色加算（像）")> Public Const D_160008470 As String = "160008470"
        ''' <summary>D005:ペルオキシダーゼ染色加算（像）</summary>
        <Description("D005:ペルオキシダーゼ染色加算（像）")> Public Const D_160008570 As String = "160008570"
        ''' <summary>D005:ＡＬＰ染色加算（像）</summary>
        <Description("D005:ＡＬＰ染色加算（像）")> Public Const D_160008670 As String = "160008670"
        ''' <summary>D005:パス染色加算（像）</summary>
        <Description("D005:パス染色加算（像）")> Public Const D_160008770 As String = "160008770"
        ''' <summary>D005:鉄染色加算（像）</summary>
        <Description("D005:鉄染色加算（像）")> Public Const D_160008870 As String = "160008870"
        ''' <summary>D005:超生体染色加算（像）</summary>
        <Description("D005:超生体染色加算（像）")> Public Const D_160008970 As String = "160008970"
        ''' <summary>D005:脂肪染色加算（像）</summary>
        <Description("D005:脂肪染色加算（像）")> Public Const D_160009170 As String = "160009170"
        ''' <summary>D005:エステラーゼ染色加算（像）</summary>
        <Description("D005:エステラーゼ染色加算（像）")> Public Const D_160009270 As String = "160009270"

        ''' <summary>D005:オキシダーゼ染色加算（骨髄像）</summary>
        <Description("D005:オキシダーゼ染色加算（骨髄像）")> Public Const D_160010570 As String = "160010570"
        ''' <summary>D005:ペルオキシダーゼ染色加算（骨髄像）</summary>
        <Description("D005:ペルオキシダーゼ染色加算（骨髄像）")> Public Const D_160010670 As String = "160010670"
        ''' <summary>D005:ＡＬＰ染色加算（骨髄像）</summary>
        <Description("D005:ＡＬＰ染色加算（骨髄像）")> Public Const D_160010770 As String = "160010770"
        ''' <summary>D005:パス染色加算（骨髄像）</summary>
        <Description("D005:パス染色加算（骨髄像）")> Public Const D_160010870 As String = "160010870"
        ''' <summary>D005:鉄染色加算（骨髄像）</summary>
        <Description("D005:鉄染色加算（骨髄像）")> Public Const D_160010970 As String = "160010970"
        ''' <summary>D005:超生体染色加算（骨髄像）</summary>
        <Description("D005:超生体染色加算（骨髄像）")> Public Const D_160011070 As String = "160011070"
        ''' <summary>D005:脂肪染色加算（骨髄像）</summary>
        <Description("D005:脂肪染色加算（骨髄像）")> Public Const D_160011270 As String = "160011270"
        ''' <summary>D005:エステラーゼ染色加算（骨髄像）</summary>
        <Description("D005:エステラーゼ染色加算（骨髄像）")> Public Const D_160011370 As String = "160011370"

        ''' <summary>D005:染色体（分染法）加算</summary>
        <Description("D005:染色体（分染法）加算")> Public Const D_160060870 As String = "160060870"

        ''' <summary>D400:Ｂ－Ｖ</summary>
        <Description("D400:Ｂ－Ｖ")> Public Const D_160095710 As String = "160095710"

        ''' <summary>D295:超音波内視鏡検査加算</summary>
        <Description("D295:超音波内視鏡検査加算")> Public Const D_160148670 As String = "160148670"

        ''' <summary>D200:新生児加算（生体検査）</summary>
        <Description("D200:新生児加算（生体検査）")> Public Const D_160155290 As String = "160155290"
        ''' <summary>D200:乳幼児加算（生体検査）（３歳未満）</summary>
        <Description("D200:乳幼児加算（生体検査）（３歳未満）")> Public Const D_160155390 As String = "160155390"
        ''' <summary>D200:幼児加算（生体検査）（３歳以上６歳未満）</summary>
        <Description("D200:幼児加算（生体検査）（３歳以上６歳未満）")> Public Const D_160185890 As String = "160185890"

        ''' <summary>D256:広角眼底撮影加算</summary>
        <Description("D256:広角眼底撮影加算")> Public Const D_160199410 As String = "160199410"

        ''' <summary>I002:療養生活環境整備支援加算</summary>
        <Description("I002:療養生活環境整備支援加算")> Public Const I_180031570 As String = "180031570"

        ''' <summary>K000:新生児加算（手術）</summary>
        <Description("K000:新生児加算（手術）")> Public Const K_150000190 As String = "150000190"
        ''' <summary>K000:３歳未満の乳幼児加算（手術）</summary>
        <Description("K000:３歳未満の乳幼児加算（手術）")> Public Const K_150000290 As String = "150000290"
        ''' <summary>K000:真皮縫合加算</summary>
        <Description("K000:真皮縫合加算")> Public Const K_150001470 As String = "150001470"
        ''' <summary>K000:デブリードマン加算（汚染された挫創）</summary>
        <Description("K000:デブリードマン加算（汚染された挫創）")> Public Const K_150001570 As String = "150001570"
        ''' <summary>K000:頸部郭清術併施加算（片）</summary>
        <Description("K000:頸部郭清術併施加算（片）")> Public Const K_150244470 As String = "150244470"
        ''' <summary>K000:頸部郭清術併施加算（両）</summary>
        <Description("K000:頸部郭清術併施加算（両）")> Public Const K_150266670 As String = "150266670"
        ''' <summary>K000:極低出生体重児加算（手術）</summary>
        <Description("K000:極低出生体重児加算（手術）")> Public Const K_150306890 As String = "150306890"
        ''' <summary>K000:３歳以上６歳未満の幼児加算（手術）</summary>
        <Description("K000:３歳以上６歳未満の幼児加算（手術）")> Public Const K_150342890 As String = "150342890"
        ''' <summary>K000:２以上の手術の５０％併施加算</summary>
        <Description("K000:２以上の手術の５０％併施加算")> Public Const J_150268970 As String = "150268970"


        ''' <summary>K002:深部デブリードマン加算</summary>
        <Description("K002:深部デブリードマン加算")> Public Const K_150342970 As String = "150342970"

        ''' <summary>K007:悪性黒色腫センチネルリンパ節加算</summary>
        <Description("K007:悪性黒色腫センチネルリンパ節加算")> Public Const K_150343070 As String = "150343070"

        ''' <summary>K080:関節挿入膜作成加算</summary>
        <Description("K080:関節挿入膜作成加算")> Public Const K_150049170 As String = "150049170"

        ''' <summary>K177:バイパス術併用加算</summary>
        <Description("K177:バイパス術併用加算")> Public Const K_150344370 As String = "150344370"

        ''' <summary>K404:下顎埋伏智歯加算</summary>
        <Description("K404:下顎埋伏智歯加算")> Public Const K_150275070 As String = "150275070"

        ''' <summary>K428:連続歯牙結紮法（三内式線副子以上）加算</summary>
        <Description("K428:連続歯牙結紮法（三内式線副子以上）加算")> Public Const K_150267270 As String = "150267270"

        ''' <summary>K444:下顎骨形成術加算</summary>
        <Description("K444:下顎骨形成術加算")> Public Const K_150279770 As String = "150279770"

        ''' <summary>K476:乳がんセンチネルリンパ節加算１</summary>
        <Description("K476:乳がんセンチネルリンパ節加算１")> Public Const K_150345870 As String = "150345870"
        ''' <summary>K476:乳がんセンチネルリンパ節加算２</summary>
        <Description("K476:乳がんセンチネルリンパ節加算２")> Public Const K_150345970 As String = "150345970"

        ''' <summary>K514-4:両側肺移植加算</summary>
        <Description("K514-4:両側肺移植加算")> Public Const K_150317670 As String = "150317670"

        ''' <summary>K522:冠動脈形成術（血栓内膜摘除）併施加算</summary>
        <Description("K522:冠動脈形成術（血栓内膜摘除）併施加算")> Public Const K_150302770 As String = "150302770"

        ''' <summary>K529:有茎腸管移植加算（食道悪性腫瘍手術）</summary>
        <Description("K529:有茎腸管移植加算（食道悪性腫瘍手術）")> Public Const K_150328650 As String = "150328650"

        ''' <summary>K595:三次元カラーマッピング加算</summary>
        <Description("K595:三次元カラーマッピング加算")> Public Const K_150346870 As String = "150346870"

        ''' <summary>K601:選択的冠灌流併施加算（人工心肺）</summary>
        <Description("K601:選択的冠灌流併施加算（人工心肺）")> Public Const K_150147870 As String = "150147870"
        ''' <summary>K601:選択的脳灌流併施加算（人工心肺）</summary>
        <Description("K601:選択的脳灌流併施加算（人工心肺）")> Public Const K_150275870 As String = "150275870"
        ''' <summary>K601:補助循環併施加算（人工心肺）</summary>
        <Description("K601:補助循環併施加算（人工心肺）")> Public Const K_150147770 As String = "150147770"
        ''' <summary>K601:逆行性冠灌流併施加算（人工心肺）</summary>
        <Description("K601:逆行性冠灌流併施加算（人工心肺）")> Public Const K_150347170 As String = "150347170"

        ''' <summary>K618:中心静脈栄養用埋込型カテーテル設置（乳幼児）加算</summary>
        <Description("K618:中心静脈栄養用埋込型カテーテル設置（乳幼児）加算")> Public Const K_130009870 As String = "130009870"

        ''' <summary>K655:有茎腸管移植加算</summary>
        <Description("K655:有茎腸管移植加算")> Public Const K_150347770 As String = "150347770"

        ''' <summary>K674:乳頭形成加算</summary>
        <Description("K674:乳頭形成加算")> Public Const K_150277070 As String = "150277070"

        ''' <summary>K780: 死体腎移植加算</summary>
        <Description("K780: 死体腎移植加算")> Public Const K_150196570 As String = "150196570"

        ''' <summary>K914:脳死臓器提供管理料</summary>
        <Description("K914:脳死臓器提供管理料")> Public Const K_150327410 As String = "150327410"

        ''' <summary>K930:脊髄誘発電位測定等加算</summary>
        <Description("K930:脊髄誘発電位測定等加算")> Public Const K_150242790 As String = "150242790"

        ''' <summary>K931:超音波凝固切開装置等加算</summary>
        <Description("K931:超音波凝固切開装置等加算")> Public Const K_150286990 As String = "150286990"

        ''' <summary>K932:創外固定器加算</summary>
        <Description("K932:創外固定器加算")> Public Const K_150266970 As String = "150266970"

        ''' <summary>K934:副鼻腔手術用内視鏡加算</summary>
        <Description("K934:副鼻腔手術用内視鏡加算")> Public Const K_150279470 As String = "150279470"

        ''' <summary>K935:止血用加熱凝固切開装置加算 </summary>
        <Description("K935:止血用加熱凝固切開装置加算 ")> Public Const K_150293270 As String = "150293270"

        ''' <summary>K936:自動縫合器加算</summary>
        <Description("K936:自動縫合器加算")> Public Const K_150339210 As String = "150339210"
        ''' <summary>K936:自動吻合器加算</summary>
        <Description("K936:自動吻合器加算")> Public Const K_150339310 As String = "150339310"

        ''' <summary>K936-3:微小血管自動縫合器加算 </summary>
        <Description("K936-3:微小血管自動縫合器加算 ")> Public Const K_150339410 As String = "150339410"

        ''' <summary>K937:心拍動下冠動脈、大動脈バイパス移植術用機器加算</summary>
        <Description("K937:心拍動下冠動脈、大動脈バイパス移植術用機器加算")> Public Const K_150328110 As String = "150328110"

        ''' <summary>K938:体外衝撃波消耗性電極加算</summary>
        <Description("K938:体外衝撃波消耗性電極加算")> Public Const K_150255470 As String = "150255470"

        ''' <summary>K939:画像等手術支援加算（ナビゲーション）</summary>
        <Description("K939:画像等手術支援加算（ナビゲーション）")> Public Const K_150339010 As String = "150339010"
        ''' <summary>K939:画像等手術支援加算（実物大臓器立体モデル）</summary>
        <Description("K939:画像等手術支援加算（実物大臓器立体モデル）")> Public Const K_150339110 As String = "150339110"

        ''' <summary>L000:未熟児加算（麻酔）</summary>
        <Description("L000:未熟児加算（麻酔）")> Public Const L_150231590 As String = "150286690"

        ''' <summary>L003:硬膜外麻酔後における麻酔剤の精密持続注入加算</summary>
        <Description("L003:硬膜外麻酔後における麻酔剤の精密持続注入加算")> Public Const L_150255670 As String = "150255670"

        ''' <summary>L105:硬膜外ブロックにおける麻酔剤の精密持続注入加算</summary>
        <Description("L105:硬膜外ブロックにおける麻酔剤の精密持続注入加算")> Public Const L_150255770 As String = "150255770"

        ''' <summary>B000:特定疾患療養管理料（診療所）</summary>
        <Description("B000:特定疾患療養管理料（診療所）")> Public Const B_113001810 As String = "113001810"

        ''' <summary>B001:皮膚科特定疾患指導管理料（２）</summary>
        <Description("B001:皮膚科特定疾患指導管理料（２）")> Public Const B_113002310 As String = "113002310"

        ''' <summary>B001:薬剤情報提供料</summary>
        <Description("B001:薬剤情報提供料")> Public Const B_120002370 As String = "120002370"

        ''' <summary>F100:処方（乳幼児）加算</summary>
        <Description("F100:処方（乳幼児）加算")> Public Const F_120002170 As String = "120002170"
        ''' <summary>
        ''' This code carries neither a Description attribute nor a summary, unlike every other
        ''' field in MedicalCode. Code that builds labels by reading DescriptionAttribute through
        ''' reflection will find nothing for this field, so any label for 120002470 has to come from
        ''' somewhere else.
        ''' </summary>
        Public Const F_120002470 As String = "120002470"

        ''' <summary>E000:新生児加算（画像）</summary>
        <Description("E000:新生児加算（画像）")> Public Const E_170017170 As String = "170017170"
        ''' <summary>E000:乳幼児加算（画像）</summary>
        <Description("E000:乳幼児加算（画像）")> Public Const E_170017270 As String = "170017270"

        ''' <summary>E000:画像診断管理加算１（写真診断）</summary>
        <Description("E000:画像診断管理加算１（写真診断）")> Public Const E_170025210 As String = "170025210"
        ''' <summary>E000:画像診断管理加算１（基本的エックス線診断）</summary>
        <Description("E000:画像診断管理加算１（基本的エックス線診断）")> Public Const E_170025310 As String = "170025310"
        ''' <summary>E000:画像診断管理加算１（核医学診断）</summary>
        <Description("E000:画像診断管理加算１（核医学診断）")> Public Const E_170025410 As String = "170025410"
        ''' <summary>E000:画像診断管理加算１（コンピューター断層診断）</summary>
        <Description("E000:画像診断管理加算１（コンピューター断層診断）")> Public Const E_170025510 As String = "170025510"
        ''' <summary>E000:画像診断管理加算２（核医学診断）</summary>
        <Description("E000:画像診断管理加算２（核医学診断）")> Public Const E_170025610 As String = "170025610"
        ''' <summary>E000:画像診断管理加算２（コンピューター断層診断）</summary>
        <Description("E000:画像診断管理加算２（コンピューター断層診断）")> Public Const E_170025710 As String = "170025710"

        ''' <summary>E002:脳脊髄腔造影剤使用撮影加算</summary>
        <Description("E002:脳脊髄腔造影剤使用撮影加算")> Public Const E_170002270 As String = "170002270"
        ''' <summary>E002:間接撮影５０％逓減加算</summary>
        <Description("E002:間接撮影５０％逓減加算")> Public Const E_170020570 As String = "170020570"

        ''' <summary>E100:造影剤使用加算（ＭＲＩ）</summary>
        <Description("E100:造影剤使用加算（ＭＲＩ）")> Public Const E_170014970 As String = "170014970"

        ''' <summary>E101:断層撮影負荷試験加算</summary>
        <Description("E101:断層撮影負荷試験加算")> Public Const E_170020070 As String = "170020070"

        ''' <summary>E200:造影剤使用加算（ＣＴ）</summary>
        <Description("E200:造影剤使用加算（ＣＴ）")> Public Const E_170012070 As String = "170012070"

        ''' <summary>E200:２回目以降減算（ＣＴ、ＭＲＩ）</summary>
        <Description("E200:２回目以降減算（ＣＴ、ＭＲＩ）")> Public Const E_170022290 As String = "170022290"

        ''' <summary>E202:造影剤使用加算（ＭＲＩ）</summary>
        <Description("E202:造影剤使用加算（ＭＲＩ）")> Public Const E_170020470 As String = "170020470"

        ''' <summary>療養担当手当（入院外）</summary>
        <Description("療養担当手当（入院外）")> Public Const _199000610 As String = "199000610"
    End Class

    ''' <summary>
    ''' 傷病名コード
    ''' </summary>
    Public Class DiseaseCode
        ''' <summary> 6918002: アトピー性皮膚炎 </summary>
        <Description("6918002: アトピー性皮膚炎")> Public Const DC_6918002 As String = "6918002"
    End Class
End Class
End Namespace
