' Holds, in a shared-only class, the column-name strings for an account view. Its keys cover
' account-level totals and line-level names such as Account_line_id, Quantity and Amount. As in
' the sibling classes, each private shared field is filled by its initializer on first use, and
' each read-only property returns it unchanged, so the property is the single source of each key.
' Many strings here equal those in Account_search_view, letting code share lookups across the two.
' The _register keys, Change_register and the line-level names exist only in this class.
Namespace Columns
''' <summary>
''' Sealed, and with the private constructor never instantiated. Every member is Shared, so callers
''' write Account_view.Amount and never hold an object of this type.
''' </summary>
Public NotInheritable Class Account_view
	''' <summary>会計ID</summary>
	Private Shared m_Account_id As String = "Account_id"
	''' <summary>顧客ID</summary>
	Private Shared m_Patient_id As String = "Patient_id"
	''' <summary>自宅郵便番号</summary>
	Private Shared m_Zip_code_home As String = "Zip_code_home"
	''' <summary>精算日</summary>
	Private Shared m_Pay_date As String = "Pay_date"
	''' <summary>精算時刻</summary>
	Private Shared m_Pay_time As String = "Pay_time"
	''' <summary>広告媒体ID</summary>
	Private Shared m_Advertise_id As String = "Advertise_id"
	''' <summary>広告媒体</summary>
	Private Shared m_Advertise_name As String = "Advertise_name"
	''' <summary>本体計（消費税込抜き）</summary>
	Private Shared m_Amount_total_at As String = "Amount_total_at"
	''' <summary>消費税額計</summary>
	Private Shared m_Amount_total_tax As String = "Amount_total_tax"
	''' <summary>本体計</summary>
	Private Shared m_Amount_total As String = "Amount_total"
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Private Shared m_Amount_total_at_true As String = "Amount_total_at_true"
	''' <summary>消費税額計（真のみ）</summary>
	Private Shared m_Amount_total_tax_true As String = "Amount_total_tax_true"
	''' <summary>本体計（真のみ）</summary>
	Private Shared m_Amount_total_true As String = "Amount_total_true"
	''' <summary>消化計</summary>
	Private Shared m_Course_balance_total As String = "Course_balance_total"
	''' <summary>預り金</summary>
	Private Shared m_Amount_deposit As String = "Amount_deposit"
	''' <summary>未収計（現）</summary>
	Private Shared m_Amount_receipt_uncollect As String = "Amount_receipt_uncollect"
	''' <summary>領収計（現）</summary>
	Private Shared m_Amount_receipt_all As String = "Amount_receipt_all"
	''' <summary>現金</summary>
	Private Shared m_Amount_cash As String = "Amount_cash"
	''' <summary>ポイント充当額</summary>
	Private Shared m_Amount_point_appropriation As String = "Amount_point_appropriation"
	''' <summary>振込額</summary>
	Private Shared m_Amount_bank As String = "Amount_bank"
	''' <summary>預り金充当額（現）</summary>
	Private Shared m_Amount_deposit_appropriation_cash As String = "Amount_deposit_appropriation_cash"
	''' <summary>預り金充当額（振）</summary>
	Private Shared m_Amount_deposit_appropriation_bank As String = "Amount_deposit_appropriation_bank"
	''' <summary>預り金充当額（カード）</summary>
	Private Shared m_Amount_deposit_appropriation_card As String = "Amount_deposit_appropriation_card"
	''' <summary>カード額</summary>
	Private Shared m_Amount_card_total As String = "Amount_card_total"
	''' <summary>未払い支払期限</summary>
	Private Shared m_Uncollect_payment_date As String = "Uncollect_payment_date"
	''' <summary>未収金額</summary>
	Private Shared m_Amount_uncollect As String = "Amount_uncollect"
	''' <summary>全支払計</summary>
	Private Shared m_Amount_pay_all As String = "Amount_pay_all"
	''' <summary>ポイント加算</summary>
	Private Shared m_Point_add_flag As String = "Point_add_flag"
	''' <summary>紹介者ポイント加算</summary>
	Private Shared m_Introduce_point_flag As String = "Introduce_point_flag"
	''' <summary>保険区分</summary>
	Private Shared m_Insurance_kbn As String = "Insurance_kbn"
	''' <summary>仮登録区分</summary>
	Private Shared m_Tempreg_flag As String = "Tempreg_flag"
	''' <summary>備考</summary>
	Private Shared m_Remarks As String = "Remarks"
	''' <summary>年齢</summary>
	Private Shared m_Age As String = "Age"
	''' <summary>会計単位ID</summary>
	Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
	''' <summary>誕生月ポイント加算</summary>
	Private Shared m_Birthmonth_point_flag As String = "Birthmonth_point_flag"
	''' <summary>消費税(登録単位)</summary>
	Private Shared m_Amount_add_tax As String = "Amount_add_tax"
	''' <summary>現金(登録単位)</summary>
	Private Shared m_Amount_cash_register As String = "Amount_cash_register"
	''' <summary>領収計（現）(登録単位)</summary>
	Private Shared m_Amount_receipt_register As String = "Amount_receipt_register"
	''' <summary>お釣り金額(登録単位)</summary>
	Private Shared m_Change_register As String = "Change_register"
	''' <summary>会計明細ID</summary>
	Private Shared m_Account_line_id As String = "Account_line_id"
	''' <summary>会計項目区分</summary>
	Private Shared m_Account_item_kbn As String = "Account_item_kbn"
	''' <summary>施術ID</summary>
	Private Shared m_Treatment_id As String = "Treatment_id"
	''' <summary>施術項目</summary>
	Private Shared m_Treatment_name As String = "Treatment_name"
	''' <summary>コースID</summary>
	Private Shared m_Course_id As String = "Course_id"
	''' <summary>商品ID</summary>
	Private Shared m_Goods_id As String = "Goods_id"
	''' <summary>商品名</summary>
	Private Shared m_Goods_name As String = "Goods_name"
	''' <summary>動作ID</summary>
	Private Shared m_Actions_id As String = "Actions_id"
	''' <summary>動作名</summary>
	Private Shared m_Actions_name As String = "Actions_name"
	''' <summary>数量</summary>
	Private Shared m_Quantity As String = "Quantity"
	''' <summary>ポジションID1</summary>
	Private Shared m_Position_id As String = "Position_id"
	''' <summary>ポジションID2</summary>
	Private Shared m_Position2_id As String = "Position2_id"
	''' <summary>担当者ID1</summary>
	Private Shared m_Staff_id As String = "Staff_id"
	''' <summary>担当者ID2</summary>
	Private Shared m_Staff2_id As String = "Staff2_id"
	''' <summary>担当者名</summary>
	Private Shared m_Staff_name As String = "Staff_name"
	''' <summary>金額</summary>
	Private Shared m_Amount As String = "Amount"
	''' <summary>非課税区分</summary>
	Private Shared m_No_tax_flag As String = "No_tax_flag"
	''' <summary>金額（真のみ）</summary>
	Private Shared m_Amount_true As String = "Amount_true"
	''' <summary>残回数</summary>
	Private Shared m_Course_balance As String = "Course_balance"
	''' <summary>コース会計区分</summary>
	Private Shared m_Course_account_kbn As String = "Course_account_kbn"
	''' <summary>ポイント対象区分</summary>
	Private Shared m_Point_flag As String = "Point_flag"
	''' <summary>予約明細ID</summary>
	Private Shared m_Reservation_line_id As String = "Reservation_line_id"
	''' <summary>変更前金額</summary>
	Private Shared m_Amount_before As String = "Amount_before"
	''' <summary>割引率</summary>
	Private Shared m_Discount_rate As String = "Discount_rate"
	''' <summary>割引額</summary>
	Private Shared m_Discount_amount As String = "Discount_amount"
	''' <summary>割引ID</summary>
	Private Shared m_Discount_id As String = "Discount_id"
	''' <summary>分析項目ID1</summary>
	Private Shared m_Analysis_item_id1 As String = "Analysis_item_id1"
	''' <summary>分析項目ID2</summary>
	Private Shared m_Analysis_item_id2 As String = "Analysis_item_id2"
	''' <summary>レシート備考</summary>
	Private Shared m_Receipt_remarks As String = "Receipt_remarks"
	''' <summary>拠点ID</summary>
	Private Shared m_Base_id As String = "Base_id"
	''' <summary>登録日時</summary>
	Private Shared m_Create_date As String = "Create_date"
	''' <summary>登録ユーザーID</summary>
	Private Shared m_Create_user_id As String = "Create_user_id"
	''' <summary>更新日時</summary>
	Private Shared m_Update_date As String = "Update_date"
	''' <summary>更新ユーザーID</summary>
	Private Shared m_Update_user_id As String = "Update_user_id"
	''' <summary>データ状態</summary>
	Private Shared m_Data_state As String = "Data_state"

	''' <summary>
	''' Private, so the type is usable only through its shared properties. Removing it would let
	''' Visual Basic supply a public parameterless constructor.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>会計ID</summary>
	Public Shared ReadOnly Property Account_id() As String
		Get
			' Spelled the same as in Account_search_view, so code keyed by account can use either
			' class's property.
			Return m_Account_id
		End Get
	End Property
	''' <summary>顧客ID</summary>
	Public Shared ReadOnly Property Patient_id() As String
		Get
			Return m_Patient_id
		End Get
	End Property
	''' <summary>自宅郵便番号</summary>
	Public Shared ReadOnly Property Zip_code_home() As String
		Get
			' The only address-related key in this class. The other address and contact keys exist
			' only in Account_search_view.
			Return m_Zip_code_home
		End Get
	End Property
	''' <summary>精算日</summary>
	Public Shared ReadOnly Property Pay_date() As String
		Get
			' One of the four strings declared in all three classes of this namespace, so date
			' grouping written against any of them reads the same column.
			Return m_Pay_date
		End Get
	End Property
	''' <summary>精算時刻</summary>
	Public Shared ReadOnly Property Pay_time() As String
		Get
			Return m_Pay_time
		End Get
	End Property
	''' <summary>広告媒体ID</summary>
	Public Shared ReadOnly Property Advertise_id() As String
		Get
			Return m_Advertise_id
		End Get
	End Property
	''' <summary>広告媒体</summary>
	Public Shared ReadOnly Property Advertise_name() As String
		Get
			Return m_Advertise_name
		End Get
	End Property
	''' <summary>本体計（消費税込抜き）</summary>
	Public Shared ReadOnly Property Amount_total_at() As String
		Get
			Return m_Amount_total_at
		End Get
	End Property
	''' <summary>消費税額計</summary>
	Public Shared ReadOnly Property Amount_total_tax() As String
		Get
			Return m_Amount_total_tax
		End Get
	End Property
	''' <summary>本体計</summary>
	Public Shared ReadOnly Property Amount_total() As String
		Get
			Return m_Amount_total
		End Get
	End Property
	''' <summary>本体計（真のみ消費税込抜き）</summary>
	Public Shared ReadOnly Property Amount_total_at_true() As String
		Get
			' Also present in Account_total_view and Account_search_view with the same string.
			Return m_Amount_total_at_true
		End Get
	End Property
	''' <summary>消費税額計（真のみ）</summary>
	Public Shared ReadOnly Property Amount_total_tax_true() As String
		Get
			Return m_Amount_total_tax_true
		End Get
	End Property
	''' <summary>本体計（真のみ）</summary>
	Public Shared ReadOnly Property Amount_total_true() As String
		Get
			' Like Amount_total_at_true, a distinct key from its plain form. Mixing them returns a
			' different column's value without any error.
			Return m_Amount_total_true
		End Get
	End Property
	''' <summary>消化計</summary>
	Public Shared ReadOnly Property Course_balance_total() As String
		Get
			Return m_Course_balance_total
		End Get
	End Property
	''' <summary>預り金</summary>
	Public Shared ReadOnly Property Amount_deposit() As String
		Get
			Return m_Amount_deposit
		End Get
	End Property
	''' <summary>未収計（現）</summary>
	Public Shared ReadOnly Property Amount_receipt_uncollect() As String
		Get
			Return m_Amount_receipt_uncollect
		End Get
	End Property
	''' <summary>領収計（現）</summary>
	Public Shared ReadOnly Property Amount_receipt_all() As String
		Get
			' Amount_receipt_all is shared with Account_search_view, but Amount_receipt_register
			' exists only here. Code that needs the register figure has no equivalent key in the
			' search view.
			Return m_Amount_receipt_all
		End Get
	End Property
	''' <summary>現金</summary>
	Public Shared ReadOnly Property Amount_cash() As String
		Get
			' Amount_cash and Amount_cash_register are separate keys. Only the plain one also
			' exists in Account_search_view.
			Return m_Amount_cash
		End Get
	End Property
	''' <summary>ポイント充当額</summary>
	Public Shared ReadOnly Property Amount_point_appropriation() As String
		Get
			Return m_Amount_point_appropriation
		End Get
	End Property
	''' <summary>振込額</summary>
	Public Shared ReadOnly Property Amount_bank() As String
		Get
			Return m_Amount_bank
		End Get
	End Property
	''' <summary>預り金充当額（現）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_cash() As String
		Get
			' The three deposit-appropriation keys (cash, bank, card) mirror Account_search_view
			' exactly. Adding or renaming one means changing both classes.
			Return m_Amount_deposit_appropriation_cash
		End Get
	End Property
	''' <summary>預り金充当額（振）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_bank() As String
		Get
			Return m_Amount_deposit_appropriation_bank
		End Get
	End Property
	''' <summary>預り金充当額（カード）</summary>
	Public Shared ReadOnly Property Amount_deposit_appropriation_card() As String
		Get
			Return m_Amount_deposit_appropriation_card
		End Get
	End Property
	''' <summary>カード額</summary>
	Public Shared ReadOnly Property Amount_card_total() As String
		Get
			Return m_Amount_card_total
		End Get
	End Property
	''' <summary>未払い支払期限</summary>
	Public Shared ReadOnly Property Uncollect_payment_date() As String
		Get
			Return m_Uncollect_payment_date
		End Get
	End Property
	''' <summary>未収金額</summary>
	Public Shared ReadOnly Property Amount_uncollect() As String
		Get
			Return m_Amount_uncollect
		End Get
	End Property
	''' <summary>全支払計</summary>
	Public Shared ReadOnly Property Amount_pay_all() As String
		Get
			' Separate from Amount_receipt_all and Amount_card_total. None of these totals is
			' derived in this class.
			Return m_Amount_pay_all
		End Get
	End Property
	''' <summary>ポイント加算</summary>
	Public Shared ReadOnly Property Point_add_flag() As String
		Get
			Return m_Point_add_flag
		End Get
	End Property
	''' <summary>紹介者ポイント加算</summary>
	Public Shared ReadOnly Property Introduce_point_flag() As String
		Get
			Return m_Introduce_point_flag
		End Get
	End Property
	''' <summary>保険区分</summary>
	Public Shared ReadOnly Property Insurance_kbn() As String
		Get
			Return m_Insurance_kbn
		End Get
	End Property
	''' <summary>仮登録区分</summary>
	Public Shared ReadOnly Property Tempreg_flag() As String
		Get
			Return m_Tempreg_flag
		End Get
	End Property
	''' <summary>備考</summary>
	Public Shared ReadOnly Property Remarks() As String
		Get
			' Receipt_remarks further down is a different key. Text read from one column does not
			' appear under the other.
			Return m_Remarks
		End Get
	End Property
	''' <summary>年齢</summary>
	Public Shared ReadOnly Property Age() As String
		Get
			Return m_Age
		End Get
	End Property
	''' <summary>会計単位ID</summary>
	Public Shared ReadOnly Property Accounting_unit_id() As String
		Get
			' Declared in all three classes, but only Account_search_view also has a unit-name
			' key.
			Return m_Accounting_unit_id
		End Get
	End Property
	''' <summary>誕生月ポイント加算</summary>
	Public Shared ReadOnly Property Birthmonth_point_flag() As String
		Get
			Return m_Birthmonth_point_flag
		End Get
	End Property
	''' <summary>消費税(登録単位)</summary>
	Public Shared ReadOnly Property Amount_add_tax() As String
		Get
			' The string equals Account_search_view.Amount_add_tax even though this summary adds a
			' qualifier. The key alone does not say which meaning the value carries.
			Return m_Amount_add_tax
		End Get
	End Property
	''' <summary>現金(登録単位)</summary>
	Public Shared ReadOnly Property Amount_cash_register() As String
		Get
			Return m_Amount_cash_register
		End Get
	End Property
	''' <summary>領収計（現）(登録単位)</summary>
	Public Shared ReadOnly Property Amount_receipt_register() As String
		Get
			Return m_Amount_receipt_register
		End Get
	End Property
	''' <summary>お釣り金額(登録単位)</summary>
	Public Shared ReadOnly Property Change_register() As String
		Get
			' Exists only in this class. Neither sibling declares a change-amount key.
			Return m_Change_register
		End Get
	End Property
	''' <summary>会計明細ID</summary>
	Public Shared ReadOnly Property Account_line_id() As String
		Get
			' Only this class declares a line-ID key. The search and total views have no
			' equivalent, so line-level lookups work only through Account_view.
			Return m_Account_line_id
		End Get
	End Property
	''' <summary>会計項目区分</summary>
	Public Shared ReadOnly Property Account_item_kbn() As String
		Get
			Return m_Account_item_kbn
		End Get
	End Property
	''' <summary>施術ID</summary>
	Public Shared ReadOnly Property Treatment_id() As String
		Get
			' ID and name pairs repeat for treatment, goods and actions. Each half is a separate
			' key, so display code reads the name key and joins by the ID key.
			Return m_Treatment_id
		End Get
	End Property
	''' <summary>施術項目</summary>
	Public Shared ReadOnly Property Treatment_name() As String
		Get
			Return m_Treatment_name
		End Get
	End Property
	''' <summary>コースID</summary>
	Public Shared ReadOnly Property Course_id() As String
		Get
			' Course_id, Course_balance, Course_account_kbn and Course_balance_total are four
			' separate strings sharing a prefix. Only Course_balance_total also appears in
			' Account_search_view.
			Return m_Course_id
		End Get
	End Property
	''' <summary>商品ID</summary>
	Public Shared ReadOnly Property Goods_id() As String
		Get
			Return m_Goods_id
		End Get
	End Property
	''' <summary>商品名</summary>
	Public Shared ReadOnly Property Goods_name() As String
		Get
			Return m_Goods_name
		End Get
	End Property
	''' <summary>動作ID</summary>
	Public Shared ReadOnly Property Actions_id() As String
		Get
			Return m_Actions_id
		End Get
	End Property
	''' <summary>動作名</summary>
	Public Shared ReadOnly Property Actions_name() As String
		Get
			Return m_Actions_name
		End Get
	End Property
	''' <summary>数量</summary>
	Public Shared ReadOnly Property Quantity() As String
		Get
			Return m_Quantity
		End Get
	End Property
	''' <summary>ポジションID1</summary>
	Public Shared ReadOnly Property Position_id() As String
		Get
			' The second position and staff keys put the digit mid-name (Position2_id, Staff2_id),
			' while the first ones have none. The pair cannot be formed by appending a digit to a
			' base string.
			Return m_Position_id
		End Get
	End Property
	''' <summary>ポジションID2</summary>
	Public Shared ReadOnly Property Position2_id() As String
		Get
			Return m_Position2_id
		End Get
	End Property
	''' <summary>担当者ID1</summary>
	Public Shared ReadOnly Property Staff_id() As String
		Get
			Return m_Staff_id
		End Get
	End Property
	''' <summary>担当者ID2</summary>
	Public Shared ReadOnly Property Staff2_id() As String
		Get
			Return m_Staff2_id
		End Get
	End Property
	''' <summary>担当者名</summary>
	Public Shared ReadOnly Property Staff_name() As String
		Get
			' A single undigited key. Account_search_view uses Staff_name1 and Staff_name2
			' instead, so staff-name code is not portable between the two classes.
			Return m_Staff_name
		End Get
	End Property
	''' <summary>金額</summary>
	Public Shared ReadOnly Property Amount() As String
		Get
			' The bare Amount key is separate from Amount_true, Amount_before and every
			' Amount_total key. A prefix match on Amount would hit all of them, so exact keys from
			' these properties are needed.
			Return m_Amount
		End Get
	End Property
	''' <summary>非課税区分</summary>
	Public Shared ReadOnly Property No_tax_flag() As String
		Get
			Return m_No_tax_flag
		End Get
	End Property
	''' <summary>金額（真のみ）</summary>
	Public Shared ReadOnly Property Amount_true() As String
		Get
			' Distinct from Amount by the _true suffix, the same pattern used for the total keys.
			Return m_Amount_true
		End Get
	End Property
	''' <summary>残回数</summary>
	Public Shared ReadOnly Property Course_balance() As String
		Get
			' Course_balance differs from Course_balance_total by the _total suffix, and nothing
			' here sums one into the other.
			Return m_Course_balance
		End Get
	End Property
	''' <summary>コース会計区分</summary>
	Public Shared ReadOnly Property Course_account_kbn() As String
		Get
			Return m_Course_account_kbn
		End Get
	End Property
	''' <summary>ポイント対象区分</summary>
	Public Shared ReadOnly Property Point_flag() As String
		Get
			Return m_Point_flag
		End Get
	End Property
	''' <summary>予約明細ID</summary>
	Public Shared ReadOnly Property Reservation_line_id() As String
		Get
			' Only this class has a reservation-line key. Account_total_view's Reservation_price_*
			' keys are different columns.
			Return m_Reservation_line_id
		End Get
	End Property
	''' <summary>変更前金額</summary>
	Public Shared ReadOnly Property Amount_before() As String
		Get
			Return m_Amount_before
		End Get
	End Property
	''' <summary>割引率</summary>
	Public Shared ReadOnly Property Discount_rate() As String
		Get
			' Discount_rate and Discount_amount are independent keys, and nothing in this class
			' computes one from the other.
			Return m_Discount_rate
		End Get
	End Property
	''' <summary>割引額</summary>
	Public Shared ReadOnly Property Discount_amount() As String
		Get
			Return m_Discount_amount
		End Get
	End Property
	''' <summary>割引ID</summary>
	Public Shared ReadOnly Property Discount_id() As String
		Get
			' Also declared in Account_search_view, which additionally has Discount_name. This
			' class has no discount-name key.
			Return m_Discount_id
		End Get
	End Property
	''' <summary>分析項目ID1</summary>
	Public Shared ReadOnly Property Analysis_item_id1() As String
		Get
			' Analysis_item_id1 and Analysis_item_id2 put the digit after id, unlike Position2_id.
			' Each spelling has to be used as declared.
			Return m_Analysis_item_id1
		End Get
	End Property
	''' <summary>分析項目ID2</summary>
	Public Shared ReadOnly Property Analysis_item_id2() As String
		Get
			Return m_Analysis_item_id2
		End Get
	End Property
	''' <summary>レシート備考</summary>
	Public Shared ReadOnly Property Receipt_remarks() As String
		Get
			Return m_Receipt_remarks
		End Get
	End Property
	''' <summary>拠点ID</summary>
	Public Shared ReadOnly Property Base_id() As String
		Get
			' Shared with Account_search_view but absent from Account_total_view.
			Return m_Base_id
		End Get
	End Property
	''' <summary>登録日時</summary>
	Public Shared ReadOnly Property Create_date() As String
		Get
			' The audit keys here use the same four strings as Account_search_view, so audit
			' display code can take them from either class.
			Return m_Create_date
		End Get
	End Property
	''' <summary>登録ユーザーID</summary>
	Public Shared ReadOnly Property Create_user_id() As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	''' <summary>更新日時</summary>
	Public Shared ReadOnly Property Update_date() As String
		Get
			Return m_Update_date
		End Get
	End Property
	''' <summary>更新ユーザーID</summary>
	Public Shared ReadOnly Property Update_user_id() As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	''' <summary>データ状態</summary>
	Public Shared ReadOnly Property Data_state() As String
		Get
			' Declared here and in Account_search_view, not in Account_total_view, so a state
			' filter built on this key works only with the first two classes.
			Return m_Data_state
		End Get
	End Property
End Class
End Namespace
