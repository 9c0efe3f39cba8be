Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class Account_line_search_viewTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable
    
    Private m_Account_line_idColumn As Global.System.Data.DataColumn
    
    Private m_Account_idColumn As Global.System.Data.DataColumn
    
    Private m_Patient_idColumn As Global.System.Data.DataColumn
    
    Private m_Medical_noColumn As Global.System.Data.DataColumn
    
    Private m_Patient_nameColumn As Global.System.Data.DataColumn
    
    Private m_Pay_dateColumn As Global.System.Data.DataColumn
    
    Private m_Account_item_kbnColumn As Global.System.Data.DataColumn
    
    Private m_Treatment_idColumn As Global.System.Data.DataColumn
    
    Private m_Treatment_nameColumn As Global.System.Data.DataColumn
    
    Private m_Course_idColumn As Global.System.Data.DataColumn
    
    Private m_Goods_idColumn As Global.System.Data.DataColumn
    
    Private m_Goods_nameColumn As Global.System.Data.DataColumn
    
    Private m_Actions_idColumn As Global.System.Data.DataColumn
    
    Private m_Actions_nameColumn As Global.System.Data.DataColumn
    
    Private m_QuantityColumn As Global.System.Data.DataColumn
    
    Private m_Staff_idColumn As Global.System.Data.DataColumn
    
    Private m_Staff2_idColumn As Global.System.Data.DataColumn
    
    Private m_Staff_nameColumn As Global.System.Data.DataColumn
    
    Private m_Staff2_nameColumn As Global.System.Data.DataColumn
    
    Private m_Amount_beforeColumn As Global.System.Data.DataColumn
    
    Private m_Discount_rateColumn As Global.System.Data.DataColumn
    
    Private m_Discount_amountColumn As Global.System.Data.DataColumn
    
    Private m_AmountColumn As Global.System.Data.DataColumn
    
    Private m_No_tax_flagColumn As Global.System.Data.DataColumn
    
    Private m_Amount_trueColumn As Global.System.Data.DataColumn
    
    Private m_Course_balanceColumn As Global.System.Data.DataColumn
    
    Private m_Course_account_kbnColumn As Global.System.Data.DataColumn
    
    Private m_Point_flagColumn As Global.System.Data.DataColumn
    
    Private m_Reservation_line_idColumn As Global.System.Data.DataColumn
    
    Private m_Analysis_item_id1Column As Global.System.Data.DataColumn
    
    Private m_Analysis_item_name1Column As Global.System.Data.DataColumn
    
    Private m_Analysis_item_id2Column As Global.System.Data.DataColumn
    
    Private m_Analysis_item_name2Column As Global.System.Data.DataColumn
    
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
    
    Private Shared __ENCList As Global.System.Collections.Generic.List(Of Global.System.WeakReference) = New Global.System.Collections.Generic.List(Of Global.System.WeakReference)()
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Shared Sub __ENCAddToList(ByVal value As Object)
        SyncLock __ENCList
            If (__ENCList.Count = __ENCList.Capacity) Then
                Dim __ENCIndex As Integer = 0
                Dim __ENCI As Integer
                For __ENCI = 0 To (__ENCList.Count - 1)
                    Dim obj As Global.System.WeakReference = __ENCList.Item(__ENCI)
                    If (obj.IsAlive = true) Then
                        If (__ENCI <> __ENCIndex) Then
                            __ENCList.Item(__ENCIndex) = __ENCList.Item(__ENCI)
                        End If
                        __ENCIndex = (__ENCIndex + 1)
                    End If
                Next
                __ENCList.RemoveRange(__ENCIndex, (__ENCList.Count - __ENCIndex))
                __ENCList.Capacity = __ENCList.Count
            End If
            __ENCList.Add(New Global.System.WeakReference(value))
        End SyncLock
    End Sub
    
    Friend Sub New()
        MyBase.New("Account_line_search_viewTable")
        __ENCAddToList(Me)
        Me.InitClass
    End Sub
    
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        __ENCAddToList(Me)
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
    
    Public Default ReadOnly Property Item(ByVal index As Integer) As Account_line_search_viewRow
        Get
            Return CType(Me.Rows(index),Account_line_search_viewRow)
        End Get
    End Property
    
    Friend ReadOnly Property Account_line_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_line_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Account_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property
    
    Friend ReadOnly Property Patient_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Pay_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Pay_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Account_item_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Account_item_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Treatment_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Treatment_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Treatment_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Course_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Goods_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Goods_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Goods_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Goods_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Actions_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Actions_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Actions_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_QuantityColumn
        End Get
    End Property
    
    Friend ReadOnly Property Staff_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Staff2_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff2_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Staff_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Staff2_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff2_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Amount_beforeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Amount_beforeColumn
        End Get
    End Property
    
    Friend ReadOnly Property Discount_rateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Discount_rateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Discount_amountColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Discount_amountColumn
        End Get
    End Property
    
    Friend ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property
    
    Friend ReadOnly Property No_tax_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_No_tax_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Amount_trueColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Amount_trueColumn
        End Get
    End Property
    
    Friend ReadOnly Property Course_balanceColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Course_balanceColumn
        End Get
    End Property
    
    Friend ReadOnly Property Course_account_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Point_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Point_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Reservation_line_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Reservation_line_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Analysis_item_id1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Analysis_item_id1Column
        End Get
    End Property
    
    Friend ReadOnly Property Analysis_item_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Analysis_item_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Analysis_item_id2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Analysis_item_id2Column
        End Get
    End Property
    
    Friend ReadOnly Property Analysis_item_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Analysis_item_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Patient_name_kanaColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_name_kanaColumn
        End Get
    End Property
    
    Friend ReadOnly Property Marriage_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Marriage_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Birth_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Birth_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Receipt_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Receipt_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Sex_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Sex_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Birth_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Birth_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property AgeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property
    
    Friend ReadOnly Property Home_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Home_phoneColumn
        End Get
    End Property
    
    Friend ReadOnly Property Contactable_home_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Contactable_home_phone_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Mobile_phoneColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Mobile_phoneColumn
        End Get
    End Property
    
    Friend ReadOnly Property Contactable_mobile_phone_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Contactable_mobile_phone_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_FaxColumn
        End Get
    End Property
    
    Friend ReadOnly Property Contactable_fax_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Contactable_fax_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Call_by_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Call_by_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Call_by_memoColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Call_by_memoColumn
        End Get
    End Property
    
    Friend ReadOnly Property Mail_personalColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Mail_personalColumn
        End Get
    End Property
    
    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Mail_personal_allowed_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Mail_mobileColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Mail_mobileColumn
        End Get
    End Property
    
    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Mail_mobile_allowed_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Zip_code_homeColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Zip_code_homeColumn
        End Get
    End Property
    
    Friend ReadOnly Property Address_home1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address_home1Column
        End Get
    End Property
    
    Friend ReadOnly Property Address_home2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address_home2Column
        End Get
    End Property
    
    Friend ReadOnly Property Dm_home_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Dm_home_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Other_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Other_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Zip_code_otherColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Zip_code_otherColumn
        End Get
    End Property
    
    Friend ReadOnly Property Address_other1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address_other1Column
        End Get
    End Property
    
    Friend ReadOnly Property Address_other2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Address_other2Column
        End Get
    End Property
    
    Friend ReadOnly Property Dm_other_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Dm_other_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property First_visit_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_First_visit_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property PrecautionsColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_PrecautionsColumn
        End Get
    End Property
    
    Friend ReadOnly Property Occupation_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Occupation_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Death_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Death_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Death_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Death_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Point_member_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Point_member_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Introduce_nameColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Introduce_nameColumn
        End Get
    End Property
    
    Friend ReadOnly Property Special_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Special_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Special_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Special_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Special_name3Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Special_name3Column
        End Get
    End Property
    
    Friend ReadOnly Property HeightColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_HeightColumn
        End Get
    End Property
    
    Friend ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_WeightColumn
        End Get
    End Property
    
    Friend ReadOnly Property Blood_rhway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Blood_rhway_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Blood_abway_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Blood_abway_kbnColumn
        End Get
    End Property
    
    Friend ReadOnly Property Smoking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Smoking_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Smoking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Smoking_detailColumn
        End Get
    End Property
    
    Friend ReadOnly Property Drinking_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Drinking_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Drinking_detailColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Drinking_detailColumn
        End Get
    End Property
    
    Friend ReadOnly Property Infection_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Infection_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Infection_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Infection_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Infection_name3Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Infection_name3Column
        End Get
    End Property
    
    Friend ReadOnly Property Allergy_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Allergy_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Allergy_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Allergy_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Allergy_name3Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Allergy_name3Column
        End Get
    End Property
    
    Friend ReadOnly Property Infection_remarksColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Infection_remarksColumn
        End Get
    End Property
    
    Friend ReadOnly Property Medical_historyColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Medical_historyColumn
        End Get
    End Property
    
    Friend ReadOnly Property Other_clinic_time_1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Other_clinic_time_1Column
        End Get
    End Property
    
    Friend ReadOnly Property Other_clinic_content_1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Other_clinic_content_1Column
        End Get
    End Property
    
    Friend ReadOnly Property Other_clinic_time_2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Other_clinic_time_2Column
        End Get
    End Property
    
    Friend ReadOnly Property Other_clinic_content_2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Other_clinic_content_2Column
        End Get
    End Property
    
    Friend ReadOnly Property Staff_job_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_job_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Staff_name1Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_name1Column
        End Get
    End Property
    
    Friend ReadOnly Property Staff_job_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_job_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Staff_name2Column() As Global.System.Data.DataColumn
        Get
            Return Me.m_Staff_name2Column
        End Get
    End Property
    
    Friend ReadOnly Property Reception_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Reception_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Patient_pconnect_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_pconnect_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Patient_pconnect_create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Patient_pconnect_create_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Foreigner_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Foreigner_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Monitor_flagColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Monitor_flagColumn
        End Get
    End Property
    
    Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property
    
    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property
    
    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property
    
    Public Sub AddAccount_line_search_viewRow(ByVal row As Account_line_search_viewRow)
        Me.Rows.Add(row)
    End Sub
    
    Public Function FindByPrimaryKey(ByVal account_line_id As Integer) As Account_line_search_viewRow
        Return CType(Me.Rows.Find(New Object() {account_line_id}),Account_line_search_viewRow)
    End Function
    
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function
    
    Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As Account_line_search_viewTable = CType(MyBase.Clone,Account_line_search_viewTable)
        cln.InitVars
        Return cln
    End Function
    
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New Account_line_search_viewTable()
    End Function
    
    Friend Sub InitVars()
        Me.m_Account_line_idColumn = MyBase.Columns("Account_line_id")
        Me.m_Account_idColumn = MyBase.Columns("Account_id")
        Me.m_Patient_idColumn = MyBase.Columns("Patient_id")
        Me.m_Medical_noColumn = MyBase.Columns("Medical_no")
        Me.m_Patient_nameColumn = MyBase.Columns("Patient_name")
        Me.m_Pay_dateColumn = MyBase.Columns("Pay_date")
        Me.m_Account_item_kbnColumn = MyBase.Columns("Account_item_kbn")
        Me.m_Treatment_idColumn = MyBase.Columns("Treatment_id")
        Me.m_Treatment_nameColumn = MyBase.Columns("Treatment_name")
        Me.m_Course_idColumn = MyBase.Columns("Course_id")
        Me.m_Goods_idColumn = MyBase.Columns("Goods_id")
        Me.m_Goods_nameColumn = MyBase.Columns("Goods_name")
        Me.m_Actions_idColumn = MyBase.Columns("Actions_id")
        Me.m_Actions_nameColumn = MyBase.Columns("Actions_name")
        Me.m_QuantityColumn = MyBase.Columns("Quantity")
        Me.m_Staff_idColumn = MyBase.Columns("Staff_id")
        Me.m_Staff2_idColumn = MyBase.Columns("Staff2_id")
        Me.m_Staff_nameColumn = MyBase.Columns("Staff_name")
        Me.m_Staff2_nameColumn = MyBase.Columns("Staff2_name")
        Me.m_Amount_beforeColumn = MyBase.Columns("Amount_before")
        Me.m_Discount_rateColumn = MyBase.Columns("Discount_rate")
        Me.m_Discount_amountColumn = MyBase.Columns("Discount_amount")
        Me.m_AmountColumn = MyBase.Columns("Amount")
        Me.m_No_tax_flagColumn = MyBase.Columns("No_tax_flag")
        Me.m_Amount_trueColumn = MyBase.Columns("Amount_true")
        Me.m_Course_balanceColumn = MyBase.Columns("Course_balance")
        Me.m_Course_account_kbnColumn = MyBase.Columns("Course_account_kbn")
        Me.m_Point_flagColumn = MyBase.Columns("Point_flag")
        Me.m_Reservation_line_idColumn = MyBase.Columns("Reservation_line_id")
        Me.m_Analysis_item_id1Column = MyBase.Columns("Analysis_item_id1")
        Me.m_Analysis_item_name1Column = MyBase.Columns("Analysis_item_name1")
        Me.m_Analysis_item_id2Column = MyBase.Columns("Analysis_item_id2")
        Me.m_Analysis_item_name2Column = MyBase.Columns("Analysis_item_name2")
        Me.m_Patient_name_kanaColumn = MyBase.Columns("Patient_name_kana")
        Me.m_Marriage_flagColumn = MyBase.Columns("Marriage_flag")
        Me.m_Birth_nameColumn = MyBase.Columns("Birth_name")
        Me.m_Receipt_nameColumn = MyBase.Columns("Receipt_name")
        Me.m_Sex_kbnColumn = MyBase.Columns("Sex_kbn")
        Me.m_Birth_dateColumn = MyBase.Columns("Birth_date")
        Me.m_AgeColumn = MyBase.Columns("Age")
        Me.m_Home_phoneColumn = MyBase.Columns("Home_phone")
        Me.m_Contactable_home_phone_flagColumn = MyBase.Columns("Contactable_home_phone_flag")
        Me.m_Mobile_phoneColumn = MyBase.Columns("Mobile_phone")
        Me.m_Contactable_mobile_phone_flagColumn = MyBase.Columns("Contactable_mobile_phone_flag")
        Me.m_FaxColumn = MyBase.Columns("Fax")
        Me.m_Contactable_fax_flagColumn = MyBase.Columns("Contactable_fax_flag")
        Me.m_Call_by_kbnColumn = MyBase.Columns("Call_by_kbn")
        Me.m_Call_by_memoColumn = MyBase.Columns("Call_by_memo")
        Me.m_Mail_personalColumn = MyBase.Columns("Mail_personal")
        Me.m_Mail_personal_allowed_flagColumn = MyBase.Columns("Mail_personal_allowed_flag")
        Me.m_Mail_mobileColumn = MyBase.Columns("Mail_mobile")
        Me.m_Mail_mobile_allowed_flagColumn = MyBase.Columns("Mail_mobile_allowed_flag")
        Me.m_Zip_code_homeColumn = MyBase.Columns("Zip_code_home")
        Me.m_Address_home1Column = MyBase.Columns("Address_home1")
        Me.m_Address_home2Column = MyBase.Columns("Address_home2")
        Me.m_Dm_home_flagColumn = MyBase.Columns("Dm_home_flag")
        Me.m_Other_nameColumn = MyBase.Columns("Other_name")
        Me.m_Zip_code_otherColumn = MyBase.Columns("Zip_code_other")
        Me.m_Address_other1Column = MyBase.Columns("Address_other1")
        Me.m_Address_other2Column = MyBase.Columns("Address_other2")
        Me.m_Dm_other_flagColumn = MyBase.Columns("Dm_other_flag")
        Me.m_First_visit_dateColumn = MyBase.Columns("First_visit_date")
        Me.m_PrecautionsColumn = MyBase.Columns("Precautions")
        Me.m_Occupation_nameColumn = MyBase.Columns("Occupation_name")
        Me.m_Death_flagColumn = MyBase.Columns("Death_flag")
        Me.m_Death_dateColumn = MyBase.Columns("Death_date")
        Me.m_Point_member_flagColumn = MyBase.Columns("Point_member_flag")
        Me.m_Introduce_nameColumn = MyBase.Columns("Introduce_name")
        Me.m_Special_name1Column = MyBase.Columns("Special_name1")
        Me.m_Special_name2Column = MyBase.Columns("Special_name2")
        Me.m_Special_name3Column = MyBase.Columns("Special_name3")
        Me.m_HeightColumn = MyBase.Columns("Height")
        Me.m_WeightColumn = MyBase.Columns("Weight")
        Me.m_Blood_rhway_kbnColumn = MyBase.Columns("Blood_rhway_kbn")
        Me.m_Blood_abway_kbnColumn = MyBase.Columns("Blood_abway_kbn")
        Me.m_Smoking_flagColumn = MyBase.Columns("Smoking_flag")
        Me.m_Smoking_detailColumn = MyBase.Columns("Smoking_detail")
        Me.m_Drinking_flagColumn = MyBase.Columns("Drinking_flag")
        Me.m_Drinking_detailColumn = MyBase.Columns("Drinking_detail")
        Me.m_Infection_name1Column = MyBase.Columns("Infection_name1")
        Me.m_Infection_name2Column = MyBase.Columns("Infection_name2")
        Me.m_Infection_name3Column = MyBase.Columns("Infection_name3")
        Me.m_Allergy_name1Column = MyBase.Columns("Allergy_name1")
        Me.m_Allergy_name2Column = MyBase.Columns("Allergy_name2")
        Me.m_Allergy_name3Column = MyBase.Columns("Allergy_name3")
        Me.m_Infection_remarksColumn = MyBase.Columns("Infection_remarks")
        Me.m_Medical_historyColumn = MyBase.Columns("Medical_history")
        Me.m_Other_clinic_time_1Column = MyBase.Columns("Other_clinic_time_1")
        Me.m_Other_clinic_content_1Column = MyBase.Columns("Other_clinic_content_1")
        Me.m_Other_clinic_time_2Column = MyBase.Columns("Other_clinic_time_2")
        Me.m_Other_clinic_content_2Column = MyBase.Columns("Other_clinic_content_2")
        Me.m_Staff_job_name1Column = MyBase.Columns("Staff_job_name1")
        Me.m_Staff_name1Column = MyBase.Columns("Staff_name1")
        Me.m_Staff_job_name2Column = MyBase.Columns("Staff_job_name2")
        Me.m_Staff_name2Column = MyBase.Columns("Staff_name2")
        Me.m_Reception_dateColumn = MyBase.Columns("Reception_date")
        Me.m_Patient_pconnect_idColumn = MyBase.Columns("Patient_pconnect_id")
        Me.m_Patient_pconnect_create_dateColumn = MyBase.Columns("Patient_pconnect_create_date")
        Me.m_Foreigner_flagColumn = MyBase.Columns("Foreigner_flag")
        Me.m_Monitor_flagColumn = MyBase.Columns("Monitor_flag")
        Me.m_Base_idColumn = MyBase.Columns("Base_id")
        Me.m_Create_dateColumn = MyBase.Columns("Create_date")
        Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        Me.m_Update_dateColumn = MyBase.Columns("Update_date")
        Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        Me.m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub
    
    Friend Sub InitClass()
        Me.m_Account_line_idColumn = New Global.System.Data.DataColumn("Account_line_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_line_idColumn)
        Me.m_Account_line_idColumn.AllowDBNull = false
        Me.m_Account_line_idColumn.Caption = "Account_line_id"
        Me.m_Account_idColumn = New Global.System.Data.DataColumn("Account_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_idColumn)
        Me.m_Account_idColumn.AllowDBNull = true
        Me.m_Account_idColumn.Caption = "Account_id"
        Me.m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Patient_idColumn.AllowDBNull = true
        Me.m_Patient_idColumn.Caption = "Patient_id"
        Me.m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Medical_noColumn)
        Me.m_Medical_noColumn.AllowDBNull = true
        Me.m_Medical_noColumn.Caption = "Medical_no"
        Me.m_Patient_nameColumn = New Global.System.Data.DataColumn("Patient_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_nameColumn)
        Me.m_Patient_nameColumn.AllowDBNull = true
        Me.m_Patient_nameColumn.Caption = "Patient_name"
        Me.m_Pay_dateColumn = New Global.System.Data.DataColumn("Pay_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Pay_dateColumn)
        Me.m_Pay_dateColumn.AllowDBNull = true
        Me.m_Pay_dateColumn.Caption = "Pay_date"
        Me.m_Account_item_kbnColumn = New Global.System.Data.DataColumn("Account_item_kbn", GetType(Global.FENDAZA.Common.Enums.AccountItemKbn), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Account_item_kbnColumn)
        Me.m_Account_item_kbnColumn.AllowDBNull = true
        Me.m_Account_item_kbnColumn.Caption = "Account_item_kbn"
        Me.m_Treatment_idColumn = New Global.System.Data.DataColumn("Treatment_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Treatment_idColumn.AllowDBNull = true
        Me.m_Treatment_idColumn.Caption = "Treatment_id"
        Me.m_Treatment_nameColumn = New Global.System.Data.DataColumn("Treatment_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Treatment_nameColumn)
        Me.m_Treatment_nameColumn.AllowDBNull = true
        Me.m_Treatment_nameColumn.Caption = "Treatment_name"
        Me.m_Course_idColumn = New Global.System.Data.DataColumn("Course_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Course_idColumn)
        Me.m_Course_idColumn.AllowDBNull = true
        Me.m_Course_idColumn.Caption = "Course_id"
        Me.m_Goods_idColumn = New Global.System.Data.DataColumn("Goods_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Goods_idColumn)
        Me.m_Goods_idColumn.AllowDBNull = true
        Me.m_Goods_idColumn.Caption = "Goods_id"
        Me.m_Goods_nameColumn = New Global.System.Data.DataColumn("Goods_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Goods_nameColumn)
        Me.m_Goods_nameColumn.AllowDBNull = true
        Me.m_Goods_nameColumn.Caption = "Goods_name"
        Me.m_Actions_idColumn = New Global.System.Data.DataColumn("Actions_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Actions_idColumn.AllowDBNull = true
        Me.m_Actions_idColumn.Caption = "Actions_id"
        Me.m_Actions_nameColumn = New Global.System.Data.DataColumn("Actions_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Actions_nameColumn)
        Me.m_Actions_nameColumn.AllowDBNull = true
        Me.m_Actions_nameColumn.Caption = "Actions_name"
        Me.m_QuantityColumn = New Global.System.Data.DataColumn("Quantity", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_QuantityColumn)
        Me.m_QuantityColumn.AllowDBNull = true
        Me.m_QuantityColumn.Caption = "Quantity"
        Me.m_Staff_idColumn = New Global.System.Data.DataColumn("Staff_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_idColumn)
        Me.m_Staff_idColumn.AllowDBNull = true
        Me.m_Staff_idColumn.Caption = "Staff_id"
        Me.m_Staff2_idColumn = New Global.System.Data.DataColumn("Staff2_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff2_idColumn)
        Me.m_Staff2_idColumn.AllowDBNull = true
        Me.m_Staff2_idColumn.Caption = "Staff2_id"
        Me.m_Staff_nameColumn = New Global.System.Data.DataColumn("Staff_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_nameColumn)
        Me.m_Staff_nameColumn.AllowDBNull = true
        Me.m_Staff_nameColumn.Caption = "Staff_name"
        Me.m_Staff2_nameColumn = New Global.System.Data.DataColumn("Staff2_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff2_nameColumn)
        Me.m_Staff2_nameColumn.AllowDBNull = true
        Me.m_Staff2_nameColumn.Caption = "Staff2_name"
        Me.m_Amount_beforeColumn = New Global.System.Data.DataColumn("Amount_before", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Amount_beforeColumn)
        Me.m_Amount_beforeColumn.AllowDBNull = true
        Me.m_Amount_beforeColumn.Caption = "Amount_before"
        Me.m_Discount_rateColumn = New Global.System.Data.DataColumn("Discount_rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Discount_rateColumn)
        Me.m_Discount_rateColumn.AllowDBNull = true
        Me.m_Discount_rateColumn.Caption = "Discount_rate"
        Me.m_Discount_amountColumn = New Global.System.Data.DataColumn("Discount_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Discount_amountColumn)
        Me.m_Discount_amountColumn.AllowDBNull = true
        Me.m_Discount_amountColumn.Caption = "Discount_amount"
        Me.m_AmountColumn = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_AmountColumn)
        Me.m_AmountColumn.AllowDBNull = true
        Me.m_AmountColumn.Caption = "Amount"
        Me.m_No_tax_flagColumn = New Global.System.Data.DataColumn("No_tax_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_No_tax_flagColumn)
        Me.m_No_tax_flagColumn.AllowDBNull = true
        Me.m_No_tax_flagColumn.Caption = "No_tax_flag"
        Me.m_Amount_trueColumn = New Global.System.Data.DataColumn("Amount_true", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Amount_trueColumn)
        Me.m_Amount_trueColumn.AllowDBNull = true
        Me.m_Amount_trueColumn.Caption = "Amount_true"
        Me.m_Course_balanceColumn = New Global.System.Data.DataColumn("Course_balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Course_balanceColumn)
        Me.m_Course_balanceColumn.AllowDBNull = true
        Me.m_Course_balanceColumn.Caption = "Course_balance"
        Me.m_Course_account_kbnColumn = New Global.System.Data.DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_Course_account_kbnColumn.AllowDBNull = true
        Me.m_Course_account_kbnColumn.Caption = "Course_account_kbn"
        Me.m_Point_flagColumn = New Global.System.Data.DataColumn("Point_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Point_flagColumn)
        Me.m_Point_flagColumn.AllowDBNull = true
        Me.m_Point_flagColumn.Caption = "Point_flag"
        Me.m_Reservation_line_idColumn = New Global.System.Data.DataColumn("Reservation_line_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Reservation_line_idColumn)
        Me.m_Reservation_line_idColumn.AllowDBNull = true
        Me.m_Reservation_line_idColumn.Caption = "Reservation_line_id"
        Me.m_Analysis_item_id1Column = New Global.System.Data.DataColumn("Analysis_item_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Analysis_item_id1Column)
        Me.m_Analysis_item_id1Column.AllowDBNull = true
        Me.m_Analysis_item_id1Column.Caption = "Analysis_item_id1"
        Me.m_Analysis_item_name1Column = New Global.System.Data.DataColumn("Analysis_item_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Analysis_item_name1Column)
        Me.m_Analysis_item_name1Column.AllowDBNull = true
        Me.m_Analysis_item_name1Column.Caption = "Analysis_item_name1"
        Me.m_Analysis_item_id2Column = New Global.System.Data.DataColumn("Analysis_item_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Analysis_item_id2Column)
        Me.m_Analysis_item_id2Column.AllowDBNull = true
        Me.m_Analysis_item_id2Column.Caption = "Analysis_item_id2"
        Me.m_Analysis_item_name2Column = New Global.System.Data.DataColumn("Analysis_item_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Analysis_item_name2Column)
        Me.m_Analysis_item_name2Column.AllowDBNull = true
        Me.m_Analysis_item_name2Column.Caption = "Analysis_item_name2"
        Me.m_Patient_name_kanaColumn = New Global.System.Data.DataColumn("Patient_name_kana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_name_kanaColumn)
        Me.m_Patient_name_kanaColumn.AllowDBNull = true
        Me.m_Patient_name_kanaColumn.Caption = "Patient_name_kana"
        Me.m_Marriage_flagColumn = New Global.System.Data.DataColumn("Marriage_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Marriage_flagColumn)
        Me.m_Marriage_flagColumn.AllowDBNull = true
        Me.m_Marriage_flagColumn.Caption = "Marriage_flag"
        Me.m_Birth_nameColumn = New Global.System.Data.DataColumn("Birth_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Birth_nameColumn)
        Me.m_Birth_nameColumn.AllowDBNull = true
        Me.m_Birth_nameColumn.Caption = "Birth_name"
        Me.m_Receipt_nameColumn = New Global.System.Data.DataColumn("Receipt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Receipt_nameColumn)
        Me.m_Receipt_nameColumn.AllowDBNull = true
        Me.m_Receipt_nameColumn.Caption = "Receipt_name"
        Me.m_Sex_kbnColumn = New Global.System.Data.DataColumn("Sex_kbn", GetType(Global.FENDAZA.Common.Enums.Sex), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Sex_kbnColumn)
        Me.m_Sex_kbnColumn.AllowDBNull = true
        Me.m_Sex_kbnColumn.Caption = "Sex_kbn"
        Me.m_Birth_dateColumn = New Global.System.Data.DataColumn("Birth_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Birth_dateColumn)
        Me.m_Birth_dateColumn.AllowDBNull = true
        Me.m_Birth_dateColumn.Caption = "Birth_date"
        Me.m_AgeColumn = New Global.System.Data.DataColumn("Age", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_AgeColumn)
        Me.m_AgeColumn.AllowDBNull = true
        Me.m_AgeColumn.Caption = "Age"
        Me.m_Home_phoneColumn = New Global.System.Data.DataColumn("Home_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Home_phoneColumn)
        Me.m_Home_phoneColumn.AllowDBNull = true
        Me.m_Home_phoneColumn.Caption = "Home_phone"
        Me.m_Contactable_home_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_home_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Contactable_home_phone_flagColumn)
        Me.m_Contactable_home_phone_flagColumn.AllowDBNull = true
        Me.m_Contactable_home_phone_flagColumn.Caption = "Contactable_home_phone_flag"
        Me.m_Mobile_phoneColumn = New Global.System.Data.DataColumn("Mobile_phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Mobile_phoneColumn)
        Me.m_Mobile_phoneColumn.AllowDBNull = true
        Me.m_Mobile_phoneColumn.Caption = "Mobile_phone"
        Me.m_Contactable_mobile_phone_flagColumn = New Global.System.Data.DataColumn("Contactable_mobile_phone_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Contactable_mobile_phone_flagColumn)
        Me.m_Contactable_mobile_phone_flagColumn.AllowDBNull = true
        Me.m_Contactable_mobile_phone_flagColumn.Caption = "Contactable_mobile_phone_flag"
        Me.m_FaxColumn = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_FaxColumn)
        Me.m_FaxColumn.AllowDBNull = true
        Me.m_FaxColumn.Caption = "Fax"
        Me.m_Contactable_fax_flagColumn = New Global.System.Data.DataColumn("Contactable_fax_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Contactable_fax_flagColumn)
        Me.m_Contactable_fax_flagColumn.AllowDBNull = true
        Me.m_Contactable_fax_flagColumn.Caption = "Contactable_fax_flag"
        Me.m_Call_by_kbnColumn = New Global.System.Data.DataColumn("Call_by_kbn", GetType(Global.FENDAZA.Common.Enums.CallBy), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Call_by_kbnColumn)
        Me.m_Call_by_kbnColumn.AllowDBNull = true
        Me.m_Call_by_kbnColumn.Caption = "Call_by_kbn"
        Me.m_Call_by_memoColumn = New Global.System.Data.DataColumn("Call_by_memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Call_by_memoColumn)
        Me.m_Call_by_memoColumn.AllowDBNull = true
        Me.m_Call_by_memoColumn.Caption = "Call_by_memo"
        Me.m_Mail_personalColumn = New Global.System.Data.DataColumn("Mail_personal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Mail_personalColumn)
        Me.m_Mail_personalColumn.AllowDBNull = true
        Me.m_Mail_personalColumn.Caption = "Mail_personal"
        Me.m_Mail_personal_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Mail_personal_allowed_flagColumn)
        Me.m_Mail_personal_allowed_flagColumn.AllowDBNull = true
        Me.m_Mail_personal_allowed_flagColumn.Caption = "Mail_personal_allowed_flag"
        Me.m_Mail_mobileColumn = New Global.System.Data.DataColumn("Mail_mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Mail_mobileColumn)
        Me.m_Mail_mobileColumn.AllowDBNull = true
        Me.m_Mail_mobileColumn.Caption = "Mail_mobile"
        Me.m_Mail_mobile_allowed_flagColumn = New Global.System.Data.DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Mail_mobile_allowed_flagColumn)
        Me.m_Mail_mobile_allowed_flagColumn.AllowDBNull = true
        Me.m_Mail_mobile_allowed_flagColumn.Caption = "Mail_mobile_allowed_flag"
        Me.m_Zip_code_homeColumn = New Global.System.Data.DataColumn("Zip_code_home", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Zip_code_homeColumn)
        Me.m_Zip_code_homeColumn.AllowDBNull = true
        Me.m_Zip_code_homeColumn.Caption = "Zip_code_home"
        Me.m_Address_home1Column = New Global.System.Data.DataColumn("Address_home1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address_home1Column)
        Me.m_Address_home1Column.AllowDBNull = true
        Me.m_Address_home1Column.Caption = "Address_home1"
        Me.m_Address_home2Column = New Global.System.Data.DataColumn("Address_home2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address_home2Column)
        Me.m_Address_home2Column.AllowDBNull = true
        Me.m_Address_home2Column.Caption = "Address_home2"
        Me.m_Dm_home_flagColumn = New Global.System.Data.DataColumn("Dm_home_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Dm_home_flagColumn)
        Me.m_Dm_home_flagColumn.AllowDBNull = true
        Me.m_Dm_home_flagColumn.Caption = "Dm_home_flag"
        Me.m_Other_nameColumn = New Global.System.Data.DataColumn("Other_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Other_nameColumn)
        Me.m_Other_nameColumn.AllowDBNull = true
        Me.m_Other_nameColumn.Caption = "Other_name"
        Me.m_Zip_code_otherColumn = New Global.System.Data.DataColumn("Zip_code_other", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Zip_code_otherColumn)
        Me.m_Zip_code_otherColumn.AllowDBNull = true
        Me.m_Zip_code_otherColumn.Caption = "Zip_code_other"
        Me.m_Address_other1Column = New Global.System.Data.DataColumn("Address_other1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address_other1Column)
        Me.m_Address_other1Column.AllowDBNull = true
        Me.m_Address_other1Column.Caption = "Address_other1"
        Me.m_Address_other2Column = New Global.System.Data.DataColumn("Address_other2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Address_other2Column)
        Me.m_Address_other2Column.AllowDBNull = true
        Me.m_Address_other2Column.Caption = "Address_other2"
        Me.m_Dm_other_flagColumn = New Global.System.Data.DataColumn("Dm_other_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Dm_other_flagColumn)
        Me.m_Dm_other_flagColumn.AllowDBNull = true
        Me.m_Dm_other_flagColumn.Caption = "Dm_other_flag"
        Me.m_First_visit_dateColumn = New Global.System.Data.DataColumn("First_visit_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_First_visit_dateColumn)
        Me.m_First_visit_dateColumn.AllowDBNull = true
        Me.m_First_visit_dateColumn.Caption = "First_visit_date"
        Me.m_PrecautionsColumn = New Global.System.Data.DataColumn("Precautions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_PrecautionsColumn)
        Me.m_PrecautionsColumn.AllowDBNull = true
        Me.m_PrecautionsColumn.Caption = "Precautions"
        Me.m_Occupation_nameColumn = New Global.System.Data.DataColumn("Occupation_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Occupation_nameColumn)
        Me.m_Occupation_nameColumn.AllowDBNull = true
        Me.m_Occupation_nameColumn.Caption = "Occupation_name"
        Me.m_Death_flagColumn = New Global.System.Data.DataColumn("Death_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Death_flagColumn)
        Me.m_Death_flagColumn.AllowDBNull = true
        Me.m_Death_flagColumn.Caption = "Death_flag"
        Me.m_Death_dateColumn = New Global.System.Data.DataColumn("Death_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Death_dateColumn)
        Me.m_Death_dateColumn.AllowDBNull = true
        Me.m_Death_dateColumn.Caption = "Death_date"
        Me.m_Point_member_flagColumn = New Global.System.Data.DataColumn("Point_member_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Point_member_flagColumn)
        Me.m_Point_member_flagColumn.AllowDBNull = true
        Me.m_Point_member_flagColumn.Caption = "Point_member_flag"
        Me.m_Introduce_nameColumn = New Global.System.Data.DataColumn("Introduce_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Introduce_nameColumn)
        Me.m_Introduce_nameColumn.AllowDBNull = true
        Me.m_Introduce_nameColumn.Caption = "Introduce_name"
        Me.m_Special_name1Column = New Global.System.Data.DataColumn("Special_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Special_name1Column)
        Me.m_Special_name1Column.AllowDBNull = true
        Me.m_Special_name1Column.Caption = "Special_name1"
        Me.m_Special_name2Column = New Global.System.Data.DataColumn("Special_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Special_name2Column)
        Me.m_Special_name2Column.AllowDBNull = true
        Me.m_Special_name2Column.Caption = "Special_name2"
        Me.m_Special_name3Column = New Global.System.Data.DataColumn("Special_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Special_name3Column)
        Me.m_Special_name3Column.AllowDBNull = true
        Me.m_Special_name3Column.Caption = "Special_name3"
        Me.m_HeightColumn = New Global.System.Data.DataColumn("Height", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_HeightColumn)
        Me.m_HeightColumn.AllowDBNull = true
        Me.m_HeightColumn.Caption = "Height"
        Me.m_WeightColumn = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_WeightColumn)
        Me.m_WeightColumn.AllowDBNull = true
        Me.m_WeightColumn.Caption = "Weight"
        Me.m_Blood_rhway_kbnColumn = New Global.System.Data.DataColumn("Blood_rhway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodRhway), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Blood_rhway_kbnColumn)
        Me.m_Blood_rhway_kbnColumn.AllowDBNull = true
        Me.m_Blood_rhway_kbnColumn.Caption = "Blood_rhway_kbn"
        Me.m_Blood_abway_kbnColumn = New Global.System.Data.DataColumn("Blood_abway_kbn", GetType(Global.FENDAZA.Common.Enums.BloodAbway), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Blood_abway_kbnColumn)
        Me.m_Blood_abway_kbnColumn.AllowDBNull = true
        Me.m_Blood_abway_kbnColumn.Caption = "Blood_abway_kbn"
        Me.m_Smoking_flagColumn = New Global.System.Data.DataColumn("Smoking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Smoking_flagColumn)
        Me.m_Smoking_flagColumn.AllowDBNull = true
        Me.m_Smoking_flagColumn.Caption = "Smoking_flag"
        Me.m_Smoking_detailColumn = New Global.System.Data.DataColumn("Smoking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Smoking_detailColumn)
        Me.m_Smoking_detailColumn.AllowDBNull = true
        Me.m_Smoking_detailColumn.Caption = "Smoking_detail"
        Me.m_Drinking_flagColumn = New Global.System.Data.DataColumn("Drinking_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Drinking_flagColumn)
        Me.m_Drinking_flagColumn.AllowDBNull = true
        Me.m_Drinking_flagColumn.Caption = "Drinking_flag"
        Me.m_Drinking_detailColumn = New Global.System.Data.DataColumn("Drinking_detail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Drinking_detailColumn)
        Me.m_Drinking_detailColumn.AllowDBNull = true
        Me.m_Drinking_detailColumn.Caption = "Drinking_detail"
        Me.m_Infection_name1Column = New Global.System.Data.DataColumn("Infection_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Infection_name1Column)
        Me.m_Infection_name1Column.AllowDBNull = true
        Me.m_Infection_name1Column.Caption = "Infection_name1"
        Me.m_Infection_name2Column = New Global.System.Data.DataColumn("Infection_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Infection_name2Column)
        Me.m_Infection_name2Column.AllowDBNull = true
        Me.m_Infection_name2Column.Caption = "Infection_name2"
        Me.m_Infection_name3Column = New Global.System.Data.DataColumn("Infection_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Infection_name3Column)
        Me.m_Infection_name3Column.AllowDBNull = true
        Me.m_Infection_name3Column.Caption = "Infection_name3"
        Me.m_Allergy_name1Column = New Global.System.Data.DataColumn("Allergy_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Allergy_name1Column)
        Me.m_Allergy_name1Column.AllowDBNull = true
        Me.m_Allergy_name1Column.Caption = "Allergy_name1"
        Me.m_Allergy_name2Column = New Global.System.Data.DataColumn("Allergy_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Allergy_name2Column)
        Me.m_Allergy_name2Column.AllowDBNull = true
        Me.m_Allergy_name2Column.Caption = "Allergy_name2"
        Me.m_Allergy_name3Column = New Global.System.Data.DataColumn("Allergy_name3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Allergy_name3Column)
        Me.m_Allergy_name3Column.AllowDBNull = true
        Me.m_Allergy_name3Column.Caption = "Allergy_name3"
        Me.m_Infection_remarksColumn = New Global.System.Data.DataColumn("Infection_remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Infection_remarksColumn)
        Me.m_Infection_remarksColumn.AllowDBNull = true
        Me.m_Infection_remarksColumn.Caption = "Infection_remarks"
        Me.m_Medical_historyColumn = New Global.System.Data.DataColumn("Medical_history", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Medical_historyColumn)
        Me.m_Medical_historyColumn.AllowDBNull = true
        Me.m_Medical_historyColumn.Caption = "Medical_history"
        Me.m_Other_clinic_time_1Column = New Global.System.Data.DataColumn("Other_clinic_time_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Other_clinic_time_1Column)
        Me.m_Other_clinic_time_1Column.AllowDBNull = true
        Me.m_Other_clinic_time_1Column.Caption = "Other_clinic_time_1"
        Me.m_Other_clinic_content_1Column = New Global.System.Data.DataColumn("Other_clinic_content_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Other_clinic_content_1Column)
        Me.m_Other_clinic_content_1Column.AllowDBNull = true
        Me.m_Other_clinic_content_1Column.Caption = "Other_clinic_content_1"
        Me.m_Other_clinic_time_2Column = New Global.System.Data.DataColumn("Other_clinic_time_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Other_clinic_time_2Column)
        Me.m_Other_clinic_time_2Column.AllowDBNull = true
        Me.m_Other_clinic_time_2Column.Caption = "Other_clinic_time_2"
        Me.m_Other_clinic_content_2Column = New Global.System.Data.DataColumn("Other_clinic_content_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Other_clinic_content_2Column)
        Me.m_Other_clinic_content_2Column.AllowDBNull = true
        Me.m_Other_clinic_content_2Column.Caption = "Other_clinic_content_2"
        Me.m_Staff_job_name1Column = New Global.System.Data.DataColumn("Staff_job_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_job_name1Column)
        Me.m_Staff_job_name1Column.AllowDBNull = true
        Me.m_Staff_job_name1Column.Caption = "Staff_job_name1"
        Me.m_Staff_name1Column = New Global.System.Data.DataColumn("Staff_name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_name1Column)
        Me.m_Staff_name1Column.AllowDBNull = true
        Me.m_Staff_name1Column.Caption = "Staff_name1"
        Me.m_Staff_job_name2Column = New Global.System.Data.DataColumn("Staff_job_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_job_name2Column)
        Me.m_Staff_job_name2Column.AllowDBNull = true
        Me.m_Staff_job_name2Column.Caption = "Staff_job_name2"
        Me.m_Staff_name2Column = New Global.System.Data.DataColumn("Staff_name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Staff_name2Column)
        Me.m_Staff_name2Column.AllowDBNull = true
        Me.m_Staff_name2Column.Caption = "Staff_name2"
        Me.m_Reception_dateColumn = New Global.System.Data.DataColumn("Reception_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Reception_dateColumn)
        Me.m_Reception_dateColumn.AllowDBNull = false
        Me.m_Reception_dateColumn.Caption = "Reception_date"
        Me.m_Patient_pconnect_idColumn = New Global.System.Data.DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_pconnect_idColumn)
        Me.m_Patient_pconnect_idColumn.AllowDBNull = true
        Me.m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
        Me.m_Patient_pconnect_create_dateColumn = New Global.System.Data.DataColumn("Patient_pconnect_create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Patient_pconnect_create_dateColumn)
        Me.m_Patient_pconnect_create_dateColumn.AllowDBNull = true
        Me.m_Patient_pconnect_create_dateColumn.Caption = "Patient_pconnect_create_date"
        Me.m_Foreigner_flagColumn = New Global.System.Data.DataColumn("Foreigner_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Foreigner_flagColumn)
        Me.m_Foreigner_flagColumn.AllowDBNull = true
        Me.m_Foreigner_flagColumn.Caption = "Foreigner_flag"
        Me.m_Monitor_flagColumn = New Global.System.Data.DataColumn("Monitor_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Monitor_flagColumn)
        Me.m_Monitor_flagColumn.AllowDBNull = true
        Me.m_Monitor_flagColumn.Caption = "Monitor_flag"
        Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Base_idColumn)
        Me.m_Base_idColumn.AllowDBNull = true
        Me.m_Base_idColumn.Caption = "Base_id"
        Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_dateColumn.AllowDBNull = false
        Me.m_Create_dateColumn.Caption = "Create_date"
        Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Create_user_idColumn.AllowDBNull = false
        Me.m_Create_user_idColumn.Caption = "Create_user_id"
        Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_dateColumn.AllowDBNull = false
        Me.m_Update_dateColumn.Caption = "Update_date"
        Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Update_user_idColumn.AllowDBNull = false
        Me.m_Update_user_idColumn.Caption = "Update_user_id"
        Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.m_Data_stateColumn)
        Me.m_Data_stateColumn.AllowDBNull = false
        Me.m_Data_stateColumn.Caption = "Data_state"
    End Sub
    
    Public Function NewAccount_line_search_viewRow() As Account_line_search_viewRow
        Return CType(Me.NewRow,Account_line_search_viewRow)
    End Function
    
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New Account_line_search_viewRow(builder)
    End Function
    
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(Account_line_search_viewRow)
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
    
    Public Sub RemoveAccount_line_search_viewRow(ByVal row As Account_line_search_viewRow)
        Me.Rows.Remove(row)
    End Sub
    
    Public Function AddAccount_line_search_viewRow() As Account_line_search_viewRow
        Dim rowAccount_line_search_viewRow As Account_line_search_viewRow = CType(Me.NewRow,Account_line_search_viewRow)
        rowAccount_line_search_viewRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccount_line_search_viewRow)
        Return rowAccount_line_search_viewRow
    End Function
    
End Class

End Namespace
