' Business-layer account record, inheriting its properties from Models.Account and adding only
' constructors. Besides the patient, pay date and time, and the base and audit fields, it holds
' Decimal totals with parallel _true counterparts, payment amounts split by method, deposit
' appropriations, uncollected amounts, register cash and change, point and receipt flags, an
' Enums.InsuranceKbn value and online payment process fields. Instances come empty, from
' forty-nine positional values, or copied from a schema AccountRow. Both filling constructors
' assign the same forty-nine properties in the same order and do no arithmetic, so no total is
' checked against its parts.
Option Strict On
Option Explicit On
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports Entity = FENDAZA.Schema

Namespace Business
    Public Class Account
        Inherits Models.Account

#Region "Constructors"
        Public Sub New()
            ' With the empty InitializeClass, amounts and flags keep the defaults of
            ' Models.Account.
            InitializeClass()
        End Sub
        ''' <summary>
        ''' Many of the forty-nine parameters are Decimal amounts that sit next to each other. A
        ''' call that swaps two of them still compiles and silently stores, for example, a cash
        ''' amount as a bank amount, so argument order must match this signature exactly.
        ''' </summary>
        Public Sub New(ByVal account_id As System.Int32, ByVal patient_id As System.Int32, ByVal pay_date As DateTime, ByVal pay_time As System.String, ByVal advertise_id As System.Int32, ByVal amount_total_at As System.Decimal, ByVal amount_total_tax As System.Decimal, ByVal amount_total As System.Decimal, ByVal amount_total_at_true As System.Decimal, ByVal amount_total_tax_true As System.Decimal, ByVal amount_total_true As System.Decimal, ByVal course_balance_total As System.Decimal, ByVal amount_deposit As System.Decimal, ByVal amount_receipt_uncollect As System.Decimal, ByVal amount_receipt_all As System.Decimal, ByVal amount_cash As System.Decimal, ByVal amount_point_appropriation As System.Decimal, ByVal amount_bank As System.Decimal, ByVal amount_deposit_appropriation_cash As System.Decimal, ByVal amount_deposit_appropriation_bank As System.Decimal, ByVal amount_deposit_appropriation_card As System.Decimal, ByVal amount_card_total As System.Decimal, ByVal uncollect_payment_date As DateTime, ByVal amount_uncollect As System.Decimal, ByVal amount_pay_all As System.Decimal, ByVal point_add_flag As System.Boolean, ByVal introduce_point_flag As System.Boolean, ByVal insurance_kbn As Enums.InsuranceKbn, ByVal tempreg_flag As System.Boolean, ByVal remarks As System.String, ByVal age As System.Int32, ByVal accounting_unit_id As System.Int32, ByVal birthmonth_point_flag As System.Boolean, ByVal discount_id As System.Int32, ByVal print_receipt_flag As System.Boolean, ByVal online_payment_state As System.Int32, ByVal process_id As System.String, ByVal process_pass As System.String, ByVal amount_add_tax As System.Decimal, ByVal amount_cash_register As System.Decimal, ByVal amount_receipt_register As System.Decimal, ByVal change_register As System.Decimal, ByVal receipt_remarks As System.String, ByVal base_id As System.Int32, ByVal create_date As DateTime, ByVal create_user_id As System.Int32, ByVal update_date As DateTime, ByVal update_user_id As System.Int32, ByVal data_state As Enums.DataState)
            MyBase.New()
            Me.Account_id = account_id : Me.Patient_id = patient_id : Me.Pay_date = pay_date : Me.Pay_time = pay_time
            Me.Advertise_id = advertise_id : Me.Amount_total_at = amount_total_at : Me.Amount_total_tax = amount_total_tax : Me.Amount_total = amount_total
            ' Each total is stored twice, as the plain triple and as its _true triple, and the two
            ' are separate values. Setting one never updates the other, so callers supply both.
            Me.Amount_total_at_true = amount_total_at_true : Me.Amount_total_tax_true = amount_total_tax_true : Me.Amount_total_true = amount_total_true : Me.Course_balance_total = course_balance_total
            Me.Amount_deposit = amount_deposit : Me.Amount_receipt_uncollect = amount_receipt_uncollect : Me.Amount_receipt_all = amount_receipt_all : Me.Amount_cash = amount_cash
            Me.Amount_point_appropriation = amount_point_appropriation : Me.Amount_bank = amount_bank : Me.Amount_deposit_appropriation_cash = amount_deposit_appropriation_cash : Me.Amount_deposit_appropriation_bank = amount_deposit_appropriation_bank
            ' Uncollect_payment_date is a non-nullable DateTime, so the record holds some date
            ' here even when Amount_uncollect is zero.
            Me.Amount_deposit_appropriation_card = amount_deposit_appropriation_card : Me.Amount_card_total = amount_card_total : Me.Uncollect_payment_date = uncollect_payment_date : Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all : Me.Point_add_flag = point_add_flag : Me.Introduce_point_flag = introduce_point_flag : Me.Insurance_kbn = insurance_kbn
            ' Age is stored as passed, not derived from any birth date, so it is only as current
            ' as the caller's value.
            Me.Tempreg_flag = tempreg_flag : Me.Remarks = remarks : Me.Age = age : Me.Accounting_unit_id = accounting_unit_id
            Me.Birthmonth_point_flag = birthmonth_point_flag : Me.Discount_id = discount_id : Me.Print_receipt_flag = print_receipt_flag : Me.Online_payment_state = online_payment_state
            Me.Process_id = process_id : Me.Process_pass = process_pass : Me.Amount_add_tax = amount_add_tax : Me.Amount_cash_register = amount_cash_register
            Me.Amount_receipt_register = amount_receipt_register : Me.Change_register = change_register : Me.Receipt_remarks = receipt_remarks : Me.Base_id = base_id
            Me.Create_date = create_date : Me.Create_user_id = create_user_id : Me.Update_date = update_date : Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies the schema row field by field under Option Strict. Insurance_kbn and Data_state
        ''' compile only while the row exposes types that convert implicitly to Enums.InsuranceKbn
        ''' and Enums.DataState, so a schema change to those columns shows up as a build error here.
        ''' </summary>
        Public Sub New(ByVal row As Entity.AccountRow)
            Account_id = row.Account_id : Patient_id = row.Patient_id : Pay_date = row.Pay_date : Pay_time = row.Pay_time
            Advertise_id = row.Advertise_id : Amount_total_at = row.Amount_total_at : Amount_total_tax = row.Amount_total_tax : Amount_total = row.Amount_total
            Amount_total_at_true = row.Amount_total_at_true : Amount_total_tax_true = row.Amount_total_tax_true : Amount_total_true = row.Amount_total_true : Course_balance_total = row.Course_balance_total
            Amount_deposit = row.Amount_deposit : Amount_receipt_uncollect = row.Amount_receipt_uncollect : Amount_receipt_all = row.Amount_receipt_all : Amount_cash = row.Amount_cash
            Amount_point_appropriation = row.Amount_point_appropriation : Amount_bank = row.Amount_bank : Amount_deposit_appropriation_cash = row.Amount_deposit_appropriation_cash : Amount_deposit_appropriation_bank = row.Amount_deposit_appropriation_bank
            Amount_deposit_appropriation_card = row.Amount_deposit_appropriation_card : Amount_card_total = row.Amount_card_total : Uncollect_payment_date = row.Uncollect_payment_date : Amount_uncollect = row.Amount_uncollect
            Amount_pay_all = row.Amount_pay_all : Point_add_flag = row.Point_add_flag : Introduce_point_flag = row.Introduce_point_flag : Insurance_kbn = row.Insurance_kbn
            Tempreg_flag = row.Tempreg_flag : Remarks = row.Remarks : Age = row.Age : Accounting_unit_id = row.Accounting_unit_id
            Birthmonth_point_flag = row.Birthmonth_point_flag : Discount_id = row.Discount_id : Print_receipt_flag = row.Print_receipt_flag : Online_payment_state = row.Online_payment_state
            Process_id = row.Process_id : Process_pass = row.Process_pass : Amount_add_tax = row.Amount_add_tax : Amount_cash_register = row.Amount_cash_register
            Amount_receipt_register = row.Amount_receipt_register : Change_register = row.Change_register : Receipt_remarks = row.Receipt_remarks : Base_id = row.Base_id
            Create_date = row.Create_date : Create_user_id = row.Create_user_id : Update_date = row.Update_date : Update_user_id = row.Update_user_id
            ' Data_state is copied from the row like any other field, so the object reports
            ' whatever state the row recorded.
            Data_state = row.Data_state
        End Sub
        ''' <summary>
        ''' Called only by the parameterless constructor; the two filling constructors bypass it.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
#End Region

    End Class
End Namespace
