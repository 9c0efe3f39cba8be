Namespace Columns

''' <summary>
''' ポイント
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Points
    ''' <summary>
    ''' ポイントID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Points_id As String = "Points_id"
    ''' <summary>
    ''' 開始日
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Start_date As String = "Start_date"
    ''' <summary>
    ''' 終了日
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_End_date As String = "End_date"
    ''' <summary>
    ''' 税区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Tax_kbn As String = "Tax_kbn"
    ''' <summary>
    ''' 現金%
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Cash_rate As String = "Cash_rate"
    ''' <summary>
    ''' 口座%
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Bank_rate As String = "Bank_rate"
    ''' <summary>
    ''' クレジット%
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Card_rate As String = "Card_rate"
    ''' <summary>
    ''' 物品%
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Goods_rate As String = "Goods_rate"
    ''' <summary>
    ''' 小数点区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Decimals_kbn As String = "Decimals_kbn"
    ''' <summary>
    ''' 振り込み手数料
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Transfer As String = "Transfer"
    ''' <summary>
    ''' 有効期限区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Expire_kbn As String = "Expire_kbn"
    ''' <summary>
    ''' 有効期限月数
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Expire_month As String = "Expire_month"
    ''' <summary>
    ''' 新患初期付与フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Member_init_flag As String = "Member_init_flag"
    ''' <summary>
    ''' 表示日付区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Display_date_kbn As String = "Display_date_kbn"
    ''' <summary>
    ''' 紹介付与ポイント
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Point_introduce As String = "Point_introduce"
    ''' <summary>
    ''' 翌月に前月支払額表示するフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Introduce_flag As String = "Introduce_flag"
    ''' <summary>
    ''' 金額
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Amount As String = "Amount"
    ''' <summary>
    ''' メッセージ１
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Message1 As String = "Message1"
    ''' <summary>
    ''' メッセージ２
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Message2 As String = "Message2"
    ''' <summary>
    ''' メッセージ３
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Message3 As String = "Message3"
    ''' <summary>
    ''' 誕生月利用フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Birthmonth_flag As String = "Birthmonth_flag"
    ''' <summary>
    ''' 誕生月利用回数上限
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Birthmonth_cnt As String = "Birthmonth_cnt"
    ''' <summary>
    ''' 誕生月利用区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Birthmonth_kbn As String = "Birthmonth_kbn"
    ''' <summary>
    ''' 誕生月付与ポイント
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Point_birthmonth As String = "Point_birthmonth"
    ''' <summary>
    ''' 誕生月付与率
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Birthmonth_rate As String = "Birthmonth_rate"
    ''' <summary>
    ''' 受付開始時間１
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from1 As String = "Visit_time_from1"
    ''' <summary>
    ''' 受付終了時間１
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to1 As String = "Visit_time_to1"
    ''' <summary>
    ''' 受付開始時間２
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from2 As String = "Visit_time_from2"
    ''' <summary>
    ''' 受付終了時間２
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to2 As String = "Visit_time_to2"
    ''' <summary>
    ''' 受付開始時間３
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from3 As String = "Visit_time_from3"
    ''' <summary>
    ''' 受付終了時間３
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to3 As String = "Visit_time_to3"
    ''' <summary>
    ''' 受付開始時間４
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from4 As String = "Visit_time_from4"
    ''' <summary>
    ''' 受付終了時間４
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to4 As String = "Visit_time_to4"
    ''' <summary>
    ''' 受付開始時間５
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from5 As String = "Visit_time_from5"
    ''' <summary>
    ''' 受付終了時間５
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to5 As String = "Visit_time_to5"
    ''' <summary>
    ''' 受付開始時間６
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from6 As String = "Visit_time_from6"
    ''' <summary>
    ''' 受付終了時間６
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to6 As String = "Visit_time_to6"
    ''' <summary>
    ''' 受付開始時間７
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from7 As String = "Visit_time_from7"
    ''' <summary>
    ''' 受付終了時間７
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to7 As String = "Visit_time_to7"
    ''' <summary>
    ''' 受付開始時間８
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from8 As String = "Visit_time_from8"
    ''' <summary>
    ''' 受付終了時間８
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to8 As String = "Visit_time_to8"
    ''' <summary>
    ''' 受付開始時間９
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from9 As String = "Visit_time_from9"
    ''' <summary>
    ''' 受付終了時間９
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to9 As String = "Visit_time_to9"
    ''' <summary>
    ''' 受付開始時間１０
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_from10 As String = "Visit_time_from10"
    ''' <summary>
    ''' 受付終了時間１０
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Visit_time_to10 As String = "Visit_time_to10"
    ''' <summary>
    ''' フリーメッセージ１
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Freemessage1 As String = "Freemessage1"
    ''' <summary>
    ''' フリーメッセージ２
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Freemessage2 As String = "Freemessage2"
    ''' <summary>
    ''' フリーメッセージ３
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Freemessage3 As String = "Freemessage3"
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_user_id As String = "Create_user_id"
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_date As String = "Update_date"
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' 処理なし
    End Sub

    ''' <summary>
    ''' ポイントID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Points_id() As String
        Get
            ' Each getter in this class returns the exact column name, and the string matches the
            ' property name letter for letter. The backing fields are assigned only where they are
            ' declared. There is no setter and the constructor is private, so callers can read
            ' these names but never change them or create an instance. Edit a string only together
            ' with the table column it names.
            Return m_Points_id
        End Get
    End Property
    ''' <summary>
    ''' 開始日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Start_date() As String
        Get
            ' Start_date and End_date are two separate columns. Only their names live here, so
            ' nothing in this class checks that one comes before the other.
            Return m_Start_date
        End Get
    End Property
    ''' <summary>
    ''' 終了日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    ''' <summary>
    ''' 税区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Tax_kbn() As String
        Get
            ' Tax_kbn returns the column name, not a tax category value. The same holds for every
            ' _kbn and _flag member here.
            Return m_Tax_kbn
        End Get
    End Property
    ''' <summary>
    ''' 現金%
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Cash_rate() As String
        Get
            ' Cash_rate, Bank_rate, Card_rate and Goods_rate share one form: the payment kind
            ' followed by "_rate". Code that builds a name as kind & "_rate" only works for these
            ' four strings. For example, "Card" gives "Card_rate".
            Return m_Cash_rate
        End Get
    End Property
    ''' <summary>
    ''' 口座%
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Bank_rate() As String
        Get
            Return m_Bank_rate
        End Get
    End Property
    ''' <summary>
    ''' クレジット%
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Card_rate() As String
        Get
            Return m_Card_rate
        End Get
    End Property
    ''' <summary>
    ''' 物品%
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Goods_rate() As String
        Get
            Return m_Goods_rate
        End Get
    End Property
    ''' <summary>
    ''' 小数点区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Decimals_kbn() As String
        Get
            ' Decimals_kbn is spelt with the plural "Decimals". A lookup built from "Decimal_kbn"
            ' would not match.
            Return m_Decimals_kbn
        End Get
    End Property
    ''' <summary>
    ''' 振り込み手数料
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Transfer() As String
        Get
            ' The column is named just "Transfer", with no _rate, _kbn or _flag suffix. It cannot
            ' be derived from the pattern of its neighbours.
            Return m_Transfer
        End Get
    End Property
    ''' <summary>
    ''' 有効期限区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Expire_kbn() As String
        Get
            ' Expire_kbn and Expire_month are separate columns that share the "Expire_" prefix.
            ' Each has its own name and getter.
            Return m_Expire_kbn
        End Get
    End Property
    ''' <summary>
    ''' 有効期限月数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Expire_month() As String
        Get
            ' Expire_month is singular, unlike Decimals_kbn. Each name has to be copied exactly as
            ' it stands.
            Return m_Expire_month
        End Get
    End Property
    ''' <summary>
    ''' 新患初期付与フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Member_init_flag() As String
        Get
            ' Member_init_flag keeps the _flag suffix used by Introduce_flag and Birthmonth_flag.
            Return m_Member_init_flag
        End Get
    End Property
    ''' <summary>
    ''' 表示日付区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Display_date_kbn() As String
        Get
            ' Display_date_kbn returns only the column name. Whatever values the column holds are
            ' read elsewhere.
            Return m_Display_date_kbn
        End Get
    End Property
    ''' <summary>
    ''' 紹介付与ポイント
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Point_introduce() As String
        Get
            ' Point_introduce puts "Point" first, as Point_birthmonth does. The rate and count
            ' columns put the topic first instead, so the two orders are not interchangeable.
            Return m_Point_introduce
        End Get
    End Property
    ''' <summary>
    ''' 翌月に前月支払額表示するフラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Introduce_flag() As String
        Get
            ' The returned name is "Introduce_flag", while the summary speaks of showing the
            ' previous month's payment in the next month. Lookups use this string, so the summary
            ' wording has no effect on which column is read.
            Return m_Introduce_flag
        End Get
    End Property
    ''' <summary>
    ''' 金額
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Amount() As String
        Get
            ' Amount is a single unsuffixed column, like Transfer.
            Return m_Amount
        End Get
    End Property
    ''' <summary>
    ''' メッセージ１
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Message1() As String
        Get
            ' Message1 to Message3 are numbered with no separator before the digit. "Message" & 2
            ' gives "Message2", which is a valid name only for 1 to 3.
            Return m_Message1
        End Get
    End Property
    ''' <summary>
    ''' メッセージ２
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Message2() As String
        Get
            Return m_Message2
        End Get
    End Property
    ''' <summary>
    ''' メッセージ３
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Message3() As String
        Get
            Return m_Message3
        End Get
    End Property
    ''' <summary>
    ''' 誕生月利用フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Birthmonth_flag() As String
        Get
            ' Birthmonth_flag, Birthmonth_cnt, Birthmonth_kbn and Birthmonth_rate all start with
            ' "Birthmonth". Point_birthmonth, which belongs to the same group, starts with "Point"
            ' instead.
            Return m_Birthmonth_flag
        End Get
    End Property
    ''' <summary>
    ''' 誕生月利用回数上限
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Birthmonth_cnt() As String
        Get
            ' The summary calls this the upper limit on birth-month uses. Only the column name is
            ' held here, so no limit is enforced in this class.
            Return m_Birthmonth_cnt
        End Get
    End Property
    ''' <summary>
    ''' 誕生月利用区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Birthmonth_kbn() As String
        Get
            Return m_Birthmonth_kbn
        End Get
    End Property
    ''' <summary>
    ''' 誕生月付与ポイント
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Point_birthmonth() As String
        Get
            Return m_Point_birthmonth
        End Get
    End Property
    ''' <summary>
    ''' 誕生月付与率
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Birthmonth_rate() As String
        Get
            ' Birthmonth_rate follows the topic-then-"_rate" form of the payment rates above.
            Return m_Birthmonth_rate
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間１
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from1() As String
        Get
            ' Ten from/to pairs follow, numbered 1 to 10 with no zero padding. "Visit_time_from" &
            ' n gives a valid name for n from 1 to 10 only. Sorted as text, "Visit_time_from10"
            ' comes between "Visit_time_from1" and "Visit_time_from2".
            Return m_Visit_time_from1
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間１
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to1() As String
        Get
            ' Each Visit_time_toN pairs with the Visit_time_fromN of the same number. Only the
            ' digit links the two.
            Return m_Visit_time_to1
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間２
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from2() As String
        Get
            Return m_Visit_time_from2
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間２
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to2() As String
        Get
            Return m_Visit_time_to2
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間３
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from3() As String
        Get
            Return m_Visit_time_from3
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間３
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to3() As String
        Get
            Return m_Visit_time_to3
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間４
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from4() As String
        Get
            Return m_Visit_time_from4
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間４
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to4() As String
        Get
            Return m_Visit_time_to4
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間５
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from5() As String
        Get
            Return m_Visit_time_from5
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間５
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to5() As String
        Get
            Return m_Visit_time_to5
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間６
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from6() As String
        Get
            Return m_Visit_time_from6
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間６
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to6() As String
        Get
            Return m_Visit_time_to6
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間７
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from7() As String
        Get
            Return m_Visit_time_from7
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間７
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to7() As String
        Get
            Return m_Visit_time_to7
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間８
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from8() As String
        Get
            Return m_Visit_time_from8
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間８
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to8() As String
        Get
            Return m_Visit_time_to8
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間９
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from9() As String
        Get
            Return m_Visit_time_from9
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間９
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to9() As String
        Get
            Return m_Visit_time_to9
        End Get
    End Property
    ''' <summary>
    ''' 受付開始時間１０
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_from10() As String
        Get
            Return m_Visit_time_from10
        End Get
    End Property
    ''' <summary>
    ''' 受付終了時間１０
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Visit_time_to10() As String
        Get
            ' Pair 10 is the last one. "Visit_time_to11" has no getter here.
            Return m_Visit_time_to10
        End Get
    End Property
    ''' <summary>
    ''' フリーメッセージ１
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Freemessage1() As String
        Get
            ' Freemessage1 to Freemessage3 are separate columns from Message1 to Message3. The
            ' lower-case "m" and the digit without a separator are part of the name.
            Return m_Freemessage1
        End Get
    End Property
    ''' <summary>
    ''' フリーメッセージ２
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Freemessage2() As String
        Get
            Return m_Freemessage2
        End Get
    End Property
    ''' <summary>
    ''' フリーメッセージ３
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Freemessage3() As String
        Get
            Return m_Freemessage3
        End Get
    End Property
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Base_id() As String
        Get
            ' Base_id and the five audit columns after it use the same strings in every class in
            ' this namespace. One name can therefore match a column in several tables, so qualify
            ' it by table when more than one table is in the same query.
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_date() As String
        Get
            ' Create_date and Update_date are paired with Create_user_id and Update_user_id. The
            ' four names share the Create_ and Update_ prefixes.
            Return m_Create_date
        End Get
    End Property
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Data_state is the last column name in this class. It appears with the same string in
            ' every table class here.
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
