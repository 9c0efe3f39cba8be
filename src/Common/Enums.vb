' Defines the integer-backed enumerations shared across the program, grouped in regions by area:
' record status, code categories, courses, reservations, contacts, web reservation mail, patients,
' insurance, tax, points, permissions and screen layouts. Each enum stores a number, and most
' members also carry a System.ComponentModel Description attribute whose Japanese text is the
' display label, readable through reflection or TypeDescriptor. The number, not the text, is what
' identifies a member. Because the enums are nested in a module, importing the Common namespace
' lets callers name them without the module prefix. Several enums reuse the same member names with
' different numbers, so a value must never be cast from one enum to another.
Imports System.ComponentModel

Namespace Common
''' <summary>
''' A module cannot be instantiated or inherited, so it serves here only as a container that groups
''' the nested enums.
''' </summary>
Public Module Enums

#Region "status"

    ''' <summary>
    ''' Values are not consecutive: 0, 1, 7 and 9. A state field that was never assigned reads as
    ''' Fixed, because 0 is the enum default. Code that creates a draft must therefore set Unfixed
    ''' explicitly. Fixed has an empty Description, so a label built from it shows nothing.
    ''' </summary>
    Public Enum DataState

        <Description("")> Fixed = 0 '確定
        <Description("一時保存")> Unfixed = 1 '一時保存
        ''' <summary>
        ''' ExDeleted (7) and Deleted (9) are distinct values, so a deletion check that tests only
        ''' for 9 does not match a conditionally deleted record.
        ''' </summary>
        <Description("条件付き削除")> ExDeleted = 7 '条件付き削除
        <Description("削除")> Deleted = 9 '削除  '登録時に削除、ハードデリート
    End Enum

    ''' <summary>
    ''' This enum has no Description attributes. None is the zero default, so a result variable that
    ''' is never assigned reports None rather than Success. A caller that checks only for the
    ''' failure members 2 to 5 would treat None as a success.
    ''' </summary>
    Public Enum DataLayerResult
        None = 0
        Success = 1
        ServiceFailure = 2
        UnknownFailure = 3
        ConnectionFailure = 4
        AuthenticationFailure = 5
    End Enum

    ''' <summary>
    ''' Nothing is a VB keyword, so the member name is escaped in brackets. Its value 0 is the
    ''' default of any unassigned UpdateKbn.
    ''' </summary>
    Public Enum UpdateKbn
        <Description("変更なし")> [Nothing] = 0
        <Description("変更あり")> Update = 1
        <Description("廃止")> Delete = 2
    End Enum

#End Region

#Region "コード"

#Region "一般コード"

    ''' <summary>
    ''' The number 7 is unused. These values identify categories, so existing numbers must
    ''' not be reused for a different category.
    ''' </summary>
    Public Enum GPCodeCategory
        ''' <summary>
        ''' Every member has an explicit value, so inserting a new member does not renumber the
        ''' others. The member for 5 is named with the Japanese word 保険 itself, and VB allows such
        ''' Unicode identifiers, so references must spell it exactly that way.
        ''' </summary>
        <Description("施術室")> ExamRoom = 1
        <Description("広告媒体")> Advertisement = 2
        <Description("職業")> Occupation = 3
        <Description("支払種別")> CardCategory = 4
        <Description("保険")> 保険 = 5
        <Description("メーカー")> Maker = 6
        <Description("権限")> Power = 8
        <Description("支払方法")> PaymentType = 9
        <Description("検査")> Inspection = 10
        <Description("部位")> Bui = 11
        <Description("分析項目1")> AnalysisItem1 = 12
        <Description("分析項目2")> AnalysisItem2 = 13
        <Description("ファイル管理タグ")> DocumentTag = 14
        <Description("シェーマ管理タグ")> SchemaTag = 15
        <Description("フリーコメントテンプレート")> FixTemplate = 16
    End Enum

#End Region
#End Region

#Region "カテゴリ"

    ''' <summary>
    ''' The bracketed [Nothing] is value 0 with an empty label and is the default of an unassigned
    ''' GenericKbn. The member names GenericKbn_1 and GenericKbn_2 repeat their numeric value as a
    ''' suffix.
    ''' </summary>
    Public Enum GenericKbn
        <Description("")> [Nothing] = 0
        <Description("後発医薬品可")> GenericKbn_1 = 1
        <Description("後発医薬品不可")> GenericKbn_2 = 2
    End Enum

    ''' <summary>
    ''' VB identifiers are case-insensitive, so the type name Commentkbn and a spelling such as
    ''' CommentKbn refer to the same enum. Its members follow the same 0, 1, 2 pattern as
    ''' GenericKbn.
    ''' </summary>
    Public Enum Commentkbn
        <Description("")> [Nothing] = 0
        <Description("自動表示する")> CommentKbn_1 = 1
        <Description("自動表示しない")> CommentKbn_2 = 2
    End Enum

    ''' <summary>
    ''' InOut is 3, which is the bitwise Or of Out (1) and In (2). The enum has no Flags attribute,
    ''' so 3 is treated as an ordinary member and its ToString gives "InOut". In is a keyword, so
    ''' that member is bracketed.
    ''' </summary>
    Public Enum ShohoKbn
        <Description("")> [Nothing] = 0
        <Description("院外")> Out = 1
        <Description("院内")> [In] = 2
        <Description("院外・院内")> InOut = 3
    End Enum

    ''' <summary>
    ''' No member has value 0. The default of an unassigned DiseaseCodeKbn is therefore not a named
    ''' member, and its ToString returns "0".
    ''' </summary>
    Public Enum DiseaseCodeKbn
        <Description("接頭語")> prefix = 1
        <Description("傷病名")> disease = 2
        <Description("接尾語")> suffix = 3
    End Enum

    ''' <summary>
    ''' This enum also starts at 1 with no zero member, so [Enum].IsDefined returns False for a
    ''' value that was never assigned.
    ''' </summary>
    Public Enum MedicalKbn
        <Description("病院")> Hospital = 1
        <Description("診療所")> Clinic = 2
    End Enum

    ''' <summary>
    ''' Treatment (1) and Course (3) use the same numbers as AccountItemKbn.Treatment and
    ''' AccountItemKbn.Course. Value 2, which AccountItemKbn uses for Goods, is not a member here.
    ''' </summary>
    Public Enum MedicalItem
        <Description("施術")> Treatment = 1
        <Description("コース")> Course = 3
    End Enum

