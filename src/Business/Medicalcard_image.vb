' Wraps FENDAZA.Models.Medicalcard_image for the Business layer, with three constructors: empty,
' positional, or copied from a Medicalcard_imageRow. Besides its own id it carries Medicalcard_id,
' Patient_no, Document_type, Seq, Addupdate_date, Examination_date, Page_no and Image_no, all
' names that also appear on Medicalcard. Nothing here keeps those copies consistent with any
' Medicalcard.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    Public Class Medicalcard_image
        Inherits FENDAZA.Models.Medicalcard_image

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        ''' <summary>
        ''' Fifteen positional arguments, stored unchanged. Note that Page_no comes before Image_no
        ''' here, the reverse of the Medicalcard constructor, so check the order when porting a
        ''' call.
        ''' </summary>
        Public Sub New( _
            ByVal medicalcard_image_id As Integer, _
            ByVal medicalcard_id As Integer, _
            ByVal patient_no As Integer, _
            ByVal document_type As Integer, _
            ByVal seq As Integer, _
            ByVal addupdate_date As Date, _
            ByVal examination_date As Date, _
            ByVal page_no As Integer, _
            ByVal image_no As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medicalcard_image_id = medicalcard_image_id
            Me.Medicalcard_id = medicalcard_id
            Me.Patient_no = patient_no
            Me.Document_type = document_type
            Me.Seq = seq
            Me.Addupdate_date = addupdate_date
            Me.Examination_date = examination_date
            Me.Page_no = page_no
            Me.Image_no = image_no
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Mirrors the positional constructor from a row, in the same order, without extra null
        ''' checks or an InitializeClass call.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Medicalcard_imageRow)
            Me.Medicalcard_image_id = row.Medicalcard_image_id
            Me.Medicalcard_id = row.Medicalcard_id
            Me.Patient_no = row.Patient_no
            Me.Document_type = row.Document_type
            Me.Seq = row.Seq
            Me.Addupdate_date = row.Addupdate_date
            Me.Examination_date = row.Examination_date
            Me.Page_no = row.Page_no
            Me.Image_no = row.Image_no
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
