' Publishes the column names of the daily account record as fixed strings, each returned by a
' shared read-only property on a class that cannot be created or inherited, so callers write
' Columns.AccountDayly.Examination_date and get the text "Examination_date" without typing the
' literal.
Imports System.Data.SqlClient

Namespace Columns
#Region " AccountDayly "
    ''' <summary>
    ''' 日計情報
    ''' </summary>
    Public NotInheritable Class AccountDayly
        ''' <summary>
        ''' Each field's string matches the field name without its m_ prefix, and also matches the
        ''' property that returns it. Shared initializers run once, in declaration order, before the
        ''' class is first used, so no property read sees an unset field.
        ''' </summary>
        Private Shared m_Patient_no As String = "Patient_no"
        Private Shared m_Examination_date As String = "Examination_date"
        Private Shared m_Account_time As String = "Account_time"
        ''' <summary>
        ''' Advertise holds "Advertise", but Accountline_pointhistory_view uses "Advertise_id" and
        ''' "Advertise_name". The strings are separate and cannot be swapped when code moves between
        ''' the two classes.
        ''' </summary>
        Private Shared m_Advertise As String = "Advertise"
        Private Shared m_Amount_total As String = "Amount_total"
        ''' <summary>
        ''' Amount_total, Amount_total_at and Amount_total_tax are three separate names. Each
        ''' property returns only its own string, and the class relates none of the amounts to each
        ''' other.
        ''' </summary>
        Private Shared m_Amount_total_at As String = "Amount_total_at"
        Private Shared m_Amount_total_tax As String = "Amount_total_tax"
        Private Shared m_Tax As String = "Tax"
        Private Shared m_Tax_fg As String = "Tax_fg"
        ''' <summary>
        ''' Amount_total_sum is a fourth, independent name. Despite the suffix, nothing here adds
        ''' anything up.
        ''' </summary>
        Private Shared m_Amount_total_sum As String = "Amount_total_sum"
        Private Shared m_Amount_reserve As String = "Amount_reserve"
        Private Shared m_Reserve_balance As String = "Reserve_balance"
        ''' <summary>
        ''' Amount_receipt_uncollect and Amount_receipt_all are spelled exactly as the fields of the
        ''' same name in Accountline_pointhistory_view. Both classes therefore return identical text
        ''' for these two names.
        ''' </summary>
        Private Shared m_Amount_receipt_uncollect As String = "Amount_receipt_uncollect"
        Private Shared m_Amount_receipt_all As String = "Amount_receipt_all"
        Private Shared m_Amount_cash As String = "Amount_cash"
        Private Shared m_Amount_bank As String = "Amount_bank"
        ''' <summary>
        ''' The view class spells the matching name "Amount_point_appropriation". Code moved between
        ''' the two classes must switch to the other class's string.
        ''' </summary>
        Private Shared m_Amount_appropriate As String = "Amount_appropriate"
        ''' <summary>
        ''' The numbered groups Account_codeN, Payment_typeN and Card_amountN, for N from 1 to 3,
        ''' are nine plain strings with no indexed accessor. A caller that needs slot 2 reads
        ''' Account_code2, Payment_type2 and Card_amount2 by name. A fourth slot would need three
        ''' new fields and three new properties.
        ''' </summary>
        Private Shared m_Account_code1 As String = "Account_code1"
        Private Shared m_Payment_type1 As String = "Payment_type1"
        Private Shared m_Card_amount1 As String = "Card_amount1"
        Private Shared m_Account_code2 As String = "Account_code2"
        Private Shared m_Payment_type2 As String = "Payment_type2"
        Private Shared m_Card_amount2 As String = "Card_amount2"
        Private Shared m_Account_code3 As String = "Account_code3"
        Private Shared m_Payment_type3 As String = "Payment_type3"
        Private Shared m_Card_amount3 As String = "Card_amount3"
        ''' <summary>
        ''' Amount_card_total is its own name. The class does not tie it to Card_amount1 through
        ''' Card_amount3.
        ''' </summary>
        Private Shared m_Amount_card_total As String = "Amount_card_total"
        Private Shared m_Amount_uncollect As String = "Amount_uncollect"
        Private Shared m_Uncollect_balance As String = "Uncollect_balance"
        Private Shared m_Amount_pay_all As String = "Amount_pay_all"
        Private Shared m_Uncollect_date As String = "Uncollect_date"
        Private Shared m_Point_use As String = "Point_use"
        ''' <summary>
        ''' The string keeps the spelling "Point_transfar" exactly. Any change to the literal
        ''' changes the name every caller receives, while the property name stays the same.
        ''' </summary>
        Private Shared m_Point_transfar As String = "Point_transfar"
        Private Shared m_Point_point As String = "Point_point"
        Private Shared m_Point_add_flg As String = "Point_add_flg"
        Private Shared m_Point_cardpoint As String = "Point_cardpoint"
        Private Shared m_Point_regulation As String = "Point_regulation"
        Private Shared m_Point_remark As String = "Point_remark"
        Private Shared m_Point_introduce As String = "Point_introduce"
        Private Shared m_Introduce As String = "Introduce"
        Private Shared m_Point_zan As String = "Point_zan"
        ''' <summary>
        ''' This record's audit names are Add_date, Add_staff, Update_date and Update_staff. The
        ''' master classes in this namespace use Create_date, Create_user_id, Update_date and
        ''' Update_user_id instead, so "Update_date" is the only text the two sets share.
        ''' </summary>
        Private Shared m_Add_date As String = "Add_date"
        Private Shared m_Add_staff As String = "Add_staff"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_staff As String = "Update_staff"
        Private Shared m_Add_staff_code As String = "Add_staff_code"
        Private Shared m_Staff_code As String = "Staff_code"
        ''' <summary>
        ''' Here the string is "Tempreg_flg", while Accountline_pointhistory_view holds
        ''' "Tempreg_flag". Because they differ in their last letters, one cannot stand in for the
        ''' other.
        ''' </summary>
        Private Shared m_Tempreg_flg As String = "Tempreg_flg"
        Private Shared m_Remarks As String = "Remarks"
        Private Shared m_Insurance_kbn As String = "Insurance_kbn"
        Private Shared m_Reserve_balance_cash As String = "Reserve_balance_cash"
        Private Shared m_Reserve_balance_card As String = "Reserve_balance_card"
        ''' <summary>
        ''' The Goods_ names mirror some plain names above them, such as Goods_amount_uncollect next
        ''' to Amount_uncollect. Each pair still gives two distinct strings.
        ''' </summary>
        Private Shared m_Goods_amount_receipt_uncollect As String = "Goods_amount_receipt_uncollect"
        Private Shared m_Goods_amount_uncollect As String = "Goods_amount_uncollect"
        Private Shared m_Goods_uncollect_balance As String = "Goods_uncollect_balance"
        Private Shared m_Goods_uncollect_date As String = "Goods_uncollect_date"
        Private Shared m_Goods_amount_total_sum As String = "Goods_amount_total_sum"
        Private Shared m_Ope_amount_total_sum As String = "Ope_amount_total_sum"
        Private Shared m_Goods_amount_total_at As String = "Goods_amount_total_at"
        Private Shared m_Goods_amount_total_tax As String = "Goods_amount_total_tax"
        Private Shared m_Division_kbn As String = "Division_kbn"
        Private Shared m_Course_balance As String = "Course_balance"
        ''' <summary>
        ''' Reserve_balance_bank is declared apart from Reserve_balance_cash and
        ''' Reserve_balance_card. Callers are not affected by where it sits, because each field is
        ''' read only through its own property.
        ''' </summary>
        Private Shared m_Reserve_balance_bank As String = "Reserve_balance_bank"
        Private Shared m_Course_balance_trns As String = "Course_balance_trns"
        Private Shared m_Point_bankpoint As String = "Point_bankpoint"
        ''' <summary>
        ''' The three *_true strings match those of the same name in Accountline_pointhistory_view
        ''' character for character.
        ''' </summary>
        Private Shared m_Amount_total_true As String = "Amount_total_true"
        Private Shared m_Amount_total_at_true As String = "Amount_total_at_true"
        Private Shared m_Amount_total_tax_true As String = "Amount_total_tax_true"

        ''' <summary>
        ''' This is the only constructor, and it is private, so no code outside the class can create
        ''' an instance. With NotInheritable, the members can be reached only through the class
        ''' name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>患者ID</summary>
        Public Shared ReadOnly Property Patient_no As String
            Get
                ' Each getter returns its backing field unchanged, and no code in the class
                ' reassigns the fields, so Patient_no yields "Patient_no" on every call. This
                ' record uses Patient_no, whereas Accountline_pointhistory_view and Agreement use
                ' "Patient_id".
                Return m_Patient_no
            End Get
        End Property
        ''' <summary>施術日</summary>
        Public Shared ReadOnly Property Examination_date As String
            Get
                Return m_Examination_date
            End Get
        End Property
        ''' <summary>受付時間</summary>
        Public Shared ReadOnly Property Account_time As String
            Get
                Return m_Account_time
            End Get
        End Property
        ''' <summary>広告媒体ID</summary>
        Public Shared ReadOnly Property Advertise As String
            Get
                Return m_Advertise
            End Get
        End Property
        ''' <summary>日計売上金額</summary>
        Public Shared ReadOnly Property Amount_total As String
            Get
                Return m_Amount_total
            End Get
        End Property
        ''' <summary>日計売上金額（税抜）</summary>
        Public Shared ReadOnly Property Amount_total_at As String
            Get
                Return m_Amount_total_at
            End Get
        End Property
        ''' <summary>日計売上金額（消費税）</summary>
        Public Shared ReadOnly Property Amount_total_tax As String
            Get
                Return m_Amount_total_tax
            End Get
        End Property
        ''' <summary>消費税率</summary>
        Public Shared ReadOnly Property Tax As String
            Get
                ' The class returns only the name "Tax". It holds no rate value and does no tax
                ' arithmetic.
                Return m_Tax
            End Get
        End Property
        ''' <summary>消費税計算方法フラグ</summary>
        Public Shared ReadOnly Property Tax_fg As String
            Get
                ' Like every flag and kbn name here, the class supplies only the column name and
                ' defines no codes for the values the column may hold.
                Return m_Tax_fg
            End Get
        End Property
        ''' <summary>日計売上総額</summary>
        Public Shared ReadOnly Property Amount_total_sum As String
            Get
                Return m_Amount_total_sum
            End Get
        End Property
        ''' <summary>仮予約金額</summary>
        Public Shared ReadOnly Property Amount_reserve As String
            Get
                Return m_Amount_reserve
            End Get
        End Property
        ''' <summary>予約残高</summary>
        Public Shared ReadOnly Property Reserve_balance As String
            Get
                Return m_Reserve_balance
            End Get
        End Property
        ''' <summary>当日売上金額未収</summary>
        Public Shared ReadOnly Property Amount_receipt_uncollect As String
            Get
                Return m_Amount_receipt_uncollect
            End Get
        End Property
        ''' <summary>既存売上回収金額</summary>
        Public Shared ReadOnly Property Amount_receipt_all As String
            Get
                Return m_Amount_receipt_all
            End Get
        End Property
        ''' <summary>現金</summary>
        Public Shared ReadOnly Property Amount_cash As String
            Get
                Return m_Amount_cash
            End Get
        End Property
        ''' <summary>金融機関</summary>
        Public Shared ReadOnly Property Amount_bank As String
            Get
                Return m_Amount_bank
            End Get
        End Property
        ''' <summary>ポイント充当</summary>
        Public Shared ReadOnly Property Amount_appropriate As String
            Get
                Return m_Amount_appropriate
            End Get
        End Property
        ''' <summary>科目コード1</summary>
        Public Shared ReadOnly Property Account_code1 As String
            Get
                Return m_Account_code1
            End Get
        End Property
        ''' <summary>支払区分1</summary>
        Public Shared ReadOnly Property Payment_type1 As String
            Get
                Return m_Payment_type1
            End Get
        End Property
        ''' <summary>カード決済額1</summary>
        Public Shared ReadOnly Property Card_amount1 As String
            Get
                Return m_Card_amount1
            End Get
        End Property
        ''' <summary>科目コード2</summary>
        Public Shared ReadOnly Property Account_code2 As String
            Get
                Return m_Account_code2
            End Get
        End Property
        ''' <summary>支払区分2</summary>
        Public Shared ReadOnly Property Payment_type2 As String
            Get
                Return m_Payment_type2
            End Get
        End Property
        ''' <summary>カード決済額2</summary>
        Public Shared ReadOnly Property Card_amount2 As String
            Get
                Return m_Card_amount2
            End Get
        End Property
        ''' <summary>科目コード3</summary>
        Public Shared ReadOnly Property Account_code3 As String
            Get
                Return m_Account_code3
            End Get
        End Property
        ''' <summary>支払区分3</summary>
        Public Shared ReadOnly Property Payment_type3 As String
            Get
                Return m_Payment_type3
            End Get
        End Property
        ''' <summary>カード決済額3</summary>
        Public Shared ReadOnly Property Card_amount3 As String
            Get
                Return m_Card_amount3
            End Get
        End Property
        ''' <summary>カード決済額計</summary>
        Public Shared ReadOnly Property Amount_card_total As String
            Get
                Return m_Amount_card_total
            End Get
        End Property
        ''' <summary>売掛金額</summary>
        Public Shared ReadOnly Property Amount_uncollect As String
            Get
                Return m_Amount_uncollect
            End Get
        End Property
        ''' <summary>売掛残高</summary>
        Public Shared ReadOnly Property Uncollect_balance As String
            Get
                Return m_Uncollect_balance
            End Get
        End Property
        ''' <summary>入金金額</summary>
        Public Shared ReadOnly Property Amount_pay_all As String
            Get
                Return m_Amount_pay_all
            End Get
        End Property
        ''' <summary>売掛日付</summary>
        Public Shared ReadOnly Property Uncollect_date As String
            Get
                ' Uncollect_date and Goods_uncollect_date further down are two separate strings.
                ' Reading one never returns the other.
                Return m_Uncollect_date
            End Get
        End Property
        ''' <summary>ポイント使用</summary>
        Public Shared ReadOnly Property Point_use As String
            Get
                Return m_Point_use
            End Get
        End Property
        ''' <summary>ポイント振り替え</summary>
        Public Shared ReadOnly Property Point_transfar As String
            Get
                Return m_Point_transfar
            End Get
        End Property
        ''' <summary>ポイント個人</summary>
        Public Shared ReadOnly Property Point_point As String
            Get
                Return m_Point_point
            End Get
        End Property
        ''' <summary>ポイント要再計算フラグ</summary>
        Public Shared ReadOnly Property Point_add_flg As String
            Get
                ' The property gives only the name "Point_add_flg". Nothing in this class sets the
                ' flag or reacts to it.
                Return m_Point_add_flg
            End Get
        End Property
        ''' <summary>ポイントカード</summary>
        Public Shared ReadOnly Property Point_cardpoint As String
            Get
                Return m_Point_cardpoint
            End Get
        End Property
        ''' <summary>ポイント調整分</summary>
        Public Shared ReadOnly Property Point_regulation As String
            Get
                Return m_Point_regulation
            End Get
        End Property
        ''' <summary>ポイント調整備考</summary>
        Public Shared ReadOnly Property Point_remark As String
            Get
                Return m_Point_remark
            End Get
        End Property
        ''' <summary>紹介ポイント</summary>
        Public Shared ReadOnly Property Point_introduce As String
            Get
                Return m_Point_introduce
            End Get
        End Property
        ''' <summary>紹介者フラグ</summary>
        Public Shared ReadOnly Property Introduce As String
            Get
                Return m_Introduce
            End Get
        End Property
        ''' <summary>ポイント残高</summary>
        Public Shared ReadOnly Property Point_zan As String
            Get
                Return m_Point_zan
            End Get
        End Property
        ''' <summary>追加日時</summary>
        Public Shared ReadOnly Property Add_date As String
            Get
                Return m_Add_date
            End Get
        End Property
        ''' <summary>追加ログインID</summary>
        Public Shared ReadOnly Property Add_staff As String
            Get
                Return m_Add_staff
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ログインID</summary>
        Public Shared ReadOnly Property Update_staff As String
            Get
                Return m_Update_staff
            End Get
        End Property
        ''' <summary>追加スタッフコード</summary>
        Public Shared ReadOnly Property Add_staff_code As String
            Get
                Return m_Add_staff_code
            End Get
        End Property
        ''' <summary>担当者コード</summary>
        Public Shared ReadOnly Property Staff_code As String
            Get
                Return m_Staff_code
            End Get
        End Property
        ''' <summary>仮登録フラグ</summary>
        Public Shared ReadOnly Property Tempreg_flg As String
            Get
                Return m_Tempreg_flg
            End Get
        End Property
        ''' <summary>備考</summary>
        Public Shared ReadOnly Property Remarks As String
            Get
                Return m_Remarks
            End Get
        End Property
        ''' <summary>保険区分</summary>
        Public Shared ReadOnly Property Insurance_kbn As String
            Get
                ' The property returns "Insurance_kbn" and nothing more. Allowed codes for the
                ' column are not listed or checked here.
                Return m_Insurance_kbn
            End Get
        End Property
        ''' <summary>予約残高（現金分）</summary>
        Public Shared ReadOnly Property Reserve_balance_cash As String
            Get
                Return m_Reserve_balance_cash
            End Get
        End Property
        ''' <summary>予約残高（カード分）</summary>
        Public Shared ReadOnly Property Reserve_balance_card As String
            Get
                Return m_Reserve_balance_card
            End Get
        End Property
        ''' <summary>商品売掛当日入金</summary>
        Public Shared ReadOnly Property Goods_amount_receipt_uncollect As String
            Get
                Return m_Goods_amount_receipt_uncollect
            End Get
        End Property
        ''' <summary>商品売掛金額</summary>
        Public Shared ReadOnly Property Goods_amount_uncollect As String
            Get
                Return m_Goods_amount_uncollect
            End Get
        End Property
        ''' <summary>商品売掛残高</summary>
        Public Shared ReadOnly Property Goods_uncollect_balance As String
            Get
                Return m_Goods_uncollect_balance
            End Get
        End Property
        ''' <summary>商品売掛日付</summary>
        Public Shared ReadOnly Property Goods_uncollect_date As String
            Get
                Return m_Goods_uncollect_date
            End Get
        End Property
        ''' <summary>商品売上総額の発生</summary>
        Public Shared ReadOnly Property Goods_amount_total_sum As String
            Get
                Return m_Goods_amount_total_sum
            End Get
        End Property
        ''' <summary>追加発生売上の発生</summary>
        Public Shared ReadOnly Property Ope_amount_total_sum As String
            Get
                Return m_Ope_amount_total_sum
            End Get
        End Property
        ''' <summary>商品売上金額（税抜）</summary>
        Public Shared ReadOnly Property Goods_amount_total_at As String
            Get
                Return m_Goods_amount_total_at
            End Get
        End Property
        ''' <summary>商品売上金額（消費税）</summary>
        Public Shared ReadOnly Property Goods_amount_total_tax As String
            Get
                Return m_Goods_amount_total_tax
            End Get
        End Property
        ''' <summary>日計区分</summary>
        Public Shared ReadOnly Property Division_kbn As String
            Get
                ' Division_kbn returns its own name only, and the class places no restriction on
                ' the column's values.
                Return m_Division_kbn
            End Get
        End Property
        ''' <summary>コース残高の発生</summary>
        Public Shared ReadOnly Property Course_balance As String
            Get
                Return m_Course_balance
            End Get
        End Property
        ''' <summary>予約残高（金融機関分）</summary>
        Public Shared ReadOnly Property Reserve_balance_bank As String
            Get
                Return m_Reserve_balance_bank
            End Get
        End Property
        ''' <summary>
        ''' The property has no summary and returns "Course_balance_trns". That string is distinct
        ''' from "Course_balance" just above it.
        ''' </summary>
        Public Shared ReadOnly Property Course_balance_trns As String
            Get
                Return m_Course_balance_trns
            End Get
        End Property
        ''' <summary>
        ''' The property returns "Point_bankpoint", a name separate from "Point_cardpoint".
        ''' </summary>
        Public Shared ReadOnly Property Point_bankpoint As String
            Get
                Return m_Point_bankpoint
            End Get
        End Property
        ''' <summary>
        ''' The property returns "Amount_total_true". Accountline_pointhistory_view exposes the same
        ''' string under the same property name.
        ''' </summary>
        Public Shared ReadOnly Property Amount_total_true As String
            Get
                Return m_Amount_total_true
            End Get
        End Property
        ''' <summary>本来の日計売上金額（税抜）</summary>
        Public Shared ReadOnly Property Amount_total_at_true As String
            Get
                Return m_Amount_total_at_true
            End Get
        End Property
        ''' <summary>
        ''' The property returns "Amount_total_tax_true", the last of the three *_true names
        ''' alongside Amount_total_true and Amount_total_at_true.
        ''' </summary>
        Public Shared ReadOnly Property Amount_total_tax_true As String
            Get
                Return m_Amount_total_tax_true
            End Get
        End Property
    End Class
#End Region
End Namespace