#End Region

#Region "コース"

    ''' <summary>
    ''' Values run consecutively from 1 to 7. The names Account, Treatment, Earmarked and Refund
    ''' also appear in CourseAccountKbn with other numbers; for example, Account is 3 here but 1
    ''' there. A CourseStatus must be mapped to a CourseAccountKbn by name, not by cast.
    ''' </summary>
    Public Enum CourseStatus
        <Description("申込み")> Tempreg = 1
        <Description("キャンセル")> Cancel = 2
        <Description("購入")> Account = 3
        <Description("開始")> Treatment = 4
        <Description("終了")> Finish = 5
        <Description("計上")> Earmarked = 6
        <Description("返金")> Refund = 7
    End Enum

    Public Enum ExpireKbn
        <Description("無期限")> Unlimited = 1
        <Description("使用開始から")> Start = 2
        <Description("最終発行から")> Last = 3
        <Description("最終来院から")> LastVisit = 4
        <Description("最終ポイント経過月数")> LastPointMonth = 5
        <Description("最終来院月数")> FinalVisitMonth = 6
        <Description("会計日数")> AccountDateMonth = 7
    End Enum

    ''' <summary>
    ''' Unlike ExpireKbn, this enum has a zero member, [Nothing], with an empty label, so an
    ''' unassigned value falls on it.
    ''' </summary>
    Public Enum CourseExpireKbn
        <Description("")> [Nothing] = 0
        <Description("契約日から")> Contract = 1
        <Description("初回役務日から")> FirstTreatment = 2
    End Enum
    Public Enum CourseExpireDayKbn
        <Description("同日")> SameDay = 1
        <Description("前日")> PreviousDay = 2
    End Enum
    Public Enum CourseEarmarked
        <Description("当日自動計上")> TodaysAuto = 1
        <Description("翌日自動計上")> NextDaysAuto = 2
        <Description("手動計上")> Manual = 3
    End Enum
    Public Enum CourseOddTiming
        <Description("初回")> First = 1
        <Description("最終回")> Last = 2
    End Enum
    Public Enum CourseAccountTiming
        <Description("契約時")> Contract = 1
        <Description("役務時")> Treatment = 2
    End Enum
    Public Enum CourseAccountKbn
        <Description("")> [Nothing] = 0
        <Description("購入")> Account = 1
        <Description("消化")> Treatment = 2
        <Description("返金")> Refund = 3
        <Description("計上")> Earmarked = 4
    End Enum

#End Region

#Region "予約"
    ''' <summary>
    ''' Value 2 is not a member, so Cancel is 1 and Reservation is 3. AcceptStatus reuses Cancel,
    ''' Visit, InTreatment, FinishedTreatment and FinishedAccount with different numbers; Visit, for
    ''' example, is 4 here and 2 there. Converting between the two enums needs a name mapping, not a
    ''' cast.
    ''' </summary>
    Public Enum ReservationStatus
        'C1:キャンセル、C3:未来院、C4:来院、C5:施術中、C6:施術済、C7:会計中、C8:会計済
        <Description("キャンセル")> Cancel = 1
        <Description("予約")> Reservation = 3
        <Description("来院")> Visit = 4
        <Description("治療中")> InTreatment = 5
        <Description("治療済")> FinishedTreatment = 6
        <Description("会計中")> InAccount = 7
        <Description("会計済")> FinishedAccount = 8
    End Enum

    ''' <summary>
    ''' Values run consecutively from 1 to 6. FinishedInsurancePractice (5) has no counterpart in
    ''' ReservationStatus.
    ''' </summary>
    Public Enum AcceptStatus
        <Description("キャンセル")> Cancel = 1
        <Description("来院")> Visit = 2
        <Description("治療中")> InTreatment = 3
        <Description("治療済")> FinishedTreatment = 4
        <Description("医事確認済")> FinishedInsurancePractice = 5
        <Description("会計済")> FinishedAccount = 6
    End Enum

    ''' <summary>
    ''' Each value equals its length in minutes, so CInt(UnitTime.Unit15) gives 15, and
    ''' TimeSpan.FromMinutes(CInt(unit)) yields the slot length directly. A new member keeps that
    ''' arithmetic working only if its value is its minute count.
    ''' </summary>
    Public Enum UnitTime
        <Description("5分")> Unit05 = 5
        <Description("10分")> Unit10 = 10
        <Description("15分")> Unit15 = 15
        <Description("20分")> Unit20 = 20
        <Description("30分")> Unit30 = 30
    End Enum

#End Region

#Region "問合せ"

    ''' <summary>
    ''' Other is 9, which leaves 3 to 8 free. ContactMedia follows the same layout, with [Nothing]
    ''' at 0 and Other at 9.
    ''' </summary>
    Public Enum ContactCategory
        <Description("")> [Nothing] = 0
        <Description("問合せ")> Inquiry = 1
        <Description("経過")> progress = 2
        <Description("その他")> Other = 9
    End Enum

    Public Enum ContactMedia
        <Description("")> [Nothing] = 0
        <Description("電話")> Phone = 1
        <Description("メール")> Mail = 2
        <Description("来院")> Visit = 3
        <Description("その他")> Other = 9
    End Enum

#End Region

