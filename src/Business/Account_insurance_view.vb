' Holds one medical-accounting record in its detailed form. It has the patient's first and last
' names, the visit, fifteen category scores plus a total, and the insurance kind with a primary
' insurance id and four public-money ids. It also carries the burden, upper and overpaying
' amounts, three own-expense slots, remarks and explanation text, the settlement figures, and
' audit fields. Every value lives in properties inherited from
' FENDAZA.Models.Account_insurance_view. The object starts blank, is filled from 69 positional
' arguments, or is copied from a Schema.Account_insurance_viewRow, with nothing recalculated.
Namespace Business
''' <summary>
''' Unlike the two search-view classes, this one has no BusinessObjectProperty attribute.
''' </summary>
Public Class Account_insurance_view
    Inherits FENDAZA.Models.Account_insurance_view
    ''' <summary>
    ''' Leaves properties as the base class's construction set them. Only this constructor calls
    ''' InitializeClass.
    ''' </summary>
    Public Sub New()
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' The score parameters are fifteen adjacent Integers, so passing two of them in the wrong
    ''' order compiles and silently moves points between categories. Naming the arguments prevents
    ''' that.
    ''' </summary>
    Public Sub New( _
       ByVal account_insurance_id As Integer _
       , ByVal patient_id As Integer _
       , ByVal medical_no As String _
       , ByVal first_name As String _
       , ByVal last_name As String _
       , ByVal examination_date As Date _
       , ByVal treatment_user_id As Integer _
       , ByVal treatment_user_name As String _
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
       , ByVal insurance_kind As Common.EnumsReceipt.InsuranceKind _
       , ByVal primary_patient_insurance_id As Integer _
       , ByVal patient_public_money_id1 As Integer _
       , ByVal patient_public_money_id2 As Integer _
       , ByVal patient_public_money_id3 As Integer _
       , ByVal patient_public_money_id4 As Integer _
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
       , ByVal bank_amount As Decimal _
       , ByVal total_card_amount As Decimal _
       , ByVal outstanding_amount As Decimal _
       , ByVal limit_amount_flg As Integer _
       , ByVal total_payment_amount As Decimal _
       , ByVal base_id As Integer _
       , ByVal create_date As Date _
       , ByVal create_user_id As Integer _
       , ByVal update_date As Date _
       , ByVal update_user_id As Integer _
       , ByVal data_state As Common.Enums.DataState _
       )
        ' Me. is needed because each parameter shares its property's name, and Visual Basic
        ' ignores case. A bare name here would mean the parameter, not the property.
        Me.Account_insurance_id = account_insurance_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.Examination_date = examination_date
        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        Me.Seq = seq
        Me.Division_receipt_sum_id = division_receipt_sum_id
        ' The category scores are stored one by one. Total_score below is a separate argument, not
        ' their sum, so scores of 100 and 50 stored with a total of 120 keep 120.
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
        Me.Burden_amount = burden_amount
        Me.Insurance_combi_id = insurance_combi_id
        ' Insurance_kind comes from Common.EnumsReceipt, and an undefined underlying value is
        ' stored without a check.
        Me.Insurance_kind = insurance_kind
        Me.Primary_patient_insurance_id = primary_patient_insurance_id
        ' The four public-money ids are fixed slots copied as given, with no lookup or ordering
        ' applied here.
        Me.Patient_public_money_id1 = patient_public_money_id1
        Me.Patient_public_money_id2 = patient_public_money_id2
        Me.Patient_public_money_id3 = patient_public_money_id3
        Me.Patient_public_money_id4 = patient_public_money_id4
        Me.Burden_rate = burden_rate
        ' Upper_amount, No_demand_amount and Overpaying_amount are stored without being applied to
        ' Burden_amount or Demand_amount.
        Me.Upper_amount = upper_amount
        Me.No_demand_amount = no_demand_amount
        Me.Overpaying_amount = overpaying_amount
        ' The three own-expense slots here carry an id, amount and no-tax flag but no item name.
        ' Their totals are passed separately and are not recomputed.
        Me.Own_expense_item_id1 = own_expense_item_id1
        Me.Own_expense1 = own_expense1
        Me.Own_expense_no_tax_flag1 = own_expense_no_tax_flag1
        Me.Own_expense_item_id2 = own_expense_item_id2
        Me.Own_expense2 = own_expense2
        Me.Own_expense_no_tax_flag2 = own_expense_no_tax_flag2
        Me.Own_expense_item_id3 = own_expense_item_id3
        Me.Own_expense3 = own_expense3
        Me.Own_expense_no_tax_flag3 = own_expense_no_tax_flag3
        Me.Total_own_expense_at = total_own_expense_at
        Me.Total_own_expense_tax = total_own_expense_tax
        Me.Total_own_expense = total_own_expense
        Me.Remarks = remarks
        Me.Explaining = explaining
        Me.Demand_amount = demand_amount
        Me.No_demand_recovery = no_demand_recovery
        Me.Overpaying_repayment = overpaying_repayment
        Me.Outstanding_recovery = outstanding_recovery
        ' Receipt and payment figures are kept as passed, so Cash_amount, Bank_amount and
        ' Total_card_amount are not added into Total_receipt_amount here.
        Me.Total_receipt_amount = total_receipt_amount
        Me.Cash_amount = cash_amount
        Me.Bank_amount = bank_amount
        Me.Total_card_amount = total_card_amount
        Me.Outstanding_amount = outstanding_amount
        ' Limit_amount_flg is an Integer and any value passes through unchanged.
        Me.Limit_amount_flg = limit_amount_flg
        Me.Total_payment_amount = total_payment_amount
        Me.Base_id = base_id
        ' Audit values are taken as given, not stamped with the current time or user.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the row's columns into the same-named properties in argument order. Any exception a
    ''' row property raises leaves the constructor, and no conversion or null handling happens here.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Account_insurance_viewRow)
        Account_insurance_id = row.Account_insurance_id
        Patient_id = row.Patient_id
        Medical_no = row.Medical_no
        First_name = row.First_name
        Last_name = row.Last_name
        Examination_date = row.Examination_date
        Treatment_user_id = row.Treatment_user_id
        Treatment_user_name = row.Treatment_user_name
        Seq = row.Seq
        Division_receipt_sum_id = row.Division_receipt_sum_id
        Medical_examination_score = row.Medical_examination_score
        Medical_management_score = row.Medical_management_score
        Home_medical_score = row.Home_medical_score
        Medicine_score = row.Medicine_score
        Injection_score = row.Injection_score
        Treatment_score = row.Treatment_score
        Operation_score = row.Operation_score
        Esthesia_score = row.Esthesia_score
        Inspection_score = row.Inspection_score
        Image_examination_score = row.Image_examination_score
        Rehabilitation_score = row.Rehabilitation_score
        Mental_score = row.Mental_score
        Radiation_score = row.Radiation_score
        Pathology_examination_score = row.Pathology_examination_score
        Other_score = row.Other_score
        Total_score = row.Total_score
        Burden_amount = row.Burden_amount
        Insurance_combi_id = row.Insurance_combi_id
        Insurance_kind = row.Insurance_kind
        Primary_patient_insurance_id = row.Primary_patient_insurance_id
        Patient_public_money_id1 = row.Patient_public_money_id1
        Patient_public_money_id2 = row.Patient_public_money_id2
        Patient_public_money_id3 = row.Patient_public_money_id3
        Patient_public_money_id4 = row.Patient_public_money_id4
        Burden_rate = row.Burden_rate
        Upper_amount = row.Upper_amount
        No_demand_amount = row.No_demand_amount
        Overpaying_amount = row.Overpaying_amount
        Own_expense_item_id1 = row.Own_expense_item_id1
        Own_expense1 = row.Own_expense1
        Own_expense_no_tax_flag1 = row.Own_expense_no_tax_flag1
        Own_expense_item_id2 = row.Own_expense_item_id2
        Own_expense2 = row.Own_expense2
        Own_expense_no_tax_flag2 = row.Own_expense_no_tax_flag2
        Own_expense_item_id3 = row.Own_expense_item_id3
        Own_expense3 = row.Own_expense3
        Own_expense_no_tax_flag3 = row.Own_expense_no_tax_flag3
        Total_own_expense_at = row.Total_own_expense_at
        Total_own_expense_tax = row.Total_own_expense_tax
        Total_own_expense = row.Total_own_expense
        Remarks = row.Remarks
        Explaining = row.Explaining
        Demand_amount = row.Demand_amount
        No_demand_recovery = row.No_demand_recovery
        Overpaying_repayment = row.Overpaying_repayment
        Outstanding_recovery = row.Outstanding_recovery
        Total_receipt_amount = row.Total_receipt_amount
        Cash_amount = row.Cash_amount
        Bank_amount = row.Bank_amount
        Total_card_amount = row.Total_card_amount
        Outstanding_amount = row.Outstanding_amount
        Limit_amount_flg = row.Limit_amount_flg
        Total_payment_amount = row.Total_payment_amount
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This is an empty hook that runs only when the parameterless constructor builds a blank
    ''' object.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

End Class
End Namespace
