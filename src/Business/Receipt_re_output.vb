' Extends the Receipt_re_output model with a parameterless constructor and one that fills a
' receipt summary from 38 values. They are laid out like Receipt_file_output's, but end with first
' and last name, medical number and treatment-user name instead of insurer names and insurance
' ids.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_re_output
    Inherits FENDAZA.Models.Receipt_re_output

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The parameter list matches Receipt_file_output through data_state, so the same positional
    ''' order applies; the last four are first_name, last_name, medical_no and treatment_user_name.
    ''' </summary>
    Sub New( _
     ByVal division_receipt_sum_id As Integer, _
     ByVal patient_id As Integer, _
     ByVal examination_date As Date, _
     ByVal medical_seq As Integer, _
     ByVal treatment_user_id As Integer, _
     ByVal medical_examination_score As Integer, _
     ByVal medical_management_score As Integer, _
     ByVal home_medical_score As Integer, _
     ByVal medicine_score As Integer, _
     ByVal injection_score As Integer, _
     ByVal treatment_score As Integer, _
     ByVal operation_score As Integer, _
     ByVal esthesia_score As Integer, _
     ByVal inspection_score As Integer, _
     ByVal image_examination_score As Integer, _
     ByVal rehabilitation_score As Integer, _
     ByVal mental_score As Integer, _
     ByVal radiation_score As Integer, _
     ByVal pathology_examination_score As Integer, _
     ByVal total_score As Decimal, _
     ByVal burden_amount As Integer, _
     ByVal insurance_combi As String, _
     ByVal burden_rate As Integer, _
     ByVal fault_kbn As Integer, _
     ByVal fault_examination_month As String, _
     ByVal remarks As String, _
     ByVal division_work_flag As Integer, _
     ByVal division_receipt_flag As Integer, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState, _
     ByVal first_name As String, _
     ByVal last_name As String, _
     ByVal medical_no As String, _
     ByVal treatment_user_name As String _
    )


        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Medical_seq = medical_seq
        Me.Treatment_user_id = treatment_user_id
        ' Fourteen Integer scores in a row; as elsewhere, their order alone separates them in a
        ' positional call.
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
        ' Total_score is taken as given, not summed from the category scores above.
        Me.Total_score = total_score
        Me.Burden_amount = burden_amount
        Me.Insurance_combi = insurance_combi
        Me.Burden_rate = burden_rate
        Me.Fault_kbn = fault_kbn
        Me.Fault_examination_month = fault_examination_month
        Me.Remarks = remarks
        Me.Division_work_flag = division_work_flag
        Me.Division_receipt_flag = division_receipt_flag
        Me.Data_state = data_state

        ' First_name and Last_name are set from the trailing arguments, where Receipt_file_output
        ' sets Insurer_First_Name and Insurer_Last_Name instead.
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.Medical_no = medical_no
        Me.Treatment_user_name = treatment_user_name
    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
