' Holds a remarks record inherited from Models.Prescription_remarks. It is filled empty, from
' positional values, or from a Schema.Prescription_remarksRow, with values copied without checks.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Prescription_remarks
    Inherits Models.Prescription_remarks

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Unlike the other value constructors shown here, this one takes data_state as a plain Integer
    ''' rather than a DataState, so callers pass its numeric value. Syoho_kbn takes a ShohoKbn.
    ''' </summary>
    Public Sub New(ByVal prescription_remarks_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal treatment_user_id As Integer, ByVal syoho_kbn As ShohoKbn, ByVal remarks As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Integer)
        Me.Prescription_remarks_id = prescription_remarks_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Treatment_user_id = treatment_user_id
        Me.Syoho_kbn = syoho_kbn
        Me.Remarks = remarks
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same fields from a stored row in the same order; a Nothing row or a throwing
    ''' column read aborts construction.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Prescription_remarksRow)
        Me.Prescription_remarks_id = row.Prescription_remarks_id
        Me.Patient_id = row.Patient_id
        Me.Examination_date = row.Examination_date
        Me.Treatment_user_id = row.Treatment_user_id
        Me.Syoho_kbn = row.Syoho_kbn
        Me.Remarks = row.Remarks
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
