Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema

<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_insurance_search_viewTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Private m_Account_insurance_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_Patient_nameColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Division_receipt_sum_idColumn As DataColumn
    Private m_Total_scoreColumn As DataColumn
    Private m_Burden_amountColumn As DataColumn
    Private m_Insurance_combi_idColumn As DataColumn
    Private m_Burden_rateColumn As DataColumn
    Private m_No_demand_amountColumn As DataColumn
    Private m_Own_expense_item_id1Column As DataColumn
    Private m_Own_expense_item_name1Column As DataColumn
    Private m_Own_expense1Column As DataColumn
    Private m_Own_expense_no_tax_flag1Column As DataColumn
    Private m_Own_expense_item_id2Column As DataColumn
    Private m_Own_expense_item_name2Column As DataColumn
    Private m_Own_expense2Column As DataColumn
    Private m_Own_expense_no_tax_flag2Column As DataColumn
    Private m_Own_expense_item_id3Column As DataColumn
    Private m_Own_expense_item_name3Column As DataColumn
    Private m_Own_expense3Column As DataColumn
    Private m_Own_expense_no_tax_flag3Column As DataColumn
    Private m_Total_own_expense_atColumn As DataColumn
    Private m_Total_own_expense_taxColumn As DataColumn
    Private m_Total_own_expenseColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Demand_amountColumn As DataColumn
    Private m_No_demand_recoveryColumn As DataColumn
    Private m_Outstanding_recoveryColumn As DataColumn
    Private m_Total_receipt_amountColumn As DataColumn
    Private m_Cash_amountColumn As DataColumn
    Private m_Bank_amountColumn As DataColumn
    Private m_Total_card_amountColumn As DataColumn
    Private m_Outstanding_amountColumn As DataColumn
    Private m_Total_payment_amountColumn As DataColumn
    Private m_Patient_name_kanaColumn As DataColumn
    Private m_Marriage_flagColumn As DataColumn
    Private m_Birth_nameColumn As DataColumn
    Private m_Receipt_nameColumn As DataColumn
    Private m_Sex_kbnColumn As DataColumn
    Private m_Birth_dateColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_Home_phoneColumn As DataColumn
    Private m_Contactable_home_phone_flagColumn As DataColumn
    Private m_Mobile_phoneColumn As DataColumn
    Private m_Contactable_mobile_phone_flagColumn As DataColumn
    Private m_FaxColumn As DataColumn
    Private m_Contactable_fax_flagColumn As DataColumn
    Private m_Call_by_kbnColumn As DataColumn
    Private m_Call_by_memoColumn As DataColumn
    Private m_Mail_personalColumn As DataColumn
    Private m_Mail_personal_allowed_flagColumn As DataColumn
    Private m_Mail_mobileColumn As DataColumn
    Private m_Mail_mobile_allowed_flagColumn As DataColumn
    Private m_Zip_code_homeColumn As DataColumn
    Private m_Address_home1Column As DataColumn
    Private m_Address_home2Column As DataColumn
    Private m_Dm_home_flagColumn As DataColumn
    Private m_Other_nameColumn As DataColumn
    Private m_Zip_code_otherColumn As DataColumn
    Private m_Address_other1Column As DataColumn
    Private m_Address_other2Column As DataColumn
    Private m_Dm_other_flagColumn As DataColumn
    Private m_First_visit_dateColumn As DataColumn
    Private m_PrecautionsColumn As DataColumn
    Private m_Occupation_nameColumn As DataColumn
    Private m_Death_flagColumn As DataColumn
    Private m_Death_dateColumn As DataColumn
    Private m_Point_member_flagColumn As DataColumn
    Private m_Introduce_nameColumn As DataColumn
    Private m_Special_name1Column As DataColumn
    Private m_Special_name2Column As DataColumn
    Private m_Special_name3Column As DataColumn
    Private m_HeightColumn As DataColumn
    Private m_WeightColumn As DataColumn
    Private m_Blood_rhway_kbnColumn As DataColumn
    Private m_Blood_abway_kbnColumn As DataColumn
    Private m_Smoking_flagColumn As DataColumn
    Private m_Smoking_detailColumn As DataColumn
    Private m_Drinking_flagColumn As DataColumn
    Private m_Drinking_detailColumn As DataColumn
    Private m_Infection_name1Column As DataColumn
    Private m_Infection_name2Column As DataColumn
    Private m_Infection_name3Column As DataColumn
    Private m_Allergy_name1Column As DataColumn
    Private m_Allergy_name2Column As DataColumn
    Private m_Allergy_name3Column As DataColumn
    Private m_Infection_remarksColumn As DataColumn
    Private m_Medical_historyColumn As DataColumn
    Private m_Other_clinic_time_1Column As DataColumn
    Private m_Other_clinic_content_1Column As DataColumn
    Private m_Other_clinic_time_2Column As DataColumn
    Private m_Other_clinic_content_2Column As DataColumn
    Private m_Staff_job_name1Column As DataColumn
    Private m_Staff_name1Column As DataColumn
    Private m_Staff_job_name2Column As DataColumn
    Private m_Staff_name2Column As DataColumn
    Private m_Reception_dateColumn As DataColumn
    Private m_Patient_pconnect_idColumn As DataColumn
    Private m_Patient_pconnect_create_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Account_insurance_search_viewTable")
        InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.locale.ToString <> table.DataSet.locale.ToString) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Public Default ReadOnly Property Item(ByVal index As Integer) As Account_insurance_search_viewRow
        Get
            Return CType(Me.Rows(index), Account_insurance_search_viewRow)
        End Get
    End Property

    Friend ReadOnly Property Account_insurance_idColumn() As DataColumn
        Get
            Return m_Account_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Total_scoreColumn() As DataColumn
        Get
            Return m_Total_scoreColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_amountColumn() As DataColumn
        Get
            Return m_Burden_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property Burden_rateColumn() As DataColumn
        Get
            Return m_Burden_rateColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_amountColumn() As DataColumn
        Get
            Return m_No_demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id1Column() As DataColumn
        Get
            Return m_Own_expense_item_id1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_name1Column() As DataColumn
        Get
            Return m_Own_expense_item_name1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense1Column() As DataColumn
        Get
            Return m_Own_expense1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag1Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag1Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id2Column() As DataColumn
        Get
            Return m_Own_expense_item_id2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_name2Column() As DataColumn
        Get
            Return m_Own_expense_item_name2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense2Column() As DataColumn
        Get
            Return m_Own_expense2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag2Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag2Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_id3Column() As DataColumn
        Get
            Return m_Own_expense_item_id3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_item_name3Column() As DataColumn
        Get
            Return m_Own_expense_item_name3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense3Column() As DataColumn
        Get
            Return m_Own_expense3Column
        End Get
    End Property

    Friend ReadOnly Property Own_expense_no_tax_flag3Column() As DataColumn
        Get
            Return m_Own_expense_no_tax_flag3Column
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_atColumn() As DataColumn
        Get
            Return m_Total_own_expense_atColumn
        End Get
    End Property

    Friend ReadOnly Property Total_own_expense_taxColumn() As DataColumn
        Get
            Return m_Total_own_expense_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Total_own_expenseColumn() As DataColumn
        Get
            Return m_Total_own_expenseColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Demand_amountColumn() As DataColumn
        Get
            Return m_Demand_amountColumn
        End Get
    End Property

    Friend ReadOnly Property No_demand_recoveryColumn() As DataColumn
        Get
            Return m_No_demand_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_recoveryColumn() As DataColumn
        Get
            Return m_Outstanding_recoveryColumn
        End Get
    End Property

    Friend ReadOnly Property Total_receipt_amountColumn() As DataColumn
        Get
            Return m_Total_receipt_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Cash_amountColumn() As DataColumn
        Get
            Return m_Cash_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Bank_amountColumn() As DataColumn
        Get
            Return m_Bank_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Total_card_amountColumn() As DataColumn
        Get
            Return m_Total_card_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Outstanding_amountColumn() As DataColumn
        Get
            Return m_Outstanding_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Total_payment_amountColumn() As DataColumn
        Get
            Return m_Total_payment_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_name_kanaColumn() As DataColumn
        Get
            Return m_Patient_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Marriage_flagColumn() As DataColumn
        Get
            Return m_Marriage_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_nameColumn() As DataColumn
        Get
            Return m_Birth_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_nameColumn() As DataColumn
        Get
            Return m_Receipt_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_kbnColumn() As DataColumn
        Get
            Return m_Sex_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As DataColumn
        Get
            Return m_Birth_dateColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Home_phoneColumn() As DataColumn
        Get
            Return m_Home_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_home_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_home_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mobile_phoneColumn() As DataColumn
        Get
            Return m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As DataColumn
        Get
            Return m_Contactable_mobile_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property FaxColumn() As DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_fax_flagColumn() As DataColumn
        Get
            Return m_Contactable_fax_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_kbnColumn() As DataColumn
        Get
            Return m_Call_by_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_memoColumn() As DataColumn
        Get
            Return m_Call_by_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personalColumn() As DataColumn
        Get
            Return m_Mail_personalColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As DataColumn
        Get
            Return m_Mail_mobileColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As DataColumn
        Get
            Return m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As DataColumn
        Get
            Return m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As DataColumn
        Get
            Return m_Address_home2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_home_flagColumn() As DataColumn
        Get
            Return m_Dm_home_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Other_nameColumn() As DataColumn
        Get
            Return m_Other_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As DataColumn
        Get
            Return m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As DataColumn
        Get
            Return m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As DataColumn
        Get
            Return m_Address_other2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_other_flagColumn() As DataColumn
        Get
            Return m_Dm_other_flagColumn
        End Get
    End Property

    Friend ReadOnly Property First_visit_dateColumn() As DataColumn
        Get
            Return m_First_visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property PrecautionsColumn() As DataColumn
        Get
            Return m_PrecautionsColumn
        End Get
    End Property

    Friend ReadOnly Property Occupation_nameColumn() As DataColumn
        Get
            Return m_Occupation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Death_flagColumn() As DataColumn
        Get
            Return m_Death_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Death_dateColumn() As DataColumn
        Get
            Return m_Death_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_member_flagColumn() As DataColumn
        Get
            Return m_Point_member_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_nameColumn() As DataColumn
        Get
            Return m_Introduce_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Special_name1Column() As DataColumn
        Get
            Return m_Special_name1Column
        End Get
    End Property

    Friend ReadOnly Property Special_name2Column() As DataColumn
        Get
            Return m_Special_name2Column
        End Get
    End Property

    Friend ReadOnly Property Special_name3Column() As DataColumn
        Get
            Return m_Special_name3Column
        End Get
    End Property

    Friend ReadOnly Property HeightColumn() As DataColumn
        Get
            Return m_HeightColumn
        End Get
    End Property

    Friend ReadOnly Property WeightColumn() As DataColumn
        Get
            Return m_WeightColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_rhway_kbnColumn() As DataColumn
        Get
            Return m_Blood_rhway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_abway_kbnColumn() As DataColumn
        Get
            Return m_Blood_abway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_flagColumn() As DataColumn
        Get
            Return m_Smoking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_detailColumn() As DataColumn
        Get
            Return m_Smoking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_flagColumn() As DataColumn
        Get
            Return m_Drinking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_detailColumn() As DataColumn
        Get
            Return m_Drinking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Infection_name1Column() As DataColumn
        Get
            Return m_Infection_name1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name2Column() As DataColumn
        Get
            Return m_Infection_name2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name3Column() As DataColumn
        Get
            Return m_Infection_name3Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name1Column() As DataColumn
        Get
            Return m_Allergy_name1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name2Column() As DataColumn
        Get
            Return m_Allergy_name2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name3Column() As DataColumn
        Get
            Return m_Allergy_name3Column
        End Get
    End Property

    Friend ReadOnly Property Infection_remarksColumn() As DataColumn
        Get
            Return m_Infection_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_historyColumn() As DataColumn
        Get
            Return m_Medical_historyColumn
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_1Column() As DataColumn
        Get
            Return m_Other_clinic_time_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_1Column() As DataColumn
        Get
            Return m_Other_clinic_content_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_2Column() As DataColumn
        Get
            Return m_Other_clinic_time_2Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_2Column() As DataColumn
        Get
            Return m_Other_clinic_content_2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name1Column() As DataColumn
        Get
            Return m_Staff_job_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name1Column() As DataColumn
        Get
            Return m_Staff_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name2Column() As DataColumn
        Get
            Return m_Staff_job_name2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name2Column() As DataColumn
        Get
            Return m_Staff_name2Column
        End Get
    End Property

    Friend ReadOnly Property Reception_dateColumn() As DataColumn
        Get
            Return m_Reception_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
        Get
            Return m_Patient_pconnect_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As DataColumn
        Get
            Return m_Patient_pconnect_create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Public Sub AddAccount_insurance_search_viewRow(ByVal row As Account_insurance_search_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey(ByVal account_insurance_id As Integer) As Account_insurance_search_viewRow
        Return CType(Me.Rows.Find(New Object() {account_insurance_id}), Account_insurance_search_viewRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
        Dim cln As Account_insurance_search_viewTable = CType(MyBase.Clone(), Account_insurance_search_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Account_insurance_search_viewTable()
    End Function

    Friend Sub InitVars()
        m_Account_insurance_idColumn = MyBase.Columns("Account_insurance_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Medical_noColumn = MyBase.Columns("Medical_no")
        m_Patient_nameColumn = MyBase.Columns("Patient_name")
        m_Examination_dateColumn = MyBase.Columns("Examination_date")
        m_Treatment_user_idColumn = MyBase.Columns("Treatment_user_id")
        m_Treatment_user_nameColumn = MyBase.Columns("Treatment_user_name")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Division_receipt_sum_idColumn = MyBase.Columns("Division_receipt_sum_id")
        m_Total_scoreColumn = MyBase.Columns("Total_score")
        m_Burden_amountColumn = MyBase.Columns("Burden_amount")
        m_Insurance_combi_idColumn = MyBase.Columns("Insurance_combi_id")
        m_Burden_rateColumn = MyBase.Columns("Burden_rate")
        m_No_demand_amountColumn = MyBase.Columns("No_demand_amount")
        m_Own_expense_item_id1Column = MyBase.Columns("Own_expense_item_id1")
        m_Own_expense_item_name1Column = MyBase.Columns("Own_expense_item_name1")
        m_Own_expense1Column = MyBase.Columns("Own_expense1")
        m_Own_expense_no_tax_flag1Column = MyBase.Columns("Own_expense_no_tax_flag1")
        m_Own_expense_item_id2Column = MyBase.Columns("Own_expense_item_id2")
        m_Own_expense_item_name2Column = MyBase.Columns("Own_expense_item_name2")
        m_Own_expense2Column = MyBase.Columns("Own_expense2")
        m_Own_expense_no_tax_flag2Column = MyBase.Columns("Own_expense_no_tax_flag2")
        m_Own_expense_item_id3Column = MyBase.Columns("Own_expense_item_id3")
        m_Own_expense_item_name3Column = MyBase.Columns("Own_expense_item_name3")
        m_Own_expense3Column = MyBase.Columns("Own_expense3")
        m_Own_expense_no_tax_flag3Column = MyBase.Columns("Own_expense_no_tax_flag3")
        m_Total_own_expense_atColumn = MyBase.Columns("Total_own_expense_at")
        m_Total_own_expense_taxColumn = MyBase.Columns("Total_own_expense_tax")
        m_Total_own_expenseColumn = MyBase.Columns("Total_own_expense")
        m_RemarksColumn = MyBase.Columns("Remarks")
        m_Demand_amountColumn = MyBase.Columns("Demand_amount")
        m_No_demand_recoveryColumn = MyBase.Columns("No_demand_recovery")
        m_Outstanding_recoveryColumn = MyBase.Columns("Outstanding_recovery")
        m_Total_receipt_amountColumn = MyBase.Columns("Total_receipt_amount")
        m_Cash_amountColumn = MyBase.Columns("Cash_amount")
        m_Bank_amountColumn = MyBase.Columns("Bank_amount")
        m_Total_card_amountColumn = MyBase.Columns("Total_card_amount")
        m_Outstanding_amountColumn = MyBase.Columns("Outstanding_amount")
        m_Total_payment_amountColumn = MyBase.Columns("Total_payment_amount")
        m_Patient_name_kanaColumn = MyBase.Columns("Patient_name_kana")
        m_Marriage_flagColumn = MyBase.Columns("Marriage_flag")
        m_Birth_nameColumn = MyBase.Columns("Birth_name")
        m_Receipt_nameColumn = MyBase.Columns("Receipt_name")
        m_Sex_kbnColumn = MyBase.Columns("Sex_kbn")
        m_Birth_dateColumn = MyBase.Columns("Birth_date")
        m_AgeColumn = MyBase.Columns("Age")
        m_Home_phoneColumn = MyBase.Columns("Home_phone")
        m_Contactable_home_phone_flagColumn = MyBase.Columns("Contactable_home_phone_flag")
        m_Mobile_phoneColumn = MyBase.Columns("Mobile_phone")
        m_Contactable_mobile_phone_flagColumn = MyBase.Columns("Contactable_mobile_phone_flag")
        m_FaxColumn = MyBase.Columns("Fax")
        m_Contactable_fax_flagColumn = MyBase.Columns("Contactable_fax_flag")
        m_Call_by_kbnColumn = MyBase.Columns("Call_by_kbn")
        m_Call_by_memoColumn = MyBase.Columns("Call_by_memo")
        m_Mail_personalColumn = MyBase.Columns("Mail_personal")
        m_Mail_personal_allowed_flagColumn = MyBase.Columns("Mail_personal_allowed_flag")
        m_Mail_mobileColumn = MyBase.Columns("Mail_mobile")
        m_Mail_mobile_allowed_flagColumn = MyBase.Columns("Mail_mobile_allowed_flag")
        m_Zip_code_homeColumn = MyBase.Columns("Zip_code_home")
        m_Address_home1Column = MyBase.Columns("Address_home1")
        m_Address_home2Column = MyBase.Columns("Address_home2")
        m_Dm_home_flagColumn = MyBase.Columns("Dm_home_flag")
        m_Other_nameColumn = MyBase.Columns("Other_name")
        m_Zip_code_otherColumn = MyBase.Columns("Zip_code_other")
        m_Address_other1Column = MyBase.Columns("Address_other1")
        m_Address_other2Column = MyBase.Columns("Address_other2")
        m_Dm_other_flagColumn = MyBase.Columns("Dm_other_flag")
        m_First_visit_dateColumn = MyBase.Columns("First_visit_date")
        m_PrecautionsColumn = MyBase.Columns("Precautions")
        m_Occupation_nameColumn = MyBase.Columns("Occupation_name")
        m_Death_flagColumn = MyBase.Columns("Death_flag")
        m_Death_dateColumn = MyBase.Columns("Death_date")
        m_Point_member_flagColumn = MyBase.Columns("Point_member_flag")
        m_Introduce_nameColumn = MyBase.Columns("Introduce_name")
        m_Special_name1Column = MyBase.Columns("Special_name1")
        m_Special_name2Column = MyBase.Columns("Special_name2")
        m_Special_name3Column = MyBase.Columns("Special_name3")
        m_HeightColumn = MyBase.Columns("Height")
        m_WeightColumn = MyBase.Columns("Weight")
        m_Blood_rhway_kbnColumn = MyBase.Columns("Blood_rhway_kbn")
        m_Blood_abway_kbnColumn = MyBase.Columns("Blood_abway_kbn")
        m_Smoking_flagColumn = MyBase.Columns("Smoking_flag")
        m_Smoking_detailColumn = MyBase.Columns("Smoking_detail")
        m_Drinking_flagColumn = MyBase.Columns("Drinking_flag")
        m_Drinking_detailColumn = MyBase.Columns("Drinking_detail")
        m_Infection_name1Column = MyBase.Columns("Infection_name1")
        m_Infection_name2Column = MyBase.Columns("Infection_name2")
        m_Infection_name3Column = MyBase.Columns("Infection_name3")
        m_Allergy_name1Column = MyBase.Columns("Allergy_name1")
        m_Allergy_name2Column = MyBase.Columns("Allergy_name2")
        m_Allergy_name3Column = MyBase.Columns("Allergy_name3")
        m_Infection_remarksColumn = MyBase.Columns("Infection_remarks")
        m_Medical_historyColumn = MyBase.Columns("Medical_history")
        m_Other_clinic_time_1Column = MyBase.Columns("Other_clinic_time_1")
        m_Other_clinic_content_1Column = MyBase.Columns("Other_clinic_content_1")
        m_Other_clinic_time_2Column = MyBase.Columns("Other_clinic_time_2")
        m_Other_clinic_content_2Column = MyBase.Columns("Other_clinic_content_2")
        m_Staff_job_name1Column = MyBase.Columns("Staff_job_name1")
        m_Staff_name1Column = MyBase.Columns("Staff_name1")
        m_Staff_job_name2Column = MyBase.Columns("Staff_job_name2")
        m_Staff_name2Column = MyBase.Columns("Staff_name2")
        m_Reception_dateColumn = MyBase.Columns("Reception_date")
        m_Patient_pconnect_idColumn = MyBase.Columns("Patient_pconnect_id")
        m_Patient_pconnect_create_dateColumn = MyBase.Columns("Patient_pconnect_create_date")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Account_insurance_idColumn = New DataColumn("Account_insurance_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Account_insurance_idColumn)
        m_Account_insurance_idColumn.AllowDBNull = False
        m_Account_insurance_idColumn.Caption = "Account_insurance_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_noColumn)
        m_Medical_noColumn.AllowDBNull = True
        m_Medical_noColumn.Caption = "Medical_no"
        m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_nameColumn)
        m_Patient_nameColumn.AllowDBNull = True
        m_Patient_nameColumn.Caption = "Patient_name"
        m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Examination_dateColumn)
        m_Examination_dateColumn.AllowDBNull = False
        m_Examination_dateColumn.Caption = "Examination_date"
        m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_user_idColumn)
        m_Treatment_user_idColumn.AllowDBNull = False
        m_Treatment_user_idColumn.Caption = "Treatment_user_id"
        m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_user_nameColumn)
        m_Treatment_user_nameColumn.AllowDBNull = True
        m_Treatment_user_nameColumn.Caption = "Treatment_user_name"
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Division_receipt_sum_idColumn)
        m_Division_receipt_sum_idColumn.AllowDBNull = False
        m_Division_receipt_sum_idColumn.Caption = "Division_receipt_sum_id"
        m_Total_scoreColumn = New DataColumn("Total_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_scoreColumn)
        m_Total_scoreColumn.AllowDBNull = True
        m_Total_scoreColumn.Caption = "Total_score"
        m_Burden_amountColumn = New DataColumn("Burden_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Burden_amountColumn)
        m_Burden_amountColumn.AllowDBNull = True
        m_Burden_amountColumn.Caption = "Burden_amount"
        m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Insurance_combi_idColumn)
        m_Insurance_combi_idColumn.AllowDBNull = True
        m_Insurance_combi_idColumn.Caption = "Insurance_combi_id"
        m_Burden_rateColumn = New DataColumn("Burden_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Burden_rateColumn)
        m_Burden_rateColumn.AllowDBNull = True
        m_Burden_rateColumn.Caption = "Burden_rate"
        m_No_demand_amountColumn = New DataColumn("No_demand_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_No_demand_amountColumn)
        m_No_demand_amountColumn.AllowDBNull = True
        m_No_demand_amountColumn.Caption = "No_demand_amount"
        m_Own_expense_item_id1Column = New DataColumn("Own_expense_item_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_id1Column)
        m_Own_expense_item_id1Column.AllowDBNull = True
        m_Own_expense_item_id1Column.Caption = "Own_expense_item_id1"
        m_Own_expense_item_name1Column = New DataColumn("Own_expense_item_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_name1Column)
        m_Own_expense_item_name1Column.AllowDBNull = True
        m_Own_expense_item_name1Column.Caption = "Own_expense_item_name1"
        m_Own_expense1Column = New DataColumn("Own_expense1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense1Column)
        m_Own_expense1Column.AllowDBNull = True
        m_Own_expense1Column.Caption = "Own_expense1"
        m_Own_expense_no_tax_flag1Column = New DataColumn("Own_expense_no_tax_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_no_tax_flag1Column)
        m_Own_expense_no_tax_flag1Column.AllowDBNull = True
        m_Own_expense_no_tax_flag1Column.Caption = "Own_expense_no_tax_flag1"
        m_Own_expense_item_id2Column = New DataColumn("Own_expense_item_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_id2Column)
        m_Own_expense_item_id2Column.AllowDBNull = True
        m_Own_expense_item_id2Column.Caption = "Own_expense_item_id2"
        m_Own_expense_item_name2Column = New DataColumn("Own_expense_item_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_name2Column)
        m_Own_expense_item_name2Column.AllowDBNull = True
        m_Own_expense_item_name2Column.Caption = "Own_expense_item_name2"
        m_Own_expense2Column = New DataColumn("Own_expense2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense2Column)
        m_Own_expense2Column.AllowDBNull = True
        m_Own_expense2Column.Caption = "Own_expense2"
        m_Own_expense_no_tax_flag2Column = New DataColumn("Own_expense_no_tax_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_no_tax_flag2Column)
        m_Own_expense_no_tax_flag2Column.AllowDBNull = True
        m_Own_expense_no_tax_flag2Column.Caption = "Own_expense_no_tax_flag2"
        m_Own_expense_item_id3Column = New DataColumn("Own_expense_item_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_id3Column)
        m_Own_expense_item_id3Column.AllowDBNull = True
        m_Own_expense_item_id3Column.Caption = "Own_expense_item_id3"
        m_Own_expense_item_name3Column = New DataColumn("Own_expense_item_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_item_name3Column)
        m_Own_expense_item_name3Column.AllowDBNull = True
        m_Own_expense_item_name3Column.Caption = "Own_expense_item_name3"
        m_Own_expense3Column = New DataColumn("Own_expense3", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense3Column)
        m_Own_expense3Column.AllowDBNull = True
        m_Own_expense3Column.Caption = "Own_expense3"
        m_Own_expense_no_tax_flag3Column = New DataColumn("Own_expense_no_tax_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Own_expense_no_tax_flag3Column)
        m_Own_expense_no_tax_flag3Column.AllowDBNull = True
        m_Own_expense_no_tax_flag3Column.Caption = "Own_expense_no_tax_flag3"
        m_Total_own_expense_atColumn = New DataColumn("Total_own_expense_at", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_own_expense_atColumn)
        m_Total_own_expense_atColumn.AllowDBNull = True
        m_Total_own_expense_atColumn.Caption = "Total_own_expense_at"
        m_Total_own_expense_taxColumn = New DataColumn("Total_own_expense_tax", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_own_expense_taxColumn)
        m_Total_own_expense_taxColumn.AllowDBNull = True
        m_Total_own_expense_taxColumn.Caption = "Total_own_expense_tax"
        m_Total_own_expenseColumn = New DataColumn("Total_own_expense", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_own_expenseColumn)
        m_Total_own_expenseColumn.AllowDBNull = True
        m_Total_own_expenseColumn.Caption = "Total_own_expense"
        m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_RemarksColumn)
        m_RemarksColumn.AllowDBNull = True
        m_RemarksColumn.Caption = "Remarks"
        m_Demand_amountColumn = New DataColumn("Demand_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Demand_amountColumn)
        m_Demand_amountColumn.AllowDBNull = True
        m_Demand_amountColumn.Caption = "Demand_amount"
        m_No_demand_recoveryColumn = New DataColumn("No_demand_recovery", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_No_demand_recoveryColumn)
        m_No_demand_recoveryColumn.AllowDBNull = True
        m_No_demand_recoveryColumn.Caption = "No_demand_recovery"
        m_Outstanding_recoveryColumn = New DataColumn("Outstanding_recovery", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Outstanding_recoveryColumn)
        m_Outstanding_recoveryColumn.AllowDBNull = True
        m_Outstanding_recoveryColumn.Caption = "Outstanding_recovery"
        m_Total_receipt_amountColumn = New DataColumn("Total_receipt_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_receipt_amountColumn)
        m_Total_receipt_amountColumn.AllowDBNull = True
        m_Total_receipt_amountColumn.Caption = "Total_receipt_amount"
        m_Cash_amountColumn = New DataColumn("Cash_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Cash_amountColumn)
        m_Cash_amountColumn.AllowDBNull = True
        m_Cash_amountColumn.Caption = "Cash_amount"
        m_Bank_amountColumn = New DataColumn("Bank_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Bank_amountColumn)
        m_Bank_amountColumn.AllowDBNull = True
        m_Bank_amountColumn.Caption = "Bank_amount"
        m_Total_card_amountColumn = New DataColumn("Total_card_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_card_amountColumn)
        m_Total_card_amountColumn.AllowDBNull = True
        m_Total_card_amountColumn.Caption = "Total_card_amount"
        m_Outstanding_amountColumn = New DataColumn("Outstanding_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Outstanding_amountColumn)
        m_Outstanding_amountColumn.AllowDBNull = True
        m_Outstanding_amountColumn.Caption = "Outstanding_amount"
        m_Total_payment_amountColumn = New DataColumn("Total_payment_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Total_payment_amountColumn)
        m_Total_payment_amountColumn.AllowDBNull = True
        m_Total_payment_amountColumn.Caption = "Total_payment_amount"
        m_Patient_name_kanaColumn = New DataColumn("Patient_name_kana", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_name_kanaColumn)
        m_Patient_name_kanaColumn.AllowDBNull = True
        m_Patient_name_kanaColumn.Caption = "Patient_name_kana"
        m_Marriage_flagColumn = New DataColumn("Marriage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Marriage_flagColumn)
        m_Marriage_flagColumn.AllowDBNull = True
        m_Marriage_flagColumn.Caption = "Marriage_flag"
        m_Birth_nameColumn = New DataColumn("Birth_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Birth_nameColumn)
        m_Birth_nameColumn.AllowDBNull = True
        m_Birth_nameColumn.Caption = "Birth_name"
        m_Receipt_nameColumn = New DataColumn("Receipt_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Receipt_nameColumn)
        m_Receipt_nameColumn.AllowDBNull = True
        m_Receipt_nameColumn.Caption = "Receipt_name"
        m_Sex_kbnColumn = New DataColumn("Sex_kbn", GetType(FENDAZA.Common.Enums.Sex), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Sex_kbnColumn)
        m_Sex_kbnColumn.AllowDBNull = True
        m_Sex_kbnColumn.Caption = "Sex_kbn"
        m_Birth_dateColumn = New DataColumn("Birth_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Birth_dateColumn)
        m_Birth_dateColumn.AllowDBNull = True
        m_Birth_dateColumn.Caption = "Birth_date"
        m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_AgeColumn)
        m_AgeColumn.AllowDBNull = True
        m_AgeColumn.Caption = "Age"
        m_Home_phoneColumn = New DataColumn("Home_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Home_phoneColumn)
        m_Home_phoneColumn.AllowDBNull = True
        m_Home_phoneColumn.Caption = "Home_phone"
        m_Contactable_home_phone_flagColumn = New DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_home_phone_flagColumn)
        m_Contactable_home_phone_flagColumn.AllowDBNull = True
        m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        m_Mobile_phoneColumn = New DataColumn("Mobile_phone", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mobile_phoneColumn)
        m_Mobile_phoneColumn.AllowDBNull = True
        m_Mobile_phoneColumn.Caption = "Mobile_phone"
        m_Contactable_mobile_phone_flagColumn = New DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_mobile_phone_flagColumn)
        m_Contactable_mobile_phone_flagColumn.AllowDBNull = True
        m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = True
        m_FaxColumn.Caption = "Fax"
        m_Contactable_fax_flagColumn = New DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Contactable_fax_flagColumn)
        m_Contactable_fax_flagColumn.AllowDBNull = True
        m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        m_Call_by_kbnColumn = New DataColumn("Call_by_kbn", GetType(FENDAZA.Common.Enums.CallBy), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Call_by_kbnColumn)
        m_Call_by_kbnColumn.AllowDBNull = True
        m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        m_Call_by_memoColumn = New DataColumn("Call_by_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Call_by_memoColumn)
        m_Call_by_memoColumn.AllowDBNull = True
        m_Call_by_memoColumn.Caption = "Call_by_memo"
        m_Mail_personalColumn = New DataColumn("Mail_personal", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personalColumn)
        m_Mail_personalColumn.AllowDBNull = True
        m_Mail_personalColumn.Caption = "Mail_personal"
        m_Mail_personal_allowed_flagColumn = New DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_personal_allowed_flagColumn)
        m_Mail_personal_allowed_flagColumn.AllowDBNull = True
        m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        m_Mail_mobileColumn = New DataColumn("Mail_mobile", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobileColumn)
        m_Mail_mobileColumn.AllowDBNull = True
        m_Mail_mobileColumn.Caption = "Mail_mobile"
        m_Mail_mobile_allowed_flagColumn = New DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Mail_mobile_allowed_flagColumn)
        m_Mail_mobile_allowed_flagColumn.AllowDBNull = True
        m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Zip_code_homeColumn)
        m_Zip_code_homeColumn.AllowDBNull = True
        m_Zip_code_homeColumn.Caption = "Zip_code_home"
        m_Address_home1Column = New DataColumn("Address_home1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home1Column)
        m_Address_home1Column.AllowDBNull = True
        m_Address_home1Column.Caption = "Address_home1"
        m_Address_home2Column = New DataColumn("Address_home2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_home2Column)
        m_Address_home2Column.AllowDBNull = True
        m_Address_home2Column.Caption = "Address_home2"
        m_Dm_home_flagColumn = New DataColumn("Dm_home_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Dm_home_flagColumn)
        m_Dm_home_flagColumn.AllowDBNull = True
        m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        m_Other_nameColumn = New DataColumn("Other_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_nameColumn)
        m_Other_nameColumn.AllowDBNull = True
        m_Other_nameColumn.Caption = "Other_name"
        m_Zip_code_otherColumn = New DataColumn("Zip_code_other", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Zip_code_otherColumn)
        m_Zip_code_otherColumn.AllowDBNull = True
        m_Zip_code_otherColumn.Caption = "Zip_code_other"
        m_Address_other1Column = New DataColumn("Address_other1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other1Column)
        m_Address_other1Column.AllowDBNull = True
        m_Address_other1Column.Caption = "Address_other1"
        m_Address_other2Column = New DataColumn("Address_other2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Address_other2Column)
        m_Address_other2Column.AllowDBNull = True
        m_Address_other2Column.Caption = "Address_other2"
        m_Dm_other_flagColumn = New DataColumn("Dm_other_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Dm_other_flagColumn)
        m_Dm_other_flagColumn.AllowDBNull = True
        m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        m_First_visit_dateColumn = New DataColumn("First_visit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_First_visit_dateColumn)
        m_First_visit_dateColumn.AllowDBNull = True
        m_First_visit_dateColumn.Caption = "First_visit_date"
        m_PrecautionsColumn = New DataColumn("Precautions", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PrecautionsColumn)
        m_PrecautionsColumn.AllowDBNull = True
        m_PrecautionsColumn.Caption = "Precautions"
        m_Occupation_nameColumn = New DataColumn("Occupation_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Occupation_nameColumn)
        m_Occupation_nameColumn.AllowDBNull = True
        m_Occupation_nameColumn.Caption = "Occupation_name"
        m_Death_flagColumn = New DataColumn("Death_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_flagColumn)
        m_Death_flagColumn.AllowDBNull = True
        m_Death_flagColumn.Caption = "Death_flag"
        m_Death_dateColumn = New DataColumn("Death_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Death_dateColumn)
        m_Death_dateColumn.AllowDBNull = True
        m_Death_dateColumn.Caption = "Death_date"
        m_Point_member_flagColumn = New DataColumn("Point_member_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Point_member_flagColumn)
        m_Point_member_flagColumn.AllowDBNull = True
        m_Point_member_flagColumn.Caption = "Point_member_flag"
        m_Introduce_nameColumn = New DataColumn("Introduce_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Introduce_nameColumn)
        m_Introduce_nameColumn.AllowDBNull = True
        m_Introduce_nameColumn.Caption = "Introduce_name"
        m_Special_name1Column = New DataColumn("Special_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name1Column)
        m_Special_name1Column.AllowDBNull = True
        m_Special_name1Column.Caption = "Special_name1"
        m_Special_name2Column = New DataColumn("Special_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name2Column)
        m_Special_name2Column.AllowDBNull = True
        m_Special_name2Column.Caption = "Special_name2"
        m_Special_name3Column = New DataColumn("Special_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Special_name3Column)
        m_Special_name3Column.AllowDBNull = True
        m_Special_name3Column.Caption = "Special_name3"
        m_HeightColumn = New DataColumn("Height", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_HeightColumn)
        m_HeightColumn.AllowDBNull = True
        m_HeightColumn.Caption = "Height"
        m_WeightColumn = New DataColumn("Weight", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_WeightColumn)
        m_WeightColumn.AllowDBNull = True
        m_WeightColumn.Caption = "Weight"
        m_Blood_rhway_kbnColumn = New DataColumn("Blood_rhway_kbn", GetType(FENDAZA.Common.Enums.BloodRhway), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Blood_rhway_kbnColumn)
        m_Blood_rhway_kbnColumn.AllowDBNull = True
        m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        m_Blood_abway_kbnColumn = New DataColumn("Blood_abway_kbn", GetType(FENDAZA.Common.Enums.BloodAbway), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Blood_abway_kbnColumn)
        m_Blood_abway_kbnColumn.AllowDBNull = True
        m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        m_Smoking_flagColumn = New DataColumn("Smoking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_flagColumn)
        m_Smoking_flagColumn.AllowDBNull = True
        m_Smoking_flagColumn.Caption = "Smoking_flag"
        m_Smoking_detailColumn = New DataColumn("Smoking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smoking_detailColumn)
        m_Smoking_detailColumn.AllowDBNull = True
        m_Smoking_detailColumn.Caption = "Smoking_detail"
        m_Drinking_flagColumn = New DataColumn("Drinking_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_flagColumn)
        m_Drinking_flagColumn.AllowDBNull = True
        m_Drinking_flagColumn.Caption = "Drinking_flag"
        m_Drinking_detailColumn = New DataColumn("Drinking_detail", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Drinking_detailColumn)
        m_Drinking_detailColumn.AllowDBNull = True
        m_Drinking_detailColumn.Caption = "Drinking_detail"
        m_Infection_name1Column = New DataColumn("Infection_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_name1Column)
        m_Infection_name1Column.AllowDBNull = True
        m_Infection_name1Column.Caption = "Infection_name1"
        m_Infection_name2Column = New DataColumn("Infection_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_name2Column)
        m_Infection_name2Column.AllowDBNull = True
        m_Infection_name2Column.Caption = "Infection_name2"
        m_Infection_name3Column = New DataColumn("Infection_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_name3Column)
        m_Infection_name3Column.AllowDBNull = True
        m_Infection_name3Column.Caption = "Infection_name3"
        m_Allergy_name1Column = New DataColumn("Allergy_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name1Column)
        m_Allergy_name1Column.AllowDBNull = True
        m_Allergy_name1Column.Caption = "Allergy_name1"
        m_Allergy_name2Column = New DataColumn("Allergy_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name2Column)
        m_Allergy_name2Column.AllowDBNull = True
        m_Allergy_name2Column.Caption = "Allergy_name2"
        m_Allergy_name3Column = New DataColumn("Allergy_name3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Allergy_name3Column)
        m_Allergy_name3Column.AllowDBNull = True
        m_Allergy_name3Column.Caption = "Allergy_name3"
        m_Infection_remarksColumn = New DataColumn("Infection_remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Infection_remarksColumn)
        m_Infection_remarksColumn.AllowDBNull = True
        m_Infection_remarksColumn.Caption = "Infection_remarks"
        m_Medical_historyColumn = New DataColumn("Medical_history", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Medical_historyColumn)
        m_Medical_historyColumn.AllowDBNull = True
        m_Medical_historyColumn.Caption = "Medical_history"
        m_Other_clinic_time_1Column = New DataColumn("Other_clinic_time_1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_time_1Column)
        m_Other_clinic_time_1Column.AllowDBNull = True
        m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        m_Other_clinic_content_1Column = New DataColumn("Other_clinic_content_1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_1Column)
        m_Other_clinic_content_1Column.AllowDBNull = True
        m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        m_Other_clinic_time_2Column = New DataColumn("Other_clinic_time_2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_time_2Column)
        m_Other_clinic_time_2Column.AllowDBNull = True
        m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        m_Other_clinic_content_2Column = New DataColumn("Other_clinic_content_2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Other_clinic_content_2Column)
        m_Other_clinic_content_2Column.AllowDBNull = True
        m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        m_Staff_job_name1Column = New DataColumn("Staff_job_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_job_name1Column)
        m_Staff_job_name1Column.AllowDBNull = True
        m_Staff_job_name1Column.Caption = "Staff_job_name1"
        m_Staff_name1Column = New DataColumn("Staff_name1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_name1Column)
        m_Staff_name1Column.AllowDBNull = True
        m_Staff_name1Column.Caption = "Staff_name1"
        m_Staff_job_name2Column = New DataColumn("Staff_job_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_job_name2Column)
        m_Staff_job_name2Column.AllowDBNull = True
        m_Staff_job_name2Column.Caption = "Staff_job_name2"
        m_Staff_name2Column = New DataColumn("Staff_name2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Staff_name2Column)
        m_Staff_name2Column.AllowDBNull = True
        m_Staff_name2Column.Caption = "Staff_name2"
        m_Reception_dateColumn = New DataColumn("Reception_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Reception_dateColumn)
        m_Reception_dateColumn.AllowDBNull = False
        m_Reception_dateColumn.Caption = "Reception_date"
        m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_pconnect_idColumn)
        m_Patient_pconnect_idColumn.AllowDBNull = True
        m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
        m_Patient_pconnect_create_dateColumn = New DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Patient_pconnect_create_dateColumn)
        m_Patient_pconnect_create_dateColumn.AllowDBNull = True
        m_Patient_pconnect_create_dateColumn.Caption = "Patient_pconnect_create_date"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewAccount_insurance_search_viewRow() As Account_insurance_search_viewRow
        Return CType(Me.NewRow, Account_insurance_search_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Account_insurance_search_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Account_insurance_search_viewRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveAccount_insurance_search_viewRow(ByVal row As Account_insurance_search_viewRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddAccount_insurance_search_viewRow() As Account_insurance_search_viewRow
        Dim rowAccount_insurance_search_viewRow As Account_insurance_search_viewRow = CType(Me.NewRow, Account_insurance_search_viewRow)
        rowAccount_insurance_search_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccount_insurance_search_viewRow)
        Return rowAccount_insurance_search_viewRow
    End Function

End Class

End Namespace
