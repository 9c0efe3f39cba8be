' Extends the Receipt_output_view model with constructors that build a receipt output header
' empty, from 24 values, or from a Receipt_output_viewRow. It pairs insurer and patient identity
' with the insurance id set, totals, burden and three enum-typed classification fields, and holds
' no base or audit fields or Data_state.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_output_view
    Inherits FENDAZA.Models.Receipt_output_view

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' burden_amount is Decimal here but Integer in Receipt_file_output, and limit_amount_flg is a
    ''' plain Integer, while the nearby fault_kbn and nissu_count_flg use EnumsReceipt types.
    ''' </summary>
    Sub New( _
     ByVal division_receipt_sum_id As Integer, _
     ByVal patient_id As Integer, _
     ByVal medical_no As String, _
     ByVal insurer_first_name As String, _
     ByVal insurer_last_name As String, _
     ByVal insurer_no As String, _
     ByVal rate As Integer, _
     ByVal insurance_combi_id As Integer, _
     ByVal primary_patient_insurance_id As Integer, _
     ByVal patient_public_money_id1 As Integer, _
    ByVal patient_public_money_id2 As Integer, _
    ByVal patient_public_money_id3 As Integer, _
    ByVal patient_public_money_id4 As Integer, _
     ByVal treatment_user_id As Integer, _
     ByVal treatment_user_name As String, _
     ByVal insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind, _
     ByVal total_score As Decimal, _
     ByVal burden_amount As Decimal, _
     ByVal limit_amount_flg As Integer, _
     ByVal fault_kbn As FENDAZA.Common.EnumsReceipt.FaultKbn, _
     ByVal nissu_count_flg As FENDAZA.Common.EnumsReceipt.NissuCountflg, _
     ByVal fault_examination_month As String, _
     ByVal examination_month As String, _
     ByVal examination_date As Date _
    )

        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.Insurer_first_name = insurer_first_name
        Me.Insurer_last_name = insurer_last_name
        Me.Insurer_no = insurer_no
        Me.Rate = rate
        ' The combination id, the primary id and the four public money ids are six consecutive
        ' Integers, so their order is the only thing that keeps them apart in a positional call.
        Me.Insurance_combi_id = insurance_combi_id
        Me.Primary_patient_insurance_id = primary_patient_insurance_id
        Me.Patient_public_money_id1 = patient_public_money_id1
        Me.Patient_public_money_id2 = patient_public_money_id2
        Me.Patient_public_money_id3 = patient_public_money_id3
        Me.Patient_public_money_id4 = patient_public_money_id4

        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        Me.Insurance_kind = insurance_kind
        Me.Total_score = total_score
        Me.Burden_amount = burden_amount
        Me.Limit_amount_flg = limit_amount_flg
        Me.Fault_kbn = fault_kbn
        Me.Nissu_count_flg = nissu_count_flg
        Me.Fault_examination_month = fault_examination_month
        ' Both Examination_month as text and Examination_date as a Date are kept, so the caller
        ' supplies the month string itself rather than having it derived from the date here.
        Me.Examination_month = examination_month
        Me.Examination_date = examination_date
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties because row is the only parameter; the assignment
    ''' order matches the field constructor one for one.
    ''' </summary>
    Sub New(ByVal row As Receipt_output_viewRow)
        Division_receipt_sum_id = row.Division_receipt_sum_id
        Patient_id = row.Patient_id
        Medical_no = row.Medical_no
        Insurer_first_name = row.Insurer_first_name
        Insurer_last_name = row.Insurer_last_name
        Insurer_no = row.Insurer_no
        Rate = row.Rate
        Insurance_combi_id = row.Insurance_combi_id
        Primary_patient_insurance_id = row.Primary_patient_insurance_id
        Patient_public_money_id1 = row.Patient_public_money_id1
        Patient_public_money_id2 = row.Patient_public_money_id2
        Patient_public_money_id3 = row.Patient_public_money_id3
        Patient_public_money_id4 = row.Patient_public_money_id4

        Treatment_user_id = row.Treatment_user_id
        Treatment_user_name = row.Treatment_user_name
        Insurance_kind = row.Insurance_kind
        Total_score = row.Total_score
        Burden_amount = row.Burden_amount
        Limit_amount_flg = row.Limit_amount_flg
        Fault_kbn = row.Fault_kbn
        Nissu_count_flg = row.Nissu_count_flg
        Fault_examination_month = row.Fault_examination_month
        Examination_month = row.Examination_month
        Examination_date = row.Examination_date
    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
