Imports Microsoft.VisualBasic
Imports System
Imports System.Data

Namespace Schema
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class AccountDaylyRow
        Inherits System.Data.DataRow
        
        Private m_AccountDaylyTable As AccountDaylyTable
        
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_AccountDaylyTable = CType(Me.Table,AccountDaylyTable)
        End Sub
        
        Public Property Patient_no() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Patient_noColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Patient_noColumn) = value
            End Set
        End Property
        
        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Examination_dateColumn),Date)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Examination_dateColumn) = value
            End Set
        End Property
        
        Public Property Account_time() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Account_timeColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Account_timeColumn) = value
            End Set
        End Property
        
        Public Property Advertise() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.AdvertiseColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.AdvertiseColumn) = value
            End Set
        End Property
        
        Public Property Amount_total() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_totalColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_totalColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_at() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_atColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_atColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_tax() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_taxColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_taxColumn) = value
            End Set
        End Property
        
        Public Property Tax() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.TaxColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.TaxColumn) = value
            End Set
        End Property
        
        Public Property Tax_fg() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Tax_fgColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Tax_fgColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_sum() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_sumColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_sumColumn) = value
            End Set
        End Property
        
        Public Property Amount_reserve() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_reserveColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_reserveColumn) = value
            End Set
        End Property
        
        Public Property Reserve_balance() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Reserve_balanceColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Reserve_balanceColumn) = value
            End Set
        End Property
        
        Public Property Amount_receipt_uncollect() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_receipt_uncollectColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_receipt_uncollectColumn) = value
            End Set
        End Property
        
        Public Property Amount_receipt_all() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_receipt_allColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_receipt_allColumn) = value
            End Set
        End Property
        
        Public Property Amount_cash() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_cashColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_cashColumn) = value
            End Set
        End Property
        
        Public Property Amount_bank() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_bankColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_bankColumn) = value
            End Set
        End Property
        
        Public Property Amount_appropriate() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_appropriateColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_appropriateColumn) = value
            End Set
        End Property
        
        Public Property Account_code1() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Account_code1Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Account_code1Column) = value
            End Set
        End Property
        
        Public Property Payment_type1() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Payment_type1Column),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Payment_type1Column) = value
            End Set
        End Property
        
        Public Property Card_amount1() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Card_amount1Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Card_amount1Column) = value
            End Set
        End Property
        
        Public Property Account_code2() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Account_code2Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Account_code2Column) = value
            End Set
        End Property
        
        Public Property Payment_type2() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Payment_type2Column),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Payment_type2Column) = value
            End Set
        End Property
        
        Public Property Card_amount2() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Card_amount2Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Card_amount2Column) = value
            End Set
        End Property
        
        Public Property Account_code3() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Account_code3Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Account_code3Column) = value
            End Set
        End Property
        
        Public Property Payment_type3() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Payment_type3Column),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Payment_type3Column) = value
            End Set
        End Property
        
        Public Property Card_amount3() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Card_amount3Column),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Card_amount3Column) = value
            End Set
        End Property
        
        Public Property Amount_card_total() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_card_totalColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_card_totalColumn) = value
            End Set
        End Property
        
        Public Property Amount_uncollect() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_uncollectColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_uncollectColumn) = value
            End Set
        End Property
        
        Public Property Uncollect_balance() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Uncollect_balanceColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Uncollect_balanceColumn) = value
            End Set
        End Property
        
        Public Property Amount_pay_all() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_pay_allColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_pay_allColumn) = value
            End Set
        End Property
        
        Public Property Uncollect_date() As Date
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Uncollect_dateColumn),Date)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Uncollect_dateColumn) = value
            End Set
        End Property
        
        Public Property Point_use() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_useColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_useColumn) = value
            End Set
        End Property
        
        Public Property Point_transfar() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_transfarColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_transfarColumn) = value
            End Set
        End Property
        
        Public Property Point_point() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_pointColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_pointColumn) = value
            End Set
        End Property
        
        Public Property Point_add_flg() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_add_flgColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_add_flgColumn) = value
            End Set
        End Property
        
        Public Property Point_cardpoint() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_cardpointColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_cardpointColumn) = value
            End Set
        End Property
        
        Public Property Point_regulation() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_regulationColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_regulationColumn) = value
            End Set
        End Property
        
        Public Property Point_remark() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_remarkColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_remarkColumn) = value
            End Set
        End Property
        
        Public Property Point_introduce() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_introduceColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_introduceColumn) = value
            End Set
        End Property
        
        Public Property Introduce() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.IntroduceColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.IntroduceColumn) = value
            End Set
        End Property
        
        Public Property Point_zan() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_zanColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_zanColumn) = value
            End Set
        End Property
        
        Public Property Add_date() As Date
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Add_dateColumn),Date)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Add_dateColumn) = value
            End Set
        End Property
        
        Public Property Add_staff() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Add_staffColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Add_staffColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_staff() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Update_staffColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Update_staffColumn) = value
            End Set
        End Property
        
        Public Property Add_staff_code() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Add_staff_codeColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Add_staff_codeColumn) = value
            End Set
        End Property
        
        Public Property Staff_code() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Staff_codeColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Staff_codeColumn) = value
            End Set
        End Property
        
        Public Property Tempreg_flg() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Tempreg_flgColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Tempreg_flgColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.RemarksColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.RemarksColumn) = value
            End Set
        End Property
        
        Public Property Insurance_kbn() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Insurance_kbnColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Insurance_kbnColumn) = value
            End Set
        End Property
        
        Public Property Reserve_balance_cash() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Reserve_balance_cashColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Reserve_balance_cashColumn) = value
            End Set
        End Property
        
        Public Property Reserve_balance_card() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Reserve_balance_cardColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Reserve_balance_cardColumn) = value
            End Set
        End Property
        
        Public Property Goods_amount_receipt_uncollect() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_amount_receipt_uncollectColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_amount_receipt_uncollectColumn) = value
            End Set
        End Property
        
        Public Property Goods_amount_uncollect() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_amount_uncollectColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_amount_uncollectColumn) = value
            End Set
        End Property
        
        Public Property Goods_uncollect_balance() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_uncollect_balanceColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_uncollect_balanceColumn) = value
            End Set
        End Property
        
        Public Property Goods_uncollect_date() As Date
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_uncollect_dateColumn),Date)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_uncollect_dateColumn) = value
            End Set
        End Property
        
        Public Property Goods_amount_total_sum() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_amount_total_sumColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_amount_total_sumColumn) = value
            End Set
        End Property
        
        Public Property Ope_amount_total_sum() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Ope_amount_total_sumColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Ope_amount_total_sumColumn) = value
            End Set
        End Property
        
        Public Property Goods_amount_total_at() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_amount_total_atColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_amount_total_atColumn) = value
            End Set
        End Property
        
        Public Property Goods_amount_total_tax() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Goods_amount_total_taxColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Goods_amount_total_taxColumn) = value
            End Set
        End Property
        
        Public Property Division_kbn() As String
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Division_kbnColumn),String)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Division_kbnColumn) = value
            End Set
        End Property
        
        Public Property Course_balance() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Course_balanceColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Course_balanceColumn) = value
            End Set
        End Property
        
        Public Property Reserve_balance_bank() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Reserve_balance_bankColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Reserve_balance_bankColumn) = value
            End Set
        End Property
        
        Public Property Course_balance_trns() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Course_balance_trnsColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Course_balance_trnsColumn) = value
            End Set
        End Property
        
        Public Property Point_bankpoint() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Point_bankpointColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Point_bankpointColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_true() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_trueColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_trueColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_at_true() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_at_trueColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_at_trueColumn) = value
            End Set
        End Property
        
        Public Property Amount_total_tax_true() As Integer
            Get
                Return CType(Me(Me.m_AccountDaylyTable.Amount_total_tax_trueColumn),Integer)
            End Get
            Set
                Me(Me.m_AccountDaylyTable.Amount_total_tax_trueColumn) = value
            End Set
        End Property
        
        Public Function IsPatient_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Patient_noColumn)
        End Function
        
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Examination_dateColumn)
        End Function
        
        Public Function IsAccount_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Account_timeColumn)
        End Function
        
        Public Function IsAdvertiseColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.AdvertiseColumn)
        End Function
        
        Public Function IsAmount_totalColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_totalColumn)
        End Function
        
        Public Function IsAmount_total_atColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_atColumn)
        End Function
        
        Public Function IsAmount_total_taxColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_taxColumn)
        End Function
        
        Public Function IsTaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.TaxColumn)
        End Function
        
        Public Function IsTax_fgColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Tax_fgColumn)
        End Function
        
        Public Function IsAmount_total_sumColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_sumColumn)
        End Function
        
        Public Function IsAmount_reserveColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_reserveColumn)
        End Function
        
        Public Function IsReserve_balanceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Reserve_balanceColumn)
        End Function
        
        Public Function IsAmount_receipt_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_receipt_uncollectColumn)
        End Function
        
        Public Function IsAmount_receipt_allColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_receipt_allColumn)
        End Function
        
        Public Function IsAmount_cashColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_cashColumn)
        End Function
        
        Public Function IsAmount_bankColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_bankColumn)
        End Function
        
        Public Function IsAmount_appropriateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_appropriateColumn)
        End Function
        
        Public Function IsAccount_code1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Account_code1Column)
        End Function
        
        Public Function IsPayment_type1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Payment_type1Column)
        End Function
        
        Public Function IsCard_amount1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Card_amount1Column)
        End Function
        
        Public Function IsAccount_code2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Account_code2Column)
        End Function
        
        Public Function IsPayment_type2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Payment_type2Column)
        End Function
        
        Public Function IsCard_amount2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Card_amount2Column)
        End Function
        
        Public Function IsAccount_code3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Account_code3Column)
        End Function
        
        Public Function IsPayment_type3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Payment_type3Column)
        End Function
        
        Public Function IsCard_amount3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Card_amount3Column)
        End Function
        
        Public Function IsAmount_card_totalColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_card_totalColumn)
        End Function
        
        Public Function IsAmount_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_uncollectColumn)
        End Function
        
        Public Function IsUncollect_balanceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Uncollect_balanceColumn)
        End Function
        
        Public Function IsAmount_pay_allColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_pay_allColumn)
        End Function
        
        Public Function IsUncollect_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Uncollect_dateColumn)
        End Function
        
        Public Function IsPoint_useColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_useColumn)
        End Function
        
        Public Function IsPoint_transfarColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_transfarColumn)
        End Function
        
        Public Function IsPoint_pointColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_pointColumn)
        End Function
        
        Public Function IsPoint_add_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_add_flgColumn)
        End Function
        
        Public Function IsPoint_cardpointColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_cardpointColumn)
        End Function
        
        Public Function IsPoint_regulationColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_regulationColumn)
        End Function
        
        Public Function IsPoint_remarkColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_remarkColumn)
        End Function
        
        Public Function IsPoint_introduceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_introduceColumn)
        End Function
        
        Public Function IsIntroduceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.IntroduceColumn)
        End Function
        
        Public Function IsPoint_zanColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_zanColumn)
        End Function
        
        Public Function IsAdd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Add_dateColumn)
        End Function
        
        Public Function IsAdd_staffColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Add_staffColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_staffColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Update_staffColumn)
        End Function
        
        Public Function IsAdd_staff_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Add_staff_codeColumn)
        End Function
        
        Public Function IsStaff_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Staff_codeColumn)
        End Function
        
        Public Function IsTempreg_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Tempreg_flgColumn)
        End Function
        
        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.RemarksColumn)
        End Function
        
        Public Function IsInsurance_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Insurance_kbnColumn)
        End Function
        
        Public Function IsReserve_balance_cashColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Reserve_balance_cashColumn)
        End Function
        
        Public Function IsReserve_balance_cardColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Reserve_balance_cardColumn)
        End Function
        
        Public Function IsGoods_amount_receipt_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_amount_receipt_uncollectColumn)
        End Function
        
        Public Function IsGoods_amount_uncollectColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_amount_uncollectColumn)
        End Function
        
        Public Function IsGoods_uncollect_balanceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_uncollect_balanceColumn)
        End Function
        
        Public Function IsGoods_uncollect_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_uncollect_dateColumn)
        End Function
        
        Public Function IsGoods_amount_total_sumColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_amount_total_sumColumn)
        End Function
        
        Public Function IsOpe_amount_total_sumColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Ope_amount_total_sumColumn)
        End Function
        
        Public Function IsGoods_amount_total_atColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_amount_total_atColumn)
        End Function
        
        Public Function IsGoods_amount_total_taxColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Goods_amount_total_taxColumn)
        End Function
        
        Public Function IsDivision_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Division_kbnColumn)
        End Function
        
        Public Function IsCourse_balanceColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Course_balanceColumn)
        End Function
        
        Public Function IsReserve_balance_bankColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Reserve_balance_bankColumn)
        End Function
        
        Public Function IsCourse_balance_trnsColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Course_balance_trnsColumn)
        End Function
        
        Public Function IsPoint_bankpointColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Point_bankpointColumn)
        End Function
        
        Public Function IsAmount_total_trueColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_trueColumn)
        End Function
        
        Public Function IsAmount_total_at_trueColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_at_trueColumn)
        End Function
        
        Public Function IsAmount_total_tax_trueColumnNull() As Boolean
            Return Me.IsNull(Me.m_AccountDaylyTable.Amount_total_tax_trueColumn)
        End Function
        
        Public Sub SetPatient_noColumnNull()
            Me(Me.m_AccountDaylyTable.Patient_noColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_AccountDaylyTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAccount_timeColumnNull()
            Me(Me.m_AccountDaylyTable.Account_timeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdvertiseColumnNull()
            Me(Me.m_AccountDaylyTable.AdvertiseColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_totalColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_totalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_atColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_atColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_taxColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_taxColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTaxColumnNull()
            Me(Me.m_AccountDaylyTable.TaxColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTax_fgColumnNull()
            Me(Me.m_AccountDaylyTable.Tax_fgColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_sumColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_sumColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_reserveColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_reserveColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReserve_balanceColumnNull()
            Me(Me.m_AccountDaylyTable.Reserve_balanceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_receipt_uncollectColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_receipt_uncollectColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_receipt_allColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_receipt_allColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_cashColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_cashColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_bankColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_bankColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_appropriateColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_appropriateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAccount_code1ColumnNull()
            Me(Me.m_AccountDaylyTable.Account_code1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPayment_type1ColumnNull()
            Me(Me.m_AccountDaylyTable.Payment_type1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCard_amount1ColumnNull()
            Me(Me.m_AccountDaylyTable.Card_amount1Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAccount_code2ColumnNull()
            Me(Me.m_AccountDaylyTable.Account_code2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPayment_type2ColumnNull()
            Me(Me.m_AccountDaylyTable.Payment_type2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCard_amount2ColumnNull()
            Me(Me.m_AccountDaylyTable.Card_amount2Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAccount_code3ColumnNull()
            Me(Me.m_AccountDaylyTable.Account_code3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPayment_type3ColumnNull()
            Me(Me.m_AccountDaylyTable.Payment_type3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCard_amount3ColumnNull()
            Me(Me.m_AccountDaylyTable.Card_amount3Column) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_card_totalColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_card_totalColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_uncollectColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_uncollectColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUncollect_balanceColumnNull()
            Me(Me.m_AccountDaylyTable.Uncollect_balanceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_pay_allColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_pay_allColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUncollect_dateColumnNull()
            Me(Me.m_AccountDaylyTable.Uncollect_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_useColumnNull()
            Me(Me.m_AccountDaylyTable.Point_useColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_transfarColumnNull()
            Me(Me.m_AccountDaylyTable.Point_transfarColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_pointColumnNull()
            Me(Me.m_AccountDaylyTable.Point_pointColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_add_flgColumnNull()
            Me(Me.m_AccountDaylyTable.Point_add_flgColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_cardpointColumnNull()
            Me(Me.m_AccountDaylyTable.Point_cardpointColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_regulationColumnNull()
            Me(Me.m_AccountDaylyTable.Point_regulationColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_remarkColumnNull()
            Me(Me.m_AccountDaylyTable.Point_remarkColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_introduceColumnNull()
            Me(Me.m_AccountDaylyTable.Point_introduceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetIntroduceColumnNull()
            Me(Me.m_AccountDaylyTable.IntroduceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_zanColumnNull()
            Me(Me.m_AccountDaylyTable.Point_zanColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_dateColumnNull()
            Me(Me.m_AccountDaylyTable.Add_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_staffColumnNull()
            Me(Me.m_AccountDaylyTable.Add_staffColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_AccountDaylyTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_staffColumnNull()
            Me(Me.m_AccountDaylyTable.Update_staffColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAdd_staff_codeColumnNull()
            Me(Me.m_AccountDaylyTable.Add_staff_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetStaff_codeColumnNull()
            Me(Me.m_AccountDaylyTable.Staff_codeColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetTempreg_flgColumnNull()
            Me(Me.m_AccountDaylyTable.Tempreg_flgColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetRemarksColumnNull()
            Me(Me.m_AccountDaylyTable.RemarksColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetInsurance_kbnColumnNull()
            Me(Me.m_AccountDaylyTable.Insurance_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReserve_balance_cashColumnNull()
            Me(Me.m_AccountDaylyTable.Reserve_balance_cashColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReserve_balance_cardColumnNull()
            Me(Me.m_AccountDaylyTable.Reserve_balance_cardColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_amount_receipt_uncollectColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_amount_receipt_uncollectColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_amount_uncollectColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_amount_uncollectColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_uncollect_balanceColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_uncollect_balanceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_uncollect_dateColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_uncollect_dateColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_amount_total_sumColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_amount_total_sumColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetOpe_amount_total_sumColumnNull()
            Me(Me.m_AccountDaylyTable.Ope_amount_total_sumColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_amount_total_atColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_amount_total_atColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetGoods_amount_total_taxColumnNull()
            Me(Me.m_AccountDaylyTable.Goods_amount_total_taxColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetDivision_kbnColumnNull()
            Me(Me.m_AccountDaylyTable.Division_kbnColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_balanceColumnNull()
            Me(Me.m_AccountDaylyTable.Course_balanceColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetReserve_balance_bankColumnNull()
            Me(Me.m_AccountDaylyTable.Reserve_balance_bankColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetCourse_balance_trnsColumnNull()
            Me(Me.m_AccountDaylyTable.Course_balance_trnsColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetPoint_bankpointColumnNull()
            Me(Me.m_AccountDaylyTable.Point_bankpointColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_trueColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_trueColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_at_trueColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_at_trueColumn) = System.Convert.DBNull
        End Sub
        
        Public Sub SetAmount_total_tax_trueColumnNull()
            Me(Me.m_AccountDaylyTable.Amount_total_tax_trueColumn) = System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
