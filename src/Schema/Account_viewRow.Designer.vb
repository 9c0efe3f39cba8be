Option Strict Off
Option Explicit On

Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()>  _
Public Class Account_viewRow
	Inherits System.Data.DataRow
	
	Private m_Account_viewTable As Account_viewTable
	
	Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
		MyBase.New(rb)
        m_Account_viewTable = CType(Me.Table, Account_viewTable)
    End Sub
	
    Public Property Account_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Account_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Account_idColumn) = value
        End Set
    End Property
	
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Patient_idColumn) = value
        End Set
    End Property
	
    Public Property Zip_code_home() As String
        Get
            Return CType(Me(m_Account_viewTable.Zip_code_homeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Zip_code_homeColumn) = value
        End Set
    End Property
	
    Public Property Pay_date() As Date
        Get
            Return CType(Me(m_Account_viewTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Account_viewTable.Pay_dateColumn) = value
        End Set
    End Property
	
    Public Property Pay_time() As String
        Get
            Return CType(Me(m_Account_viewTable.Pay_timeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Pay_timeColumn) = value
        End Set
    End Property
	
    Public Property Advertise_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Advertise_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Advertise_idColumn) = value
        End Set
    End Property
	
    Public Property Advertise_name() As String
        Get
            Return CType(Me(m_Account_viewTable.Advertise_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Advertise_nameColumn) = value
        End Set
    End Property
	
    Public Property Amount_total_at() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_total_atColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_total_atColumn) = value
        End Set
    End Property
	
    Public Property Amount_total_tax() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_total_taxColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_total_taxColumn) = value
        End Set
    End Property
	
    Public Property Amount_total() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_totalColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_totalColumn) = value
        End Set
    End Property
	
    Public Property Amount_total_at_true() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_total_at_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_total_at_trueColumn) = value
        End Set
    End Property
	
    Public Property Amount_total_tax_true() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_total_tax_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_total_tax_trueColumn) = value
        End Set
    End Property
	
    Public Property Amount_total_true() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_total_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_total_trueColumn) = value
        End Set
    End Property
	
    Public Property Course_balance_total() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Course_balance_totalColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Course_balance_totalColumn) = value
        End Set
    End Property
	
    Public Property Amount_deposit() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_depositColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_depositColumn) = value
        End Set
    End Property
	
    Public Property Amount_receipt_uncollect() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_receipt_uncollectColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_receipt_uncollectColumn) = value
        End Set
    End Property
	
    Public Property Amount_receipt_all() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_receipt_allColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_receipt_allColumn) = value
        End Set
    End Property
	
    Public Property Amount_cash() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_cashColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_cashColumn) = value
        End Set
    End Property
	
    Public Property Amount_point_appropriation() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_point_appropriationColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_point_appropriationColumn) = value
        End Set
    End Property
	
    Public Property Amount_bank() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_bankColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_bankColumn) = value
        End Set
    End Property
	
    Public Property Amount_deposit_appropriation_cash() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_deposit_appropriation_cashColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_deposit_appropriation_cashColumn) = value
        End Set
    End Property
	
    Public Property Amount_deposit_appropriation_bank() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_deposit_appropriation_bankColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_deposit_appropriation_bankColumn) = value
        End Set
    End Property
	
    Public Property Amount_deposit_appropriation_card() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_deposit_appropriation_cardColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_deposit_appropriation_cardColumn) = value
        End Set
    End Property
	
    Public Property Amount_card_total() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_card_totalColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_card_totalColumn) = value
        End Set
    End Property
	
    Public Property Uncollect_payment_date() As Date
        Get
            Return CType(Me(m_Account_viewTable.Uncollect_payment_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Account_viewTable.Uncollect_payment_dateColumn) = value
        End Set
    End Property
	
    Public Property Amount_uncollect() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_uncollectColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_uncollectColumn) = value
        End Set
    End Property
	
    Public Property Amount_pay_all() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_pay_allColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_pay_allColumn) = value
        End Set
    End Property
	
    Public Property Point_add_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.Point_add_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.Point_add_flagColumn) = value
        End Set
    End Property
	
    Public Property Introduce_point_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.Introduce_point_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.Introduce_point_flagColumn) = value
        End Set
    End Property
	
    Public Property Insurance_kbn() As Global.FENDAZA.Common.Enums.InsuranceKbn
        Get
            Return CType(Me(m_Account_viewTable.Insurance_kbnColumn), Global.FENDAZA.Common.Enums.InsuranceKbn)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.InsuranceKbn)
            Me(m_Account_viewTable.Insurance_kbnColumn) = value
        End Set
    End Property
	
    Public Property Tempreg_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.Tempreg_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.Tempreg_flagColumn) = value
        End Set
    End Property
	
    Public Property Remarks() As String
        Get
            Return CType(Me(m_Account_viewTable.RemarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.RemarksColumn) = value
        End Set
    End Property
	
    Public Property Age() As Integer
        Get
            Return CType(Me(m_Account_viewTable.AgeColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.AgeColumn) = value
        End Set
    End Property
	
    Public Property Accounting_unit_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Accounting_unit_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Accounting_unit_idColumn) = value
        End Set
    End Property
	
    Public Property Birthmonth_point_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.Birthmonth_point_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.Birthmonth_point_flagColumn) = value
        End Set
    End Property
	
    Public Property Amount_add_tax() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_add_taxColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_add_taxColumn) = value
        End Set
    End Property
	
    Public Property Amount_cash_register() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_cash_registerColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_cash_registerColumn) = value
        End Set
    End Property
	
    Public Property Amount_receipt_register() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_receipt_registerColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_receipt_registerColumn) = value
        End Set
    End Property
	
    Public Property Change_register() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Change_registerColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Change_registerColumn) = value
        End Set
    End Property
	
    Public Property Account_line_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Account_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Account_line_idColumn) = value
        End Set
    End Property
	
    Public Property Account_item_kbn() As Global.FENDAZA.Common.Enums.AccountItemKbn
        Get
            Return CType(Me(m_Account_viewTable.Account_item_kbnColumn), Global.FENDAZA.Common.Enums.AccountItemKbn)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.AccountItemKbn)
            Me(m_Account_viewTable.Account_item_kbnColumn) = value
        End Set
    End Property
	
    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Treatment_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Treatment_idColumn) = value
        End Set
    End Property
	
    Public Property Treatment_name() As String
        Get
            Return CType(Me(m_Account_viewTable.Treatment_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Treatment_nameColumn) = value
        End Set
    End Property
	
    Public Property Course_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Course_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Course_idColumn) = value
        End Set
    End Property
	
    Public Property Goods_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Goods_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Goods_idColumn) = value
        End Set
    End Property
	
    Public Property Goods_name() As String
        Get
            Return CType(Me(m_Account_viewTable.Goods_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Goods_nameColumn) = value
        End Set
    End Property
	
    Public Property Actions_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Actions_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Actions_idColumn) = value
        End Set
    End Property
	
    Public Property Actions_name() As String
        Get
            Return CType(Me(m_Account_viewTable.Actions_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Actions_nameColumn) = value
        End Set
    End Property
	
    Public Property Quantity() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.QuantityColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.QuantityColumn) = value
        End Set
    End Property
	
    Public Property Position_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Position_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Position_idColumn) = value
        End Set
    End Property
	
    Public Property Position2_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Position2_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Position2_idColumn) = value
        End Set
    End Property
	
    Public Property Staff_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Staff_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Staff_idColumn) = value
        End Set
    End Property
	
    Public Property Staff2_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Staff2_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Staff2_idColumn) = value
        End Set
    End Property
	
    Public Property Staff_name() As String
        Get
            Return CType(Me(m_Account_viewTable.Staff_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Staff_nameColumn) = value
        End Set
    End Property
	
    Public Property Amount() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.AmountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.AmountColumn) = value
        End Set
    End Property
	
    Public Property No_tax_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.No_tax_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.No_tax_flagColumn) = value
        End Set
    End Property
	
    Public Property Amount_true() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_trueColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_trueColumn) = value
        End Set
    End Property
	
    Public Property Course_balance() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Course_balanceColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Course_balanceColumn) = value
        End Set
    End Property
	
    Public Property Course_account_kbn() As Global.FENDAZA.Common.Enums.CourseAccountKbn
        Get
            Return CType(Me(m_Account_viewTable.Course_account_kbnColumn), Global.FENDAZA.Common.Enums.CourseAccountKbn)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.CourseAccountKbn)
            Me(m_Account_viewTable.Course_account_kbnColumn) = value
        End Set
    End Property
	
    Public Property Point_flag() As Boolean
        Get
            Return CType(Me(m_Account_viewTable.Point_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(m_Account_viewTable.Point_flagColumn) = value
        End Set
    End Property
	
    Public Property Reservation_line_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Reservation_line_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Reservation_line_idColumn) = value
        End Set
    End Property
	
    Public Property Amount_before() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Amount_beforeColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Amount_beforeColumn) = value
        End Set
    End Property
	
    Public Property Discount_rate() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Discount_rateColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Discount_rateColumn) = value
        End Set
    End Property
	
    Public Property Discount_amount() As Decimal
        Get
            Return CType(Me(m_Account_viewTable.Discount_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(m_Account_viewTable.Discount_amountColumn) = value
        End Set
    End Property
	
    Public Property Discount_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Discount_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Discount_idColumn) = value
        End Set
    End Property
	
    Public Property Analysis_item_id1() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Analysis_item_id1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Analysis_item_id1Column) = value
        End Set
    End Property
	
    Public Property Analysis_item_id2() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Analysis_item_id2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Analysis_item_id2Column) = value
        End Set
    End Property
	
    Public Property Receipt_remarks() As String
        Get
            Return CType(Me(m_Account_viewTable.Receipt_remarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Account_viewTable.Receipt_remarksColumn) = value
        End Set
    End Property
	
    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Base_idColumn) = value
        End Set
    End Property
	
    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Account_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Account_viewTable.Create_dateColumn) = value
        End Set
    End Property
	
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Create_user_idColumn) = value
        End Set
    End Property
	
    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Account_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Account_viewTable.Update_dateColumn) = value
        End Set
    End Property
	
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Account_viewTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Account_viewTable.Update_user_idColumn) = value
        End Set
    End Property
	
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_Account_viewTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(m_Account_viewTable.Data_stateColumn) = value
        End Set
    End Property
	
	Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Account_idColumn)
    End Function
	
	Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Patient_idColumn)
    End Function
	
	Public Function IsZip_code_homeColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Zip_code_homeColumn)
    End Function
	
	Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Pay_dateColumn)
    End Function
	
	Public Function IsPay_timeColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Pay_timeColumn)
    End Function
	
	Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Advertise_idColumn)
    End Function
	
	Public Function IsAdvertise_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Advertise_nameColumn)
    End Function
	
	Public Function IsAmount_total_atColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_total_atColumn)
    End Function
	
	Public Function IsAmount_total_taxColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_total_taxColumn)
    End Function
	
	Public Function IsAmount_totalColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_totalColumn)
    End Function
	
	Public Function IsAmount_total_at_trueColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_total_at_trueColumn)
    End Function
	
	Public Function IsAmount_total_tax_trueColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_total_tax_trueColumn)
    End Function
	
	Public Function IsAmount_total_trueColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_total_trueColumn)
    End Function
	
	Public Function IsCourse_balance_totalColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Course_balance_totalColumn)
    End Function
	
	Public Function IsAmount_depositColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_depositColumn)
    End Function
	
	Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_receipt_uncollectColumn)
    End Function
	
	Public Function IsAmount_receipt_allColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_receipt_allColumn)
    End Function
	
	Public Function IsAmount_cashColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_cashColumn)
    End Function
	
	Public Function IsAmount_point_appropriationColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_point_appropriationColumn)
    End Function
	
	Public Function IsAmount_bankColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_bankColumn)
    End Function
	
	Public Function IsAmount_deposit_appropriation_cashColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_deposit_appropriation_cashColumn)
    End Function
	
	Public Function IsAmount_deposit_appropriation_bankColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_deposit_appropriation_bankColumn)
    End Function
	
	Public Function IsAmount_deposit_appropriation_cardColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_deposit_appropriation_cardColumn)
    End Function
	
	Public Function IsAmount_card_totalColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_card_totalColumn)
    End Function
	
	Public Function IsUncollect_payment_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Uncollect_payment_dateColumn)
    End Function
	
	Public Function IsAmount_uncollectColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_uncollectColumn)
    End Function
	
	Public Function IsAmount_pay_allColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_pay_allColumn)
    End Function
	
	Public Function IsPoint_add_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Point_add_flagColumn)
    End Function
	
	Public Function IsIntroduce_point_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Introduce_point_flagColumn)
    End Function
	
	Public Function IsInsurance_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Insurance_kbnColumn)
    End Function
	
	Public Function IsTempreg_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Tempreg_flagColumn)
    End Function
	
	Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.RemarksColumn)
    End Function
	
	Public Function IsAgeColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.AgeColumn)
    End Function
	
	Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Accounting_unit_idColumn)
    End Function
	
	Public Function IsBirthmonth_point_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Birthmonth_point_flagColumn)
    End Function
	
	Public Function IsAmount_add_taxColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_add_taxColumn)
    End Function
	
	Public Function IsAmount_cash_registerColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_cash_registerColumn)
    End Function
	
	Public Function IsAmount_receipt_registerColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_receipt_registerColumn)
    End Function
	
	Public Function IsChange_registerColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Change_registerColumn)
    End Function
	
	Public Function IsAccount_line_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Account_line_idColumn)
    End Function
	
	Public Function IsAccount_item_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Account_item_kbnColumn)
    End Function
	
	Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Treatment_idColumn)
    End Function
	
	Public Function IsTreatment_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Treatment_nameColumn)
    End Function
	
	Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Course_idColumn)
    End Function
	
	Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Goods_idColumn)
    End Function
	
	Public Function IsGoods_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Goods_nameColumn)
    End Function
	
	Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Actions_idColumn)
    End Function
	
	Public Function IsActions_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Actions_nameColumn)
    End Function
	
	Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.QuantityColumn)
    End Function
	
	Public Function IsPosition_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Position_idColumn)
    End Function
	
	Public Function IsPosition2_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Position2_idColumn)
    End Function
	
	Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Staff_idColumn)
    End Function
	
	Public Function IsStaff2_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Staff2_idColumn)
    End Function
	
	Public Function IsStaff_nameColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Staff_nameColumn)
    End Function
	
	Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.AmountColumn)
    End Function
	
	Public Function IsNo_tax_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.No_tax_flagColumn)
    End Function
	
	Public Function IsAmount_trueColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_trueColumn)
    End Function
	
	Public Function IsCourse_balanceColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Course_balanceColumn)
    End Function
	
	Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Course_account_kbnColumn)
    End Function
	
	Public Function IsPoint_flagColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Point_flagColumn)
    End Function
	
	Public Function IsReservation_line_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Reservation_line_idColumn)
    End Function
	
	Public Function IsAmount_beforeColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Amount_beforeColumn)
    End Function
	
	Public Function IsDiscount_rateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Discount_rateColumn)
    End Function
	
	Public Function IsDiscount_amountColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Discount_amountColumn)
    End Function
	
	Public Function IsDiscount_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Discount_idColumn)
    End Function
	
	Public Function IsAnalysis_item_id1ColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Analysis_item_id1Column)
    End Function
	
	Public Function IsAnalysis_item_id2ColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Analysis_item_id2Column)
    End Function
	
	Public Function IsReceipt_remarksColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Receipt_remarksColumn)
    End Function
	
	Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Base_idColumn)
    End Function
	
	Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Create_dateColumn)
    End Function
	
	Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Create_user_idColumn)
    End Function
	
	Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Update_dateColumn)
    End Function
	
	Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Update_user_idColumn)
    End Function
	
	Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Account_viewTable.Data_stateColumn)
    End Function
	
	Public Sub SetAccount_idColumnNull()
        Me(m_Account_viewTable.Account_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPatient_idColumnNull()
        Me(m_Account_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetZip_code_homeColumnNull()
        Me(m_Account_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPay_dateColumnNull()
        Me(m_Account_viewTable.Pay_dateColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPay_timeColumnNull()
        Me(m_Account_viewTable.Pay_timeColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAdvertise_idColumnNull()
        Me(m_Account_viewTable.Advertise_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAdvertise_nameColumnNull()
        Me(m_Account_viewTable.Advertise_nameColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_total_atColumnNull()
        Me(m_Account_viewTable.Amount_total_atColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_total_taxColumnNull()
        Me(m_Account_viewTable.Amount_total_taxColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_totalColumnNull()
        Me(m_Account_viewTable.Amount_totalColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_total_at_trueColumnNull()
        Me(m_Account_viewTable.Amount_total_at_trueColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_total_tax_trueColumnNull()
        Me(m_Account_viewTable.Amount_total_tax_trueColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_total_trueColumnNull()
        Me(m_Account_viewTable.Amount_total_trueColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCourse_balance_totalColumnNull()
        Me(m_Account_viewTable.Course_balance_totalColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_depositColumnNull()
        Me(m_Account_viewTable.Amount_depositColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_receipt_uncollectColumnNull()
        Me(m_Account_viewTable.Amount_receipt_uncollectColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_receipt_allColumnNull()
        Me(m_Account_viewTable.Amount_receipt_allColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_cashColumnNull()
        Me(m_Account_viewTable.Amount_cashColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_point_appropriationColumnNull()
        Me(m_Account_viewTable.Amount_point_appropriationColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_bankColumnNull()
        Me(m_Account_viewTable.Amount_bankColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_deposit_appropriation_cashColumnNull()
        Me(m_Account_viewTable.Amount_deposit_appropriation_cashColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_deposit_appropriation_bankColumnNull()
        Me(m_Account_viewTable.Amount_deposit_appropriation_bankColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_deposit_appropriation_cardColumnNull()
        Me(m_Account_viewTable.Amount_deposit_appropriation_cardColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_card_totalColumnNull()
        Me(m_Account_viewTable.Amount_card_totalColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetUncollect_payment_dateColumnNull()
        Me(m_Account_viewTable.Uncollect_payment_dateColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_uncollectColumnNull()
        Me(m_Account_viewTable.Amount_uncollectColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_pay_allColumnNull()
        Me(m_Account_viewTable.Amount_pay_allColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPoint_add_flagColumnNull()
        Me(m_Account_viewTable.Point_add_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetIntroduce_point_flagColumnNull()
        Me(m_Account_viewTable.Introduce_point_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetInsurance_kbnColumnNull()
        Me(m_Account_viewTable.Insurance_kbnColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetTempreg_flagColumnNull()
        Me(m_Account_viewTable.Tempreg_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetRemarksColumnNull()
        Me(m_Account_viewTable.RemarksColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAgeColumnNull()
        Me(m_Account_viewTable.AgeColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAccounting_unit_idColumnNull()
        Me(m_Account_viewTable.Accounting_unit_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetBirthmonth_point_flagColumnNull()
        Me(m_Account_viewTable.Birthmonth_point_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_add_taxColumnNull()
        Me(m_Account_viewTable.Amount_add_taxColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_cash_registerColumnNull()
        Me(m_Account_viewTable.Amount_cash_registerColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_receipt_registerColumnNull()
        Me(m_Account_viewTable.Amount_receipt_registerColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetChange_registerColumnNull()
        Me(m_Account_viewTable.Change_registerColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAccount_line_idColumnNull()
        Me(m_Account_viewTable.Account_line_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAccount_item_kbnColumnNull()
        Me(m_Account_viewTable.Account_item_kbnColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetTreatment_idColumnNull()
        Me(m_Account_viewTable.Treatment_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetTreatment_nameColumnNull()
        Me(m_Account_viewTable.Treatment_nameColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCourse_idColumnNull()
        Me(m_Account_viewTable.Course_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetGoods_idColumnNull()
        Me(m_Account_viewTable.Goods_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetGoods_nameColumnNull()
        Me(m_Account_viewTable.Goods_nameColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetActions_idColumnNull()
        Me(m_Account_viewTable.Actions_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetActions_nameColumnNull()
        Me(m_Account_viewTable.Actions_nameColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetQuantityColumnNull()
        Me(m_Account_viewTable.QuantityColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPosition_idColumnNull()
        Me(m_Account_viewTable.Position_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPosition2_idColumnNull()
        Me(m_Account_viewTable.Position2_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetStaff_idColumnNull()
        Me(m_Account_viewTable.Staff_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetStaff2_idColumnNull()
        Me(m_Account_viewTable.Staff2_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetStaff_nameColumnNull()
        Me(m_Account_viewTable.Staff_nameColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmountColumnNull()
        Me(m_Account_viewTable.AmountColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetNo_tax_flagColumnNull()
        Me(m_Account_viewTable.No_tax_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_trueColumnNull()
        Me(m_Account_viewTable.Amount_trueColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCourse_balanceColumnNull()
        Me(m_Account_viewTable.Course_balanceColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCourse_account_kbnColumnNull()
        Me(m_Account_viewTable.Course_account_kbnColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetPoint_flagColumnNull()
        Me(m_Account_viewTable.Point_flagColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetReservation_line_idColumnNull()
        Me(m_Account_viewTable.Reservation_line_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAmount_beforeColumnNull()
        Me(m_Account_viewTable.Amount_beforeColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetDiscount_rateColumnNull()
        Me(m_Account_viewTable.Discount_rateColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetDiscount_amountColumnNull()
        Me(m_Account_viewTable.Discount_amountColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetDiscount_idColumnNull()
        Me(m_Account_viewTable.Discount_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAnalysis_item_id1ColumnNull()
        Me(m_Account_viewTable.Analysis_item_id1Column) = System.Convert.DBNull
    End Sub
	
	Public Sub SetAnalysis_item_id2ColumnNull()
        Me(m_Account_viewTable.Analysis_item_id2Column) = System.Convert.DBNull
    End Sub
	
	Public Sub SetReceipt_remarksColumnNull()
        Me(m_Account_viewTable.Receipt_remarksColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetBase_idColumnNull()
        Me(m_Account_viewTable.Base_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCreate_dateColumnNull()
        Me(m_Account_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetCreate_user_idColumnNull()
        Me(m_Account_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetUpdate_dateColumnNull()
        Me(m_Account_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetUpdate_user_idColumnNull()
        Me(m_Account_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
	
	Public Sub SetData_stateColumnNull()
        Me(m_Account_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
