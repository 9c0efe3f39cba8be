Namespace Common
    ''' <summary>
    ''' ドメインコード
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Domains
        ''' <summary>
        ''' メニュー項目
        ''' </summary>
        ''' <remarks></remarks>
        MenuItem = 1
        ''' <summary>
        ''' 医院
        ''' </summary>
        ''' <remarks></remarks>
        Clinic = 2
        ''' <summary>
        ''' スタッフ
        ''' </summary>
        ''' <remarks></remarks>
        Staff = 3
        ''' <summary>
        ''' 処置
        ''' </summary>
        ''' <remarks></remarks>
        Actions = 4
        ''' <summary>
        ''' 代理者
        ''' </summary>
        ''' <remarks></remarks>
        Saler = 5
        ''' <summary>
        ''' 行政
        ''' </summary>
        ''' <remarks></remarks>
        Institution = 6
        ''' <summary>
        ''' シフト
        ''' </summary>
        ''' <remarks></remarks>
        Shift = 7
        ''' <summary>
        ''' 施術
        ''' </summary>
        ''' <remarks></remarks>
        Treatment = 8
        ''' <summary>
        ''' 商品マスタ
        ''' </summary>
        ''' <remarks></remarks>
        Goods = 9
        ''' <summary>
        ''' 予約ステータス
        ''' </summary>
        ''' <remarks></remarks>
        Reservation_status = 10
        ''' <summary>
        ''' スタッフ職種
        ''' </summary>
        ''' <remarks></remarks>
        Staff_job = 11
        ''' <summary>
        ''' 感染症
        ''' </summary>
        ''' <remarks></remarks>
        Infection = 12
        ''' <summary>
        ''' アレルギー
        ''' </summary>
        ''' <remarks></remarks>
        Allergy = 13
        ''' <summary>
        ''' カルテカテゴリ
        ''' </summary>
        ''' <remarks></remarks>
        Medical_record_category = 14
        ''' <summary>
        ''' 特記予約
        ''' </summary>
        ''' <remarks></remarks>
        Special_note = 15
        ''' <summary>
        ''' 座席レイアウト
        ''' </summary>
        ''' <remarks></remarks>
        Reservation_layout = 16
        ''' <summary>
        ''' 会計単位
        ''' </summary>
        ''' <remarks></remarks>
        Accounting_unit = 17
        ''' <summary>
        ''' GPコード
        ''' </summary>
        ''' <remarks></remarks>
        Gpcode = 18
        ''' <summary>
        ''' 追加情報項目
        ''' </summary>
        ''' <remarks></remarks>
        ExInfoItems = 19
        ''' <summary>
        ''' 追加情報候補
        ''' </summary>
        ''' <remarks></remarks>
        ExInfoOptions = 20
        ''' <summary>
        ''' 追加情報値
        ''' </summary>
        ''' <remarks></remarks>
        ExInfoValues = 21
        ''' <summary>
        ''' 作業分類
        ''' </summary>
        ''' <remarks></remarks>
        Treatment_user = 22
        ''' <summary>
        ''' 歯科部位
        ''' </summary>
        ''' <remarks></remarks>
        Division_set = 23
        ''' <summary>
        ''' 症状テンプレート
        ''' </summary>
        ''' <remarks></remarks>
        SymptomTemplate = 24
        ''' <summary>
        ''' ユーザー別・産科自費アイテムマスタ
        ''' </summary>
        ''' <remarks></remarks>
        OwnExpenseItem = 25
        ''' <summary>
        ''' ユーザー別・用法マスタ
        ''' </summary>
        ''' <remarks></remarks>
        DosageUser = 26
        ''' <summary>
        ''' マスクマスタ
        ''' </summary>
        ''' <remarks></remarks>
        Mask = 27
        ''' <summary>
        ''' 傷病マスタ
        ''' </summary>
        ''' <remarks></remarks>
        DiseaseUser = 28
        ''' <summary>
        ''' 来院ステータス
        ''' </summary>
        ''' <remarks></remarks>
        Accept_status = 29
        ''' <summary>
        ''' 受付画面レイアウト
        ''' </summary>
        ''' <remarks></remarks>
        Accept_layout = 30
        ''' <summary>
        ''' 割引コード
        ''' </summary>
        ''' <remarks></remarks>
        Discount = 31
        ''' <summary>
        ''' 歯状態名
        ''' </summary>
        ''' <remarks></remarks>
        Tooth_state = 32
        ''' <summary>
        ''' 傷病名-院内-マスタ
        ''' </summary>
        ''' <remarks></remarks>
        DiseaseNameUser = 33
        ''' <summary>
        ''' 修飾語-院内のみ
        ''' </summary>
        ''' <remarks></remarks>
        ModifierUser = 34
        ''' <summary>
        ''' 処方-ユーザー別
        ''' </summary>
        ''' <remarks></remarks>
        DrugsUser = 35
        ''' <summary>
        ''' サーバー情報
        ''' </summary>
        ''' <remarks></remarks>
        Server_info = 36
        ''' <summary>
        ''' 処方チェックコード
        ''' </summary>
        ''' <remarks></remarks>
        Prescription_check = 37
        ''' <summary>
        ''' 処置項目分類
        ''' </summary>
        ''' <remarks></remarks>
        Treatment_category = 38
        ''' <summary>
        ''' 検査・オーダーセット
        ''' </summary>
        ''' <remarks></remarks>
        Inspection_order_set = 39
        ''' <summary>
        ''' カルテテンプレート
        ''' </summary>
        ''' <remarks></remarks>
        Medicalrecord_template = 40
        ''' <summary>
        ''' 紹介区分
        ''' </summary>
        ''' <remarks></remarks>
        Introduce_kbn = 41
        ''' <summary>
        ''' 受給者番号 市
        ''' </summary>
        ''' <remarks></remarks>
        JyukyuNo_City = 42
    End Enum
End Namespace
