' Extends the Receipt_file_output_dtl model with a parameterless constructor and one that fills a
' receipt detail line from 31 values taken in order; it shares division_receipt_sum_id with
' Receipt_file_output.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_file_output_dtl
    Inherits FENDAZA.Models.Receipt_file_output_dtl

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' AUTO_KBN and INPUT_NUM are spelled like their properties; since VB compares names
    ''' case-insensitively, every parameter here hides its property, and only the Me. prefix selects
    ''' the property side.
    ''' </summary>
    Sub New( _
     ByVal division_receipt_id As Integer, _
     ByVal division_receipt_sum_id As Integer, _
     ByVal zainum As Integer, _
     ByVal rennum As Integer, _
     ByVal division_code As String, _
     ByVal master_code As String, _
     ByVal master_kind As String, _
     ByVal suryo As Integer, _
     ByVal kaisu As Integer, _
     ByVal zaikaisu As Integer, _
     ByVal AUTO_KBN As String, _
     ByVal tensu_discrimination As String, _
     ByVal tensu As Decimal, _
     ByVal INPUT_NUM As Integer, _
     ByVal no_insurance As Integer, _
     ByVal input_change As Integer, _
     ByVal doctor_code As Integer, _
     ByVal insurance_remark As String, _
     ByVal insurance_seq As Integer, _
     ByVal fault_examination_date As Date, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState, _
     ByVal examination_date As Date, _
     ByVal input_1 As String, _
     ByVal input_2 As String, _
     ByVal input_3 As String, _
     ByVal input_4 As String _
    )


        Me.Division_receipt_id = division_receipt_id
        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Zainum = zainum
        Me.Rennum = rennum
        Me.Division_code = division_code
        Me.Master_code = master_code
        Me.Master_kind = master_kind
        Me.Suryo = suryo
        Me.Kaisu = kaisu
        Me.Zaikaisu = zaikaisu
        ' Without Me. this line would assign the parameter to itself and leave the property unset.
        Me.AUTO_KBN = AUTO_KBN
        Me.Tensu_discrimination = tensu_discrimination
        Me.Tensu = tensu
        Me.INPUT_NUM = INPUT_NUM
        Me.No_insurance = no_insurance
        Me.Input_change = input_change
        Me.Doctor_code = doctor_code
        Me.Insurance_remark = insurance_remark
        Me.Insurance_seq = insurance_seq
        ' Fault_examination_date is a Date on this detail class, while the summary classes keep
        ' Fault_examination_month as a String.
        Me.Fault_examination_date = fault_examination_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
        ' examination_date and input_1 to input_4 follow the audit fields in the parameter order,
        ' so positional callers must place them last.
        Me.Examination_date = examination_date
        Me.Input_1 = input_1
        Me.Input_2 = input_2
        Me.Input_3 = input_3
        Me.Input_4 = input_4
        Me.Insurance_combi_id = Insurance_combi_id
        Me.Primary_Patient_Insurance_ID = Primary_Patient_Insurance_ID
        Me.Patient_Public_Money_ID1 = Patient_Public_Money_ID1
        Me.Patient_Public_Money_ID2 = Patient_Public_Money_ID2
        Me.Patient_Public_Money_ID3 = Patient_Public_Money_ID3
        Me.Patient_Public_Money_ID4 = Patient_Public_Money_ID4

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
