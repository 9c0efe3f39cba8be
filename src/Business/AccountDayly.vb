' Extends the Models.AccountDayly record with three ways to build it: empty, from a full
' positional list of values, or by copying a Schema AccountDaylyRow. Both filled constructors
' write the same set of properties in the same order, so a property added to the model needs a
' line in each to keep them in step. Nothing is computed or checked on the way in, and amounts,
' flags and dates are stored exactly as supplied. Only the parameterless constructor runs
' InitializeClass.
Option Explicit On

Namespace Business
    ''' <summary>
    ''' Adds no fields of its own: every property assigned below is inherited from
    ''' Models.AccountDayly, and this class supplies only constructors.
    ''' </summary>
    Public Class AccountDayly
        Inherits Models.AccountDayly
        ''' <summary>
        ''' Builds an empty record. The base constructor runs first and InitializeClass second, so
        ''' any defaults placed in that hook apply only on this path.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeClass()
        End Sub

#Region "Generate from Row"
        ''' <summary>
        ''' Takes every column positionally. Many neighbouring parameters share a type, such as the
        ''' runs of Integer amounts and the String payment types, so a caller that swaps two of them
        ''' (for example amount_cash and amount_bank) still compiles and stores each value in the
        ''' other's property. Named arguments such as amount_cash:= guard against that. No base
        ''' constructor is called explicitly, so VB inserts MyBase.New() and InitializeClass is
        ''' skipped.
        ''' </summary>
        Public Sub New(ByVal patient_no As Integer _
            , ByVal examination_date As Date _
            , ByVal account_time As String _
            , ByVal advertise As Integer _
            , ByVal amount_total As Integer _
            , ByVal amount_total_at As Integer _
            , ByVal amount_total_tax As Integer _
            , ByVal tax As Integer _
            , ByVal tax_fg As String _
            , ByVal amount_total_sum As Integer _
            , ByVal amount_reserve As Integer _
            , ByVal reserve_balance As Integer _
            , ByVal amount_receipt_uncollect As Integer _
            , ByVal amount_receipt_all As Integer _
            , ByVal amount_cash As Integer _
            , ByVal amount_bank As Integer _
            , ByVal amount_appropriate As Integer _
            , ByVal account_code1 As Integer _
            , ByVal payment_type1 As String _
            , ByVal card_amount1 As Integer _
            , ByVal account_code2 As Integer _
            , ByVal payment_type2 As String _
            , ByVal card_amount2 As Integer _
            , ByVal account_code3 As Integer _
            , ByVal payment_type3 As String _
            , ByVal card_amount3 As Integer _
            , ByVal amount_card_total As Integer _
            , ByVal amount_uncollect As Integer _
            , ByVal uncollect_balance As Integer _
            , ByVal amount_pay_all As Integer _
            , ByVal uncollect_date As Date _
            , ByVal point_use As Integer _
            , ByVal point_transfar As Integer _
            , ByVal point_point As Integer _
            , ByVal point_add_flg As String _
            , ByVal point_cardpoint As Integer _
            , ByVal point_regulation As Integer _
            , ByVal point_remark As String _
            , ByVal point_introduce As Integer _
            , ByVal introduce As String _
            , ByVal point_zan As Integer _
            , ByVal add_date As Date _
            , ByVal add_staff As String _
            , ByVal update_date As Date _
            , ByVal update_staff As Integer _
            , ByVal add_staff_code As Integer _
            , ByVal staff_code As Integer _
            , ByVal tempreg_flg As String _
            , ByVal remarks As String _
            , ByVal insurance_kbn As String _
            , ByVal reserve_balance_cash As Integer _
            , ByVal reserve_balance_card As Integer _
            , ByVal goods_amount_receipt_uncollect As Integer _
            , ByVal goods_amount_uncollect As Integer _
            , ByVal goods_uncollect_balance As Integer _
            , ByVal goods_uncollect_date As Date _
            , ByVal goods_amount_total_sum As Integer _
            , ByVal ope_amount_total_sum As Integer _
            , ByVal goods_amount_total_at As Integer _
            , ByVal goods_amount_total_tax As Integer _
            , ByVal division_kbn As String _
            , ByVal course_balance As Integer _
            , ByVal reserve_balance_bank As Integer _
            , ByVal course_balance_trns As Integer _
            , ByVal point_bankpoint As Integer _
            , ByVal amount_total_true As Integer _
            , ByVal amount_total_at_true As Integer _
            , ByVal amount_total_tax_true As Integer _
)
            ' Me. is required on each line here. VB names are case-insensitive, so Patient_no =
            ' patient_no written without it would resolve both sides to the parameter and leave
            ' the property untouched.
            Me.Patient_no = patient_no
            ' Date is a value type, so a caller with no date cannot pass a null. Passing Nothing
            ' gives the default Date of 1 January in year 1, and that value is stored here as is.
            Me.Examination_date = examination_date
            Me.Account_time = account_time
            Me.Advertise = advertise
            Me.Amount_total = amount_total
            Me.Amount_total_at = amount_total_at
            Me.Amount_total_tax = amount_total_tax
            Me.Tax = tax
            ' Tax_fg, Point_add_flg and Tempreg_flg arrive as String, not Boolean. Whatever text
            ' the caller sends is stored, and nothing here maps it to true or false.
            Me.Tax_fg = tax_fg
            Me.Amount_total_sum = amount_total_sum
            Me.Amount_reserve = amount_reserve
            Me.Reserve_balance = reserve_balance
            Me.Amount_receipt_uncollect = amount_receipt_uncollect
            Me.Amount_receipt_all = amount_receipt_all
            Me.Amount_cash = amount_cash
            Me.Amount_bank = amount_bank
            Me.Amount_appropriate = amount_appropriate
            ' The three card slots are copied slot by slot: code, type and amount for slot 1, then
            ' slot 2, then slot 3. The parameter list follows the same grouping, so keep that
            ' pattern if a slot is added.
            Me.Account_code1 = account_code1
            Me.Payment_type1 = payment_type1
            Me.Card_amount1 = card_amount1
            Me.Account_code2 = account_code2
            Me.Payment_type2 = payment_type2
            Me.Card_amount2 = card_amount2
            Me.Account_code3 = account_code3
            Me.Payment_type3 = payment_type3
            Me.Card_amount3 = card_amount3
            ' Amount_card_total is stored as passed and is not derived from Card_amount1 to
            ' Card_amount3. With card amounts of 1000, 2000 and 0 and a passed total of 5000, the
            ' record keeps 5000.
            Me.Amount_card_total = amount_card_total
            Me.Amount_uncollect = amount_uncollect
            Me.Uncollect_balance = uncollect_balance
            Me.Amount_pay_all = amount_pay_all
            Me.Uncollect_date = uncollect_date
            Me.Point_use = point_use
            Me.Point_transfar = point_transfar
            Me.Point_point = point_point
            Me.Point_add_flg = point_add_flg
            Me.Point_cardpoint = point_cardpoint
            Me.Point_regulation = point_regulation
            Me.Point_remark = point_remark
            Me.Point_introduce = point_introduce
            Me.Introduce = introduce
            Me.Point_zan = point_zan
            ' Add_staff is a String, while Update_staff, Add_staff_code and Staff_code are
            ' Integer. The audit fields do not share one representation, so callers must pass each
            ' one in its own form.
            Me.Add_date = add_date
            Me.Add_staff = add_staff
            Me.Update_date = update_date
            Me.Update_staff = update_staff
            Me.Add_staff_code = add_staff_code
            Me.Staff_code = staff_code
            Me.Tempreg_flg = tempreg_flg
            Me.Remarks = remarks
            Me.Insurance_kbn = insurance_kbn
            Me.Reserve_balance_cash = reserve_balance_cash
            Me.Reserve_balance_card = reserve_balance_card
            Me.Goods_amount_receipt_uncollect = goods_amount_receipt_uncollect
            Me.Goods_amount_uncollect = goods_amount_uncollect
            Me.Goods_uncollect_balance = goods_uncollect_balance
            Me.Goods_uncollect_date = goods_uncollect_date
            Me.Goods_amount_total_sum = goods_amount_total_sum
            Me.Ope_amount_total_sum = ope_amount_total_sum
            Me.Goods_amount_total_at = goods_amount_total_at
            Me.Goods_amount_total_tax = goods_amount_total_tax
            Me.Division_kbn = division_kbn
            Me.Course_balance = course_balance
            Me.Reserve_balance_bank = reserve_balance_bank
            Me.Course_balance_trns = course_balance_trns
            Me.Point_bankpoint = point_bankpoint
            Me.Amount_total_true = amount_total_true
            Me.Amount_total_at_true = amount_total_at_true
            Me.Amount_total_tax_true = amount_total_tax_true
        End Sub
#End Region

#Region "Generate from RowBase"
        ''' <summary>
        ''' Copies each property from a Schema row, in the same order as the value-list constructor,
        ''' so the two can be compared line by line. Unqualified names work because this constructor
        ''' has no parameter that shadows a property. As with the value-list constructor, the base
        ''' constructor is called implicitly and InitializeClass is not. A Nothing row fails with a
        ''' NullReferenceException on the first property read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.AccountDaylyRow)
            Patient_no = row.Patient_no
            Examination_date = row.Examination_date
            Account_time = row.Account_time
            Advertise = row.Advertise
            Amount_total = row.Amount_total
            Amount_total_at = row.Amount_total_at
            Amount_total_tax = row.Amount_total_tax
            Me.Tax = row.Tax
            Tax_fg = row.Tax_fg
            Amount_total_sum = row.Amount_total_sum
            Amount_reserve = row.Amount_reserve
            Reserve_balance = row.Reserve_balance
            Amount_receipt_uncollect = row.Amount_receipt_uncollect
            Amount_receipt_all = row.Amount_receipt_all
            Amount_cash = row.Amount_cash
            Amount_bank = row.Amount_bank
            Amount_appropriate = row.Amount_appropriate
            Account_code1 = row.Account_code1
            Payment_type1 = row.Payment_type1
            Card_amount1 = row.Card_amount1
            Account_code2 = row.Account_code2
            Payment_type2 = row.Payment_type2
            Card_amount2 = row.Card_amount2
            Account_code3 = row.Account_code3
            Payment_type3 = row.Payment_type3
            Card_amount3 = row.Card_amount3
            Amount_card_total = row.Amount_card_total
            Amount_uncollect = row.Amount_uncollect
            Uncollect_balance = row.Uncollect_balance
            Amount_pay_all = row.Amount_pay_all
            ' Whatever the row returns for Uncollect_date and the other Date columns is copied
            ' unchanged. No conversion or fallback default is applied here.
            Uncollect_date = row.Uncollect_date
            Point_use = row.Point_use
            Point_transfar = row.Point_transfar
            Point_point = row.Point_point
            Point_add_flg = row.Point_add_flg
            Point_cardpoint = row.Point_cardpoint
            Point_regulation = row.Point_regulation
            Point_remark = row.Point_remark
            Point_introduce = row.Point_introduce
            Introduce = row.Introduce
            Point_zan = row.Point_zan
            Add_date = row.Add_date
            Add_staff = row.Add_staff
            Update_date = row.Update_date
            Update_staff = row.Update_staff
            Add_staff_code = row.Add_staff_code
            Staff_code = row.Staff_code
            Tempreg_flg = row.Tempreg_flg
            Remarks = row.Remarks
            Insurance_kbn = row.Insurance_kbn
            Reserve_balance_cash = row.Reserve_balance_cash
            Reserve_balance_card = row.Reserve_balance_card
            Goods_amount_receipt_uncollect = row.Goods_amount_receipt_uncollect
            Goods_amount_uncollect = row.Goods_amount_uncollect
            Goods_uncollect_balance = row.Goods_uncollect_balance
            Goods_uncollect_date = row.Goods_uncollect_date
            Goods_amount_total_sum = row.Goods_amount_total_sum
            Ope_amount_total_sum = row.Ope_amount_total_sum
            Goods_amount_total_at = row.Goods_amount_total_at
            Goods_amount_total_tax = row.Goods_amount_total_tax
            Division_kbn = row.Division_kbn
            Course_balance = row.Course_balance
            Reserve_balance_bank = row.Reserve_balance_bank
            Course_balance_trns = row.Course_balance_trns
            Point_bankpoint = row.Point_bankpoint
            Amount_total_true = row.Amount_total_true
            Amount_total_at_true = row.Amount_total_at_true
            Amount_total_tax_true = row.Amount_total_tax_true
        End Sub
#End Region
        ''' <summary>
        ''' Empty hook that only the parameterless constructor calls. Code added here will not run
        ''' for objects built from values or from a row.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
