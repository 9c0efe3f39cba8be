' Extends the Receipt_list_view model, a flat row holding receipt, patient-name, treatment-user
' and master item fields together, with constructors that build it empty, from 16 values, or from
' a Receipt_list_viewRow. Unlike the table entities, it carries no base or audit fields, only
' Data_state.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_list_view
    Inherits FENDAZA.Models.Receipt_list_view

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' suryo and tensu are Decimal arguments here, whereas Receipt_file_output_dtl takes suryo as
    ''' an Integer; first_name, last_name and patient_name are separate Strings, and none is built
    ''' from the others.
    ''' </summary>
    Sub New( _
     ByVal division_receipt_sum_id As Integer, _
     ByVal patient_id As Integer, _
     ByVal examination_date As Date, _
     ByVal medical_seq As Integer, _
     ByVal treatment_user_id As Integer, _
     ByVal treatment_user_name As String, _
     ByVal master_code As String, _
     ByVal master_kind As String, _
     ByVal suryo As Decimal, _
     ByVal medical_no As String, _
     ByVal first_name As String, _
     ByVal last_name As String, _
     ByVal patient_name As String, _
     ByVal medical_name As String, _
     ByVal tensu As Decimal, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Division_receipt_sum_id = division_receipt_sum_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Medical_seq = medical_seq
        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        Me.Master_code = master_code
        Me.Master_kind = master_kind
        Me.Suryo = suryo
        Me.Medical_no = medical_no
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.Patient_name = patient_name
        Me.Medical_name = medical_name
        Me.Tensu = tensu
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties because row is the only parameter; the assignment
    ''' order matches the field constructor.
    ''' </summary>
    Sub New(ByVal row As Receipt_list_viewRow)
        Division_receipt_sum_id = row.Division_receipt_sum_id
        Patient_id = row.Patient_id
        Examination_date = row.Examination_date
        Medical_seq = row.Medical_seq
        Treatment_user_id = row.Treatment_user_id
        Treatment_user_name = row.Treatment_user_name
        Master_code = row.Master_code
        Master_kind = row.Master_kind
        Suryo = row.Suryo
        Medical_no = row.Medical_no
        First_name = row.First_name
        Last_name = row.Last_name
        Patient_name = row.Patient_name
        Medical_name = row.Medical_name
        Tensu = row.Tensu
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub


#End Region

End Class
End Namespace
