' Holds one remark entry of a medical record, carrying formatted and plain text plus an optional
' image and its size. Members are inherited from FENDAZA.Models.Medicalrecord_remark and are
' filled by New(), by positional parameters or by a Medicalrecord_remarkRow.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' Business Logic for 主訴・処置などの診療録
    ''' </summary>
    Public Class Medicalrecord_remark
        Inherits FENDAZA.Models.Medicalrecord_remark

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' Only this constructor reaches InitializeClass, which currently does nothing.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal medicalrecord_remark_id As Integer _
                , ByVal medicalrecord_id As Integer _
                , ByVal soap_code As Integer _
                , ByVal seq As Integer _
                , ByVal rtf As String _
                , ByVal plain_text As String _
                , ByVal file_id As Integer _
                , ByVal image_id As Integer _
                , ByVal patient_id As Integer _
                , ByVal image_width As Integer _
                , ByVal image_height As Integer _
                , ByVal extra_path As String _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Me. is needed because each parameter shadows the member whose name differs only in
            ' case.
            Me.Medicalrecord_remark_id = medicalrecord_remark_id
            Me.Medicalrecord_id = medicalrecord_id
            ' Soap_code is a plain Integer rather than an enum, so any number is accepted; Seq is
            ' likewise unchecked.
            Me.Soap_code = soap_code
            Me.Seq = seq
            ' Rtf and Plain_text are stored independently. Nothing derives the plain text from the
            ' RTF, so the two can disagree.
            Me.Rtf = rtf
            Me.Plain_text = plain_text
            Me.File_id = file_id
            Me.Image_id = image_id
            Me.Patient_id = patient_id
            ' Image_width and Image_height are stored as given even when zero or when Image_id is
            ' not set.
            Me.Image_width = image_width
            Me.Image_height = image_height
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Row constructor
        ''' </summary>
        Sub New(ByVal row As Medicalrecord_remarkRow)
            ' Copies the same 18 members from row; a row of Nothing fails on this first read.
            Me.Medicalrecord_remark_id = row.Medicalrecord_remark_id
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Soap_code = row.Soap_code
            Me.Seq = row.Seq
            Me.Rtf = row.Rtf
            Me.Plain_text = row.Plain_text
            Me.File_id = row.File_id
            Me.Image_id = row.Image_id
            Me.Patient_id = row.Patient_id
            Me.Image_width = row.Image_width
            Me.Image_height = row.Image_height
            Me.Extra_path = row.Extra_path
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Initialize the class when loading it
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

    End Class

End Namespace