#Region "WEB予約"

    ''' <summary>
    ''' メール区分
    ''' </summary>
    Public Enum MailKbn
        ''' <summary>
        ''' Announce is 0, so an unassigned MailKbn reads as Announce. Confirm is 100, set apart
        ''' from the run 0 to 3.
        ''' </summary>
        <Description("予約確認")> Announce = 0
        <Description("予約完了")> Reservation = 1
        <Description("バースデーメール")> Birthday = 2
        <Description("サンキューメール")> ThankYou = 3
        <Description("予約確認メール")> Confirm = 100

    End Enum

    ''' <summary>
    ''' This enum starts at 1 and numbers the mail kinds differently from MailKbn. Birthday is 2 and
    ''' the thank-you mail is 3 in both, but the confirmation mail is 1 here and 100 in MailKbn.
    ''' </summary>
    Public Enum AutoMailKbn
        <Description("予約確認メール")> ConfirmMail = 1
        <Description("バースデーメール")> BirthdayMail = 2
        <Description("サンキューメール")> ThanksMail = 3
        <Description("定期メール")> RegularMail = 4
    End Enum

    ''' <summary>
    ''' Announce is 3 here but 0 in MailKbn, so casting MailKbn.Announce to OnlineReservationKbn
    ''' yields 0, which is not a member. Only Reservation (1) and Confirm (100) carry the same
    ''' numbers in both enums.
    ''' </summary>
    Public Enum OnlineReservationKbn
        <Description("予約完了")> Reservation = 1
        <Description("予約キャンセル")> Cancel = 2
        <Description("予約確認")> Announce = 3
        <Description("予約確認メール")> Confirm = 100
    End Enum

#End Region

#Region "患者"

    ''' <summary>
    ''' 感染症/アレルギー区分
    ''' </summary>
    Public Enum InfectionCategory
        ''' <summary>
        ''' Infection (1) and Allergy (2) use the same numbers as PriorityPatientColor.Infection and
        ''' PriorityPatientColor.Allergy.
        ''' </summary>
        <Description("感染症")> Infection = 1
        <Description("アレルギー")> Allergy = 2
    End Enum

    ''' <summary>
    ''' Values are consecutive from 0, so Reservation is the default. PatientChildForm2 keeps Detail
    ''' at 1 and MedicalRecord at 2, but puts Visit at 0 and adds members 3 and 4.
    ''' </summary>
    Public Enum PatientChildForm1
        <Description("予約")> Reservation = 0
        <Description("患者情報")> Detail = 1
        <Description("診療録")> MedicalRecord = 2
        <Description("売上")> Account = 3
    End Enum

    Public Enum PatientChildForm2
        <Description("来院")> Visit = 0
        <Description("患者情報")> Detail = 1
        <Description("診療録")> MedicalRecord = 2
        <Description("医事確認")> InsurancePractice = 3
        <Description("医事会計")> InsuranceAccount = 4
    End Enum

#End Region

#Region "歯式"
    ''' <summary>
    ''' 歯状態区分(テキストボックス用)
    ''' </summary>
    Public Enum ToothStateKbn
        <Description("歯の状態")> Tooth = 1
        <Description("歯肉の状態")> Gum = 2
    End Enum

#End Region

#Region "保険"
    ''' <summary>
    ''' 保険区分
    ''' </summary>
    Public Enum InsuranceKbn
        ''' <summary>
        ''' There is no zero member. InsuranceCategory also uses 1 for Insurance but uses 2 for
        ''' PublicMoney rather than for self-pay.
        ''' </summary>
        <Description("自費")> SelfPay = 1
        <Description("保険")> Insurance = 2
    End Enum

#End Region

#Region "税関連"
    ''' <summary>
    ''' 税区分
    ''' </summary>
    Public Enum TaxKbn
        <Description("税込")> Including = 1
        <Description("税別")> NotIncluding = 2
    End Enum

    ''' <summary>
    ''' 小数点区分
    ''' </summary>
    Public Enum DecimalsKbn
        ''' <summary>
        ''' The labels name three rounding rules. For example, 10.4 becomes 10, 10 and 11, and 10.5
        ''' becomes 10, 11 and 11, under truncation, half-up rounding and rounding up respectively.
        ''' </summary>
        <Description("切り捨て")> Trunc = 1
        <Description("四捨五入")> Round = 2
        <Description("切り上げ")> RoundUp = 3
    End Enum
#End Region

#Region "ポイント"

    ''' <summary>
    ''' Members form two groups, 1 to 4 and 11 to 13. Values 5 to 10 are not members.
    ''' </summary>
    Public Enum PointKbn
        <Description("売上")> Account = 1
        <Description("紹介")> Introduce = 2
        <Description("調整")> Regulation = 3
        <Description("失効")> Expire = 4
        <Description("診察券アプリ登録")> Entry = 11
        <Description("来院")> Visit = 12
        <Description("誕生月")> BirthMonth = 13
    End Enum

    Public Enum PointBirthmonth
        <Description("一律")> Point = 1
        <Description("付与率")> Rate = 2
    End Enum

    Public Enum PointDisplayDate
        <Description("初診日")> FirstDate = 1
        <Description("来院日")> VisitDate = 2
    End Enum

    Public Enum AccountPointhistoryKbn
        <Description("売上")> Account = 1
        <Description("ポイント履歴")> PointHistory = 2
    End Enum

#End Region

#Region "その他"

