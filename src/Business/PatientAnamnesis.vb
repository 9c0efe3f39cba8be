' Wraps the anamnesis model for one patient and disease code. It can be built three ways: empty
' with base defaults, from ten explicit values, or as a copy of a schema row. Every constructor
' calls the base constructor first, so each later assignment replaces the default the base set.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class PatientAnamnesis
        Inherits FENDAZA.Models.PatientAnamnesis

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Arguments bind by position and neighbours often share a type. Passing update_date where
        ''' create_date belongs, or swapping the two user ids, compiles and stores the wrong value.
        ''' </summary>
        Public Sub New(ByVal anamnesis_id As Integer, ByVal patient_id As Integer _
                        , ByVal disease_code As String, ByVal input_date As Date _
                        , ByVal base_id As Integer, ByVal create_date As Date _
                        , ByVal create_user_id As Integer, ByVal update_date As Date _
                        , ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Anamnesis_id = anamnesis_id
            Me.Patient_id = patient_id
            Me.Disease_code = disease_code
            Me.Input_date = input_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.PatientAnamnesisRow)
            MyBase.New()

            Me.Anamnesis_id = row.Anamnesis_id
            Me.Patient_id = row.Patient_id
            Me.Disease_code = row.Disease_code
            Me.Input_date = row.Input_date
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty hook reached only from the parameterless constructor; the value and row
        ''' constructors never call it.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
