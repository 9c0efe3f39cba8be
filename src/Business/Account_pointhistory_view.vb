' Creates business-layer records of one account/point history view entry by filling the properties
' inherited from the model class, with no logic beyond copying values. Callers choose one of three
' constructors: an empty object, one built from 40 separately passed values, or one copied column
' by column from a schema row. The two filling constructors set the same 40 properties in the same
' order, so an object built either way carries the same fields. Only the parameterless path runs
' the InitializeClass hook, which is currently empty.
Namespace Business
    
    ''' <summary>
    ''' Adds only constructors to the inherited model, and every property written here is declared
    ''' on the base type, so a new column must be copied in both filling constructors to keep them
    ''' in step.
    ''' </summary>
    Public Class Account_pointhistory_view
        Inherits FENDAZA.Models.Account_pointhistory_view
        
        ''' <summary>
        ''' Leaves every inherited property at whatever the base constructor gives it, and callers
        ''' set fields afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Runs after MyBase.New, so any setup added to InitializeClass sees a constructed
            ' base; the other two constructors never call it.
            InitializeClass
        End Sub
        
        ''' <summary>
        ''' Copies each argument straight into the matching property with no validation, conversion
        ''' or rounding, so totals such as Amount_total and Point_all are stored as given and are
        ''' not recomputed from their parts. The two kind arguments are typed enums, so raw integers
        ''' need an explicit cast. Many neighbouring parameters share the Decimal type, so a swapped
        ''' argument still compiles.
        ''' </summary>
        Public Sub New(ByVal data_kbn As FENDAZA.Common.Enums.AccountPointhistoryKbn, ByVal data_id As Integer, ByVal patient_id As Integer, ByVal pay_date As Date, ByVal pay_time As String, ByVal advertise_id As Integer, ByVal amount_total_at As Decimal, ByVal amount_total_tax As Decimal, ByVal amount_total As Decimal, ByVal amount_total_at_true As Decimal, ByVal amount_total_tax_true As Decimal, ByVal amount_total_true As Decimal, ByVal course_balance_total As Decimal, ByVal amount_deposit As Decimal, ByVal amount_receipt_uncollect As Decimal, ByVal amount_receipt_all As Decimal, ByVal amount_cash As Decimal, ByVal amount_point_appropriation As Decimal, ByVal amount_bank As Decimal, ByVal amount_deposit_appropriation_cash As Decimal, ByVal amount_deposit_appropriation_bank As Decimal, ByVal amount_deposit_appropriation_card As Decimal, ByVal amount_card_total As Decimal, ByVal uncollect_payment_date As Date, ByVal amount_uncollect As Decimal, ByVal amount_pay_all As Decimal, ByVal tempreg_flag As Boolean, ByVal accounting_unit_id As Integer, ByVal amount_add_tax As Decimal, ByVal point_kbn As FENDAZA.Common.Enums.PointKbn, ByVal point_cash As Decimal, ByVal point_bank As Decimal, ByVal point_card As Decimal, ByVal point_introduce As Decimal, ByVal point_birthmonth As Decimal, ByVal point_appropriation As Decimal, ByVal point_regulation As Decimal, ByVal point_all As Decimal, ByVal account_remarks As String, ByVal point_remarks As String)
            MyBase.New
            Me.Data_kbn = data_kbn
            Me.Data_id = data_id
            Me.Patient_id = patient_id
            Me.Pay_date = pay_date
            Me.Pay_time = pay_time
            Me.Advertise_id = advertise_id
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
            Me.Uncollect_payment_date = uncollect_payment_date
            Me.Amount_uncollect = amount_uncollect
            Me.Amount_pay_all = amount_pay_all
            Me.Tempreg_flag = tempreg_flag
            Me.Accounting_unit_id = accounting_unit_id
            Me.Amount_add_tax = amount_add_tax
            Me.Point_kbn = point_kbn
            Me.Point_cash = point_cash
            Me.Point_bank = point_bank
            Me.Point_card = point_card
            Me.Point_introduce = point_introduce
            Me.Point_birthmonth = point_birthmonth
            Me.Point_appropriation = point_appropriation
            Me.Point_regulation = point_regulation
            Me.Point_all = point_all
            Me.Account_remarks = account_remarks
            Me.Point_remarks = point_remarks
        End Sub
        
        ''' <summary>
        ''' Reads each of the same 40 values through the row property of the same name, and whatever
        ''' those getters return or raise for a missing value passes straight through unchecked. The
        ''' row must not be Nothing, since its members are read at once.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Account_pointhistory_viewRow)
            MyBase.New
            Me.Data_kbn = row.Data_kbn
            Me.Data_id = row.Data_id
            Me.Patient_id = row.Patient_id
            Me.Pay_date = row.Pay_date
            Me.Pay_time = row.Pay_time
            Me.Advertise_id = row.Advertise_id
            Me.Amount_total_at = row.Amount_total_at
            Me.Amount_total_tax = row.Amount_total_tax
            Me.Amount_total = row.Amount_total
            Me.Amount_total_at_true = row.Amount_total_at_true
            Me.Amount_total_tax_true = row.Amount_total_tax_true
            Me.Amount_total_true = row.Amount_total_true
            Me.Course_balance_total = row.Course_balance_total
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
            Me.Uncollect_payment_date = row.Uncollect_payment_date
            Me.Amount_uncollect = row.Amount_uncollect
            Me.Amount_pay_all = row.Amount_pay_all
            Me.Tempreg_flag = row.Tempreg_flag
            Me.Accounting_unit_id = row.Accounting_unit_id
            Me.Amount_add_tax = row.Amount_add_tax
            Me.Point_kbn = row.Point_kbn
            Me.Point_cash = row.Point_cash
            Me.Point_bank = row.Point_bank
            Me.Point_card = row.Point_card
            Me.Point_introduce = row.Point_introduce
            Me.Point_birthmonth = row.Point_birthmonth
            Me.Point_appropriation = row.Point_appropriation
            Me.Point_regulation = row.Point_regulation
            Me.Point_all = row.Point_all
            Me.Account_remarks = row.Account_remarks
            Me.Point_remarks = row.Point_remarks
        End Sub
        
        ''' <summary>
        ''' Default-setup hook reached only from the parameterless constructor; with an empty body,
        ''' that constructor currently behaves like MyBase.New alone.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub
    End Class
End Namespace
