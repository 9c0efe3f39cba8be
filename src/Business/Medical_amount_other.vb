' Builds a record of a Decimal amount tied to a patient, a patient_public_money_id, an examination
' month string and date, and a clinic name. It also carries audit and Data_state fields. It can
' start empty, from thirteen arguments, or from a typed schema row.
Namespace Business
Public Class Medical_amount_other
    Inherits FENDAZA.Models.Medical_amount_other

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Unlike the sibling classes, data_state arrives here as a plain Integer rather than the
    ''' DataState enum, so callers pass a number instead of an enum member. Examination_month is a
    ''' String and Examination_date a DateTime, and both are stored as given.
    ''' </summary>
    Public Sub New(medical_amount_other_id As Integer, patient_id As Integer, patient_public_money_id As Integer, examination_month As String, examination_date As DateTime, clinic_name As String, amount As Decimal, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As Integer)
        MyBase.New()

        Me.Medical_amount_other_id = medical_amount_other_id
        Me.Patient_id = patient_id
        Me.Patient_public_money_id = patient_public_money_id
        Me.Examination_month = examination_month
        Me.Examination_date = examination_date
        Me.Clinic_name = clinic_name
        Me.Amount = amount
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies thirteen row columns one to one. Examination_month and Examination_date come across
    ''' separately, so nothing here keeps them consistent with each other.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Medical_amount_otherRow)
        MyBase.New()

        Me.Medical_amount_other_id = row.Medical_amount_other_id
        Me.Patient_id = row.Patient_id
        Me.Patient_public_money_id = row.Patient_public_money_id
        Me.Examination_month = row.Examination_month
        Me.Examination_date = row.Examination_date
        Me.Clinic_name = row.Clinic_name
        Me.Amount = row.Amount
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
