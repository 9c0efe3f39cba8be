' Extends the Receipt_output_dtl_view model with constructors that build a detail line empty, from
' 28 values, or from a Receipt_output_dtl_viewRow. It carries the same insurance id set as
' Receipt_output_view, made up of a combination id, a primary id and four public money ids, along
' with enum-typed category, prescription and fault fields, and it holds no base or audit fields.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_output_dtl_view
    Inherits FENDAZA.Models.Receipt_output_dtl_view

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The six insurance ids are consecutive Integers, so their order, combination id, then primary
    ''' id, then public money ids 1 to 4, is the only thing distinguishing them in a positional
    ''' call.
    ''' </summary>
    Sub New( _
     ByVal division_receipt_id As Integer, _
     ByVal division_receipt_sum_id As Integer, _
     ByVal zainum As Integer, _
     ByVal rennum As Integer, _
     ByVal division_category As FENDAZA.Common.EnumsReceipt.divisionCategory, _
     ByVal syoho_kbn As FENDAZA.Common.Enums.ShohoKbn, _
     ByVal division_code As String, _
     ByVal master_code As String, _
     ByVal master_kind As String, _
     ByVal suryo As Decimal, _
     ByVal AUTO_KBN As String, _
     ByVal tensu_discrimination As String, _
     ByVal tensu As Decimal, _
     ByVal input_comment As String, _
     ByVal input_1 As String, _
     ByVal input_2 As String, _
     ByVal input_3 As String, _
     ByVal input_4 As String, _
     ByVal disp_unit_code As Integer, _
          ByVal insurance_combi_id As Integer, _
          ByVal primary_patient_insurance_id As Integer, _
               ByVal patient_public_money_id1 As Integer, _
    ByVal patient_public_money_id2 As Integer, _
    ByVal patient_public_money_id3 As Integer, _
    ByVal patient_public_money_id4 As Integer, _
     ByVal fault_kbn As FENDAZA.Common.EnumsReceipt.FaultKbn, _
     ByVal fault_examination_month As String, _
     ByVal examination_date As Date _
    )

        Me.Division_receipt_id = division_receipt_id
        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Zainum = zainum
        Me.Rennum = rennum
        Me.Division_category = division_category
        Me.Syoho_kbn = syoho_kbn
        Me.Division_code = division_code
        Me.Master_code = master_code
        Me.Master_kind = master_kind
        Me.Suryo = suryo
        ' Me. is what separates the AUTO_KBN property from the AUTO_KBN parameter, since VB
        ' matches names without regard to case.
        Me.AUTO_KBN = AUTO_KBN
        Me.Tensu_discrimination = tensu_discrimination
        Me.Tensu = tensu
        Me.Input_comment = input_comment
        Me.Input_1 = input_1
        Me.Input_2 = input_2
        Me.Input_3 = input_3
        Me.Input_4 = input_4
        Me.Disp_unit_code = disp_unit_code
        ' These six assignments follow the parameter order exactly; moving one parameter without
        ' its line here would pair values with the wrong ids.
        Me.Insurance_combi_id = insurance_combi_id
        Me.Primary_patient_insurance_id = primary_patient_insurance_id
        Me.Patient_public_money_id1 = patient_public_money_id1
        Me.Patient_public_money_id2 = patient_public_money_id2
        Me.Patient_public_money_id3 = patient_public_money_id3
        Me.Patient_public_money_id4 = patient_public_money_id4

        ' Fault_kbn is the FaultKbn enum here, while Receipt_file_output takes it as an Integer;
        ' Fault_examination_month stays text alongside the Date Examination_date.
        Me.Fault_kbn = fault_kbn
        Me.Fault_examination_month = fault_examination_month
        Me.Examination_date = examination_date
    End Sub

    ''' <summary>
    ''' Bare names resolve to the inherited properties because row is the only parameter; the order
    ''' mirrors the field constructor, so a new column is added in both places.
    ''' </summary>
    Sub New(ByVal row As Receipt_output_dtl_viewRow)
        Division_receipt_id = row.Division_receipt_id
        Division_receipt_sum_id = row.Division_receipt_sum_id
        Zainum = row.Zainum
        Rennum = row.Rennum
        Division_category = row.Division_category
        Syoho_kbn = row.Syoho_kbn
        Division_code = row.Division_code
        Master_code = row.Master_code
        Master_kind = row.Master_kind
        Suryo = row.Suryo
        AUTO_KBN = row.AUTO_KBN
        Tensu_discrimination = row.Tensu_discrimination
        Tensu = row.Tensu
        Input_comment = row.Input_comment
        Input_1 = row.Input_1
        Input_2 = row.Input_2
        Input_3 = row.Input_3
        Input_4 = row.Input_4
        Disp_unit_code = row.Disp_unit_code
        Insurance_combi_id = row.Insurance_combi_id
        Primary_patient_insurance_id = row.Primary_patient_insurance_id
        Patient_public_money_id1 = row.Patient_public_money_id1
        Patient_public_money_id2 = row.Patient_public_money_id2
        Patient_public_money_id3 = row.Patient_public_money_id3
        Patient_public_money_id4 = row.Patient_public_money_id4

        Fault_kbn = row.Fault_kbn
        Fault_examination_month = row.Fault_examination_month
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
