' Extends the Receipt_out_view model, a summary holding patient, treatment-user, month total score
' and day count fields, with constructors that build it empty, from eleven values, or from a
' Receipt_out_viewRow; it has no Data_state or audit fields.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_out_view
    Inherits FENDAZA.Models.Receipt_out_view

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' insurance_kind and fault_kbn are typed as the EnumsReceipt enums, while examination_month is
    ''' plain text and receipt_daycount is a Decimal.
    ''' </summary>
    Sub New( _
     ByVal patient_id As Integer, _
     ByVal medical_no As String, _
     ByVal first_name As String, _
     ByVal last_name As String, _
     ByVal treatment_user_id As Integer, _
     ByVal treatment_user_name As String, _
     ByVal insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind, _
     ByVal total_score_month As Decimal, _
     ByVal receipt_daycount As Decimal, _
     ByVal fault_kbn As FENDAZA.Common.EnumsReceipt.FaultKbn, _
     ByVal examination_month As String _
    )

        Me.Patient_id = patient_id
        Me.Medical_no = medical_no
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        Me.Insurance_kind = insurance_kind
        Me.Total_score_month = total_score_month
        Me.Receipt_daycount = receipt_daycount
        Me.Fault_kbn = fault_kbn
        Me.Examination_month = examination_month
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties because row is the only parameter.
    ''' </summary>
    Sub New(ByVal row As Receipt_out_viewRow)
        Patient_id = row.Patient_id
        Medical_no = row.Medical_no
        First_name = row.First_name
        Last_name = row.Last_name
        Treatment_user_id = row.Treatment_user_id
        Treatment_user_name = row.Treatment_user_name
        Insurance_kind = row.Insurance_kind
        Total_score_month = row.Total_score_month
        Receipt_daycount = row.Receipt_daycount
        Fault_kbn = row.Fault_kbn
        Examination_month = row.Examination_month

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
