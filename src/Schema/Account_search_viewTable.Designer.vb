Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class Account_search_viewTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    Private m_Account_idColumn As Global.System.Data.DataColumn
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    Private m_Medical_noColumn As Global.System.Data.DataColumn
    Private m_Patient_nameColumn As Global.System.Data.DataColumn
    Private m_Pay_dateColumn As Global.System.Data.DataColumn
    Private m_Pay_timeColumn As Global.System.Data.DataColumn
    Private m_Advertise_idColumn As Global.System.Data.DataColumn
    Private m_Advertise_nameColumn As Global.System.Data.DataColumn
    Private m_Accounting_unit_idColumn As Global.System.Data.DataColumn
    Private m_Accounting_unit_nameColumn As Global.System.Data.DataColumn
    Private m_Discount_idColumn As Global.System.Data.DataColumn
    Private m_Discount_nameColumn As Global.System.Data.DataColumn
    Private m_Amount_total_atColumn As Global.System.Data.DataColumn
    Private m_Amount_total_taxColumn As Global.System.Data.DataColumn
    Private m_Amount_totalColumn As Global.System.Data.DataColumn
    Private m_Amount_total_at_trueColumn As Global.System.Data.DataColumn
    Private m_Amount_total_tax_trueColumn As Global.System.Data.DataColumn
    Private m_Amount_total_trueColumn As Global.System.Data.DataColumn
    Private m_Course_balance_totalColumn As Global.System.Data.DataColumn
    Private m_Amount_depositColumn As Global.System.Data.DataColumn
    Private m_Amount_receipt_uncollectColumn As Global.System.Data.DataColumn
    Private m_Amount_add_taxColumn As Global.System.Data.DataColumn
    Private m_Amount_receipt_allColumn As Global.System.Data.DataColumn
    Private m_Amount_cashColumn As Global.System.Data.DataColumn
    Private m_Amount_point_appropriationColumn As Global.System.Data.DataColumn
    Private m_Amount_bankColumn As Global.System.Data.DataColumn
    Private m_Amount_deposit_appropriation_cashColumn As Global.System.Data.DataColumn
    Private m_Amount_deposit_appropriation_bankColumn As Global.System.Data.DataColumn
    Private m_Amount_deposit_appropriation_cardColumn As Global.System.Data.DataColumn
    Private m_Amount_card_totalColumn As Global.System.Data.DataColumn
    Private m_Uncollect_payment_dateColumn As Global.System.Data.DataColumn
    Private m_Amount_uncollectColumn As Global.System.Data.DataColumn
    Private m_Amount_pay_allColumn As Global.System.Data.DataColumn
    Private m_Point_add_flagColumn As Global.System.Data.DataColumn
    Private m_Introduce_point_flagColumn As Global.System.Data.DataColumn
    Private m_Birthmonth_point_flagColumn As Global.System.Data.DataColumn
    Private m_Insurance_kbnColumn As Global.System.Data.DataColumn
    Private m_Tempreg_flagColumn As Global.System.Data.DataColumn
    Private m_Print_receipt_flagColumn As Global.System.Data.DataColumn
    Private m_RemarksColumn As Global.System.Data.DataColumn
    Private m_Patient_name_kanaColumn As Global.System.Data.DataColumn
    Private m_Marriage_flagColumn As Global.System.Data.DataColumn
    Private m_Birth_nameColumn As Global.System.Data.DataColumn
    Private m_Receipt_nameColumn As Global.System.Data.DataColumn
    Private m_Sex_kbnColumn As Global.System.Data.DataColumn
    Private m_Birth_dateColumn As Global.System.Data.DataColumn
    Private m_AgeColumn As Global.System.Data.DataColumn
    Private m_Home_phoneColumn As Global.System.Data.DataColumn
    Private m_Contactable_home_phone_flagColumn As Global.System.Data.DataColumn
    Private m_Mobile_phoneColumn As Global.System.Data.DataColumn
    Private m_Contactable_mobile_phone_flagColumn As Global.System.Data.DataColumn
    Private m_FaxColumn As Global.System.Data.DataColumn
    Private m_Contactable_fax_flagColumn As Global.System.Data.DataColumn
    Private m_Call_by_kbnColumn As Global.System.Data.DataColumn
    Private m_Call_by_memoColumn As Global.System.Data.DataColumn
    Private m_Mail_personalColumn As Global.System.Data.DataColumn
    Private m_Mail_personal_allowed_flagColumn As Global.System.Data.DataColumn
    Private m_Mail_mobileColumn As Global.System.Data.DataColumn
    Private m_Mail_mobile_allowed_flagColumn As Global.System.Data.DataColumn
    Private m_Zip_code_homeColumn As Global.System.Data.DataColumn
    Private m_Address_home1Column As Global.System.Data.DataColumn
    Private m_Address_home2Column As Global.System.Data.DataColumn
    Private m_Dm_home_flagColumn As Global.System.Data.DataColumn
    Private m_Other_nameColumn As Global.System.Data.DataColumn
    Private m_Zip_code_otherColumn As Global.System.Data.DataColumn
    Private m_Address_other1Column As Global.System.Data.DataColumn
    Private m_Address_other2Column As Global.System.Data.DataColumn
    Private m_Dm_other_flagColumn As Global.System.Data.DataColumn
    Private m_First_visit_dateColumn As Global.System.Data.DataColumn
    Private m_PrecautionsColumn As Global.System.Data.DataColumn
    Private m_Occupation_nameColumn As Global.System.Data.DataColumn
    Private m_Death_flagColumn As Global.System.Data.DataColumn
    Private m_Death_dateColumn As Global.System.Data.DataColumn
    Private m_Point_member_flagColumn As Global.System.Data.DataColumn
    Private m_Introduce_nameColumn As Global.System.Data.DataColumn
    Private m_Special_name1Column As Global.System.Data.DataColumn
    Private m_Special_name2Column As Global.System.Data.DataColumn
    Private m_Special_name3Column As Global.System.Data.DataColumn
    Private m_HeightColumn As Global.System.Data.DataColumn
    Private m_WeightColumn As Global.System.Data.DataColumn
    Private m_Blood_rhway_kbnColumn As Global.System.Data.DataColumn
    Private m_Blood_abway_kbnColumn As Global.System.Data.DataColumn
    Private m_Smoking_flagColumn As Global.System.Data.DataColumn
    Private m_Smoking_detailColumn As Global.System.Data.DataColumn
    Private m_Drinking_flagColumn As Global.System.Data.DataColumn
    Private m_Drinking_detailColumn As Global.System.Data.DataColumn
    Private m_Infection_name1Column As Global.System.Data.DataColumn
    Private m_Infection_name2Column As Global.System.Data.DataColumn
    Private m_Infection_name3Column As Global.System.Data.DataColumn
    Private m_Allergy_name1Column As Global.System.Data.DataColumn
    Private m_Allergy_name2Column As Global.System.Data.DataColumn
    Private m_Allergy_name3Column As Global.System.Data.DataColumn
    Private m_Infection_remarksColumn As Global.System.Data.DataColumn
    Private m_Medical_historyColumn As Global.System.Data.DataColumn
    Private m_Other_clinic_time_1Column As Global.System.Data.DataColumn
    Private m_Other_clinic_content_1Column As Global.System.Data.DataColumn
    Private m_Other_clinic_time_2Column As Global.System.Data.DataColumn
    Private m_Other_clinic_content_2Column As Global.System.Data.DataColumn
    Private m_Staff_job_name1Column As Global.System.Data.DataColumn
    Private m_Staff_name1Column As Global.System.Data.DataColumn
    Private m_Staff_job_name2Column As Global.System.Data.DataColumn
    Private m_Staff_name2Column As Global.System.Data.DataColumn
    Private m_Reception_dateColumn As Global.System.Data.DataColumn
    Private m_Patient_pconnect_idColumn As Global.System.Data.DataColumn
    Private m_Patient_pconnect_create_dateColumn As Global.System.Data.DataColumn
    Private m_Foreigner_flagColumn As Global.System.Data.DataColumn
    Private m_Monitor_flagColumn As Global.System.Data.DataColumn
    Private m_Base_idColumn As Global.System.Data.DataColumn
    Private m_Create_dateColumn As Global.System.Data.DataColumn
    Private m_Create_user_idColumn As Global.System.Data.DataColumn
    Private m_Update_dateColumn As Global.System.Data.DataColumn
    Private m_Update_user_idColumn As Global.System.Data.DataColumn
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    Private Shared __ENCList As New Global.System.Collections.Generic.List(Of Global.System.WeakReference)

    <Global.System.Diagnostics.DebuggerNonUserCode()>  _
    Private Shared Sub __ENCAddToList(ByVal value As Object)
        SyncLock __ENCList
            If (__ENCList.Count = __ENCList.Capacity) Then
                Dim __ENCNewIdx As Integer = 0
                For __ENCIdx As Integer = 0 To __ENCList.Count - 1
                    Dim __ENCItem As Global.System.WeakReference = __ENCList.Item(__ENCIdx)
                    If __ENCItem.IsAlive Then
                        If (__ENCIdx <> __ENCNewIdx) Then
                            __ENCList.Item(__ENCNewIdx) = __ENCList.Item(__ENCIdx)
                        End If
                        __ENCNewIdx = (__ENCNewIdx + 1)
                    End If
                Next
                __ENCList.RemoveRange(__ENCNewIdx, (__ENCList.Count - __ENCNewIdx))
                __ENCList.Capacity = __ENCList.Count
            End If
            __ENCList.Add(New Global.System.WeakReference(value))
        End SyncLock
    End Sub

    Friend Sub New()
        MyBase.New("Account_search_viewTable")
        Call __ENCAddToList(Me)
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        Call __ENCAddToList(Me)
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Account_search_viewRow
        Get
            Return CType(Me.Rows(index),Account_search_viewRow)
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_timeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Pay_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Advertise_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Accounting_unit_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_unit_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Accounting_unit_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Discount_idColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Discount_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_atColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_total_atColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_taxColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_total_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_totalColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_at_trueColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_total_at_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_tax_trueColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_total_tax_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_total_trueColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_total_trueColumn
        End Get
    End Property

    Friend ReadOnly Property Course_balance_totalColumn() As Global.System.Data.DataColumn
        Get
            Return m_Course_balance_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_depositColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_depositColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_uncollectColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_receipt_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_add_taxColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_add_taxColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_receipt_allColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_receipt_allColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cashColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_point_appropriationColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_point_appropriationColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_bankColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_cashColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_deposit_appropriation_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_bankColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_deposit_appropriation_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_deposit_appropriation_cardColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_deposit_appropriation_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_card_totalColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_card_totalColumn
        End Get
    End Property

    Friend ReadOnly Property Uncollect_payment_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Uncollect_payment_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_uncollectColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_uncollectColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_pay_allColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_pay_allColumn
        End Get
    End Property

    Friend ReadOnly Property Point_add_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Point_add_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_point_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Introduce_point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_point_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Birthmonth_point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Insurance_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Tempreg_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Tempreg_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Print_receipt_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Print_receipt_flagColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
        Get
            Return m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_name_kanaColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_name_kanaColumn
        End Get
    End Property

    Friend ReadOnly Property Marriage_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Marriage_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Birth_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Receipt_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Receipt_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Sex_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Birth_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Birth_dateColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
        Get
            Return m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Home_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return m_Home_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_home_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_home_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mobile_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mobile_phoneColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_mobile_phone_flagColumn
        End Get
    End Property

    Friend ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Contactable_fax_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Contactable_fax_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Call_by_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Call_by_memoColumn() As Global.System.Data.DataColumn
        Get
            Return m_Call_by_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personalColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_personalColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobileColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_mobileColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property Address_home1Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_home1Column
        End Get
    End Property

    Friend ReadOnly Property Address_home2Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_home2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_home_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Dm_home_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Other_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Other_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_otherColumn() As Global.System.Data.DataColumn
        Get
            Return m_Zip_code_otherColumn
        End Get
    End Property

    Friend ReadOnly Property Address_other1Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_other1Column
        End Get
    End Property

    Friend ReadOnly Property Address_other2Column() As Global.System.Data.DataColumn
        Get
            Return m_Address_other2Column
        End Get
    End Property

    Friend ReadOnly Property Dm_other_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Dm_other_flagColumn
        End Get
    End Property

    Friend ReadOnly Property First_visit_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_First_visit_dateColumn
        End Get
    End Property

    Friend ReadOnly Property PrecautionsColumn() As Global.System.Data.DataColumn
        Get
            Return m_PrecautionsColumn
        End Get
    End Property

    Friend ReadOnly Property Occupation_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Occupation_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Death_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Death_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Death_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Death_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_member_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Point_member_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Introduce_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Special_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_name1Column
        End Get
    End Property

    Friend ReadOnly Property Special_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_name2Column
        End Get
    End Property

    Friend ReadOnly Property Special_name3Column() As Global.System.Data.DataColumn
        Get
            Return m_Special_name3Column
        End Get
    End Property

    Friend ReadOnly Property HeightColumn() As Global.System.Data.DataColumn
        Get
            Return m_HeightColumn
        End Get
    End Property

    Friend ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
        Get
            Return m_WeightColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_rhway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Blood_rhway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blood_abway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Blood_abway_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Smoking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Smoking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Smoking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drinking_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Drinking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return m_Drinking_detailColumn
        End Get
    End Property

    Friend ReadOnly Property Infection_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_name1Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_name2Column
        End Get
    End Property

    Friend ReadOnly Property Infection_name3Column() As Global.System.Data.DataColumn
        Get
            Return m_Infection_name3Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_name1Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_name2Column
        End Get
    End Property

    Friend ReadOnly Property Allergy_name3Column() As Global.System.Data.DataColumn
        Get
            Return m_Allergy_name3Column
        End Get
    End Property

    Friend ReadOnly Property Infection_remarksColumn() As Global.System.Data.DataColumn
        Get
            Return m_Infection_remarksColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_historyColumn() As Global.System.Data.DataColumn
        Get
            Return m_Medical_historyColumn
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_1Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_time_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_1Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_content_1Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_time_2Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_time_2Column
        End Get
    End Property

    Friend ReadOnly Property Other_clinic_content_2Column() As Global.System.Data.DataColumn
        Get
            Return m_Other_clinic_content_2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_job_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name1Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_name1Column
        End Get
    End Property

    Friend ReadOnly Property Staff_job_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_job_name2Column
        End Get
    End Property

    Friend ReadOnly Property Staff_name2Column() As Global.System.Data.DataColumn
        Get
            Return m_Staff_name2Column
        End Get
    End Property

    Friend ReadOnly Property Reception_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Reception_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_pconnect_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Patient_pconnect_create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Foreigner_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Foreigner_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Monitor_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Monitor_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    Public Sub AddAccount_search_viewRow(ByVal row As Account_search_viewRow)
        Me.Rows.Add(row)
    End Sub

    Overloads Public Function FindByPrimaryKey( _
                ByVal account_id As Integer _
            ) As Account_search_viewRow
        Return CType(Me.Rows.Find(New [Object]() {account_id}),Account_search_viewRow)
    End Function

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Account_search_viewTable = CType(MyBase.Clone,Account_search_viewTable)
        cln.InitVars
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Account_search_viewTable
    End Function

    Friend Sub InitVars()
        m_Account_idColumn = Me.Columns("Account_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Medical_noColumn = Me.Columns("Medical_no")
        m_Patient_nameColumn = Me.Columns("Patient_name")
        m_Pay_dateColumn = Me.Columns("Pay_date")
        m_Pay_timeColumn = Me.Columns("Pay_time")
        m_Advertise_idColumn = Me.Columns("Advertise_id")
        m_Advertise_nameColumn = Me.Columns("Advertise_name")
        m_Accounting_unit_idColumn = Me.Columns("Accounting_unit_id")
        m_Accounting_unit_nameColumn = Me.Columns("Accounting_unit_name")
        m_Discount_idColumn = Me.Columns("Discount_id")
        m_Discount_nameColumn = Me.Columns("Discount_name")
        m_Amount_total_atColumn = Me.Columns("Amount_total_at")
        m_Amount_total_taxColumn = Me.Columns("Amount_total_tax")
        m_Amount_totalColumn = Me.Columns("Amount_total")
        m_Amount_total_at_trueColumn = Me.Columns("Amount_total_at_true")
        m_Amount_total_tax_trueColumn = Me.Columns("Amount_total_tax_true")
        m_Amount_total_trueColumn = Me.Columns("Amount_total_true")
        m_Course_balance_totalColumn = Me.Columns("Course_balance_total")
        m_Amount_depositColumn = Me.Columns("Amount_deposit")
        m_Amount_receipt_uncollectColumn = Me.Columns("Amount_receipt_uncollect")
        m_Amount_add_taxColumn = Me.Columns("Amount_add_tax")
        m_Amount_receipt_allColumn = Me.Columns("Amount_receipt_all")
        m_Amount_cashColumn = Me.Columns("Amount_cash")
        m_Amount_point_appropriationColumn = Me.Columns("Amount_point_appropriation")
        m_Amount_bankColumn = Me.Columns("Amount_bank")
        m_Amount_deposit_appropriation_cashColumn = Me.Columns("Amount_deposit_appropriation_cash")
        m_Amount_deposit_appropriation_bankColumn = Me.Columns("Amount_deposit_appropriation_bank")
        m_Amount_deposit_appropriation_cardColumn = Me.Columns("Amount_deposit_appropriation_card")
        m_Amount_card_totalColumn = Me.Columns("Amount_card_total")
        m_Uncollect_payment_dateColumn = Me.Columns("Uncollect_payment_date")
        m_Amount_uncollectColumn = Me.Columns("Amount_uncollect")
        m_Amount_pay_allColumn = Me.Columns("Amount_pay_all")
        m_Point_add_flagColumn = Me.Columns("Point_add_flag")
        m_Introduce_point_flagColumn = Me.Columns("Introduce_point_flag")
        m_Birthmonth_point_flagColumn = Me.Columns("Birthmonth_point_flag")
        m_Insurance_kbnColumn = Me.Columns("Insurance_kbn")
        m_Tempreg_flagColumn = Me.Columns("Tempreg_flag")
        m_Print_receipt_flagColumn = Me.Columns("Print_receipt_flag")
        m_RemarksColumn = Me.Columns("Remarks")
        m_Patient_name_kanaColumn = Me.Columns("Patient_name_kana")
        m_Marriage_flagColumn = Me.Columns("Marriage_flag")
        m_Birth_nameColumn = Me.Columns("Birth_name")
        m_Receipt_nameColumn = Me.Columns("Receipt_name")
        m_Sex_kbnColumn = Me.Columns("Sex_kbn")
        m_Birth_dateColumn = Me.Columns("Birth_date")
        m_AgeColumn = Me.Columns("Age")
        m_Home_phoneColumn = Me.Columns("Home_phone")
        m_Contactable_home_phone_flagColumn = Me.Columns("Contactable_home_phone_flag")
        m_Mobile_phoneColumn = Me.Columns("Mobile_phone")
        m_Contactable_mobile_phone_flagColumn = Me.Columns("Contactable_mobile_phone_flag")
        m_FaxColumn = Me.Columns("Fax")
        m_Contactable_fax_flagColumn = Me.Columns("Contactable_fax_flag")
        m_Call_by_kbnColumn = Me.Columns("Call_by_kbn")
        m_Call_by_memoColumn = Me.Columns("Call_by_memo")
        m_Mail_personalColumn = Me.Columns("Mail_personal")
        m_Mail_personal_allowed_flagColumn = Me.Columns("Mail_personal_allowed_flag")
        m_Mail_mobileColumn = Me.Columns("Mail_mobile")
        m_Mail_mobile_allowed_flagColumn = Me.Columns("Mail_mobile_allowed_flag")
        m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        m_Address_home1Column = Me.Columns("Address_home1")
        m_Address_home2Column = Me.Columns("Address_home2")
        m_Dm_home_flagColumn = Me.Columns("Dm_home_flag")
        m_Other_nameColumn = Me.Columns("Other_name")
        m_Zip_code_otherColumn = Me.Columns("Zip_code_other")
        m_Address_other1Column = Me.Columns("Address_other1")
        m_Address_other2Column = Me.Columns("Address_other2")
        m_Dm_other_flagColumn = Me.Columns("Dm_other_flag")
        m_First_visit_dateColumn = Me.Columns("First_visit_date")
        m_PrecautionsColumn = Me.Columns("Precautions")
        m_Occupation_nameColumn = Me.Columns("Occupation_name")
        m_Death_flagColumn = Me.Columns("Death_flag")
        m_Death_dateColumn = Me.Columns("Death_date")
        m_Point_member_flagColumn = Me.Columns("Point_member_flag")
        m_Introduce_nameColumn = Me.Columns("Introduce_name")
        m_Special_name1Column = Me.Columns("Special_name1")
        m_Special_name2Column = Me.Columns("Special_name2")
        m_Special_name3Column = Me.Columns("Special_name3")
        m_HeightColumn = Me.Columns("Height")
        m_WeightColumn = Me.Columns("Weight")
        m_Blood_rhway_kbnColumn = Me.Columns("Blood_rhway_kbn")
        m_Blood_abway_kbnColumn = Me.Columns("Blood_abway_kbn")
        m_Smoking_flagColumn = Me.Columns("Smoking_flag")
        m_Smoking_detailColumn = Me.Columns("Smoking_detail")
        m_Drinking_flagColumn = Me.Columns("Drinking_flag")
        m_Drinking_detailColumn = Me.Columns("Drinking_detail")
        m_Infection_name1Column = Me.Columns("Infection_name1")
        m_Infection_name2Column = Me.Columns("Infection_name2")
        m_Infection_name3Column = Me.Columns("Infection_name3")
        m_Allergy_name1Column = Me.Columns("Allergy_name1")
        m_Allergy_name2Column = Me.Columns("Allergy_name2")
        m_Allergy_name3Column = Me.Columns("Allergy_name3")
        m_Infection_remarksColumn = Me.Columns("Infection_remarks")
        m_Medical_historyColumn = Me.Columns("Medical_history")
        m_Other_clinic_time_1Column = Me.Columns("Other_clinic_time_1")
        m_Other_clinic_content_1Column = Me.Columns("Other_clinic_content_1")
        m_Other_clinic_time_2Column = Me.Columns("Other_clinic_time_2")
        m_Other_clinic_content_2Column = Me.Columns("Other_clinic_content_2")
        m_Staff_job_name1Column = Me.Columns("Staff_job_name1")
        m_Staff_name1Column = Me.Columns("Staff_name1")
        m_Staff_job_name2Column = Me.Columns("Staff_job_name2")
        m_Staff_name2Column = Me.Columns("Staff_name2")
        m_Reception_dateColumn = Me.Columns("Reception_date")
        m_Patient_pconnect_idColumn = Me.Columns("Patient_pconnect_id")
        m_Patient_pconnect_create_dateColumn = Me.Columns("Patient_pconnect_create_date")
        m_Foreigner_flagColumn = Me.Columns("Foreigner_flag")
        m_Monitor_flagColumn = Me.Columns("Monitor_flag")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Account_idColumn = New Global.System.Data.DataColumn("Account_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Account_idColumn)
        m_Account_idColumn.AllowDBNull = false
        m_Account_idColumn.Caption = "Account_id"
        m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = false
        m_Patient_idColumn.Caption = "Patient_id"
        m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_noColumn)
        m_Medical_noColumn.AllowDBNull = true
        m_Medical_noColumn.Caption = "Medical_no"
        m_Patient_nameColumn = New Global.System.Data.DataColumn("Patient_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_nameColumn)
        m_Patient_nameColumn.AllowDBNull = true
        m_Patient_nameColumn.Caption = "Patient_name"
        m_Pay_dateColumn = New Global.System.Data.DataColumn("Pay_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Pay_dateColumn)
        m_Pay_dateColumn.AllowDBNull = false
        m_Pay_dateColumn.Caption = "Pay_date"
        m_Pay_timeColumn = New Global.System.Data.DataColumn("Pay_time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Pay_timeColumn)
        m_Pay_timeColumn.AllowDBNull = false
        m_Pay_timeColumn.Caption = "Pay_time"
        m_Advertise_idColumn = New Global.System.Data.DataColumn("Advertise_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Advertise_idColumn)
        m_Advertise_idColumn.AllowDBNull = true
        m_Advertise_idColumn.Caption = "Advertise_id"
        m_Advertise_nameColumn = New Global.System.Data.DataColumn("Advertise_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Advertise_nameColumn)
        m_Advertise_nameColumn.AllowDBNull = true
        m_Advertise_nameColumn.Caption = "Advertise_name"
        m_Accounting_unit_idColumn = New Global.System.Data.DataColumn("Accounting_unit_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Accounting_unit_idColumn)
        m_Accounting_unit_idColumn.AllowDBNull = true
        m_Accounting_unit_idColumn.Caption = "Accounting_unit_id"
        m_Accounting_unit_nameColumn = New Global.System.Data.DataColumn("Accounting_unit_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Accounting_unit_nameColumn)
        m_Accounting_unit_nameColumn.AllowDBNull = true
        m_Accounting_unit_nameColumn.Caption = "Accounting_unit_name"
        m_Discount_idColumn = New Global.System.Data.DataColumn("Discount_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Discount_idColumn)
        m_Discount_idColumn.AllowDBNull = true
        m_Discount_idColumn.Caption = "Discount_id"
        m_Discount_nameColumn = New Global.System.Data.DataColumn("Discount_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Discount_nameColumn)
        m_Discount_nameColumn.AllowDBNull = true
        m_Discount_nameColumn.Caption = "Discount_name"
        m_Amount_total_atColumn = New Global.System.Data.DataColumn("Amount_total_at", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_total_atColumn)
        m_Amount_total_atColumn.AllowDBNull = true
        m_Amount_total_atColumn.Caption = "Amount_total_at"
        m_Amount_total_taxColumn = New Global.System.Data.DataColumn("Amount_total_tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_total_taxColumn)
        m_Amount_total_taxColumn.AllowDBNull = true
        m_Amount_total_taxColumn.Caption = "Amount_total_tax"
        m_Amount_totalColumn = New Global.System.Data.DataColumn("Amount_total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_totalColumn)
        m_Amount_totalColumn.AllowDBNull = true
        m_Amount_totalColumn.Caption = "Amount_total"
        m_Amount_total_at_trueColumn = New Global.System.Data.DataColumn("Amount_total_at_true", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_total_at_trueColumn)
        m_Amount_total_at_trueColumn.AllowDBNull = true
        m_Amount_total_at_trueColumn.Caption = "Amount_total_at_true"
        m_Amount_total_tax_trueColumn = New Global.System.Data.DataColumn("Amount_total_tax_true", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_total_tax_trueColumn)
        m_Amount_total_tax_trueColumn.AllowDBNull = true
        m_Amount_total_tax_trueColumn.Caption = "Amount_total_tax_true"
        m_Amount_total_trueColumn = New Global.System.Data.DataColumn("Amount_total_true", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_total_trueColumn)
        m_Amount_total_trueColumn.AllowDBNull = true
        m_Amount_total_trueColumn.Caption = "Amount_total_true"
        m_Course_balance_totalColumn = New Global.System.Data.DataColumn("Course_balance_total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Course_balance_totalColumn)
        m_Course_balance_totalColumn.AllowDBNull = true
        m_Course_balance_totalColumn.Caption = "Course_balance_total"
        m_Amount_depositColumn = New Global.System.Data.DataColumn("Amount_deposit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_depositColumn)
        m_Amount_depositColumn.AllowDBNull = true
        m_Amount_depositColumn.Caption = "Amount_deposit"
        m_Amount_receipt_uncollectColumn = New Global.System.Data.DataColumn("Amount_receipt_uncollect", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_receipt_uncollectColumn)
        m_Amount_receipt_uncollectColumn.AllowDBNull = true
        m_Amount_receipt_uncollectColumn.Caption = "Amount_receipt_uncollect"
        m_Amount_add_taxColumn = New Global.System.Data.DataColumn("Amount_add_tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_add_taxColumn)
        m_Amount_add_taxColumn.AllowDBNull = true
        m_Amount_add_taxColumn.Caption = "Amount_add_tax"
        m_Amount_receipt_allColumn = New Global.System.Data.DataColumn("Amount_receipt_all", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_receipt_allColumn)
        m_Amount_receipt_allColumn.AllowDBNull = true
        m_Amount_receipt_allColumn.Caption = "Amount_receipt_all"
        m_Amount_cashColumn = New Global.System.Data.DataColumn("Amount_cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_cashColumn)
        m_Amount_cashColumn.AllowDBNull = true
        m_Amount_cashColumn.Caption = "Amount_cash"
        m_Amount_point_appropriationColumn = New Global.System.Data.DataColumn("Amount_point_appropriation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_point_appropriationColumn)
        m_Amount_point_appropriationColumn.AllowDBNull = true
        m_Amount_point_appropriationColumn.Caption = "Amount_point_appropriation"
        m_Amount_bankColumn = New Global.System.Data.DataColumn("Amount_bank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_bankColumn)
        m_Amount_bankColumn.AllowDBNull = true
        m_Amount_bankColumn.Caption = "Amount_bank"
        m_Amount_deposit_appropriation_cashColumn = New Global.System.Data.DataColumn("Amount_deposit_appropriation_cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_deposit_appropriation_cashColumn)
        m_Amount_deposit_appropriation_cashColumn.AllowDBNull = true
        m_Amount_deposit_appropriation_cashColumn.Caption = "Amount_deposit_appropriation_cash"
        m_Amount_deposit_appropriation_bankColumn = New Global.System.Data.DataColumn("Amount_deposit_appropriation_bank", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_deposit_appropriation_bankColumn)
        m_Amount_deposit_appropriation_bankColumn.AllowDBNull = true
        m_Amount_deposit_appropriation_bankColumn.Caption = "Amount_deposit_appropriation_bank"
        m_Amount_deposit_appropriation_cardColumn = New Global.System.Data.DataColumn("Amount_deposit_appropriation_card", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_deposit_appropriation_cardColumn)
        m_Amount_deposit_appropriation_cardColumn.AllowDBNull = true
        m_Amount_deposit_appropriation_cardColumn.Caption = "Amount_deposit_appropriation_card"
        m_Amount_card_totalColumn = New Global.System.Data.DataColumn("Amount_card_total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_card_totalColumn)
        m_Amount_card_totalColumn.AllowDBNull = true
        m_Amount_card_totalColumn.Caption = "Amount_card_total"
        m_Uncollect_payment_dateColumn = New Global.System.Data.DataColumn("Uncollect_payment_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Uncollect_payment_dateColumn)
        m_Uncollect_payment_dateColumn.AllowDBNull = true
        m_Uncollect_payment_dateColumn.Caption = "Uncollect_payment_date"
        m_Amount_uncollectColumn = New Global.System.Data.DataColumn("Amount_uncollect", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_uncollectColumn)
        m_Amount_uncollectColumn.AllowDBNull = true
        m_Amount_uncollectColumn.Caption = "Amount_uncollect"
        m_Amount_pay_allColumn = New Global.System.Data.DataColumn("Amount_pay_all", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_pay_allColumn)
        m_Amount_pay_allColumn.AllowDBNull = true
        m_Amount_pay_allColumn.Caption = "Amount_pay_all"
        m_Point_add_flagColumn = New Global.System.Data.DataColumn("Point_add_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Point_add_flagColumn)
        m_Point_add_flagColumn.AllowDBNull = true
        m_Point_add_flagColumn.Caption = "Point_add_flag"
        m_Introduce_point_flagColumn = New Global.System.Data.DataColumn("Introduce_point_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Introduce_point_flagColumn)
        m_Introduce_point_flagColumn.AllowDBNull = true
        m_Introduce_point_flagColumn.Caption = "Introduce_point_flag"
        m_Birthmonth_point_flagColumn = New Global.System.Data.DataColumn("Birthmonth_point_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Birthmonth_point_flagColumn)
        m_Birthmonth_point_flagColumn.AllowDBNull = true
        m_Birthmonth_point_flagColumn.Caption = "Birthmonth_point_flag"
        m_Insurance_kbnColumn = New Global.System.Data.DataColumn("Insurance_kbn", GetType(Global.FENDAZA.Common.Enums.InsuranceKbn), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Insurance_kbnColumn)
        m_Insurance_kbnColumn.AllowDBNull = false
        m_Insurance_kbnColumn.Caption = "Insurance_kbn"
        m_Tempreg_flagColumn = New Global.System.Data.DataColumn("Tempreg_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Tempreg_flagColumn)
        m_Tempreg_flagColumn.AllowDBNull = true
        m_Tempreg_flagColumn.Caption = "Tempreg_flag"
        m_Print_receipt_flagColumn = New Global.System.Data.DataColumn("Print_receipt_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Print_receipt_flagColumn)
        m_Print_receipt_flagColumn.AllowDBNull = true
        m_Print_receipt_flagColumn.Caption = "Print_receipt_flag"
        m_RemarksColumn = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_RemarksColumn)
        m_RemarksColumn.AllowDBNull = true
        m_RemarksColumn.Caption = "Remarks"
        m_Patient_name_kanaColumn = New Global.System.Data.DataColumn("Patient_name_kana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_name_kanaColumn)
        m_Patient_name_kanaColumn.AllowDBNull = true
        m_Patient_name_kanaColumn.Caption = "Patient_name_kana"
        m_Marriage_flagColumn = New Global.System.Data.DataColumn("Marriage_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Marriage_flagColumn)
        m_Marriage_flagColumn.AllowDBNull = true
        m_Marriage_flagColumn.Caption = "Marriage_flag"
        m_Birth_nameColumn = New Global.System.Data.DataColumn("Birth_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Birth_nameColumn)
        m_Birth_nameColumn.AllowDBNull = true
        m_Birth_nameColumn.Caption = "Birth_name"
        m_Receipt_nameColumn = New Global.System.Data.DataColumn("Receipt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Receipt_nameColumn)
        m_Receipt_nameColumn.AllowDBNull = true
        m_Receipt_nameColumn.Caption = "Receipt_name"
        m_Sex_kbnColumn = New Global.System.Data.DataColumn("Sex_kbn", GetType(Global.FENDAZA.Common.Enums.Sex), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Sex_kbnColumn)
        m_Sex_kbnColumn.AllowDBNull = true
        m_Sex_kbnColumn.Caption = "Sex_kbn"
        m_Birth_dateColumn = New Global.System.Data.DataColumn("Birth_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Birth_dateColumn)
        m_Birth_dateColumn.AllowDBNull = true
        m_Birth_dateColumn.Caption = "Birth_date"
        m_AgeColumn = New Global.System.Data.DataColumn("Age", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_AgeColumn)
        m_AgeColumn.AllowDBNull = true
        m_AgeColumn.Caption = "Age"
        m_Home_phoneColumn = New Global.System.Data.DataColumn("Home_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Home_phoneColumn)
        m_Home_phoneColumn.AllowDBNull = true
        m_Home_phoneColumn.Caption = "Home_phone"
        m_Contactable_home_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_home_phone_flagColumn)
        m_Contactable_home_phone_flagColumn.AllowDBNull = true
        m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        m_Mobile_phoneColumn = New Global.System.Data.DataColumn("Mobile_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Mobile_phoneColumn)
        m_Mobile_phoneColumn.AllowDBNull = true
        m_Mobile_phoneColumn.Caption = "Mobile_phone"
        m_Contactable_mobile_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_mobile_phone_flagColumn)
        m_Contactable_mobile_phone_flagColumn.AllowDBNull = true
        m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        m_FaxColumn = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = true
        m_FaxColumn.Caption = "Fax"
        m_Contactable_fax_flagColumn = New Global.System.Data.DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Contactable_fax_flagColumn)
        m_Contactable_fax_flagColumn.AllowDBNull = true
        m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        m_Call_by_kbnColumn = New Global.System.Data.DataColumn("Call_by_kbn", GetType(Global.FENDAZA.Common.Enums.CallBy), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Call_by_kbnColumn)
        m_Call_by_kbnColumn.AllowDBNull = true
        m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        m_Call_by_memoColumn = New Global.System.Data.DataColumn("Call_by_memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Call_by_memoColumn)
        m_Call_by_memoColumn.AllowDBNull = true
        m_Call_by_memoColumn.Caption = "Call_by_memo"
        m_Mail_personalColumn = New Global.System.Data.DataColumn("Mail_personal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_personalColumn)
        m_Mail_personalColumn.AllowDBNull = true
        m_Mail_personalColumn.Caption = "Mail_personal"
        m_Mail_personal_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_personal_allowed_flagColumn)
        m_Mail_personal_allowed_flagColumn.AllowDBNull = true
        m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        m_Mail_mobileColumn = New Global.System.Data.DataColumn("Mail_mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_mobileColumn)
        m_Mail_mobileColumn.AllowDBNull = true
        m_Mail_mobileColumn.Caption = "Mail_mobile"
        m_Mail_mobile_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Mail_mobile_allowed_flagColumn)
        m_Mail_mobile_allowed_flagColumn.AllowDBNull = true
        m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        m_Zip_code_homeColumn = New Global.System.Data.DataColumn("Zip_code_home", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Zip_code_homeColumn)
        m_Zip_code_homeColumn.AllowDBNull = true
        m_Zip_code_homeColumn.Caption = "Zip_code_home"
        m_Address_home1Column = New Global.System.Data.DataColumn("Address_home1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_home1Column)
        m_Address_home1Column.AllowDBNull = true
        m_Address_home1Column.Caption = "Address_home1"
        m_Address_home2Column = New Global.System.Data.DataColumn("Address_home2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_home2Column)
        m_Address_home2Column.AllowDBNull = true
        m_Address_home2Column.Caption = "Address_home2"
        m_Dm_home_flagColumn = New Global.System.Data.DataColumn("Dm_home_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Dm_home_flagColumn)
        m_Dm_home_flagColumn.AllowDBNull = true
        m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        m_Other_nameColumn = New Global.System.Data.DataColumn("Other_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_nameColumn)
        m_Other_nameColumn.AllowDBNull = true
        m_Other_nameColumn.Caption = "Other_name"
        m_Zip_code_otherColumn = New Global.System.Data.DataColumn("Zip_code_other", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Zip_code_otherColumn)
        m_Zip_code_otherColumn.AllowDBNull = true
        m_Zip_code_otherColumn.Caption = "Zip_code_other"
        m_Address_other1Column = New Global.System.Data.DataColumn("Address_other1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_other1Column)
        m_Address_other1Column.AllowDBNull = true
        m_Address_other1Column.Caption = "Address_other1"
        m_Address_other2Column = New Global.System.Data.DataColumn("Address_other2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Address_other2Column)
        m_Address_other2Column.AllowDBNull = true
        m_Address_other2Column.Caption = "Address_other2"
        m_Dm_other_flagColumn = New Global.System.Data.DataColumn("Dm_other_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Dm_other_flagColumn)
        m_Dm_other_flagColumn.AllowDBNull = true
        m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        m_First_visit_dateColumn = New Global.System.Data.DataColumn("First_visit_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_First_visit_dateColumn)
        m_First_visit_dateColumn.AllowDBNull = true
        m_First_visit_dateColumn.Caption = "First_visit_date"
        m_PrecautionsColumn = New Global.System.Data.DataColumn("Precautions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_PrecautionsColumn)
        m_PrecautionsColumn.AllowDBNull = true
        m_PrecautionsColumn.Caption = "Precautions"
        m_Occupation_nameColumn = New Global.System.Data.DataColumn("Occupation_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Occupation_nameColumn)
        m_Occupation_nameColumn.AllowDBNull = true
        m_Occupation_nameColumn.Caption = "Occupation_name"
        m_Death_flagColumn = New Global.System.Data.DataColumn("Death_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Death_flagColumn)
        m_Death_flagColumn.AllowDBNull = true
        m_Death_flagColumn.Caption = "Death_flag"
        m_Death_dateColumn = New Global.System.Data.DataColumn("Death_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Death_dateColumn)
        m_Death_dateColumn.AllowDBNull = true
        m_Death_dateColumn.Caption = "Death_date"
        m_Point_member_flagColumn = New Global.System.Data.DataColumn("Point_member_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Point_member_flagColumn)
        m_Point_member_flagColumn.AllowDBNull = true
        m_Point_member_flagColumn.Caption = "Point_member_flag"
        m_Introduce_nameColumn = New Global.System.Data.DataColumn("Introduce_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Introduce_nameColumn)
        m_Introduce_nameColumn.AllowDBNull = true
        m_Introduce_nameColumn.Caption = "Introduce_name"
        m_Special_name1Column = New Global.System.Data.DataColumn("Special_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name1Column)
        m_Special_name1Column.AllowDBNull = true
        m_Special_name1Column.Caption = "Special_name1"
        m_Special_name2Column = New Global.System.Data.DataColumn("Special_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name2Column)
        m_Special_name2Column.AllowDBNull = true
        m_Special_name2Column.Caption = "Special_name2"
        m_Special_name3Column = New Global.System.Data.DataColumn("Special_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Special_name3Column)
        m_Special_name3Column.AllowDBNull = true
        m_Special_name3Column.Caption = "Special_name3"
        m_HeightColumn = New Global.System.Data.DataColumn("Height", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_HeightColumn)
        m_HeightColumn.AllowDBNull = true
        m_HeightColumn.Caption = "Height"
        m_WeightColumn = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_WeightColumn)
        m_WeightColumn.AllowDBNull = true
        m_WeightColumn.Caption = "Weight"
        m_Blood_rhway_kbnColumn = New Global.System.Data.DataColumn("Blood_rhway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodRhway), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Blood_rhway_kbnColumn)
        m_Blood_rhway_kbnColumn.AllowDBNull = true
        m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        m_Blood_abway_kbnColumn = New Global.System.Data.DataColumn("Blood_abway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodAbway), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Blood_abway_kbnColumn)
        m_Blood_abway_kbnColumn.AllowDBNull = true
        m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        m_Smoking_flagColumn = New Global.System.Data.DataColumn("Smoking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Smoking_flagColumn)
        m_Smoking_flagColumn.AllowDBNull = true
        m_Smoking_flagColumn.Caption = "Smoking_flag"
        m_Smoking_detailColumn = New Global.System.Data.DataColumn("Smoking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Smoking_detailColumn)
        m_Smoking_detailColumn.AllowDBNull = true
        m_Smoking_detailColumn.Caption = "Smoking_detail"
        m_Drinking_flagColumn = New Global.System.Data.DataColumn("Drinking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Drinking_flagColumn)
        m_Drinking_flagColumn.AllowDBNull = true
        m_Drinking_flagColumn.Caption = "Drinking_flag"
        m_Drinking_detailColumn = New Global.System.Data.DataColumn("Drinking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Drinking_detailColumn)
        m_Drinking_detailColumn.AllowDBNull = true
        m_Drinking_detailColumn.Caption = "Drinking_detail"
        m_Infection_name1Column = New Global.System.Data.DataColumn("Infection_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name1Column)
        m_Infection_name1Column.AllowDBNull = true
        m_Infection_name1Column.Caption = "Infection_name1"
        m_Infection_name2Column = New Global.System.Data.DataColumn("Infection_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name2Column)
        m_Infection_name2Column.AllowDBNull = true
        m_Infection_name2Column.Caption = "Infection_name2"
        m_Infection_name3Column = New Global.System.Data.DataColumn("Infection_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_name3Column)
        m_Infection_name3Column.AllowDBNull = true
        m_Infection_name3Column.Caption = "Infection_name3"
        m_Allergy_name1Column = New Global.System.Data.DataColumn("Allergy_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name1Column)
        m_Allergy_name1Column.AllowDBNull = true
        m_Allergy_name1Column.Caption = "Allergy_name1"
        m_Allergy_name2Column = New Global.System.Data.DataColumn("Allergy_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name2Column)
        m_Allergy_name2Column.AllowDBNull = true
        m_Allergy_name2Column.Caption = "Allergy_name2"
        m_Allergy_name3Column = New Global.System.Data.DataColumn("Allergy_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Allergy_name3Column)
        m_Allergy_name3Column.AllowDBNull = true
        m_Allergy_name3Column.Caption = "Allergy_name3"
        m_Infection_remarksColumn = New Global.System.Data.DataColumn("Infection_remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Infection_remarksColumn)
        m_Infection_remarksColumn.AllowDBNull = true
        m_Infection_remarksColumn.Caption = "Infection_remarks"
        m_Medical_historyColumn = New Global.System.Data.DataColumn("Medical_history", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Medical_historyColumn)
        m_Medical_historyColumn.AllowDBNull = true
        m_Medical_historyColumn.Caption = "Medical_history"
        m_Other_clinic_time_1Column = New Global.System.Data.DataColumn("Other_clinic_time_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_time_1Column)
        m_Other_clinic_time_1Column.AllowDBNull = true
        m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        m_Other_clinic_content_1Column = New Global.System.Data.DataColumn("Other_clinic_content_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_content_1Column)
        m_Other_clinic_content_1Column.AllowDBNull = true
        m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        m_Other_clinic_time_2Column = New Global.System.Data.DataColumn("Other_clinic_time_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_time_2Column)
        m_Other_clinic_time_2Column.AllowDBNull = true
        m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        m_Other_clinic_content_2Column = New Global.System.Data.DataColumn("Other_clinic_content_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Other_clinic_content_2Column)
        m_Other_clinic_content_2Column.AllowDBNull = true
        m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        m_Staff_job_name1Column = New Global.System.Data.DataColumn("Staff_job_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_job_name1Column)
        m_Staff_job_name1Column.AllowDBNull = true
        m_Staff_job_name1Column.Caption = "Staff_job_name1"
        m_Staff_name1Column = New Global.System.Data.DataColumn("Staff_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_name1Column)
        m_Staff_name1Column.AllowDBNull = true
        m_Staff_name1Column.Caption = "Staff_name1"
        m_Staff_job_name2Column = New Global.System.Data.DataColumn("Staff_job_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_job_name2Column)
        m_Staff_job_name2Column.AllowDBNull = true
        m_Staff_job_name2Column.Caption = "Staff_job_name2"
        m_Staff_name2Column = New Global.System.Data.DataColumn("Staff_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Staff_name2Column)
        m_Staff_name2Column.AllowDBNull = true
        m_Staff_name2Column.Caption = "Staff_name2"
        m_Reception_dateColumn = New Global.System.Data.DataColumn("Reception_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Reception_dateColumn)
        m_Reception_dateColumn.AllowDBNull = false
        m_Reception_dateColumn.Caption = "Reception_date"
        m_Patient_pconnect_idColumn = New Global.System.Data.DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_pconnect_idColumn)
        m_Patient_pconnect_idColumn.AllowDBNull = true
        m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
        m_Patient_pconnect_create_dateColumn = New Global.System.Data.DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_pconnect_create_dateColumn)
        m_Patient_pconnect_create_dateColumn.AllowDBNull = true
        m_Patient_pconnect_create_dateColumn.Caption = "Patient_pconnect_create_date"
        m_Foreigner_flagColumn = New Global.System.Data.DataColumn("Foreigner_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Foreigner_flagColumn)
        m_Foreigner_flagColumn.AllowDBNull = true
        m_Foreigner_flagColumn.Caption = "Foreigner_flag"
        m_Monitor_flagColumn = New Global.System.Data.DataColumn("Monitor_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Monitor_flagColumn)
        m_Monitor_flagColumn.AllowDBNull = true
        m_Monitor_flagColumn.Caption = "Monitor_flag"
        m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = true
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = false
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = false
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = false
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = false
        m_Update_user_idColumn.Caption = "Update_user_id"
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = false
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewAccount_search_viewRow() As Account_search_viewRow
        Return CType(Me.NewRow,Account_search_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Account_search_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Account_search_viewRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveAccount_search_viewRow(ByVal row As Account_search_viewRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddAccount_search_viewRow() As Account_search_viewRow
        Dim rowAccount_search_viewRow As Account_search_viewRow = CType(Me.NewRow,Account_search_viewRow)
        rowAccount_search_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccount_search_viewRow)
        Return rowAccount_search_viewRow
    End Function

End Class

End Namespace
