' Builds Business-layer Account_insurance objects for a patient and examination date. Each holds
' per-category scores and their total, burden and payment amounts, three own-expense slots,
' cash-register figures and audit fields. An object comes from the parameterless constructor, from
' 63 separate values, or from a typed schema row. The two filled constructors set the same
' inherited properties in the same order, ending with Bank_amount. No sum is worked out here:
' Total_score, Total_own_expense, Total_receipt_amount and the other totals are stored exactly as
' passed, so whoever builds the object must supply figures that agree.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Account_insurance
    Inherits FENDAZA.Models.Account_insurance

    Public Sub New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Sixty-three positional arguments, most of them Integer or Decimal, so a shifted or swapped
    ''' argument compiles without error. Bank_amount comes last, after data_state rather than beside
    ''' the other payment amounts, and positional callers must follow that order.
    ''' </summary>
    Public Sub New( _
       ByVal account_insurance_id As Integer _
     , ByVal patient_id As Integer _
     , ByVal examination_date As Date _
     , ByVal treatment_user_id As Integer _
     , ByVal seq As Integer _
     , ByVal division_receipt_sum_id As Integer _
     , ByVal medical_examination_score As Integer _
     , ByVal medical_management_score As Integer _
     , ByVal home_medical_score As Integer _
     , ByVal medicine_score As Integer _
     , ByVal injection_score As Integer _
     , ByVal treatment_score As Integer _
     , ByVal operation_score As Integer _
     , ByVal esthesia_score As Integer _
     , ByVal inspection_score As Integer _
     , ByVal image_examination_score As Integer _
     , ByVal rehabilitation_score As Integer _
     , ByVal mental_score As Integer _
     , ByVal radiation_score As Integer _
     , ByVal pathology_examination_score As Integer _
     , ByVal other_score As Integer _
     , ByVal total_score As Integer _
     , ByVal burden_amount As Decimal _
     , ByVal insurance_combi_id As Integer _
     , ByVal burden_rate As Integer _
     , ByVal upper_amount As Decimal _
     , ByVal no_demand_amount As Decimal _
     , ByVal overpaying_amount As Decimal _
     , ByVal own_expense_item_id1 As Integer _
     , ByVal own_expense1 As Decimal _
     , ByVal own_expense_no_tax_flag1 As Boolean _
     , ByVal own_expense_item_id2 As Integer _
     , ByVal own_expense2 As Decimal _
     , ByVal own_expense_no_tax_flag2 As Boolean _
     , ByVal own_expense_item_id3 As Integer _
     , ByVal own_expense3 As Decimal _
     , ByVal own_expense_no_tax_flag3 As Boolean _
     , ByVal total_own_expense_at As Decimal _
     , ByVal total_own_expense_tax As Decimal _
     , ByVal total_own_expense As Decimal _
     , ByVal remarks As String _
     , ByVal explaining As String _
     , ByVal demand_amount As Decimal _
     , ByVal no_demand_recovery As Decimal _
     , ByVal overpaying_repayment As Decimal _
     , ByVal outstanding_recovery As Decimal _
     , ByVal total_receipt_amount As Decimal _
     , ByVal cash_amount As Decimal _
     , ByVal total_card_amount As Decimal _
     , ByVal outstanding_amount As Decimal _
     , ByVal limit_amount_flg As Integer _
     , ByVal total_payment_amount As Decimal _
     , ByVal prescription_remarks As String _
     , ByVal amount_cash_register As Decimal _
     , ByVal amount_receipt_register As Decimal _
     , ByVal change_register As Decimal _
     , ByVal base_id As Integer _
     , ByVal create_date As Date _
     , ByVal create_user_id As Integer _
     , ByVal update_date As Date _
     , ByVal update_user_id As Integer _
     , ByVal data_state As FENDAZA.Common.Enums.DataState _
  , ByVal Bank_amount As Decimal _
    )
        ' Each Me. prefix is needed because the parameter names match the property names once case
        ' is ignored.
        Me.Account_insurance_id = account_insurance_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Treatment_user_id = treatment_user_id
        Me.Seq = seq
        Me.Division_receipt_sum_id = division_receipt_sum_id
        ' The fifteen category scores, from Medical_examination_score through Other_score, and
        ' Total_score are stored independently. Nothing here checks that the total equals their
        ' sum: scores of 100 and 50 with a total_score of 200 are kept as given.
        Me.Medical_examination_score = medical_examination_score
        Me.Medical_management_score = medical_management_score
        Me.Home_medical_score = home_medical_score
        Me.Medicine_score = medicine_score
        Me.Injection_score = injection_score
        Me.Treatment_score = treatment_score
        Me.Operation_score = operation_score
        Me.Esthesia_score = esthesia_score
        Me.Inspection_score = inspection_score
        Me.Image_examination_score = image_examination_score
        Me.Rehabilitation_score = rehabilitation_score
        Me.Mental_score = mental_score
        Me.Radiation_score = radiation_score
        Me.Pathology_examination_score = pathology_examination_score
        Me.Other_score = other_score
        Me.Total_score = total_score
        ' Burden_rate is an Integer, while Burden_amount and Upper_amount are Decimal. The amount
        ' is not derived from the rate or the scores here.
        Me.Burden_amount = burden_amount
        Me.Insurance_combi_id = insurance_combi_id
        Me.Burden_rate = burden_rate
        Me.Upper_amount = upper_amount
        Me.No_demand_amount = no_demand_amount
        Me.Overpaying_amount = overpaying_amount
        ' Three fixed own-expense slots, each made of an item id, an amount and a no-tax flag.
        ' There is no place for a fourth item, and an unused slot holds whatever the caller passed
        ' for it.
        Me.Own_expense_item_id1 = own_expense_item_id1
        Me.Own_expense1 = own_expense1
        Me.Own_expense_no_tax_flag1 = own_expense_no_tax_flag1
        Me.Own_expense_item_id2 = own_expense_item_id2
        Me.Own_expense2 = own_expense2
        Me.Own_expense_no_tax_flag2 = own_expense_no_tax_flag2
        Me.Own_expense_item_id3 = own_expense_item_id3
        Me.Own_expense3 = own_expense3
        Me.Own_expense_no_tax_flag3 = own_expense_no_tax_flag3
        ' Total_own_expense_at, Total_own_expense_tax and Total_own_expense are taken as given
        ' rather than summed from the three slots or adjusted by their no-tax flags.
        Me.Total_own_expense_at = total_own_expense_at
        Me.Total_own_expense_tax = total_own_expense_tax
        Me.Total_own_expense = total_own_expense
        Me.Remarks = remarks
        Me.Explaining = explaining
        Me.Demand_amount = demand_amount
        Me.No_demand_recovery = no_demand_recovery
        Me.Overpaying_repayment = overpaying_repayment
        Me.Outstanding_recovery = outstanding_recovery
        ' The receipt figures (Total_receipt_amount, Cash_amount, Total_card_amount and
        ' Outstanding_amount) are copied as passed. Individual card amounts are held by
        ' Account_insurance_card objects, which carry an Account_insurance_id.
        Me.Total_receipt_amount = total_receipt_amount
        Me.Cash_amount = cash_amount
        Me.Total_card_amount = total_card_amount
        Me.Outstanding_amount = outstanding_amount
        ' Limit_amount_flg is an Integer, not a Boolean like the own-expense flags, so any integer
        ' value is stored unchanged.
        Me.Limit_amount_flg = limit_amount_flg
        Me.Total_payment_amount = total_payment_amount

        Me.Prescription_remarks = prescription_remarks
        ' The three register amounts are stored independently, and Change_register is not computed
        ' from the other two here.
        Me.Amount_cash_register = amount_cash_register
        Me.Amount_receipt_register = amount_receipt_register
        Me.Change_register = change_register
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        ' This parameter differs from the others only in capitalisation. Because VB ignores case,
        ' it still refers to the parameter on the right and the property on the left.
        Me.Bank_amount = Bank_amount

    End Sub

    ''' <summary>
    ''' Copies the row's columns in the same order as the value constructor, Bank_amount last, and
    ''' does not call InitializeClass. A property added to the model needs a line here as well as in
    ''' the constructor above.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Account_insuranceRow)
        Me.Account_insurance_id = row.Account_insurance_id
        Me.Patient_id = row.Patient_id
        Me.Examination_date = row.Examination_date
        Me.Treatment_user_id = row.Treatment_user_id
        Me.Seq = row.Seq
        Me.Division_receipt_sum_id = row.Division_receipt_sum_id
        Me.Medical_examination_score = row.Medical_examination_score
        Me.Medical_management_score = row.Medical_management_score
        Me.Home_medical_score = row.Home_medical_score
        Me.Medicine_score = row.Medicine_score
        Me.Injection_score = row.Injection_score
        Me.Treatment_score = row.Treatment_score
        Me.Operation_score = row.Operation_score
        Me.Esthesia_score = row.Esthesia_score
        Me.Inspection_score = row.Inspection_score
        Me.Image_examination_score = row.Image_examination_score
        Me.Rehabilitation_score = row.Rehabilitation_score
        Me.Mental_score = row.Mental_score
        Me.Radiation_score = row.Radiation_score
        Me.Pathology_examination_score = row.Pathology_examination_score
        Me.Other_score = row.Other_score
        Me.Total_score = row.Total_score
        Me.Burden_amount = row.Burden_amount
        Me.Insurance_combi_id = row.Insurance_combi_id
        Me.Burden_rate = row.Burden_rate
        Me.Upper_amount = row.Upper_amount
        Me.No_demand_amount = row.No_demand_amount
        Me.Overpaying_amount = row.Overpaying_amount
        Me.Own_expense_item_id1 = row.Own_expense_item_id1
        Me.Own_expense1 = row.Own_expense1
        Me.Own_expense_no_tax_flag1 = row.Own_expense_no_tax_flag1
        Me.Own_expense_item_id2 = row.Own_expense_item_id2
        Me.Own_expense2 = row.Own_expense2
        Me.Own_expense_no_tax_flag2 = row.Own_expense_no_tax_flag2
        Me.Own_expense_item_id3 = row.Own_expense_item_id3
        Me.Own_expense3 = row.Own_expense3
        Me.Own_expense_no_tax_flag3 = row.Own_expense_no_tax_flag3
        Me.Total_own_expense_at = row.Total_own_expense_at
        Me.Total_own_expense_tax = row.Total_own_expense_tax
        Me.Total_own_expense = row.Total_own_expense
        Me.Remarks = row.Remarks
        Me.Explaining = row.Explaining
        Me.Demand_amount = row.Demand_amount
        Me.No_demand_recovery = row.No_demand_recovery
        Me.Overpaying_repayment = row.Overpaying_repayment
        Me.Outstanding_recovery = row.Outstanding_recovery
        Me.Total_receipt_amount = row.Total_receipt_amount
        Me.Cash_amount = row.Cash_amount
        Me.Total_card_amount = row.Total_card_amount
        Me.Outstanding_amount = row.Outstanding_amount
        Me.Limit_amount_flg = row.Limit_amount_flg
        Me.Total_payment_amount = row.Total_payment_amount

        Me.Prescription_remarks = row.Prescription_remarks

        Me.Amount_cash_register = row.Amount_cash_register
        Me.Amount_receipt_register = row.Amount_receipt_register
        Me.Change_register = row.Change_register
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
        Me.Bank_amount = row.Bank_amount
    End Sub

    ''' <summary>
    ''' Empty, and reached only through the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class
End Namespace
