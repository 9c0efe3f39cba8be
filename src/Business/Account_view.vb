' Extends Models.Account_view with constructors that fill one flat record. The record holds
' account-level totals and register amounts together with the fields of a single account line:
' item, treatment, goods, staff, quantity and discount. It can be built empty, from a positional
' list of values, or from a Schema Account_viewRow, and the two filled constructors assign the
' same properties in the same order. Amounts are Decimal, yes/no values are Boolean and categories
' are enums, and nothing is derived or checked on the way in.
Option Explicit On

Imports System

Namespace Business
    Public Class Account_view
        Inherits Models.Account_view
        ''' <summary>
        ''' Builds an empty instance. This is the only constructor that runs InitializeClass after
        ''' the base constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeClass()
        End Sub

#Region "Generate from Row"
        ''' <summary>
        ''' Positional list in assignment order: header totals first, then the register amounts,
        ''' then the line fields from account_line_id onward, then the audit block. Same-typed
        ''' neighbours, such as the Integer ids position_id, position2_id, staff_id and staff2_id,
        ''' can be swapped by a caller without a compile error, so named arguments are the reliable
        ''' way to call this. The base constructor is called implicitly and InitializeClass is
        ''' skipped.
        ''' </summary>
        Public Sub New(ByVal account_id As Integer _
            , ByVal patient_id As Integer _
            , ByVal zip_code_home As String _
            , ByVal pay_date As Date _
            , ByVal pay_time As String _
            , ByVal advertise_id As Integer _
            , ByVal advertise_name As String _
            , ByVal amount_total_at As Decimal _
            , ByVal amount_total_tax As Decimal _
            , ByVal amount_total As Decimal _
            , ByVal amount_total_at_true As Decimal _
            , ByVal amount_total_tax_true As Decimal _
            , ByVal amount_total_true As Decimal _
            , ByVal course_balance_total As Decimal _
            , ByVal amount_deposit As Decimal _
            , ByVal amount_receipt_uncollect As Decimal _
            , ByVal amount_receipt_all As Decimal _
            , ByVal amount_cash As Decimal _
            , ByVal amount_point_appropriation As Decimal _
            , ByVal amount_bank As Decimal _
            , ByVal amount_deposit_appropriation_cash As Decimal _
            , ByVal amount_deposit_appropriation_bank As Decimal _
            , ByVal amount_deposit_appropriation_card As Decimal _
            , ByVal amount_card_total As Decimal _
            , ByVal uncollect_payment_date As Date _
            , ByVal amount_uncollect As Decimal _
            , ByVal amount_pay_all As Decimal _
            , ByVal point_add_flag As Boolean _
            , ByVal introduce_point_flag As Boolean _
            , ByVal insurance_kbn As Common.Enums.InsuranceKbn _
            , ByVal tempreg_flag As Boolean _
            , ByVal remarks As String _
            , ByVal age As Integer _
            , ByVal accounting_unit_id As Integer _
            , ByVal birthmonth_point_flag As Boolean _
            , ByVal amount_add_tax As Decimal _
            , ByVal amount_cash_register As Decimal _
            , ByVal amount_receipt_register As Decimal _
            , ByVal change_register As Decimal _
            , ByVal account_line_id As Integer _
            , ByVal account_item_kbn As Common.Enums.AccountItemKbn _
            , ByVal treatment_id As Integer _
            , ByVal treatment_name As String _
            , ByVal course_id As Integer _
            , ByVal goods_id As Integer _
            , ByVal goods_name As String _
            , ByVal actions_id As Integer _
            , ByVal actions_name As String _
            , ByVal quantity As Decimal _
            , ByVal position_id As Integer _
            , ByVal position2_id As Integer _
            , ByVal staff_id As Integer _
            , ByVal staff2_id As Integer _
            , ByVal staff_name As String _
            , ByVal amount As Decimal _
            , ByVal no_tax_flag As Boolean _
            , ByVal amount_true As Decimal _
            , ByVal course_balance As Decimal _
            , ByVal course_account_kbn As Common.Enums.CourseAccountKbn _
            , ByVal point_flag As Boolean _
            , ByVal reservation_line_id As Integer _
            , ByVal amount_before As Decimal _
            , ByVal discount_rate As Decimal _
            , ByVal discount_amount As Decimal _
            , ByVal discount_id As Integer _
            , ByVal analysis_item_id1 As Integer _
            , ByVal analysis_item_id2 As Integer _
            , ByVal receipt_remarks As String _
            , ByVal base_id As Integer _
            , ByVal create_date As Date _
            , ByVal create_user_id As Integer _
            , ByVal update_date As Date _
            , ByVal update_user_id As Integer _
            , ByVal data_state As Common.Enums.DataState _
)
            ' Me. is required because VB is case-insensitive. Account_id = account_id written
            ' alone would refer to the parameter on both sides.
            Me.Account_id = account_id
            Me.Patient_id = patient_id
            ' Zip_code_home is the only patient contact field in this view. It is a String, so it
            ' is copied as text with leading zeros intact.
            Me.Zip_code_home = zip_code_home
            Me.Pay_date = pay_date
            Me.Pay_time = pay_time
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Amount_total_at = amount_total_at
            Me.Amount_total_tax = amount_total_tax
            Me.Amount_total = amount_total
            Me.Amount_total_at_true = amount_total_at_true
            Me.Amount_total_tax_true = amount_total_tax_true
            Me.Amount_total_true = amount_total_true
            Me.Course_balance_total = course_balance_total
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
            ' Uncollect_payment_date cannot be null. A caller passing Nothing for it stores the
            ' default Date of 1 January in year 1.
            Me.Uncollect_payment_date = uncollect_payment_date
            Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all
            Me.Point_add_flag = point_add_flag
            Me.Introduce_point_flag = introduce_point_flag
            Me.Insurance_kbn = insurance_kbn
            Me.Tempreg_flag = tempreg_flag
            Me.Remarks = remarks
            Me.Age = age
            Me.Accounting_unit_id = accounting_unit_id
            Me.Birthmonth_point_flag = birthmonth_point_flag
            Me.Amount_add_tax = amount_add_tax
            ' The three register values are stored independently of each other and of the totals
            ' above. No arithmetic links them in this constructor.
            Me.Amount_cash_register = amount_cash_register
            Me.Amount_receipt_register = amount_receipt_register
            Me.Change_register = change_register
            Me.Account_line_id = account_line_id
            ' Account_item_kbn, Course_account_kbn and the other enum parameters are stored
            ' without checking that the value is a defined member.
            Me.Account_item_kbn = account_item_kbn
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            Me.Course_id = course_id
            Me.Goods_id = goods_id
            Me.Goods_name = goods_name
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            ' Quantity, Amount, Amount_true, Amount_before, Discount_rate and Discount_amount are
            ' all Decimal and copied unchanged. Nothing here derives Amount from the other values,
            ' so the caller's figures and rounding carry through exactly as sent.
            Me.Quantity = quantity
            Me.Position_id = position_id
            Me.Position2_id = position2_id
            Me.Staff_id = staff_id
            Me.Staff2_id = staff2_id
            Me.Staff_name = staff_name
            Me.Amount = amount
            ' No_tax_flag is a Boolean. False is stored both for an explicit no and for a caller
            ' that passed Nothing.
            Me.No_tax_flag = no_tax_flag
            Me.Amount_true = amount_true
            Me.Course_balance = course_balance
            Me.Course_account_kbn = course_account_kbn
            ' Point_flag is a separate property from the header-level Point_add_flag, and each
            ' keeps whatever the caller sent.
            Me.Point_flag = point_flag
            Me.Reservation_line_id = reservation_line_id
            Me.Amount_before = amount_before
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Discount_id = discount_id
            Me.Analysis_item_id1 = analysis_item_id1
            Me.Analysis_item_id2 = analysis_item_id2
            Me.Receipt_remarks = receipt_remarks
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
#End Region

#Region "Generate from RowBase"
        ''' <summary>
        ''' Copies every property from a Schema Account_viewRow, in the same order as the list
        ''' constructor. A Nothing row stops with a NullReferenceException on the first read, before
        ''' any property is set. Because each column appears in both constructors, a new column
        ''' needs a line in each.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Account_viewRow)
            Account_id = row.Account_id
            Patient_id = row.Patient_id
            Zip_code_home = row.Zip_code_home
            Pay_date = row.Pay_date
            Pay_time = row.Pay_time
            Advertise_id = row.Advertise_id
            Advertise_name = row.Advertise_name
            Amount_total_at = row.Amount_total_at
            Amount_total_tax = row.Amount_total_tax
            Amount_total = row.Amount_total
            Amount_total_at_true = row.Amount_total_at_true
            Amount_total_tax_true = row.Amount_total_tax_true
            Amount_total_true = row.Amount_total_true
            Course_balance_total = row.Course_balance_total
            Amount_deposit = row.Amount_deposit
            Amount_receipt_uncollect = row.Amount_receipt_uncollect
            Amount_receipt_all = row.Amount_receipt_all
            Amount_cash = row.Amount_cash
            Amount_point_appropriation = row.Amount_point_appropriation
            Amount_bank = row.Amount_bank
            Amount_deposit_appropriation_cash = row.Amount_deposit_appropriation_cash
            Amount_deposit_appropriation_bank = row.Amount_deposit_appropriation_bank
            Amount_deposit_appropriation_card = row.Amount_deposit_appropriation_card
            Amount_card_total = row.Amount_card_total
            Uncollect_payment_date = row.Uncollect_payment_date
            Amount_uncollect = row.Amount_uncollect
            Amount_pay_all = row.Amount_pay_all
            Point_add_flag = row.Point_add_flag
            Introduce_point_flag = row.Introduce_point_flag
            Insurance_kbn = row.Insurance_kbn
            Tempreg_flag = row.Tempreg_flag
            Remarks = row.Remarks
            Age = row.Age
            Accounting_unit_id = row.Accounting_unit_id
            Birthmonth_point_flag = row.Birthmonth_point_flag
            Amount_add_tax = row.Amount_add_tax
            Amount_cash_register = row.Amount_cash_register
            Amount_receipt_register = row.Amount_receipt_register
            Change_register = row.Change_register
            ' Account_line_id and the fields after it come from the same row as the totals above.
            ' One object therefore holds that row's account-level and line-level values together.
            Account_line_id = row.Account_line_id
            Account_item_kbn = row.Account_item_kbn
            Treatment_id = row.Treatment_id
            Treatment_name = row.Treatment_name
            Course_id = row.Course_id
            Goods_id = row.Goods_id
            Goods_name = row.Goods_name
            Actions_id = row.Actions_id
            Actions_name = row.Actions_name
            Quantity = row.Quantity
            Position_id = row.Position_id
            Position2_id = row.Position2_id
            Staff_id = row.Staff_id
            Staff2_id = row.Staff2_id
            Staff_name = row.Staff_name
            Amount = row.Amount
            No_tax_flag = row.No_tax_flag
            Amount_true = row.Amount_true
            Course_balance = row.Course_balance
            Course_account_kbn = row.Course_account_kbn
            Point_flag = row.Point_flag
            Reservation_line_id = row.Reservation_line_id
            Amount_before = row.Amount_before
            Discount_rate = row.Discount_rate
            Discount_amount = row.Discount_amount
            Discount_id = row.Discount_id
            Analysis_item_id1 = row.Analysis_item_id1
            Analysis_item_id2 = row.Analysis_item_id2
            Receipt_remarks = row.Receipt_remarks
            Base_id = row.Base_id
            Create_date = row.Create_date
            Create_user_id = row.Create_user_id
            Update_date = row.Update_date
            Update_user_id = row.Update_user_id
            ' Data_state closes the audit block, matching the list constructor's last assignment.
            Data_state = row.Data_state
        End Sub
#End Region
        ''' <summary>
        ''' Hook reached only through the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
