Imports FENDAZA.Common.Enums

Namespace Schema
'''<summary>
'''Represents strongly typed DataRow for the Accountline_pointhistory_view table.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class Accountline_pointhistory_viewRow
    Inherits Global.System.Data.DataRow
    
    Private tableAccountline_pointhistory_view As Accountline_pointhistory_viewTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableAccountline_pointhistory_view = CType(Me.Table,Accountline_pointhistory_viewTable)
    End Sub
    
    Public Property Data_kbn() As AccountPointhistoryKbn
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Data_kbnColumn),AccountPointhistoryKbn)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Data_kbnColumn) = value
        End Set
    End Property
    
    Public Property Data_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Data_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Data_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Pay_date() As Date
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Pay_dateColumn),Date)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Pay_dateColumn) = value
        End Set
    End Property
    
    Public Property Pay_time() As String
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Pay_timeColumn),String)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Pay_timeColumn) = value
        End Set
    End Property
    
    Public Property Advertise_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Advertise_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Advertise_idColumn) = value
        End Set
    End Property
    
    Public Property Advertise_name() As String
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Advertise_nameColumn),String)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Advertise_nameColumn) = value
        End Set
    End Property
    
    Public Property Amount_total_at() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_total_atColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_total_atColumn) = value
        End Set
    End Property
    
    Public Property Amount_total_tax() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_total_taxColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_total_taxColumn) = value
        End Set
    End Property
    
    Public Property Amount_total() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_totalColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_totalColumn) = value
        End Set
    End Property
    
    Public Property Amount_total_at_true() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_total_at_trueColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_total_at_trueColumn) = value
        End Set
    End Property
    
    Public Property Amount_total_tax_true() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_total_tax_trueColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_total_tax_trueColumn) = value
        End Set
    End Property
    
    Public Property Amount_total_true() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_total_trueColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_total_trueColumn) = value
        End Set
    End Property
    
    Public Property Amount_deposit() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_depositColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_depositColumn) = value
        End Set
    End Property
    
    Public Property Amount_receipt_uncollect() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_receipt_uncollectColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_receipt_uncollectColumn) = value
        End Set
    End Property
    
    Public Property Amount_receipt_all() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_receipt_allColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_receipt_allColumn) = value
        End Set
    End Property
    
    Public Property Amount_cash() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_cashColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_cashColumn) = value
        End Set
    End Property
    
    Public Property Amount_point_appropriation() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_point_appropriationColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_point_appropriationColumn) = value
        End Set
    End Property
    
    Public Property Amount_bank() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_bankColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_bankColumn) = value
        End Set
    End Property
    
    Public Property Amount_deposit_appropriation_cash() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cashColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cashColumn) = value
        End Set
    End Property
    
    Public Property Amount_deposit_appropriation_bank() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_bankColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_bankColumn) = value
        End Set
    End Property
    
    Public Property Amount_deposit_appropriation_card() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cardColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cardColumn) = value
        End Set
    End Property
    
    Public Property Amount_card_total() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_card_totalColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_card_totalColumn) = value
        End Set
    End Property
    
    Public Property Amount_uncollect() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_uncollectColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_uncollectColumn) = value
        End Set
    End Property
    
    Public Property Amount_pay_all() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_pay_allColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_pay_allColumn) = value
        End Set
    End Property
    
    Public Property Tempreg_flag() As Boolean
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Tempreg_flagColumn),Boolean)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Tempreg_flagColumn) = value
        End Set
    End Property
    
    Public Property Accounting_unit_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Accounting_unit_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Accounting_unit_idColumn) = value
        End Set
    End Property
    
    Public Property Amount_add_tax() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_add_taxColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_add_taxColumn) = value
        End Set
    End Property
    
    Public Property Account_line_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Account_line_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Account_line_idColumn) = value
        End Set
    End Property
    
    Public Property Account_item_kbn() As AccountItemKbn
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Account_item_kbnColumn),AccountItemKbn)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Account_item_kbnColumn) = value
        End Set
    End Property
    
    Public Property Treatment_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Treatment_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Treatment_idColumn) = value
        End Set
    End Property
    
    Public Property Course_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Course_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Course_idColumn) = value
        End Set
    End Property
    
    Public Property Goods_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Goods_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Goods_idColumn) = value
        End Set
    End Property
    
    Public Property Actions_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Actions_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Actions_idColumn) = value
        End Set
    End Property
    
    Public Property Actions_name() As String
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Actions_nameColumn),String)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Actions_nameColumn) = value
        End Set
    End Property
    
    Public Property Quantity() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.QuantityColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.QuantityColumn) = value
        End Set
    End Property
    
    Public Property Staff_id() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Staff_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Staff_idColumn) = value
        End Set
    End Property
    
    Public Property Amount() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.AmountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.AmountColumn) = value
        End Set
    End Property
    
    Public Property Amount_true() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_trueColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_trueColumn) = value
        End Set
    End Property
    
    Public Property Course_account_kbn() As CourseAccountKbn
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Course_account_kbnColumn),CourseAccountKbn)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Course_account_kbnColumn) = value
        End Set
    End Property
    
    Public Property Amount_before() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Amount_beforeColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Amount_beforeColumn) = value
        End Set
    End Property
    
    Public Property Discount_rate() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Discount_rateColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Discount_rateColumn) = value
        End Set
    End Property
    
    Public Property Discount_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Discount_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Discount_amountColumn) = value
        End Set
    End Property
    
    Public Property Analysis_item_id1() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Analysis_item_id1Column),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Analysis_item_id1Column) = value
        End Set
    End Property
    
    Public Property Analysis_item_id2() As Integer
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Analysis_item_id2Column),Integer)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Analysis_item_id2Column) = value
        End Set
    End Property
    
    Public Property Point_kbn() As PointKbn
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_kbnColumn),PointKbn)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_kbnColumn) = value
        End Set
    End Property
    
    Public Property Point_cash() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_cashColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_cashColumn) = value
        End Set
    End Property
    
    Public Property Point_bank() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_bankColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_bankColumn) = value
        End Set
    End Property
    
    Public Property Point_card() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_cardColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_cardColumn) = value
        End Set
    End Property
    
    Public Property Point_introduce() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_introduceColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_introduceColumn) = value
        End Set
    End Property
    
    Public Property Point_birthmonth() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_birthmonthColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_birthmonthColumn) = value
        End Set
    End Property
    
    Public Property Point_appropriation() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_appropriationColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_appropriationColumn) = value
        End Set
    End Property
    
    Public Property Point_regulation() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_regulationColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_regulationColumn) = value
        End Set
    End Property
    
    Public Property Point_all() As Decimal
        Get
            Return CType(Me(Me.tableAccountline_pointhistory_view.Point_allColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccountline_pointhistory_view.Point_allColumn) = value
        End Set
    End Property
    
    Public Function IsData_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Data_kbnColumn)
    End Function
    
    Public Function IsData_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Data_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Patient_idColumn)
    End Function
    
    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Pay_dateColumn)
    End Function
    
    Public Function IsPay_timeColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Pay_timeColumn)
    End Function
    
    Public Function IsAdvertise_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Advertise_idColumn)
    End Function
    
    Public Function IsAdvertise_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Advertise_nameColumn)
    End Function
    
    Public Function IsAmount_total_atColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_total_atColumn)
    End Function
    
    Public Function IsAmount_total_taxColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_total_taxColumn)
    End Function
    
    Public Function IsAmount_totalColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_totalColumn)
    End Function
    
    Public Function IsAmount_total_at_trueColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_total_at_trueColumn)
    End Function
    
    Public Function IsAmount_total_tax_trueColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_total_tax_trueColumn)
    End Function
    
    Public Function IsAmount_total_trueColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_total_trueColumn)
    End Function
    
    Public Function IsAmount_depositColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_depositColumn)
    End Function
    
    Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_receipt_uncollectColumn)
    End Function
    
    Public Function IsAmount_receipt_allColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_receipt_allColumn)
    End Function
    
    Public Function IsAmount_cashColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_cashColumn)
    End Function
    
    Public Function IsAmount_point_appropriationColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_point_appropriationColumn)
    End Function
    
    Public Function IsAmount_bankColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_bankColumn)
    End Function
    
    Public Function IsAmount_deposit_appropriation_cashColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cashColumn)
    End Function
    
    Public Function IsAmount_deposit_appropriation_bankColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_bankColumn)
    End Function
    
    Public Function IsAmount_deposit_appropriation_cardColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cardColumn)
    End Function
    
    Public Function IsAmount_card_totalColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_card_totalColumn)
    End Function
    
    Public Function IsAmount_uncollectColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_uncollectColumn)
    End Function
    
    Public Function IsAmount_pay_allColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_pay_allColumn)
    End Function
    
    Public Function IsTempreg_flagColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Tempreg_flagColumn)
    End Function
    
    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Accounting_unit_idColumn)
    End Function
    
    Public Function IsAmount_add_taxColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_add_taxColumn)
    End Function
    
    Public Function IsAccount_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Account_line_idColumn)
    End Function
    
    Public Function IsAccount_item_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Account_item_kbnColumn)
    End Function
    
    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Treatment_idColumn)
    End Function
    
    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Course_idColumn)
    End Function
    
    Public Function IsGoods_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Goods_idColumn)
    End Function
    
    Public Function IsActions_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Actions_idColumn)
    End Function
    
    Public Function IsActions_nameColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Actions_nameColumn)
    End Function
    
    Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.QuantityColumn)
    End Function
    
    Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Staff_idColumn)
    End Function
    
    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.AmountColumn)
    End Function
    
    Public Function IsAmount_trueColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_trueColumn)
    End Function
    
    Public Function IsCourse_account_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Course_account_kbnColumn)
    End Function
    
    Public Function IsAmount_beforeColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Amount_beforeColumn)
    End Function
    
    Public Function IsDiscount_rateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Discount_rateColumn)
    End Function
    
    Public Function IsDiscount_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Discount_amountColumn)
    End Function
    
    Public Function IsAnalysis_item_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Analysis_item_id1Column)
    End Function
    
    Public Function IsAnalysis_item_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Analysis_item_id2Column)
    End Function
    
    Public Function IsPoint_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_kbnColumn)
    End Function
    
    Public Function IsPoint_cashColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_cashColumn)
    End Function
    
    Public Function IsPoint_bankColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_bankColumn)
    End Function
    
    Public Function IsPoint_cardColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_cardColumn)
    End Function
    
    Public Function IsPoint_introduceColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_introduceColumn)
    End Function
    
    Public Function IsPoint_birthmonthColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_birthmonthColumn)
    End Function
    
    Public Function IsPoint_appropriationColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_appropriationColumn)
    End Function
    
    Public Function IsPoint_regulationColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_regulationColumn)
    End Function
    
    Public Function IsPoint_allColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccountline_pointhistory_view.Point_allColumn)
    End Function
    
    Public Sub SetData_kbnColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Data_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Data_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPay_dateColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Pay_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPay_timeColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Pay_timeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAdvertise_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Advertise_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAdvertise_nameColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Advertise_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_total_atColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_total_atColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_total_taxColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_total_taxColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_totalColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_totalColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_total_at_trueColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_total_at_trueColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_total_tax_trueColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_total_tax_trueColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_total_trueColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_total_trueColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_depositColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_depositColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_receipt_uncollectColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_receipt_uncollectColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_receipt_allColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_receipt_allColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_cashColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_cashColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_point_appropriationColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_point_appropriationColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_bankColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_bankColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_deposit_appropriation_cashColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cashColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_deposit_appropriation_bankColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_bankColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_deposit_appropriation_cardColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_deposit_appropriation_cardColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_card_totalColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_card_totalColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_uncollectColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_uncollectColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_pay_allColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_pay_allColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTempreg_flagColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Tempreg_flagColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Accounting_unit_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_add_taxColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_add_taxColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_line_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Account_line_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAccount_item_kbnColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Account_item_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Treatment_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Course_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetGoods_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Goods_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetActions_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Actions_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetActions_nameColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Actions_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetQuantityColumnNull()
        Me(Me.tableAccountline_pointhistory_view.QuantityColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStaff_idColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Staff_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmountColumnNull()
        Me(Me.tableAccountline_pointhistory_view.AmountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_trueColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_trueColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCourse_account_kbnColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Course_account_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_beforeColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Amount_beforeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDiscount_rateColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Discount_rateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDiscount_amountColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Discount_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnalysis_item_id1ColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Analysis_item_id1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAnalysis_item_id2ColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Analysis_item_id2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_kbnColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_kbnColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_cashColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_cashColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_bankColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_bankColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_cardColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_cardColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_introduceColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_introduceColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_birthmonthColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_birthmonthColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_appropriationColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_appropriationColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_regulationColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_regulationColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_allColumnNull()
        Me(Me.tableAccountline_pointhistory_view.Point_allColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
