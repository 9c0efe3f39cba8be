' Business-layer Templatemst_v6 holds Template_code and Template_seq integers with a
' Template_name, two image numbers, a Clinic_kb string and audit fields. It is built empty, from
' twelve explicit values, or from a Schema Templatemst_v6Row, with each value copied one to one.
Namespace Business

    Public Class Templatemst_v6

#Region " Declarations "
        Inherits FENDAZA.Models.Templatemst_v6

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Jpg_image_no and Pnp_image_no are plain integers stored as passed; nothing here checks
        ''' that an image with either number exists, and zero or negative values are accepted.
        ''' </summary>
        Public Sub New( _
           ByVal template_code As Integer, _
           ByVal template_seq As Integer, _
           ByVal template_name As String, _
           ByVal jpg_image_no As Integer, _
           ByVal pnp_image_no As Integer, _
           ByVal clinic_kb As String, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Template_code = template_code
           Me.Template_seq = template_seq
           Me.Template_name = template_name
           Me.Jpg_image_no = jpg_image_no
           Me.Pnp_image_no = pnp_image_no
           Me.Clinic_kb = clinic_kb
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same twelve columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Templatemst_v6Row)

           Me.Template_code = row.Template_code
           Me.Template_seq = row.Template_seq
           Me.Template_name = row.Template_name
           Me.Jpg_image_no = row.Jpg_image_no
           Me.Pnp_image_no = row.Pnp_image_no
           Me.Clinic_kb = row.Clinic_kb
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
