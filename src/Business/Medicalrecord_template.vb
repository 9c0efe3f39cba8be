' Holds one medical-record template entry, including a parent template id that lets entries refer
' to one another. Its members are inherited from FENDAZA.Models.Medicalrecord_template and are set
' through New(), through positional parameters or from a Medicalrecord_templateRow.
Option Explicit On
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Utils
Imports FENDAZA.Schema

Namespace Business

    ''' <summary>
    ''' Business Logic for 診療録テンプレート
    ''' </summary>
    Public Class Medicalrecord_template
        Inherits FENDAZA.Models.Medicalrecord_template

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Sub New()

            ' Only this constructor calls the empty InitializeClass.
            InitializeClass()

        End Sub

        ''' <summary>
        ''' Parameter constructor
        ''' </summary>
        Sub New(
                ByVal template_id As Integer _
                , ByVal parent_template_id As Integer _
                , ByVal template_name As String _
                , ByVal file_id As Integer _
                , ByVal category As FENDAZA.Common.Enums.TemplateEnum _
                , ByVal seq As Integer _
                , ByVal overlay As Integer _
                , ByVal extra_path As String _
                , ByVal base_id As Integer _
                , ByVal create_date As Date _
                , ByVal create_user_id As Integer _
                , ByVal update_date As Date _
                , ByVal update_user_id As Integer _
                , ByVal data_state As FENDAZA.Common.Enums.DataState _
                )

            ' Me. is required because each parameter shadows the member whose name differs only in
            ' case.
            Me.Template_id = template_id
            ' Parent_template_id is stored as given. Nothing checks that the parent exists or
            ' differs from Template_id, so a template naming itself as parent is accepted.
            Me.Parent_template_id = parent_template_id
            Me.Template_name = template_name
            Me.File_id = file_id
            ' Category is a TemplateEnum stored without a range check.
            Me.Category = category
            Me.Seq = seq
            ' Overlay is an Integer, not a Boolean, so any number is kept.
            Me.Overlay = overlay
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
        Sub New(ByVal row As Medicalrecord_templateRow)

            ' Copies the same 14 members from row; a row of Nothing fails on this first read.
            Me.Template_id = row.Template_id
            Me.Parent_template_id = row.Parent_template_id
            Me.Template_name = row.Template_name
            Me.File_id = row.File_id
            Me.Category = row.Category
            Me.Seq = row.Seq
            Me.Overlay = row.Overlay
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
