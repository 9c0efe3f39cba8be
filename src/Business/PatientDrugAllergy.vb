' Wraps the drug allergy model for one patient and drug code, filled empty, from explicit values,
' or by copying each column of a schema row. The base constructor runs before any assignment, so
' values set here win over base defaults.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class PatientDrugAllergy
        Inherits FENDAZA.Models.PatientDrugAllergy

        Public Sub New()
            MyBase.New()

            ' Only this constructor runs InitializeClass, so setup placed there is absent from
            ' objects built from values or rows.
            InitializeClass()
        End Sub

        Public Sub New(ByVal drug_allergy_id As Integer, ByVal patient_id As Integer _
                        , ByVal drug_code As String, ByVal input_date As Date _
                        , ByVal base_id As Integer, ByVal create_date As Date _
                        , ByVal create_user_id As Integer, ByVal update_date As Date _
                        , ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Drug_allergy_id = drug_allergy_id
            Me.Patient_id = patient_id
            Me.Drug_code = drug_code
            Me.Input_date = input_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.PatientDrugAllergyRow)
            MyBase.New()

            ' Reads every column through the row's own properties; any conversion or empty-column
            ' handling is decided by the row type, not here.
            Me.Drug_allergy_id = row.Drug_allergy_id
            Me.Patient_id = row.Patient_id
            Me.Drug_code = row.Drug_code
            Me.Input_date = row.Input_date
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
