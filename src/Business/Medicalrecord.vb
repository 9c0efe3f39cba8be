' Wraps FENDAZA.Models.Medicalrecord for the Business layer, with three constructors: empty,
' positional, or copied from a MedicalrecordRow. It links a Patient_id to a
' Medicalrecord_category_id and a File_id, together with Seq, Active_page and Extra_path. Both
' filled constructors store fourteen values unchanged, without verifying that the ids exist.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    Public Class Medicalrecord
        Inherits FENDAZA.Models.Medicalrecord

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        Public Sub New( _
            ByVal medicalrecord_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medicalrecord_category_id As Integer, _
            ByVal seq As Integer, _
            ByVal file_id As Integer, _
            ByVal first_date As Date, _
            ByVal active_page As Integer, _
            ByVal extra_path As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medicalrecord_id = medicalrecord_id
            Me.Patient_id = patient_id
            Me.Medicalrecord_category_id = medicalrecord_category_id
            Me.Seq = seq
            Me.File_id = file_id
            Me.First_date = first_date
            Me.Active_page = active_page
            ' Extra_path is copied as raw text. It is not normalised or checked against the file
            ' system here.
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies the same fourteen row values in the same order as the positional constructor,
        ''' with no null handling added and no InitializeClass call.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.MedicalrecordRow)
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Patient_id = row.Patient_id
            Me.Medicalrecord_category_id = row.Medicalrecord_category_id
            Me.Seq = row.Seq
            Me.File_id = row.File_id
            Me.First_date = row.First_date
            Me.Active_page = row.Active_page
            Me.Extra_path = row.Extra_path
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
