' Extends the Receipt_returning model with constructors that build it empty, from 17 values in
' order, or from a Receipt_returningRow; both filling constructors assign the same properties in
' the same order.
Imports FENDAZA.Schema

Namespace Business
Public Class Receipt_returning
    Inherits FENDAZA.Models.Receipt_returning

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Here data_state is an Integer, not the DataState enum the other entities take, and
    ''' start_date and end_date are Strings while returning_date is a Date; no conversion happens in
    ''' this constructor.
    ''' </summary>
    Sub New( _
     ByVal receipt_returning_id As Integer, _
     ByVal returning_date As Date, _
     ByVal traceability_no01 As String, _
     ByVal traceability_no02 As String, _
     ByVal traceability_no03 As String, _
     ByVal record_kbn As String, _
     ByVal patient_id As Integer, _
     ByVal examination_wareki As String, _
     ByVal in_record As Integer, _
     ByVal start_date As String, _
     ByVal end_date As String, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As Integer _
    )

        Me.Receipt_returning_id = receipt_returning_id
        Me.Returning_date = returning_date
        ' The three traceability numbers are consecutive Strings, so their order in a positional
        ' call is the only thing keeping 01, 02 and 03 apart.
        Me.Traceability_no01 = traceability_no01
        Me.Traceability_no02 = traceability_no02
        Me.Traceability_no03 = traceability_no03
        Me.Record_kbn = record_kbn
        Me.Patient_id = patient_id
        Me.Examination_wareki = examination_wareki
        Me.In_record = in_record
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Bare names reach the inherited properties since row is the only parameter; the assignment
    ''' order matches the field constructor.
    ''' </summary>
    Sub New(ByVal row As Receipt_returningRow)
        Receipt_returning_id = row.Receipt_returning_id
        Returning_date = row.Returning_date
        Traceability_no01 = row.Traceability_no01
        Traceability_no02 = row.Traceability_no02
        Traceability_no03 = row.Traceability_no03
        Record_kbn = row.Record_kbn
        Patient_id = row.Patient_id
        Examination_wareki = row.Examination_wareki
        In_record = row.In_record
        Start_date = row.Start_date
        End_date = row.End_date
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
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
