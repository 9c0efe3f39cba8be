' Holds one row of an account-line and point-history view as a Business object, adding
' constructors to the Models base type. Data_kbn and Data_id come first and are stored in one flat
' object with the payment totals, the line-item fields and the point fields; nothing here tells
' rows apart by kind or validates them. The full constructor and the row constructor assign the
' same properties in the same order, so a column added to the view needs matching lines in both.
' Values pass straight through, with no rounding, tax arithmetic or totalling done in this class.
Namespace Business
Public Class Accountline_pointhistory_view
    Inherits FENDAZA.Models.Accountline_pointhistory_view
#Region "コンストラクタ"
    ''' <summary>
    ''' Leaves every property at the base class default; InitializeClass runs only from this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Most parameters are Decimal amounts standing side by side, so a positional call with two of
    ''' them swapped compiles and silently stores the figures in the wrong properties; named
    ''' arguments such as amount_cash:=value bind each value to its parameter by name. Each
    ''' parameter shadows the same-named inherited property because VB ignores case, which is why
    ''' every assignment needs Me. on its left side.
    ''' </summary>
    Public Sub New(ByVal data_kbn As FENDAZA.Common.Enums.AccountPointhistoryKbn, ByVal data_id As Integer, ByVal patient_id As Integer, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal tempreg_flag As Boolean, ByVal accounting_unit_id As Integer, ByVal amount_add_tax As Decimal, ByVal account_line_id As Integer, ByVal account_item_kbn As FENDAZA.Common.Enums.AccountItemKbn, ByVal treatment_id As Integer, ByVal course_id As Integer, ByVal goods_id As Integer, ByVal actions_id As Integer, ByVal actions_name As String, ByVal quantity As Decimal, ByVal staff_id As Integer, ByVal amount As Decimal, ByVal amount_true As Decimal, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal amount_before As Decimal, ByVal discount_rate As Decimal, ByVal discount_amount As Decimal, ByVal analysis_item_id1 As Integer, ByVal analysis_item_id2 As Integer, ByVal point_kbn As FENDAZA.Common.Enums.PointKbn, ByVal point_cash As Decimal, ByVal point_bank As Decimal, ByVal point_card As Decimal, ByVal point_introduce As Decimal, ByVal point_birthmonth As Decimal, ByVal point_appropriation As Decimal, ByVal point_regulation As Decimal, ByVal point_all As Decimal)
        Me.Data_kbn = data_kbn
        Me.Data_id = data_id
        Me.Patient_id = patient_id
        Me.Pay_date = pay_date
        Me.Pay_time = pay_time
        Me.Advertise_id = advertise_id
        Me.Advertise_name = advertise_name
        ' The _true amounts are stored separately from their plain counterparts; this constructor
        ' derives neither from the other, so a caller has to supply both.
        Me.Amount_total_at = amount_total_at
        Me.Amount_total_tax = amount_total_tax
        Me.Amount_total = amount_total
        Me.Amount_total_at_true = amount_total_at_true
        Me.Amount_total_tax_true = amount_total_tax_true
        Me.Amount_total_true = amount_total_true
        Me.Amount_deposit = amount_deposit
        Me.Amount_receipt_uncollect = amount_receipt_uncollect
        Me.Amount_receipt_all = amount_receipt_all
        Me.Amount_cash = amount_cash
        Me.Amount_point_appropriation = amount_point_appropriation
        Me.Amount_bank = amount_bank
        Me.Amount_deposit_appropriation_cash = amount_deposit_appropriation_cash
        Me.Amount_deposit_appropriation_bank = amount_deposit_appropriation_bank
        Me.Amount_deposit_appropriation_card = amount_deposit_appropriation_card
        Me.Amount_card_total = amount_card_total
        Me.Amount_uncollect = amount_uncollect
        Me.Amount_pay_all = amount_pay_all
        ' Tempreg_flag, Accounting_unit_id and Amount_add_tax sit between the payment amounts and
        ' the line-item fields; keeping the assignment order equal to the parameter order lets
        ' this list be compared line by line with the row constructor.
        Me.Tempreg_flag = tempreg_flag
        Me.Accounting_unit_id = accounting_unit_id
        Me.Amount_add_tax = amount_add_tax
        Me.Account_line_id = account_line_id
        Me.Account_item_kbn = account_item_kbn
        Me.Treatment_id = treatment_id
        Me.Course_id = course_id
        Me.Goods_id = goods_id
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Quantity = quantity
        Me.Staff_id = staff_id
        Me.Amount = amount
        Me.Amount_true = amount_true
        Me.Course_account_kbn = course_account_kbn
        Me.Amount_before = amount_before
        Me.Discount_rate = discount_rate
        Me.Discount_amount = discount_amount
        Me.Analysis_item_id1 = analysis_item_id1
        Me.Analysis_item_id2 = analysis_item_id2
        ' Point_kbn and the point amounts are copied as independent values; Point_all is not
        ' recomputed from the other point fields here.
        Me.Point_kbn = point_kbn
        Me.Point_cash = point_cash
        Me.Point_bank = point_bank
        Me.Point_card = point_card
        Me.Point_introduce = point_introduce
        Me.Point_birthmonth = point_birthmonth
        Me.Point_appropriation = point_appropriation
        Me.Point_regulation = point_regulation
        Me.Point_all = point_all
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Copies the view row property by property through its typed accessors; a Nothing row throws
    ''' NullReferenceException at the first read, before anything is assigned.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Accountline_pointhistory_viewRow)
        Me.Data_kbn = row.Data_kbn
        Me.Data_id = row.Data_id
        Me.Patient_id = row.Patient_id
        Me.Pay_date = row.Pay_date
        Me.Pay_time = row.Pay_time
        Me.Advertise_id = row.Advertise_id
        Me.Advertise_name = row.Advertise_name
        Me.Amount_total_at = row.Amount_total_at
        Me.Amount_total_tax = row.Amount_total_tax
        Me.Amount_total = row.Amount_total
        Me.Amount_total_at_true = row.Amount_total_at_true
        Me.Amount_total_tax_true = row.Amount_total_tax_true
        Me.Amount_total_true = row.Amount_total_true
        Me.Amount_deposit = row.Amount_deposit
        Me.Amount_receipt_uncollect = row.Amount_receipt_uncollect
        Me.Amount_receipt_all = row.Amount_receipt_all
        Me.Amount_cash = row.Amount_cash
        Me.Amount_point_appropriation = row.Amount_point_appropriation
        Me.Amount_bank = row.Amount_bank
        Me.Amount_deposit_appropriation_cash = row.Amount_deposit_appropriation_cash
        Me.Amount_deposit_appropriation_bank = row.Amount_deposit_appropriation_bank
        Me.Amount_deposit_appropriation_card = row.Amount_deposit_appropriation_card
        Me.Amount_card_total = row.Amount_card_total
        Me.Amount_uncollect = row.Amount_uncollect
        Me.Amount_pay_all = row.Amount_pay_all
        Me.Tempreg_flag = row.Tempreg_flag
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Amount_add_tax = row.Amount_add_tax
        Me.Account_line_id = row.Account_line_id
        Me.Account_item_kbn = row.Account_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Course_id = row.Course_id
        Me.Goods_id = row.Goods_id
        Me.Actions_id = row.Actions_id
        Me.Actions_name = row.Actions_name
        Me.Quantity = row.Quantity
        Me.Staff_id = row.Staff_id
        Me.Amount = row.Amount
        Me.Amount_true = row.Amount_true
        Me.Course_account_kbn = row.Course_account_kbn
        Me.Amount_before = row.Amount_before
        Me.Discount_rate = row.Discount_rate
        Me.Discount_amount = row.Discount_amount
        Me.Analysis_item_id1 = row.Analysis_item_id1
        Me.Analysis_item_id2 = row.Analysis_item_id2
        Me.Point_kbn = row.Point_kbn
        Me.Point_cash = row.Point_cash
        Me.Point_bank = row.Point_bank
        Me.Point_card = row.Point_card
        Me.Point_introduce = row.Point_introduce
        Me.Point_birthmonth = row.Point_birthmonth
        Me.Point_appropriation = row.Point_appropriation
        Me.Point_regulation = row.Point_regulation
        Me.Point_all = row.Point_all
    End Sub
#End Region

#Region "クラス初期化"
    ''' <summary>
    ''' Runs only from the parameterless constructor, so code added here has no effect on objects
    ''' built from values or from rows.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
