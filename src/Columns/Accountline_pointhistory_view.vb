' Provides the column names of the combined account and point history view as fixed strings, each
' returned by a shared read-only property on a class that cannot be created or inherited, so
' callers read Columns.Accountline_pointhistory_view.Pay_date and get "Pay_date".
Imports System.Data.SqlClient

Namespace Columns
#Region " Accountline_pointhistory_view "
    ''' <summary>
    ''' 会計/ポイント明細ビュー
    ''' </summary>
    Public NotInheritable Class Accountline_pointhistory_view
        ''' <summary>
        ''' Every field's string equals its own name without the m_ prefix. The shared initializers
        ''' run once, before the class is first used.
        ''' </summary>
        Private Shared m_Data_kbn As String = "Data_kbn"
        Private Shared m_Data_id As String = "Data_id"
        ''' <summary>
        ''' The view uses "Patient_id", while AccountDayly uses "Patient_no". A caller moving
        ''' between the two must take the string from the right class.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        ''' <summary>
        ''' The view names its date and time columns "Pay_date" and "Pay_time". AccountDayly has no
        ''' strings with these names.
        ''' </summary>
        Private Shared m_Pay_date As String = "Pay_date"
        Private Shared m_Pay_time As String = "Pay_time"
        Private Shared m_Advertise_id As String = "Advertise_id"
        Private Shared m_Advertise_name As String = "Advertise_name"
        ''' <summary>
        ''' Amount_total_at through Amount_total_true give the same text as the identically named
        ''' properties of AccountDayly. Each class still keeps its own field.
        ''' </summary>
        Private Shared m_Amount_total_at As String = "Amount_total_at"
        Private Shared m_Amount_total_tax As String = "Amount_total_tax"
        Private Shared m_Amount_total As String = "Amount_total"
        Private Shared m_Amount_total_at_true As String = "Amount_total_at_true"
        Private Shared m_Amount_total_tax_true As String = "Amount_total_tax_true"
        Private Shared m_Amount_total_true As String = "Amount_total_true"
        ''' <summary>
        ''' Amount_deposit has no counterpart in AccountDayly. Its string is used only through this
        ''' class.
        ''' </summary>
        Private Shared m_Amount_deposit As String = "Amount_deposit"
        Private Shared m_Amount_receipt_uncollect As String = "Amount_receipt_uncollect"
        Private Shared m_Amount_receipt_all As String = "Amount_receipt_all"
        Private Shared m_Amount_cash As String = "Amount_cash"
        ''' <summary>
        ''' The view's string is "Amount_point_appropriation", while AccountDayly has
        ''' "Amount_appropriate". The two are not interchangeable.
        ''' </summary>
        Private Shared m_Amount_point_appropriation As String = "Amount_point_appropriation"
        Private Shared m_Amount_bank As String = "Amount_bank"
        ''' <summary>
        ''' The three deposit appropriation names differ only in their _cash, _bank and _card
        ''' suffixes. A caller picks one by name, since no accessor takes the payment kind as an
        ''' argument.
        ''' </summary>
        Private Shared m_Amount_deposit_appropriation_cash As String = "Amount_deposit_appropriation_cash"
        Private Shared m_Amount_deposit_appropriation_bank As String = "Amount_deposit_appropriation_bank"
        Private Shared m_Amount_deposit_appropriation_card As String = "Amount_deposit_appropriation_card"
        Private Shared m_Amount_card_total As String = "Amount_card_total"
        Private Shared m_Amount_uncollect As String = "Amount_uncollect"
        Private Shared m_Amount_pay_all As String = "Amount_pay_all"
        ''' <summary>
        ''' The string here is "Tempreg_flag". AccountDayly spells its counterpart "Tempreg_flg".
        ''' </summary>
        Private Shared m_Tempreg_flag As String = "Tempreg_flag"
        ''' <summary>
        ''' "Accounting_unit_id" is the same text as Accounting_unit.Accounting_unit_id, held in a
        ''' separate field.
        ''' </summary>
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
        ''' <summary>
        ''' Amount_add_tax is separate from Amount_total_tax above it. Each returns its own literal
        ''' only.
        ''' </summary>
        Private Shared m_Amount_add_tax As String = "Amount_add_tax"
        Private Shared m_Account_line_id As String = "Account_line_id"
        Private Shared m_Account_item_kbn As String = "Account_item_kbn"
        Private Shared m_Treatment_id As String = "Treatment_id"
        Private Shared m_Course_id As String = "Course_id"
        Private Shared m_Goods_id As String = "Goods_id"
        ''' <summary>
        ''' Actions_id and Actions_name match the strings of the same name in the Actions class
        ''' exactly.
        ''' </summary>
        Private Shared m_Actions_id As String = "Actions_id"
        Private Shared m_Actions_name As String = "Actions_name"
        Private Shared m_Quantity As String = "Quantity"
        Private Shared m_Staff_id As String = "Staff_id"
        Private Shared m_Amount As String = "Amount"
        ''' <summary>
        ''' Amount_true follows the same _true suffix as the Amount_total_*_true names. The class
        ''' only returns the text and does no comparison between Amount and Amount_true.
        ''' </summary>
        Private Shared m_Amount_true As String = "Amount_true"
        Private Shared m_Course_account_kbn As String = "Course_account_kbn"
        ''' <summary>
        ''' Amount_before, Discount_rate and Discount_amount are three independent names. Nothing
        ''' here derives one from the others.
        ''' </summary>
        Private Shared m_Amount_before As String = "Amount_before"
        Private Shared m_Discount_rate As String = "Discount_rate"
        Private Shared m_Discount_amount As String = "Discount_amount"
        ''' <summary>
        ''' The two analysis item names are separate fields numbered 1 and 2, with no indexed
        ''' accessor. A third would need a new field and a new property.
        ''' </summary>
        Private Shared m_Analysis_item_id1 As String = "Analysis_item_id1"
        Private Shared m_Analysis_item_id2 As String = "Analysis_item_id2"
        ''' <summary>
        ''' Point_kbn returns its name only. The class defines no codes for the point kinds.
        ''' </summary>
        Private Shared m_Point_kbn As String = "Point_kbn"
        Private Shared m_Point_cash As String = "Point_cash"
        Private Shared m_Point_bank As String = "Point_bank"
        Private Shared m_Point_card As String = "Point_card"
        ''' <summary>
        ''' Point_introduce and Point_regulation match the AccountDayly strings of the same name.
        ''' </summary>
        Private Shared m_Point_introduce As String = "Point_introduce"
        Private Shared m_Point_birthmonth As String = "Point_birthmonth"
        Private Shared m_Point_appropriation As String = "Point_appropriation"
        Private Shared m_Point_regulation As String = "Point_regulation"
        ''' <summary>
        ''' "Point_all" is just a name. No total is accumulated here.
        ''' </summary>
        Private Shared m_Point_all As String = "Point_all"

        ''' <summary>
        ''' As the only constructor, and private, it prevents instances. All access goes through
        ''' shared members on the class name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>データ区分</summary>
        Public Shared ReadOnly Property Data_kbn As String
            Get
                ' The getter returns the field unchanged. The class never reassigns fields, so
                ' Data_kbn yields "Data_kbn" on every call.
                Return m_Data_kbn
            End Get
        End Property
        ''' <summary>データID</summary>
        Public Shared ReadOnly Property Data_id As String
            Get
                ' Data_id returns "Data_id". Which table the id refers to is not decided in this
                ' class.
                Return m_Data_id
            End Get
        End Property
        ''' <summary>会員ID</summary>
        Public Shared ReadOnly Property Patient_id As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>支払日</summary>
        Public Shared ReadOnly Property Pay_date As String
            Get
                Return m_Pay_date
            End Get
        End Property
        ''' <summary>支払時間</summary>
        Public Shared ReadOnly Property Pay_time As String
            Get
                Return m_Pay_time
            End Get
        End Property
        ''' <summary>広告媒体ID</summary>
        Public Shared ReadOnly Property Advertise_id As String
            Get
                Return m_Advertise_id
            End Get
        End Property
        ''' <summary>広告媒体名</summary>
        Public Shared ReadOnly Property Advertise_name As String
            Get
                Return m_Advertise_name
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
        ''' <summary>日計売上金額</summary>
        Public Shared ReadOnly Property Amount_total As String
            Get
                Return m_Amount_total
            End Get
        End Property
        ''' <summary>日計売上金額（本来・税抜）</summary>
        Public Shared ReadOnly Property Amount_total_at_true As String
            Get
                Return m_Amount_total_at_true
            End Get
        End Property
        ''' <summary>日計売上金額（本来・消費税）</summary>
        Public Shared ReadOnly Property Amount_total_tax_true As String
            Get
                Return m_Amount_total_tax_true
            End Get
        End Property
        ''' <summary>日計売上金額（本来）</summary>
        Public Shared ReadOnly Property Amount_total_true As String
            Get
                Return m_Amount_total_true
            End Get
        End Property
        ''' <summary>入金額</summary>
        Public Shared ReadOnly Property Amount_deposit As String
            Get
                Return m_Amount_deposit
            End Get
        End Property
        ''' <summary>当日売掛金額</summary>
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
        ''' <summary>現金決済額</summary>
        Public Shared ReadOnly Property Amount_cash As String
            Get
                Return m_Amount_cash
            End Get
        End Property
        ''' <summary>ポイント充当額</summary>
        Public Shared ReadOnly Property Amount_point_appropriation As String
            Get
                Return m_Amount_point_appropriation
            End Get
        End Property
        ''' <summary>金融機関決済額</summary>
        Public Shared ReadOnly Property Amount_bank As String
            Get
                Return m_Amount_bank
            End Get
        End Property
        ''' <summary>充当額（現金）</summary>
        Public Shared ReadOnly Property Amount_deposit_appropriation_cash As String
            Get
                Return m_Amount_deposit_appropriation_cash
            End Get
        End Property
        ''' <summary>充当額（金融機関分）</summary>
        Public Shared ReadOnly Property Amount_deposit_appropriation_bank As String
            Get
                Return m_Amount_deposit_appropriation_bank
            End Get
        End Property
        ''' <summary>充当額（カード分）</summary>
        Public Shared ReadOnly Property Amount_deposit_appropriation_card As String
            Get
                Return m_Amount_deposit_appropriation_card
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
        ''' <summary>入金金額</summary>
        Public Shared ReadOnly Property Amount_pay_all As String
            Get
                Return m_Amount_pay_all
            End Get
        End Property
        ''' <summary>仮登録フラグ</summary>
        Public Shared ReadOnly Property Tempreg_flag As String
            Get
                Return m_Tempreg_flag
            End Get
        End Property
        ''' <summary>計上単位ID</summary>
        Public Shared ReadOnly Property Accounting_unit_id As String
            Get
                Return m_Accounting_unit_id
            End Get
        End Property
        ''' <summary>消費税</summary>
        Public Shared ReadOnly Property Amount_add_tax As String
            Get
                Return m_Amount_add_tax
            End Get
        End Property
        ''' <summary>会計明細ID</summary>
        Public Shared ReadOnly Property Account_line_id As String
            Get
                Return m_Account_line_id
            End Get
        End Property
        ''' <summary>科目区分</summary>
        Public Shared ReadOnly Property Account_item_kbn As String
            Get
                Return m_Account_item_kbn
            End Get
        End Property
        ''' <summary>施術管理ID</summary>
        Public Shared ReadOnly Property Treatment_id As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        ''' <summary>コースID</summary>
        Public Shared ReadOnly Property Course_id As String
            Get
                Return m_Course_id
            End Get
        End Property
        ''' <summary>商品ID</summary>
        Public Shared ReadOnly Property Goods_id As String
            Get
                Return m_Goods_id
            End Get
        End Property
        ''' <summary>施術ID</summary>
        Public Shared ReadOnly Property Actions_id As String
            Get
                Return m_Actions_id
            End Get
        End Property
        ''' <summary>施術名称</summary>
        Public Shared ReadOnly Property Actions_name As String
            Get
                Return m_Actions_name
            End Get
        End Property
        ''' <summary>数量</summary>
        Public Shared ReadOnly Property Quantity As String
            Get
                Return m_Quantity
            End Get
        End Property
        ''' <summary>担当スタッフID</summary>
        Public Shared ReadOnly Property Staff_id As String
            Get
                Return m_Staff_id
            End Get
        End Property
        ''' <summary>売上金額</summary>
        Public Shared ReadOnly Property Amount As String
            Get
                Return m_Amount
            End Get
        End Property
        ''' <summary>売上金額（本来）</summary>
        Public Shared ReadOnly Property Amount_true As String
            Get
                Return m_Amount_true
            End Get
        End Property
        ''' <summary>コース会計区分</summary>
        Public Shared ReadOnly Property Course_account_kbn As String
            Get
                Return m_Course_account_kbn
            End Get
        End Property
        ''' <summary>割引前の金額</summary>
        Public Shared ReadOnly Property Amount_before As String
            Get
                Return m_Amount_before
            End Get
        End Property
        ''' <summary>割引率</summary>
        Public Shared ReadOnly Property Discount_rate As String
            Get
                Return m_Discount_rate
            End Get
        End Property
        ''' <summary>割引額</summary>
        Public Shared ReadOnly Property Discount_amount As String
            Get
                Return m_Discount_amount
            End Get
        End Property
        ''' <summary>分析項目ID1</summary>
        Public Shared ReadOnly Property Analysis_item_id1 As String
            Get
                Return m_Analysis_item_id1
            End Get
        End Property
        ''' <summary>分析項目ID2</summary>
        Public Shared ReadOnly Property Analysis_item_id2 As String
            Get
                Return m_Analysis_item_id2
            End Get
        End Property
        ''' <summary>ポイント種別区分</summary>
        Public Shared ReadOnly Property Point_kbn As String
            Get
                Return m_Point_kbn
            End Get
        End Property
        ''' <summary>ポイント額（現金）</summary>
        Public Shared ReadOnly Property Point_cash As String
            Get
                Return m_Point_cash
            End Get
        End Property
        ''' <summary>ポイント額（金融機関分）</summary>
        Public Shared ReadOnly Property Point_bank As String
            Get
                Return m_Point_bank
            End Get
        End Property
        ''' <summary>ポイント額（カード分）</summary>
        Public Shared ReadOnly Property Point_card As String
            Get
                Return m_Point_card
            End Get
        End Property
        ''' <summary>紹介ポイント</summary>
        Public Shared ReadOnly Property Point_introduce As String
            Get
                Return m_Point_introduce
            End Get
        End Property
        ''' <summary>誕生月ポイント</summary>
        Public Shared ReadOnly Property Point_birthmonth As String
            Get
                Return m_Point_birthmonth
            End Get
        End Property
        ''' <summary>充当ポイント</summary>
        Public Shared ReadOnly Property Point_appropriation As String
            Get
                Return m_Point_appropriation
            End Get
        End Property
        ''' <summary>ポイント調整分</summary>
        Public Shared ReadOnly Property Point_regulation As String
            Get
                Return m_Point_regulation
            End Get
        End Property
        ''' <summary>ポイント合計（累計）</summary>
        Public Shared ReadOnly Property Point_all As String
            Get
                ' This last property returns "Point_all" like the others. Adding a column means
                ' adding both a field and a property in this pattern.
                Return m_Point_all
            End Get
        End Property
    End Class
#End Region
End Namespace
