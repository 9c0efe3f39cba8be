' Extends the Receipt_file_output model with a parameterless constructor and one that fills a
' receipt summary from 43 values taken in order: identity and examination fields, fourteen
' category scores, total and burden, flags, base and audit fields, then insurer and treatment-user
' names and five insurance ids. Instances are built either empty or from this positional list.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_file_output
    Inherits FENDAZA.Models.Receipt_file_output

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The fourteen category scores are consecutive Integer arguments, so a caller passing
    ''' medicine_score and injection_score in swapped order compiles fine and stores each in the
    ''' other's property.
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
          ByVal insurer_first_name As String, _
     ByVal insurer_last_name As String, _
          ByVal medical_no As String, _
          ByVal treatment_user_name As String _
      , _
        ByVal primary_patient_insurance_id As Integer, _
    ByVal patient_public_money_id1 As Integer, _
    ByVal patient_public_money_id2 As Integer, _
    ByVal patient_public_money_id3 As Integer, _
    ByVal patient_public_money_id4 As Integer)


        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Medical_seq = medical_seq
        Me.Treatment_user_id = treatment_user_id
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
        ' Total_score is assigned from the argument as given; nothing in this constructor adds up
        ' the category scores, so the caller is responsible for a total that agrees with them.
        Me.Total_score = total_score
        Me.Burden_amount = burden_amount
        Me.Insurance_combi = insurance_combi
        Me.Burden_rate = burden_rate
        ' fault_kbn arrives as a plain Integer here, whereas the view classes take it as the
        ' FaultKbn enum.
        Me.Fault_kbn = fault_kbn
        Me.Fault_examination_month = fault_examination_month
        Me.Remarks = remarks
        Me.Division_work_flag = division_work_flag
        Me.Division_receipt_flag = division_receipt_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        ' These property names differ in case from the parameters, which VB ignores, so
        ' insurer_first_name still binds to Insurer_First_Name.
        Me.Insurer_First_Name = insurer_first_name
        Me.Insurer_Last_Name = insurer_last_name
        Me.Medical_No = medical_no
        Me.Treatment_User_Name = treatment_user_name

        ' The five insurance ids come last in the parameter list, after treatment_user_name, so
        ' callers must append them in this order: primary id first, then public money ids 1 to 4.
        Me.Primary_Patient_Insurance_ID = primary_patient_insurance_id
        Me.Patient_Public_Money_ID1 = patient_public_money_id1
        Me.Patient_Public_Money_ID2 = patient_public_money_id2
        Me.Patient_Public_Money_ID3 = patient_public_money_id3
        Me.Patient_Public_Money_ID4 = patient_public_money_id4

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
