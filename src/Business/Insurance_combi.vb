' Wraps Models.Insurance_combi, which ties a Patient_id and an Insurance_combi_seq to one
' Primary_patient_insurance_id and four Patient_public_money_id slots over an application date
' range. Both constructors, from values or from a Schema.Insurance_combiRow, copy the same
' nineteen properties in the same order without validation.
Namespace Business
Public Class Insurance_combi
    Inherits Models.Insurance_combi


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The first eight arguments are all Integers, so any two of them can trade places without a
    ''' compile error.
    ''' </summary>
    Public Sub New(ByVal insurance_combi_id As Integer, ByVal patient_id As Integer, ByVal insurance_combi_seq As Integer, ByVal primary_patient_insurance_id As Integer, ByVal patient_public_money_id1 As Integer, ByVal patient_public_money_id2 As Integer, ByVal patient_public_money_id3 As Integer, ByVal patient_public_money_id4 As Integer, ByVal application_start_date As Date, ByVal application_end_date As Date, ByVal display As String, ByVal delete_kbn As String, ByVal insurance_kind As Common.EnumsReceipt.InsuranceKind, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Insurance_combi_id = insurance_combi_id
        Me.Patient_id = patient_id
        Me.Insurance_combi_seq = insurance_combi_seq
        Me.Primary_patient_insurance_id = primary_patient_insurance_id
        Me.Patient_public_money_id1 = patient_public_money_id1
        Me.Patient_public_money_id2 = patient_public_money_id2
        Me.Patient_public_money_id3 = patient_public_money_id3
        Me.Patient_public_money_id4 = patient_public_money_id4
        ' Application_start_date and Application_end_date are stored as given, and nothing here
        ' checks that the start is not after the end.
        Me.Application_start_date = application_start_date
        Me.Application_end_date = application_end_date
        Me.Display = display
        ' Display and Delete_kbn are Strings stored verbatim, including any padding.
        Me.Delete_kbn = delete_kbn
        ' Insurance_kind comes from Common.EnumsReceipt, a different enum holder from the
        ' Common.Enums used for Data_state, so the two need separate qualification or imports.
        Me.Insurance_kind = insurance_kind
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Insurance_combiRow)
        Me.Insurance_combi_id = row.Insurance_combi_id
        Me.Patient_id = row.Patient_id
        Me.Insurance_combi_seq = row.Insurance_combi_seq
        Me.Primary_patient_insurance_id = row.Primary_patient_insurance_id
        Me.Patient_public_money_id1 = row.Patient_public_money_id1
        Me.Patient_public_money_id2 = row.Patient_public_money_id2
        Me.Patient_public_money_id3 = row.Patient_public_money_id3
        Me.Patient_public_money_id4 = row.Patient_public_money_id4
        Me.Application_start_date = row.Application_start_date
        Me.Application_end_date = row.Application_end_date
        Me.Display = row.Display
        Me.Delete_kbn = row.Delete_kbn
        Me.Insurance_kind = row.Insurance_kind
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
