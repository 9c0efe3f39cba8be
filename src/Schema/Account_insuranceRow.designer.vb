Imports FENDAZA.Common

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class Account_insuranceRow
    Inherits Global.System.Data.DataRow
    
    Private tableAccount_insurance As Account_insuranceTable
    
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableAccount_insurance = CType(Me.Table,Account_insuranceTable)
    End Sub
    
    Public Property Account_insurance_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Account_insurance_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Account_insurance_idColumn) = value
        End Set
    End Property
    
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Patient_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Patient_idColumn) = value
        End Set
    End Property
    
    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.tableAccount_insurance.Examination_dateColumn),Date)
        End Get
        Set
            Me(Me.tableAccount_insurance.Examination_dateColumn) = value
        End Set
    End Property
    
    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Treatment_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Treatment_user_idColumn) = value
        End Set
    End Property
    
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.SeqColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.SeqColumn) = value
        End Set
    End Property
    
    Public Property Division_receipt_sum_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Division_receipt_sum_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Division_receipt_sum_idColumn) = value
        End Set
    End Property
    
    Public Property Medical_examination_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Medical_examination_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Medical_examination_scoreColumn) = value
        End Set
    End Property
    
    Public Property Medical_management_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Medical_management_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Medical_management_scoreColumn) = value
        End Set
    End Property
    
    Public Property Home_medical_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Home_medical_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Home_medical_scoreColumn) = value
        End Set
    End Property
    
    Public Property Medicine_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Medicine_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Medicine_scoreColumn) = value
        End Set
    End Property
    
    Public Property Injection_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Injection_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Injection_scoreColumn) = value
        End Set
    End Property
    
    Public Property Treatment_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Treatment_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Treatment_scoreColumn) = value
        End Set
    End Property
    
    Public Property Operation_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Operation_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Operation_scoreColumn) = value
        End Set
    End Property
    
    Public Property Esthesia_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Esthesia_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Esthesia_scoreColumn) = value
        End Set
    End Property
    
    Public Property Inspection_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Inspection_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Inspection_scoreColumn) = value
        End Set
    End Property
    
    Public Property Image_examination_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Image_examination_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Image_examination_scoreColumn) = value
        End Set
    End Property
    
    Public Property Rehabilitation_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Rehabilitation_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Rehabilitation_scoreColumn) = value
        End Set
    End Property
    
    Public Property Mental_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Mental_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Mental_scoreColumn) = value
        End Set
    End Property
    
    Public Property Radiation_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Radiation_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Radiation_scoreColumn) = value
        End Set
    End Property
    
    Public Property Pathology_examination_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Pathology_examination_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Pathology_examination_scoreColumn) = value
        End Set
    End Property
    
    Public Property Other_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Other_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Other_scoreColumn) = value
        End Set
    End Property
    
    Public Property Total_score() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_scoreColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_scoreColumn) = value
        End Set
    End Property
    
    Public Property Burden_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Burden_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Burden_amountColumn) = value
        End Set
    End Property
    
    Public Property Insurance_combi_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Insurance_combi_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Insurance_combi_idColumn) = value
        End Set
    End Property
    
    Public Property Burden_rate() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Burden_rateColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Burden_rateColumn) = value
        End Set
    End Property
    
    Public Property Upper_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Upper_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Upper_amountColumn) = value
        End Set
    End Property
    
    Public Property No_demand_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.No_demand_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.No_demand_amountColumn) = value
        End Set
    End Property
    
    Public Property Overpaying_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Overpaying_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Overpaying_amountColumn) = value
        End Set
    End Property
    
    Public Property Own_expense_item_id1() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_item_id1Column),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_item_id1Column) = value
        End Set
    End Property
    
    Public Property Own_expense1() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense1Column),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense1Column) = value
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag1() As Boolean
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_no_tax_flag1Column),Boolean)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_no_tax_flag1Column) = value
        End Set
    End Property
    
    Public Property Own_expense_item_id2() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_item_id2Column),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_item_id2Column) = value
        End Set
    End Property
    
    Public Property Own_expense2() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense2Column),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense2Column) = value
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag2() As Boolean
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_no_tax_flag2Column),Boolean)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_no_tax_flag2Column) = value
        End Set
    End Property
    
    Public Property Own_expense_item_id3() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_item_id3Column),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_item_id3Column) = value
        End Set
    End Property
    
    Public Property Own_expense3() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense3Column),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense3Column) = value
        End Set
    End Property
    
    Public Property Own_expense_no_tax_flag3() As Boolean
        Get
            Return CType(Me(Me.tableAccount_insurance.Own_expense_no_tax_flag3Column),Boolean)
        End Get
        Set
            Me(Me.tableAccount_insurance.Own_expense_no_tax_flag3Column) = value
        End Set
    End Property
    
    Public Property Total_own_expense_at() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_own_expense_atColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_own_expense_atColumn) = value
        End Set
    End Property
    
    Public Property Total_own_expense_tax() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_own_expense_taxColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_own_expense_taxColumn) = value
        End Set
    End Property
    
    Public Property Total_own_expense() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_own_expenseColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_own_expenseColumn) = value
        End Set
    End Property
    
    Public Property Remarks() As String
        Get
            Return CType(Me(Me.tableAccount_insurance.RemarksColumn),String)
        End Get
        Set
            Me(Me.tableAccount_insurance.RemarksColumn) = value
        End Set
    End Property
    
    Public Property Explaining() As String
        Get
            Return CType(Me(Me.tableAccount_insurance.ExplainingColumn),String)
        End Get
        Set
            Me(Me.tableAccount_insurance.ExplainingColumn) = value
        End Set
    End Property
    
    Public Property Demand_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Demand_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Demand_amountColumn) = value
        End Set
    End Property
    
    Public Property No_demand_recovery() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.No_demand_recoveryColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.No_demand_recoveryColumn) = value
        End Set
    End Property
    
    Public Property Overpaying_repayment() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Overpaying_repaymentColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Overpaying_repaymentColumn) = value
        End Set
    End Property
    
    Public Property Outstanding_recovery() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Outstanding_recoveryColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Outstanding_recoveryColumn) = value
        End Set
    End Property
    
    Public Property Total_receipt_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_receipt_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_receipt_amountColumn) = value
        End Set
    End Property
    
    Public Property Cash_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Cash_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Cash_amountColumn) = value
        End Set
    End Property
    
    Public Property Total_card_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_card_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_card_amountColumn) = value
        End Set
    End Property
    
    Public Property Outstanding_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Outstanding_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Outstanding_amountColumn) = value
        End Set
    End Property
    
    Public Property Limit_amount_flg() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Limit_amount_flgColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Limit_amount_flgColumn) = value
        End Set
    End Property
    
    Public Property Total_payment_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Total_payment_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Total_payment_amountColumn) = value
        End Set
    End Property
    
    Public Property Prescription_remarks() As String
        Get
            Return CType(Me(Me.tableAccount_insurance.Prescription_remarksColumn),String)
        End Get
        Set
            Me(Me.tableAccount_insurance.Prescription_remarksColumn) = value
        End Set
    End Property
    
    Public Property Amount_cash_register() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Amount_cash_registerColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Amount_cash_registerColumn) = value
        End Set
    End Property
    
    Public Property Amount_receipt_register() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Amount_receipt_registerColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Amount_receipt_registerColumn) = value
        End Set
    End Property
    
    Public Property Change_register() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Change_registerColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Change_registerColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.tableAccount_insurance.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.tableAccount_insurance.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.tableAccount_insurance.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.tableAccount_insurance.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.tableAccount_insurance.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.tableAccount_insurance.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(Me.tableAccount_insurance.Data_stateColumn),Enums.DataState)
        End Get
        Set
            Me(Me.tableAccount_insurance.Data_stateColumn) = value
        End Set
    End Property
    
    Public Property Bank_amount() As Decimal
        Get
            Return CType(Me(Me.tableAccount_insurance.Bank_amountColumn),Decimal)
        End Get
        Set
            Me(Me.tableAccount_insurance.Bank_amountColumn) = value
        End Set
    End Property
    
    Public Function IsAccount_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Account_insurance_idColumn)
    End Function
    
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Patient_idColumn)
    End Function
    
    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Examination_dateColumn)
    End Function
    
    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Treatment_user_idColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.SeqColumn)
    End Function
    
    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Division_receipt_sum_idColumn)
    End Function
    
    Public Function IsMedical_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Medical_examination_scoreColumn)
    End Function
    
    Public Function IsMedical_management_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Medical_management_scoreColumn)
    End Function
    
    Public Function IsHome_medical_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Home_medical_scoreColumn)
    End Function
    
    Public Function IsMedicine_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Medicine_scoreColumn)
    End Function
    
    Public Function IsInjection_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Injection_scoreColumn)
    End Function
    
    Public Function IsTreatment_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Treatment_scoreColumn)
    End Function
    
    Public Function IsOperation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Operation_scoreColumn)
    End Function
    
    Public Function IsEsthesia_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Esthesia_scoreColumn)
    End Function
    
    Public Function IsInspection_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Inspection_scoreColumn)
    End Function
    
    Public Function IsImage_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Image_examination_scoreColumn)
    End Function
    
    Public Function IsRehabilitation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Rehabilitation_scoreColumn)
    End Function
    
    Public Function IsMental_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Mental_scoreColumn)
    End Function
    
    Public Function IsRadiation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Radiation_scoreColumn)
    End Function
    
    Public Function IsPathology_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Pathology_examination_scoreColumn)
    End Function
    
    Public Function IsOther_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Other_scoreColumn)
    End Function
    
    Public Function IsTotal_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_scoreColumn)
    End Function
    
    Public Function IsBurden_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Burden_amountColumn)
    End Function
    
    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Insurance_combi_idColumn)
    End Function
    
    Public Function IsBurden_rateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Burden_rateColumn)
    End Function
    
    Public Function IsUpper_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Upper_amountColumn)
    End Function
    
    Public Function IsNo_demand_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.No_demand_amountColumn)
    End Function
    
    Public Function IsOverpaying_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Overpaying_amountColumn)
    End Function
    
    Public Function IsOwn_expense_item_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_item_id1Column)
    End Function
    
    Public Function IsOwn_expense1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense1Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag1ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_no_tax_flag1Column)
    End Function
    
    Public Function IsOwn_expense_item_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_item_id2Column)
    End Function
    
    Public Function IsOwn_expense2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense2Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag2ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_no_tax_flag2Column)
    End Function
    
    Public Function IsOwn_expense_item_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_item_id3Column)
    End Function
    
    Public Function IsOwn_expense3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense3Column)
    End Function
    
    Public Function IsOwn_expense_no_tax_flag3ColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Own_expense_no_tax_flag3Column)
    End Function
    
    Public Function IsTotal_own_expense_atColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_own_expense_atColumn)
    End Function
    
    Public Function IsTotal_own_expense_taxColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_own_expense_taxColumn)
    End Function
    
    Public Function IsTotal_own_expenseColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_own_expenseColumn)
    End Function
    
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.RemarksColumn)
    End Function
    
    Public Function IsExplainingColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.ExplainingColumn)
    End Function
    
    Public Function IsDemand_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Demand_amountColumn)
    End Function
    
    Public Function IsNo_demand_recoveryColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.No_demand_recoveryColumn)
    End Function
    
    Public Function IsOverpaying_repaymentColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Overpaying_repaymentColumn)
    End Function
    
    Public Function IsOutstanding_recoveryColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Outstanding_recoveryColumn)
    End Function
    
    Public Function IsTotal_receipt_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_receipt_amountColumn)
    End Function
    
    Public Function IsCash_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Cash_amountColumn)
    End Function
    
    Public Function IsTotal_card_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_card_amountColumn)
    End Function
    
    Public Function IsOutstanding_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Outstanding_amountColumn)
    End Function
    
    Public Function IsLimit_amount_flgColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Limit_amount_flgColumn)
    End Function
    
    Public Function IsTotal_payment_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Total_payment_amountColumn)
    End Function
    
    Public Function IsPrescription_remarksColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Prescription_remarksColumn)
    End Function
    
    Public Function IsAmount_cash_registerColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Amount_cash_registerColumn)
    End Function
    
    Public Function IsAmount_receipt_registerColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Amount_receipt_registerColumn)
    End Function
    
    Public Function IsChange_registerColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Change_registerColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Data_stateColumn)
    End Function
    
    Public Function IsBank_amountColumnNull() As Boolean
        Return Me.IsNull(Me.tableAccount_insurance.Bank_amountColumn)
    End Function
    
    Public Sub SetAccount_insurance_idColumnNull()
        Me(Me.tableAccount_insurance.Account_insurance_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPatient_idColumnNull()
        Me(Me.tableAccount_insurance.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetExamination_dateColumnNull()
        Me(Me.tableAccount_insurance.Examination_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_user_idColumnNull()
        Me(Me.tableAccount_insurance.Treatment_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetSeqColumnNull()
        Me(Me.tableAccount_insurance.SeqColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDivision_receipt_sum_idColumnNull()
        Me(Me.tableAccount_insurance.Division_receipt_sum_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_examination_scoreColumnNull()
        Me(Me.tableAccount_insurance.Medical_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMedical_management_scoreColumnNull()
        Me(Me.tableAccount_insurance.Medical_management_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetHome_medical_scoreColumnNull()
        Me(Me.tableAccount_insurance.Home_medical_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMedicine_scoreColumnNull()
        Me(Me.tableAccount_insurance.Medicine_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetInjection_scoreColumnNull()
        Me(Me.tableAccount_insurance.Injection_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTreatment_scoreColumnNull()
        Me(Me.tableAccount_insurance.Treatment_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOperation_scoreColumnNull()
        Me(Me.tableAccount_insurance.Operation_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEsthesia_scoreColumnNull()
        Me(Me.tableAccount_insurance.Esthesia_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetInspection_scoreColumnNull()
        Me(Me.tableAccount_insurance.Inspection_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetImage_examination_scoreColumnNull()
        Me(Me.tableAccount_insurance.Image_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetRehabilitation_scoreColumnNull()
        Me(Me.tableAccount_insurance.Rehabilitation_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMental_scoreColumnNull()
        Me(Me.tableAccount_insurance.Mental_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetRadiation_scoreColumnNull()
        Me(Me.tableAccount_insurance.Radiation_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPathology_examination_scoreColumnNull()
        Me(Me.tableAccount_insurance.Pathology_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOther_scoreColumnNull()
        Me(Me.tableAccount_insurance.Other_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_scoreColumnNull()
        Me(Me.tableAccount_insurance.Total_scoreColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_amountColumnNull()
        Me(Me.tableAccount_insurance.Burden_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetInsurance_combi_idColumnNull()
        Me(Me.tableAccount_insurance.Insurance_combi_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBurden_rateColumnNull()
        Me(Me.tableAccount_insurance.Burden_rateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpper_amountColumnNull()
        Me(Me.tableAccount_insurance.Upper_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetNo_demand_amountColumnNull()
        Me(Me.tableAccount_insurance.No_demand_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOverpaying_amountColumnNull()
        Me(Me.tableAccount_insurance.Overpaying_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id1ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_item_id1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense1ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag1ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_no_tax_flag1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id2ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_item_id2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense2ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag2ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_no_tax_flag2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_item_id3ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_item_id3Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense3ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense3Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOwn_expense_no_tax_flag3ColumnNull()
        Me(Me.tableAccount_insurance.Own_expense_no_tax_flag3Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expense_atColumnNull()
        Me(Me.tableAccount_insurance.Total_own_expense_atColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expense_taxColumnNull()
        Me(Me.tableAccount_insurance.Total_own_expense_taxColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_own_expenseColumnNull()
        Me(Me.tableAccount_insurance.Total_own_expenseColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetRemarksColumnNull()
        Me(Me.tableAccount_insurance.RemarksColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetExplainingColumnNull()
        Me(Me.tableAccount_insurance.ExplainingColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetDemand_amountColumnNull()
        Me(Me.tableAccount_insurance.Demand_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetNo_demand_recoveryColumnNull()
        Me(Me.tableAccount_insurance.No_demand_recoveryColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOverpaying_repaymentColumnNull()
        Me(Me.tableAccount_insurance.Overpaying_repaymentColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOutstanding_recoveryColumnNull()
        Me(Me.tableAccount_insurance.Outstanding_recoveryColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_receipt_amountColumnNull()
        Me(Me.tableAccount_insurance.Total_receipt_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCash_amountColumnNull()
        Me(Me.tableAccount_insurance.Cash_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_card_amountColumnNull()
        Me(Me.tableAccount_insurance.Total_card_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetOutstanding_amountColumnNull()
        Me(Me.tableAccount_insurance.Outstanding_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLimit_amount_flgColumnNull()
        Me(Me.tableAccount_insurance.Limit_amount_flgColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetTotal_payment_amountColumnNull()
        Me(Me.tableAccount_insurance.Total_payment_amountColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPrescription_remarksColumnNull()
        Me(Me.tableAccount_insurance.Prescription_remarksColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_cash_registerColumnNull()
        Me(Me.tableAccount_insurance.Amount_cash_registerColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAmount_receipt_registerColumnNull()
        Me(Me.tableAccount_insurance.Amount_receipt_registerColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetChange_registerColumnNull()
        Me(Me.tableAccount_insurance.Change_registerColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.tableAccount_insurance.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.tableAccount_insurance.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.tableAccount_insurance.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.tableAccount_insurance.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.tableAccount_insurance.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        Me(Me.tableAccount_insurance.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBank_amountColumnNull()
        Me(Me.tableAccount_insurance.Bank_amountColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
