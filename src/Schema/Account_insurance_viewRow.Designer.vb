Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_insurance_viewRow
    Inherits Global.System.Data.DataRow

    Private m_Account_insurance_viewTable As Account_insurance_viewTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Account_insurance_viewTable = CType(Me.Table, Account_insurance_viewTable)
    End Sub

    Public Property Account_insurance_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Account_insurance_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Account_insurance_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Medical_no() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Medical_noColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.Medical_noColumn) = value
        End Set
    End Property

    Public Property First_name() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.First_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.First_nameColumn) = value
        End Set
    End Property

    Public Property Last_name() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Last_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.Last_nameColumn) = value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Examination_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_insurance_viewTable.Examination_dateColumn) = value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Treatment_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Treatment_user_idColumn) = value
        End Set
    End Property

    Public Property Treatment_user_name() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Treatment_user_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.Treatment_user_nameColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.SeqColumn) = value
        End Set
    End Property

    Public Property Division_receipt_sum_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Division_receipt_sum_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Division_receipt_sum_idColumn) = value
        End Set
    End Property

    Public Property Medical_examination_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Medical_examination_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Medical_examination_scoreColumn) = value
        End Set
    End Property

    Public Property Medical_management_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Medical_management_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Medical_management_scoreColumn) = value
        End Set
    End Property

    Public Property Home_medical_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Home_medical_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Home_medical_scoreColumn) = value
        End Set
    End Property

    Public Property Medicine_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Medicine_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Medicine_scoreColumn) = value
        End Set
    End Property

    Public Property Injection_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Injection_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Injection_scoreColumn) = value
        End Set
    End Property

    Public Property Treatment_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Treatment_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Treatment_scoreColumn) = value
        End Set
    End Property

    Public Property Operation_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Operation_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Operation_scoreColumn) = value
        End Set
    End Property

    Public Property Esthesia_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Esthesia_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Esthesia_scoreColumn) = value
        End Set
    End Property

    Public Property Inspection_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Inspection_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Inspection_scoreColumn) = value
        End Set
    End Property

    Public Property Image_examination_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Image_examination_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Image_examination_scoreColumn) = value
        End Set
    End Property

    Public Property Rehabilitation_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Rehabilitation_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Rehabilitation_scoreColumn) = value
        End Set
    End Property

    Public Property Mental_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Mental_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Mental_scoreColumn) = value
        End Set
    End Property

    Public Property Radiation_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Radiation_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Radiation_scoreColumn) = value
        End Set
    End Property

    Public Property Pathology_examination_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Pathology_examination_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Pathology_examination_scoreColumn) = value
        End Set
    End Property

    Public Property Other_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Other_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Other_scoreColumn) = value
        End Set
    End Property

    Public Property Total_score() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_scoreColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Total_scoreColumn) = value
        End Set
    End Property

    Public Property Burden_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Burden_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Burden_amountColumn) = value
        End Set
    End Property

    Public Property Insurance_combi_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Insurance_combi_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Insurance_combi_idColumn) = value
        End Set
    End Property

    Public Property Insurance_kind() As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Insurance_kindColumn), Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.EnumsReceipt.InsuranceKind)
            Me(Me.m_Account_insurance_viewTable.Insurance_kindColumn) = value
        End Set
    End Property

    Public Property Primary_patient_insurance_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Primary_patient_insurance_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Primary_patient_insurance_idColumn) = value
        End Set
    End Property

    Public Property Patient_public_money_id1() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Patient_public_money_id1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Patient_public_money_id1Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id2() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Patient_public_money_id2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Patient_public_money_id2Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id3() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Patient_public_money_id3Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Patient_public_money_id3Column) = value
        End Set
    End Property

    Public Property Patient_public_money_id4() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Patient_public_money_id4Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Patient_public_money_id4Column) = value
        End Set
    End Property

    Public Property Burden_rate() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Burden_rateColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Burden_rateColumn) = value
        End Set
    End Property

    Public Property Upper_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Upper_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Upper_amountColumn) = value
        End Set
    End Property

    Public Property No_demand_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.No_demand_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.No_demand_amountColumn) = value
        End Set
    End Property

    Public Property Overpaying_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Overpaying_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Overpaying_amountColumn) = value
        End Set
    End Property

    Public Property Own_expense_item_id1() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_item_id1Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Own_expense_item_id1Column) = value
        End Set
    End Property

    Public Property Own_expense1() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense1Column), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Own_expense1Column) = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag1() As Boolean
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag1Column), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag1Column) = value
        End Set
    End Property

    Public Property Own_expense_item_id2() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_item_id2Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Own_expense_item_id2Column) = value
        End Set
    End Property

    Public Property Own_expense2() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense2Column), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Own_expense2Column) = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag2() As Boolean
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag2Column), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag2Column) = value
        End Set
    End Property

    Public Property Own_expense_item_id3() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_item_id3Column), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Own_expense_item_id3Column) = value
        End Set
    End Property

    Public Property Own_expense3() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense3Column), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Own_expense3Column) = value
        End Set
    End Property

    Public Property Own_expense_no_tax_flag3() As Boolean
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag3Column), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag3Column) = value
        End Set
    End Property

    Public Property Total_own_expense_at() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_own_expense_atColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_own_expense_atColumn) = value
        End Set
    End Property

    Public Property Total_own_expense_tax() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_own_expense_taxColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_own_expense_taxColumn) = value
        End Set
    End Property

    Public Property Total_own_expense() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_own_expenseColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_own_expenseColumn) = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.RemarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.RemarksColumn) = value
        End Set
    End Property

    Public Property Explaining() As String
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.ExplainingColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_insurance_viewTable.ExplainingColumn) = value
        End Set
    End Property

    Public Property Demand_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Demand_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Demand_amountColumn) = value
        End Set
    End Property

    Public Property No_demand_recovery() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.No_demand_recoveryColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.No_demand_recoveryColumn) = value
        End Set
    End Property

    Public Property Overpaying_repayment() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Overpaying_repaymentColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Overpaying_repaymentColumn) = value
        End Set
    End Property

    Public Property Outstanding_recovery() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Outstanding_recoveryColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Outstanding_recoveryColumn) = value
        End Set
    End Property

    Public Property Total_receipt_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_receipt_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_receipt_amountColumn) = value
        End Set
    End Property

    Public Property Cash_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Cash_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Cash_amountColumn) = value
        End Set
    End Property

    Public Property Bank_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Bank_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Bank_amountColumn) = value
        End Set
    End Property

    Public Property Total_card_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_card_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_card_amountColumn) = value
        End Set
    End Property

    Public Property Outstanding_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Outstanding_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Outstanding_amountColumn) = value
        End Set
    End Property

    Public Property Limit_amount_flg() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Limit_amount_flgColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Limit_amount_flgColumn) = value
        End Set
    End Property

    Public Property Total_payment_amount() As Decimal
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Total_payment_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_insurance_viewTable.Total_payment_amountColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_insurance_viewTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_insurance_viewTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_insurance_viewTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Account_insurance_viewTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Account_insurance_viewTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAccount_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Account_insurance_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Patient_idColumn)
    End Function

    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Medical_noColumn)
    End Function

    Public Function IsFirst_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.First_nameColumn)
    End Function

    Public Function IsLast_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Last_nameColumn)
    End Function

    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Examination_dateColumn)
    End Function

    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Treatment_user_idColumn)
    End Function

    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Treatment_user_nameColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.SeqColumn)
    End Function

    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Division_receipt_sum_idColumn)
    End Function

    Public Function IsMedical_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Medical_examination_scoreColumn)
    End Function

    Public Function IsMedical_management_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Medical_management_scoreColumn)
    End Function

    Public Function IsHome_medical_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Home_medical_scoreColumn)
    End Function

    Public Function IsMedicine_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Medicine_scoreColumn)
    End Function

    Public Function IsInjection_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Injection_scoreColumn)
    End Function

    Public Function IsTreatment_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Treatment_scoreColumn)
    End Function

    Public Function IsOperation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Operation_scoreColumn)
    End Function

    Public Function IsEsthesia_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Esthesia_scoreColumn)
    End Function

    Public Function IsInspection_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Inspection_scoreColumn)
    End Function

    Public Function IsImage_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Image_examination_scoreColumn)
    End Function

    Public Function IsRehabilitation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Rehabilitation_scoreColumn)
    End Function

    Public Function IsMental_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Mental_scoreColumn)
    End Function

    Public Function IsRadiation_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Radiation_scoreColumn)
    End Function

    Public Function IsPathology_examination_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Pathology_examination_scoreColumn)
    End Function

    Public Function IsOther_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Other_scoreColumn)
    End Function

    Public Function IsTotal_scoreColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_scoreColumn)
    End Function

    Public Function IsBurden_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Burden_amountColumn)
    End Function

    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Insurance_combi_idColumn)
    End Function

    Public Function IsInsurance_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Insurance_kindColumn)
    End Function

    Public Function IsPrimary_patient_insurance_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Primary_patient_insurance_idColumn)
    End Function

    Public Function IsPatient_public_money_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Patient_public_money_id1Column)
    End Function

    Public Function IsPatient_public_money_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Patient_public_money_id2Column)
    End Function

    Public Function IsPatient_public_money_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Patient_public_money_id3Column)
    End Function

    Public Function IsPatient_public_money_id4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Patient_public_money_id4Column)
    End Function

    Public Function IsBurden_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Burden_rateColumn)
    End Function

    Public Function IsUpper_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Upper_amountColumn)
    End Function

    Public Function IsNo_demand_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.No_demand_amountColumn)
    End Function

    Public Function IsOverpaying_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Overpaying_amountColumn)
    End Function

    Public Function IsOwn_expense_item_id1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_item_id1Column)
    End Function

    Public Function IsOwn_expense1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense1Column)
    End Function

    Public Function IsOwn_expense_no_tax_flag1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag1Column)
    End Function

    Public Function IsOwn_expense_item_id2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_item_id2Column)
    End Function

    Public Function IsOwn_expense2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense2Column)
    End Function

    Public Function IsOwn_expense_no_tax_flag2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag2Column)
    End Function

    Public Function IsOwn_expense_item_id3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_item_id3Column)
    End Function

    Public Function IsOwn_expense3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense3Column)
    End Function

    Public Function IsOwn_expense_no_tax_flag3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag3Column)
    End Function

    Public Function IsTotal_own_expense_atColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_own_expense_atColumn)
    End Function

    Public Function IsTotal_own_expense_taxColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_own_expense_taxColumn)
    End Function

    Public Function IsTotal_own_expenseColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_own_expenseColumn)
    End Function

    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.RemarksColumn)
    End Function

    Public Function IsExplainingColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.ExplainingColumn)
    End Function

    Public Function IsDemand_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Demand_amountColumn)
    End Function

    Public Function IsNo_demand_recoveryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.No_demand_recoveryColumn)
    End Function

    Public Function IsOverpaying_repaymentColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Overpaying_repaymentColumn)
    End Function

    Public Function IsOutstanding_recoveryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Outstanding_recoveryColumn)
    End Function

    Public Function IsTotal_receipt_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_receipt_amountColumn)
    End Function

    Public Function IsCash_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Cash_amountColumn)
    End Function

    Public Function IsBank_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Bank_amountColumn)
    End Function

    Public Function IsTotal_card_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_card_amountColumn)
    End Function

    Public Function IsOutstanding_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Outstanding_amountColumn)
    End Function

    Public Function IsLimit_amount_flgColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Limit_amount_flgColumn)
    End Function

    Public Function IsTotal_payment_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Total_payment_amountColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_insurance_viewTable.Data_stateColumn)
    End Function

    Public Sub SetAccount_insurance_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Account_insurance_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Account_insurance_viewTable.Medical_noColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetFirst_nameColumnNull()
        Me(Me.m_Account_insurance_viewTable.First_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetLast_nameColumnNull()
        Me(Me.m_Account_insurance_viewTable.Last_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_Account_insurance_viewTable.Examination_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_nameColumnNull()
        Me(Me.m_Account_insurance_viewTable.Treatment_user_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Account_insurance_viewTable.SeqColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDivision_receipt_sum_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Division_receipt_sum_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMedical_examination_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Medical_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMedical_management_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Medical_management_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetHome_medical_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Home_medical_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMedicine_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Medicine_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInjection_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Injection_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Treatment_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOperation_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Operation_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetEsthesia_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Esthesia_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInspection_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Inspection_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetImage_examination_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Image_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetRehabilitation_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Rehabilitation_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMental_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Mental_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetRadiation_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Radiation_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPathology_examination_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Pathology_examination_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOther_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Other_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_scoreColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_scoreColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBurden_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Burden_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_combi_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Insurance_combi_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_kindColumnNull()
        Me(Me.m_Account_insurance_viewTable.Insurance_kindColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPrimary_patient_insurance_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Primary_patient_insurance_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id1ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Patient_public_money_id1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id2ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Patient_public_money_id2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id3ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Patient_public_money_id3Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_public_money_id4ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Patient_public_money_id4Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBurden_rateColumnNull()
        Me(Me.m_Account_insurance_viewTable.Burden_rateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpper_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Upper_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetNo_demand_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.No_demand_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOverpaying_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Overpaying_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_item_id1ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_item_id1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense1ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_no_tax_flag1ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_item_id2ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_item_id2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense2ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_no_tax_flag2ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_item_id3ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_item_id3Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense3ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense3Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOwn_expense_no_tax_flag3ColumnNull()
        Me(Me.m_Account_insurance_viewTable.Own_expense_no_tax_flag3Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_own_expense_atColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_own_expense_atColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_own_expense_taxColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_own_expense_taxColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_own_expenseColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_own_expenseColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetRemarksColumnNull()
        Me(Me.m_Account_insurance_viewTable.RemarksColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExplainingColumnNull()
        Me(Me.m_Account_insurance_viewTable.ExplainingColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDemand_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Demand_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetNo_demand_recoveryColumnNull()
        Me(Me.m_Account_insurance_viewTable.No_demand_recoveryColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOverpaying_repaymentColumnNull()
        Me(Me.m_Account_insurance_viewTable.Overpaying_repaymentColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOutstanding_recoveryColumnNull()
        Me(Me.m_Account_insurance_viewTable.Outstanding_recoveryColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_receipt_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_receipt_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCash_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Cash_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBank_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Bank_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_card_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_card_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOutstanding_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Outstanding_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetLimit_amount_flgColumnNull()
        Me(Me.m_Account_insurance_viewTable.Limit_amount_flgColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTotal_payment_amountColumnNull()
        Me(Me.m_Account_insurance_viewTable.Total_payment_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Account_insurance_viewTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Account_insurance_viewTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Account_insurance_viewTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Account_insurance_viewTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