#End Region

    ''' <summary>
    ''' The five MajorComplaint members (1 to 5) are told apart only by their name suffix and label.
    ''' MedicalRecordSoapSection has its own numbering in which Plan is 5, whereas plan is 8 here.
    ''' </summary>
    Public Enum SoapExpression
        <Description("主訴")> MajorComplaint1 = 1
        <Description("いつから")> MajorComplaint2 = 2
        <Description("いつまで")> MajorComplaint3 = 3
        <Description("頻度")> MajorComplaint4 = 4
        <Description("強さ")> MajorComplaint5 = 5
        <Description("所見")> Impression = 6
        <Description("診断")> Diagnostic = 7
        <Description("計画")> plan = 8
    End Enum

    ''' <summary>
    ''' This enum has no Description attributes. Object is a keyword, so that member is bracketed.
    ''' </summary>
    Public Enum MedicalRecordSoapSection
        Free = 1
        Subject = 2
        [Object] = 3
        Assessment = 4
        Plan = 5
    End Enum

    ''' <summary>
    ''' Values run consecutively from 1 to 21. MedicalRecord (16) and MedicalRecord72 (19) share the
    ''' label 診療録, so only the number distinguishes them.
    ''' </summary>
    Public Enum ExclusionDataKbn
        <Description("患者情報")> Patient = 1
        <Description("問合せ")> Contact = 2
        <Description("予約")> Reservation = 3
        <Description("売上")> Account = 4
        <Description("ToDo")> ToDo = 5
        <Description("メモ")> Memo = 6
        <Description("ポイント")> Point = 7
        <Description("コース")> Course = 8
        <Description("主保険情報")> PatientInsurance = 9
        <Description("公費情報")> PatientPublicMoney = 10
        <Description("保険組合せ")> InsuranceCombi = 11
        <Description("医事会計")> Accountreceipt = 12
        <Description("診療行為")> Medical = 13
        <Description("病名登録")> disease = 14 '傷病登録
        <Description("厚生労働省マスタ インポート")> ReceiptMasterImport = 15
        <Description("診療録")> MedicalRecord = 16
        <Description("受付")> Accept = 17
        <Description("歯式")> DentalFormula = 18
        <Description("診療録")> MedicalRecord72 = 19
        <Description("見積")> Estimation = 20
        <Description("Dr.診断")> DrDiagnosis = 21
    End Enum

    ''' <summary>
    ''' The member _Date uses a leading underscore to avoid the Date keyword, whereas
    ''' CgColumnTypeEnum escapes the same name as [Date]. Month, at 0, is the default.
    ''' </summary>
    Public Enum DateKbn

        <Description("誕生日月")> Month = 0
        <Description("日付指定")> _Date = 1

    End Enum

    ''' <summary>
    ''' Values run from 0 to 5 with no gap, one member per field, each named after a *_flag field.
    ''' </summary>
    Public Enum MaskItem
        <Description("自宅電話")> Home_phone_flag = 0
        <Description("携帯電話")> Mobile_phone_flag = 1
        <Description("FAX")> Fax_flag = 2
        <Description("個人メール")> Mail_personal_flag = 3
        <Description("携帯メール")> Mail_mobile_flag = 4
        <Description("住所")> Address_flag = 5
    End Enum

    ''' <summary>
    ''' [Nothing] is 0 with an empty label, Woman is 1 and Man is 2.
    ''' </summary>
    Public Enum Sex
        <Description("")> [Nothing] = 0
        <Description("女性")> Woman = 1
        <Description("男性")> Man = 2
    End Enum

    ''' <summary>
    ''' Values 1 to 5 equal the hundreds digit of the AppKbn groups. For example, AppKbn.Reservation
    ''' is 204, and 204 \ 100 = 2, which is DailyTasks.
    ''' </summary>
    Public Enum AppCategoryKbn
        <Description("設定")> Settings = 1
        <Description("日常業務")> DailyTasks = 2
        <Description("分析")> Analysis = 3
        <Description("レセプト")> Receipt = 4
        <Description("システム管理")> SystemAdmin = 5
    End Enum

    ''' <summary>
    ''' Values 0 to 3 are generic actions, and 101 to 104 are specific ones. The zero member carries
    ''' the label 閲覧 rather than an empty text, so the default value still shows a label.
    ''' </summary>
    Public Enum AppDetailesKbn
        <Description("閲覧")> [Nothing] = 0
        <Description("更新")> Update = 1
        <Description("印刷")> Print = 2
        <Description("ファイル出力")> Export = 3
        <Description("他スタッフの更新")> MasterUpdateOtherStaff = 101
        <Description("（入庫）")> StockIn = 102
        <Description("（出庫）")> StockOut = 103
        <Description("売上金額の表示")> ShowAmount = 104
    End Enum

    ''' <summary>
    ''' Values run consecutively from 1 to 11, with no zero member.
    ''' </summary>
    Public Enum AppFunctionKbn
        <Description("新規作成")> Add = 1
        <Description("更新")> Update = 2
        <Description("削除")> Delete = 3
        <Description("印刷")> Print = 4
        <Description("ファイル出力")> Export = 5
        <Description("エラー")> ErrorLog = 6
        <Description("ログイン")> Login = 7
        <Description("ログアウト")> Logout = 8
        <Description("情報")> Info = 9
        <Description("変更")> Change = 10
        <Description("正常終了")> Success = 11
    End Enum

    ''' <summary>
    ''' Values are grouped by hundreds: 101–140 settings and masters, 201–260 daily work and lists,
    ''' 301–325 analysis, 401–412 receipts, and 501–505 system administration, matching
    ''' AppCategoryKbn 1 to 5. The members info (900) and Login (991) lie outside those groups. The
    ''' gaps between groups leave room to add members without renumbering.
    ''' </summary>
    Public Enum AppKbn
        <Description("閲覧")> [Nothing] = 0

        '設定項目
        <Description("クリニック情報")> ClinicInfo = 101
        <Description("ユーザ定義項目")> UserDefinition = 102

        'マスタ系
        <Description("マスタ保守")> Master = 103
        <Description("診療行為短縮コード")> ShortCode = 104
        <Description("診療行為チェック")> CheckUser = 105
        <Description("シェーマ")> Schema = 106
        <Description("問合せテンプレート")> ContactTemplate = 107
        <Description("診療録テンプレート")> MedicalCardTemplate = 108
        <Description("診脱毛カルテ テンプレート")> CgTemplate = 109
        <Description("入力補助")> InputAssist = 110
        <Description("マスク設定")> Mask = 111
        <Description("紹介状・診断書・報告書テンプレート")> IntroductionTemplate = 112
        <Description("一般名処方一覧")> DrugName = 113
        <Description("診療行為表示設定")> ShowMedicalList = 114
        <Description("問診票設定")> InterviewSettings = 115
        <Description("公費情報表示設定")> ShowPublicMoneyList = 116
        <Description("WEB予約メール設定")> MailSettings = 117
        ''' <summary>
        ''' This member shares its label with MailSettings (117), so mapping the label back to a
        ''' member is ambiguous and only the value tells them apart.
        ''' </summary>
        <Description("WEB予約メール設定")> ConfirmMailSettings = 118
        <Description("オンライン決済")> OnlinePayment = 119
        <Description("ポイント情報")> ClinicPoints = 130
        <Description("税率情報")> ClinicTax = 131
        <Description("処方チェック設定")> KinkiSetting = 132
        <Description("診察券アプリ")> ClinicPconnect = 133
        <Description("市町村マスタ報設定")> InsurerInfoList = 134
        <Description("公費情報設定")> InsuranceInfoList = 135
        <Description("高額療養費設定")> LargeMedicalMstList = 136

        <Description("診察券アプリサブ")> ClinicPconnectSub = 137

        <Description("傷病名表示設定")> ShowDiseaseList = 138
        <Description("病名自動登録設定")> DivisionDiseaseSet = 139
        <Description("酸素単価設定")> OxygenPrice = 140

        '日常業務
        <Description("患者情報")> Patient = 201
        <Description("保険証情報")> Insurance = 202
        <Description("問合せ")> Contact = 203
        <Description("予約")> Reservation = 204
        <Description("診療録")> MedicalRecord = 205
        <Description("画像")> Image = 206
        <Description("売上")> Account = 207
        <Description("医事確認")> InsurancePractice = 208
        <Description("保険会計")> InsuranceAccount = 209
        <Description("ファイル管理")> File = 210
        <Description("ToDo")> Todo = 211
        <Description("メモ")> Memo = 212
        <Description("コース状況")> Course = 213
        <Description("来院受付")> Accept = 214
        <Description("歯式")> DentalFormula = 215
        <Description("問診票")> InterviewSheet = 216
        <Description("予約(明細)")> ReservationLine = 217

        '一覧系
        <Description("患者検索")> PatientList = 220
        <Description("予約表")> Calendar = 221
        <Description("ToDo一覧")> TodoList = 222
        <Description("日別売上一覧")> DailyReport = 223
        <Description("残高一覧")> BalanceList = 224
        <Description("コース状況一覧")> CourseList = 225
        <Description("クリニックカレンダー")> ClinicCalendar = 226
        <Description("スケジュール管理")> Schedule = 227
        <Description("検査患者一覧")> InspectionList = 228
        <Description("検査データ取込み")> ImportInspectionData = 229
        <Description("来院状況一覧")> VisitStateList = 230
        <Description("日別売上一覧（帳票レイアウト）")> DailyReport2 = 231
        <Description("WEB予約一覧")> OnlineReservationList = 232

        <Description("ポイント")> Point = 250
        <Description("患者検査")> Patient_inspection = 251

        <Description("検査データ")> InspectionData = 252
        <Description("検査オーダー")> InspectionOrder = 253
        <Description("お知らせ管理")> PconnectMessage = 254
        <Description("カルテチェック")> CheckLog = 255
        <Description("見積")> Estimation = 256
        <Description("来院患者一覧")> VisitPatientList = 257
        <Description("Dr.診断")> DrDiagnosis = 258
        <Description("Webスケジュール")> WebSchedule = 259

        <Description("患者/売上連携データ出力")> ExportBell = 260

        '分析
        <Description("科目別売上一覧")> AnalysisAccount = 301
        <Description("広告媒体効果表")> AnalysisAdvertise = 302
        <Description("広告媒体個別分析")> AnalysisAccountAdvertise = 303
        <Description("スタッフ別売上状況")> AnalysisStaff = 304
        <Description("スタッフ個別分析")> AnalysisAccountStaff = 305

        <Description("月別売上一覧")> MonthlySales = 306

        <Description("データ検索・抽出")> DataSearch = 307
        <Description("DM管理")> DMManage = 308
        <Description("メール配信")> MailManage = 309
        <Description("在庫管理")> StockManage = 310

        <Description("地域別売上状況")> AnalysisArea = 311
        <Description("地域個別分析")> AnalysisAccountArea = 312
        <Description("年代別売上状況")> AnalysisAge = 313
        <Description("年代個別分析")> AnalysisAccountAge = 314

        <Description("広告媒体別売上推移")> AnalysisAdvertiseDate = 315
        <Description("スタッフ別売上推移")> AnalysisStaffDate = 316
        <Description("地域別売上推移")> AnalysisAreaDate = 317
        <Description("年齢別売上推移")> AnalysisAgeDate = 318

        <Description("地域・広告媒体別分析")> AnalysisAreaAdvertise = 319
        <Description("広告媒体・年代別分析")> AnalysisAdvertiseAge = 320
        <Description("地域・年代別分析")> AnalysisAreaAge = 321

        <Description("カード別売上一覧")> AnalysisCardDate = 322

        <Description("患者別売上一覧")> AnalysisPatient = 323

        <Description("プッシュ通知")> PushManage = 324

        <Description("売上累計表")> AccountTotal = 325
        'レセプト
        <Description("診療報酬明細書（レセプト）出力")> MedicalFeeReceipt = 401
        <Description("総括表出力")> ReceiptSummary = 402
        <Description("過誤登録")> ReceiptReoutput = 403
        <Description("保険日別売上一覧")> AccountDaylyReceipt = 404
        <Description("診療内容一覧")> ReceiptList = 405
        <Description("患者病名一覧")> PatientDiseaseList = 406
        <Description("保険月別売上一覧")> AccountMonthlyReceipt = 407
        <Description("カード別保険売上一覧")> AnalysisCardDateReceipt = 408


        <Description("受付患者一覧")> AcceptiList = 409
        <Description("患者医事進捗一覧")> MedicalProgressiList = 410
        <Description("未請求再請求一覧")> ReReceiptList = 411

        <Description("総括表一覧")> ReceiptSummaryList = 412

        'システム管理
        <Description("郵便番号データインポート")> Postal = 501
        <Description("機能使用設定")> AppControl = 502
        <Description("排他解除")> ExclusionClean = 503

        <Description("厚生労働省マスタデータインポート")> MHLWMaster = 504
        <Description("レセプトマスタ更新履歴")> MHLWList = 505


        'その他
        <Description("情報")> info = 900

        <Description("ログイン")> Login = 991
    End Enum

    ''' <summary>
    ''' This enum uses the same hundreds grouping as AppKbn but its own numbers. PatientList is 201
    ''' here and 220 in AppKbn, and ShortCode is 102 here and 104 there, so values are not
    ''' interchangeable.
    ''' </summary>
    Public Enum PrintAppKbn
        <Description("なし")> [Nothing] = 0

        'マスタ系
        <Description("マスタ保守 診療料金一括更新")> MstUpdatePrice = 101
        <Description("診療行為短縮コード")> ShortCode = 102
        <Description("診療行為チェック")> CheckUser = 103
        <Description("一般名処方一覧")> DrugName = 104

        '日常業務
        <Description("患者検索")> PatientList = 201
        <Description("診脱毛カルテ")> CgGrid = 202
        <Description("患者検査")> Patient_inspection = 203
        <Description("予約一覧")> ReservationList = 204
        <Description("予約キャンセル一覧")> CancelList = 205
        <Description("日別売上一覧")> DailyReport = 206
        <Description("未収金・前受金残高一覧")> BalanceList = 207
        <Description("ポイント残高一覧")> PointBalanceList = 208
        <Description("未収金・前受金履歴")> BalanceDetails = 209
        <Description("ポイント残高履歴")> PointDetails = 210
        <Description("コース状況一覧")> CourseList = 211
        <Description("検査患者一覧")> InspectionList = 212
        <Description("スケジュール管理")> Schedule = 213

        '分析
        <Description("売上分析 対象患者一覧")> AccountPatientList = 301
        <Description("月別売上一覧")> MonthlySales = 302
        <Description("在庫管理")> StockManage = 303
        <Description("在庫履歴")> StockHistory = 304

        'レセプト
        <Description("保険日別売上一覧")> AccountDaylyReceipt = 401
        <Description("保険月別売上一覧")> AccountMonthlyReceipt = 402
    End Enum

    ''' <summary>
    ''' Contact, Reservation and Account are 1, 2 and 3 here, while ExclusionDataKbn gives the same
    ''' names the values 2, 3 and 4.
    ''' </summary>
    Public Enum ResponseKbn

        <Description("問合せ")> Contact = 1
        <Description("予約")> Reservation = 2
        <Description("売上")> Account = 3

    End Enum

    ''' <summary>
    ''' Values run consecutively from 0 to 17. Some labels join two parts with vbCrLf, which is
    ''' allowed in an attribute because concatenating constants gives a constant. Those labels
    ''' therefore contain a line break.
    ''' </summary>
    Public Enum ReservationLayoutItem

        <Description("カルテNO")> MedicalNo = 0
        <Description("氏名")> PatientName = 1
        <Description("フリガナ")> PatientKana = 2
        <Description("生年月日")> BirthDate = 3
        <Description("年齢")> Age = 4
        <Description("施術")> Treatment = 5
        <Description("対応")> Actions = 6
        <Description("施術者")> TreatmentStaff = 7
        <Description("特記有無")> Special = 8
        <Description("感染症" & vbCrLf & "有無")> Infection = 9
        <Description("ｱﾚﾙｷﾞｰ" & vbCrLf & "有無")> Allergy = 10
        <Description("重要事項" & vbCrLf & "有無")> ImportantItem = 11
        <Description("備考有無")> Remarks = 12
        <Description("受付番号")> ReceiptNumber = 13
        <Description("受付時間")> ReceiptTime = 14
        <Description("施術(略称)")> TreatmentShort = 15
        <Description("備考")> RemarksAll = 16
        <Description("施術者" & vbCrLf & "(略称)")> TreatmentStaffShort = 17
    End Enum

    ''' <summary>
    ''' Values run consecutively from 0 to 15, but positions differ from ReservationLayoutItem; for
    ''' example, MedicalNo is 3 here and 0 there.
    ''' </summary>
    Public Enum AcceptLayoutItem
        <Description("受付番号")> ReceiptNumber = 0
        <Description("受付時間")> ReceiptTime = 1
        <Description("経過時間")> WaitTime = 2
        <Description("カルテNO")> MedicalNo = 3
        <Description("氏名")> PatientName = 4
        <Description("フリガナ")> PatientKana = 5
        <Description("性別")> Sex = 6
        <Description("生年月日")> BirthDate = 7
        <Description("年齢")> Age = 8
        <Description("特記")> Special = 9
        <Description("感染症")> Infection = 10
        <Description("アレルギー")> Allergy = 11
        <Description("診療科")> Treatment_user = 12
        <Description("保険組合せ")> Insurance_combi = 13
        <Description("ステータス")> Current_status = 14
        <Description("メモ")> Remarks = 15
    End Enum

    ''' <summary>
    ''' Values fall into three groups, 1–3, 11–14 and 21–22.
    ''' </summary>
    Public Enum AccountLayoutKbn
        <Description("日別")> Dayly = 1
        <Description("月別")> Monthly = 2
        <Description("日別（共通項目）")> DaylyCommon = 3

        <Description("予約表ビュー")> ReservationListCalendar = 11
        <Description("受付患者予約一覧")> ReservationListAccept = 12
        <Description("WEB予約一覧")> OnlineReservationList = 13
        <Description("患者医事進捗一覧")> MedicalProgressList = 14
        <Description("保険日別")> DaylyReceipt = 21
        <Description("保険月別")> MonthlyReceipt = 22
    End Enum

    ''' <summary>
    ''' Only [Nothing] has an explicit value, and the rest count up from it: Clinic_name is 1,
    ''' Person_name 2, Both 3 and Other 4. Inserting a member in the middle renumbers every member
    ''' after it.
    ''' </summary>
    Public Enum CallBy
        <Description("")> [Nothing] = 0
        <Description("クリニック名")> Clinic_name
        <Description("個人名")> Person_name
        <Description("どちらでも可")> Both
        <Description("その他")> Other
    End Enum


    ''' <summary>
    ''' SavingsAccount and CurrentAccount take the values 1 and 2 implicitly, counting on from
    ''' [Nothing] = 0.
    ''' </summary>
    Public Enum AccountKbn
        <Description("")> [Nothing] = 0
        <Description("普通")> SavingsAccount
        <Description("当座")> CurrentAccount
    End Enum

    Public Enum SendKbn
        <Description("即時")> Real = 1
        <Description("日時指定")> Appointment = 2
    End Enum

    ''' <summary>
    ''' A is 1, B is 2, O is 3 and AB is 4, with [Nothing] at 0 carrying an empty label.
    ''' </summary>
    Public Enum BloodAbway
        <Description("")> [Nothing] = 0
        <Description("A")> A = 1
        <Description("B")> B = 2
        <Description("O")> O = 3
        <Description("AB")> AB = 4
    End Enum

    Public Enum BloodRhway
        <Description("")> [Nothing] = 0
        <Description("RH+")> Plus = 1
        <Description("RH-")> Minus = 2
    End Enum

    ''' <summary>
    ''' Onjishi becomes 1 and the member named Reservation becomes 2, implicitly counting on from
    ''' [Nothing] = 0.
    ''' </summary>
    Public Enum NameTitle
        <Description("")> [Nothing] = 0
        <Description("先生 御侍史")> Onjishi
        <Description("先生 御机下")> Reservation
    End Enum

    Public Enum AccountItemKbn
        <Description("施術")> Treatment = 1
        <Description("物品")> Goods = 2
        <Description("コース")> Course = 3
    End Enum

    ''' <summary>
    ''' StockIn and StockOut also appear in AppDetailesKbn, where they are 102 and 103, not 1 and 2.
    ''' </summary>
    Public Enum InoutKbn
        <Description("入庫")> StockIn = 1
        <Description("出庫")> StockOut = 2
        <Description("売上")> Account = 3
    End Enum

    Public Enum DepositPay
        <Description("現金")> Cash = 1
        <Description("振込")> Bank = 2
        <Description("カード")> Card = 3
    End Enum

    ''' <summary>
    ''' Treatment (1) and Goods (2) match AccountItemKbn. The further members 11, 21 and 31 are
    ''' spaced ten apart.
    ''' </summary>
    Public Enum TreatmentGoods
        <Description("施術")> Treatment = 1
        <Description("物品")> Goods = 2
        <Description("施術のみ")> TreatmentOnly = 11
        <Description("コースのみ")> CourseOnly = 21
        <Description("WEB予約のみ")> OnlineReservationOnly = 31
    End Enum

    Public Enum ReserveStartTime
        <Description("前明細の開始時間")> StartTime = 1
        <Description("前明細の終了時間")> EndTime = 2
    End Enum

    Public Enum ContractState
        <Description("")> [Nothing] = 0
        <Description("ＣＳ")> Counseling = 1
        <Description("契約")> Contract = 2
    End Enum


    ''' <summary>
    ''' This enum has no Description attributes. In is a keyword, so that member is bracketed.
    ''' </summary>
    Public Enum ChangeSeqdirectionEnum
        Up = 1
        Down = 2
        Out = 3
        [In] = 4

    End Enum

    Public Enum PriorityPatientColor
        <Description("感染症")> Infection = 1
        <Description("アレルギー")> Allergy = 2
        <Description("特記")> SpecialNote = 3
    End Enum

    Public Enum TemplateEnum
        <Description("同意書")> Agreement = 1
        <Description("その他")> Other = 2
    End Enum

    ''' <summary>
    ''' High has the lowest number and Low the highest, so sorting ascending by value lists High
    ''' first.
    ''' </summary>
    Public Enum Priority
        <Description("高")> High = 1
        <Description("標準")> Normal = 2
        <Description("低")> Low = 3
    End Enum

    Public Enum OverlayEnum

        <Description("標準")> Normal = 0
        <Description("フェイシャル、ボディ用")> FacialOrBody = 1
        <Description("白紙")> Blank = 2

    End Enum

    ''' <summary>
    ''' Each value equals its name suffix, so Item1 is 1 and Item7 is 7. Only the label tells the
    ''' members apart in meaning.
    ''' </summary>
    Public Enum JobDisplay

        <Description("診療録")> Item1 = 1
        <Description("予約施術者")> Item2 = 2
        <Description("医事確認")> Item3 = 3
        <Description("歯科医師")> Item4 = 4
        <Description("歯科衛生士")> Item5 = 5
        <Description("見積")> Item6 = 6
        <Description("術前確認")> Item7 = 7

    End Enum

    ''' <summary>
    ''' Each value is a count of days, so Day1 is 1, Day3 is 3 and Week is 7. A start date plus
    ''' CInt(mode) days gives the first date past the range; a start of the 10th in Day3 mode gives
    ''' the 13th.
    ''' </summary>
    Public Enum CalendarViewMode
        <Description("１日")> Day1 = 1
        <Description("３日")> Day3 = 3
        <Description("週")> Week = 7
    End Enum

    Public Enum AccountingDefault
        <Description("前回選択データ")> LastSelect = 1
        <Description("マスタの先頭データ")> MasterTop = 2
        <Description("既定値")> DefaultValue = 3
    End Enum

    ''' <summary>
    ''' An age of exactly 70 belongs to over (1), since the label of under (0) is below 70.
    ''' </summary>
    Public Enum Agekbn
        <Description("70未満")> under = 0
        <Description("70以上")> over = 1
    End Enum

    Public Enum InsuranceCategory
        <Description("保険")> Insurance = 1
        <Description("公費")> PublicMoney = 2
    End Enum

    ''' <summary>
    ''' False and True are keywords, so these members are bracketed. CInt(True) is -1 in VB, not 1,
    ''' so casting a Boolean does not reach the [True] member; use If(flag, 1, 0) or compare with
    ''' TownKbn1.[True] instead. TownKbn2 to TownKbn4 repeat this layout as separate types.
    ''' </summary>
    Public Enum TownKbn1
        <Description("該当せず")> [False] = 0
        <Description("該当")> [True] = 1
    End Enum

    Public Enum TownKbn2
        <Description("該当せず")> [False] = 0
        <Description("該当")> [True] = 1
    End Enum

    Public Enum TownKbn3
        <Description("該当せず")> [False] = 0
        <Description("該当")> [True] = 1
    End Enum

    Public Enum TownKbn4
        <Description("該当せず")> [False] = 0
        <Description("該当")> [True] = 1
    End Enum

    ''' <summary>
    ''' NoUpdate is 0, and Change1 to Change6 each equal their name suffix.
    ''' </summary>
    Public Enum ChangeKbn
        <Description("変更なし")> NoUpdate = 0
        <Description("市政・区政・町政・分区・政令指定都市施行")> Change1 = 1
        <Description("住居表示の実施")> Change2 = 2
        <Description("区画整理")> Change3 = 3
        <Description("郵便区調整等")> Change4 = 4
        <Description("訂正")> Change5 = 5
        <Description("廃止(廃止データのみ使用)")> Change6 = 6
    End Enum

    ''' <summary>
    ''' Waiting is 0 and so is the default. Completed is 1 and Deselect is 9, which leaves 2 to 8
    ''' unused.
    ''' </summary>
    Enum InspectionOrderState
        <Description("依頼待ち")> Waiting = 0
        ' 依頼対象患者表示
        <Description("依頼済み")> Completed = 1
        ' 依頼済みに追加された患者

        'DBに登録
        <Description("依頼対象外")> Deselect = 9
        ' 依頼されなかった患者を通常DBに登録しないため条件付き削除でDBに残す
    End Enum

    Enum ExamPayee
        <Description("")> [Nothing] = 0
        <Description("当院")> Self = 1
        <Description("提携病院")> Consign = 2
    End Enum

    ''' <summary>
    ''' Waiting is 0, so an unassigned SendState reads as waiting to be sent. Error is a keyword, so
    ''' that member is bracketed.
    ''' </summary>
    Enum SendState
        <Description("送信待ち")> Waiting = 0
        <Description("送信済み")> Transmitted = 1
        <Description("エラー")> [Error] = 9
    End Enum

    ''' <summary>
    ''' SingleSelection is 9 here but 1 in SelectionType, and MultiSelection is 2 here but 0 there.
    ''' The two enums number the same names differently, so a value cannot be cast from one to the
    ''' other.
    ''' </summary>
    Enum ItemTypeEnum
        Text = 1
        MultiSelection = 2
        SingleSelection = 9
    End Enum

    Enum SelectionType
        MultiSelection = 0
        SingleSelection = 1
    End Enum

    ''' <summary>
    ''' Date is a keyword, so that member is bracketed. Text, at 0, is the default.
    ''' </summary>
    Public Enum CgColumnTypeEnum
        <Description("テキスト形式")> Text = 0
        <Description("日付")> [Date] = 1
        <Description("数値")> Numeric = 2
        <Description("選択形式")> Selection = 3
    End Enum


    Enum AppropriationKbn

        <Description("充当")> Appropriation = 1
        <Description("返金")> PayBack = 2

    End Enum


    Public Enum SelviroVisitKbn
        <Description("")> [Nothing] = 0

        <Description("初診")> First = 1
        '31:既存
        <Description("既存")> Existing = 2
        '39:キャンセル
        <Description("キャンセル")> Cancel = 3
    End Enum

    ''' <summary>
    ''' This enum uses the same numbers as DmReactKbn, except that 9 is labelled エラー here and 不達
    ''' there.
    ''' </summary>
    Enum MailReactKbn
        <Description("なし")> [Nothing] = 0
        <Description("問合せ")> Contact = 1
        <Description("来院")> Visit = 2
        <Description("エラー")> [Error] = 9
    End Enum
    Enum DmReactKbn
        <Description("なし")> [Nothing] = 0
        <Description("問合せ")> Contact = 1
        <Description("来院")> Visit = 2
        <Description("不達")> undelivered = 9
    End Enum

    ''' <summary>
    ''' 検査オーダー
    ''' </summary>
    Public Enum ExamVerite
        ''' <summary>
        ''' Only Blood has an explicit value, and the rest count on from it.
        ''' Electrocardiogram_radiographChest is 2, RadiographHead_CD 3,
        ''' Electrocardiogram_radiographChestHead 4, CTHead 5, Model 6 and Inspection 7.
        ''' </summary>
        <Description("血液検査")> Blood = 1
        <Description("心電図・レントゲン（胸部）")> Electrocardiogram_radiographChest
        <Description("レントゲン（頭部） 1枚・CD代")> RadiographHead_CD
        <Description("心電図・レントゲン（胸部・頭部）")> Electrocardiogram_radiographChestHead
        <Description("CT（頭部）")> CTHead
        <Description("造形モデル")> Model
        <Description("培養検査")> Inspection '個別対応
    End Enum

    ''' <summary>
    ''' Level0 to Level6 are consecutive, and Level99 stands apart at 99. Each value equals its name
    ''' suffix, and the enum has no Description attributes.
    ''' </summary>
    Public Enum KinkiLebel
        Level0 = 0
        Level1 = 1
        Level2 = 2
        Level3 = 3
        Level4 = 4
        Level5 = 5
        Level6 = 6
        Level99 = 99
    End Enum

    ''' <summary>
    ''' Values run consecutively from 0 to 2, so they can be used directly as zero-based positions.
    ''' </summary>
    Public Enum KinkiMessageTableColum
        ColLevel = 0
        ColLevelName = 1
        ColMessage = 2
    End Enum

End Module
End Namespace
