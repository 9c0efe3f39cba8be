' Wraps FENDAZA.Models.Medicalcard_v_line for the Business layer, with three constructors: empty,
' positional, or copied from a Medicalcard_v_lineRow. Both filled constructors assign the same
' sixteen properties in the same order. Register_date and Surgery_date are stored independently,
' and Talk and Surgery_name are stored as free text without any length or content check.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    Public Class Medicalcard_v_line
        Inherits FENDAZA.Models.Medicalcard_v_line

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        ''' <summary>
        ''' Sixteen positional arguments. Staff, Dr, Ns, Seq and Base_id are all Integer, so they
        ''' can be transposed at a call site without a compile error.
        ''' </summary>
        Public Sub New( _
            ByVal medicalcard_v_line_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal register_date As Date, _
            ByVal talk As String, _
            ByVal staff As Integer, _
            ByVal surgery_date As Date, _
            ByVal surgery_name As String, _
            ByVal dr As Integer, _
            ByVal ns As Integer, _
            ByVal seq As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medicalcard_v_line_id = medicalcard_v_line_id
            Me.Patient_id = patient_id
            Me.Register_date = register_date
            Me.Talk = talk
            Me.Staff = staff
            Me.Surgery_date = surgery_date
            Me.Surgery_name = surgery_name
            Me.Dr = dr
            Me.Ns = ns
            Me.Seq = seq
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies the same sixteen values from the row in the same order as above, with no null
        ''' handling added and no InitializeClass call.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Medicalcard_v_lineRow)
            Me.Medicalcard_v_line_id = row.Medicalcard_v_line_id
            Me.Patient_id = row.Patient_id
            Me.Register_date = row.Register_date
            Me.Talk = row.Talk
            Me.Staff = row.Staff
            Me.Surgery_date = row.Surgery_date
            Me.Surgery_name = row.Surgery_name
            Me.Dr = row.Dr
            Me.Ns = row.Ns
            Me.Seq = row.Seq
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub
        Private Sub InitializeClass()

        End Sub
#End Region


    End Class
End Namespace
