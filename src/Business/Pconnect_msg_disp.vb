' Records the pairing of one Pconnect message id with one patient id, plus audit fields. It is
' built empty, from nine positional values, or from a schema row.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Pconnect_msg_disp
        Inherits FENDAZA.Models.Pconnect_msg_disp

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' The first four parameters are all Integers, so passing the message id and patient id in
        ''' the wrong order compiles and links the wrong pair.
        ''' </summary>
        Public Sub New(ByVal pconnect_msg_disp_id As Integer, ByVal pconnect_msg_id As Integer _
                        , ByVal patient_id As Integer, ByVal base_id As Integer _
                        , ByVal create_date As Date, ByVal create_user_id As Integer _
                        , ByVal update_date As Date, ByVal update_user_id As Integer _
                        , ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Pconnect_msg_disp_id = pconnect_msg_disp_id
            Me.Pconnect_msg_id = pconnect_msg_id
            Me.Patient_id = patient_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Pconnect_msg_dispRow)
            MyBase.New()

            ' Copies the same nine properties from the row; neither id is checked against an
            ' existing message or patient here.
            Me.Pconnect_msg_disp_id = row.Pconnect_msg_disp_id
            Me.Pconnect_msg_id = row.Pconnect_msg_id
            Me.Patient_id = row.Patient_id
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
