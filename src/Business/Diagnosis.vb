' Business-layer diagnosis record built on the inherited model, created empty, from one argument
' per property, or from a schema row. Both filling constructors copy the same twelve properties,
' so a new property belongs in both.
Namespace Business
    Public Class Diagnosis
        Inherits FENDAZA.Models.Diagnosis

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(diagnosis_id As Integer, patient_id As Integer, created_date As Date, examination_date As Date,
            doctor_id As Integer, diseasename As String, base_id As Integer, create_date As Date,
            create_user_id As Integer, update_date As Date, update_user_id As Integer,
            data_state As Common.Enums.DataState)

            ' Each assignment needs Me. because Visual Basic names are case-insensitive; without
            ' it the parameter would be assigned to itself.
            Me.Diagnosis_id = diagnosis_id
            Me.Patient_id = patient_id
            ' Created_date and Create_date are different properties of the same Date type, so
            ' swapped arguments compile unnoticed.
            Me.Created_date = created_date
            Me.Examination_date = examination_date
            Me.Doctor_id = doctor_id
            Me.Diseasename = diseasename
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.DiagnosisRow)

            ' row is read without a Nothing check, so passing Nothing fails with
            ' NullReferenceException on this first access.
            Me.Diagnosis_id = row.Diagnosis_id
            Me.Patient_id = row.Patient_id
            Me.Created_date = row.Created_date
            Me.Examination_date = row.Examination_date
            Me.Doctor_id = row.Doctor_id
            Me.Diseasename = row.Diseasename
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

#End Region

#Region "PrivateMethod"

        Private Sub InitializeClass()


        End Sub

#End Region


    End Class
End Namespace
