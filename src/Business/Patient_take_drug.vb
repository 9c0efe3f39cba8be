' Builds one taken-drug record for a patient, either empty, from ten values given in a fixed
' order, or copied from a schema row. The base constructor always runs first, so the assignments
' replace its defaults.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Patient_take_drug
        Inherits FENDAZA.Models.Patient_take_drug

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Three Date and five Integer parameters sit close together, so keep call sites in
        ''' declaration order; a swap compiles silently.
        ''' </summary>
        Public Sub New(ByVal take_drug_id As Integer, ByVal patient_id As Integer, ByVal drug_code As String _
                        , ByVal input_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer _
                        , ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Take_drug_id = take_drug_id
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

        ''' <summary>
        ''' Every column is read through the row's typed properties; this constructor adds no checks
        ''' of its own.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Patient_take_drugRow)
            MyBase.New()

            Me.Take_drug_id = row.Take_drug_id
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

        ''' <summary>
        ''' Empty; only the parameterless constructor calls it.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
