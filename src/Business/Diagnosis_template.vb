' Business-layer diagnosis template record built on the inherited model, created empty, from
' eleven arguments, or from a schema row that supplies the same eleven properties.
Namespace Business
    Public Class Diagnosis_template
        Inherits FENDAZA.Models.Diagnosis_template

#Region "Constructor"

        Public Sub New()
            ' InitializeClass is empty, so a template made this way holds only the defaults the
            ' base model gives it.
            InitializeClass()
        End Sub

        Public Sub New(diagnosis_template_id As Integer, diagnosis_template_name As String, doctor_id As Integer,
            diseasename As String, seq As Integer, base_id As Integer, create_date As Date, create_user_id As Integer,
            update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            Me.Diagnosis_template_id = diagnosis_template_id
            ' Diagnosis_template_name and Diseasename are both String and sit two places apart in
            ' the argument list, so a misordered call still compiles.
            Me.Diagnosis_template_name = diagnosis_template_name
            Me.Doctor_id = doctor_id
            Me.Diseasename = diseasename
            ' Seq is stored as given, and nothing here checks for duplicate or gapped sequence
            ' numbers among templates.
            Me.Seq = seq
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Diagnosis_templateRow)

            Me.Diagnosis_template_id = row.Diagnosis_template_id
            Me.Diagnosis_template_name = row.Diagnosis_template_name
            Me.Doctor_id = row.Doctor_id
            Me.Diseasename = row.Diseasename
            Me.Seq = row.Seq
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
