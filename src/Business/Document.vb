' Business form of Models.Document, a patient document record with a file name, tag, memo and
' import details. It can be built empty, from values or from a schema row. Both filled
' constructors copy in one order and call InitializeClass last, and Option Strict On rejects
' implicit narrowing in those assignments.
Option Explicit On
Option Infer On
Option Strict On
Namespace Business
    Public Class Document
        Inherits Models.Document

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(document_id As Integer, file_name As String, patient_id As Integer, tag As String, memo As String, seq As Integer, import_date As Date, document_tag_id As Integer, extra_path As String, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            Me.Document_id = document_id
            ' File_name and Extra_path are kept as separate strings. Nothing here joins them into
            ' a path or checks that the file exists.
            Me.File_name = file_name
            Me.Patient_id = patient_id
            ' The Tag text and Document_tag_id are copied independently, so they can disagree.
            Me.Tag = tag
            Me.Memo = memo
            ' Seq is copied as given, and no ordering among a patient's documents is enforced
            ' here.
            Me.Seq = seq
            Me.Import_date = import_date
            Me.Document_tag_id = document_tag_id
            Me.Extra_path = extra_path
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        ''' <summary>
        ''' A Nothing row throws NullReferenceException at the first read below, after MyBase.New
        ''' has run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.DocumentRow)

            MyBase.New()
            Me.Document_id = row.Document_id
            Me.File_name = row.File_name
            Me.Patient_id = row.Patient_id
            Me.Tag = row.Tag
            Me.Memo = row.Memo
            Me.Seq = row.Seq
            Me.Import_date = row.Import_date
            Me.Document_tag_id = row.Document_tag_id
            Me.Extra_path = row.Extra_path
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
