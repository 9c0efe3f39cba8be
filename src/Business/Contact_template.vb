' Wraps the Contact_template model in a business class that can be built three ways: empty, from
' twelve positional arguments, or by copying every column of a Contact_templateRow. No constructor
' checks or converts anything, so the object holds exactly the values of its source.
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' 問い合わせテンプレートビジネスクラス
''' </summary>
Public Class Contact_template
    Inherits FENDAZA.Models.Contact_template

#Region " Constructors "

    Public Sub New()
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' content and content_text are adjacent Strings, and seq and base_id are adjacent Integers, so
    ''' passing either pair in the wrong order compiles and stores swapped values.
    ''' </summary>
    Public Sub New( _
        contact_template_id As Integer, _
        contact_template_name As String, _
        contact_category_kbn As ContactCategory, _
        content As String, _
        content_text As String, _
        seq As Integer, _
        base_id As Integer, _
        create_date As Date, _
        create_user_id As Integer, _
        update_date As Date, _
        update_user_id As Integer, _
        data_state As DataState)


        ' Me. is required because each parameter shares its name with an inherited member, and VB
        ' ignores case; without it the line would assign the parameter to itself.
        Me.contact_template_id = contact_template_id
        Me.contact_template_name = contact_template_name
        Me.contact_category_kbn = contact_category_kbn
        Me.content = content
        Me.content_text = content_text
        Me.seq = seq
        Me.base_id = base_id
        Me.create_date = create_date
        Me.create_user_id = create_user_id
        Me.update_date = update_date
        Me.update_user_id = update_user_id
        Me.data_state = data_state
    End Sub

    Public Sub New(ByVal row As Contact_templateRow)
        Me.Contact_template_id = row.Contact_template_id
        Me.Contact_template_name = row.Contact_template_name
        Me.Contact_category_kbn = row.Contact_category_kbn
        Me.Content = row.Content
        Me.Content_text = row.Content_text
        Me.Seq = row.Seq
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Has no body, and only the parameterless constructor calls it, so code added here would not
    ''' run for objects built from arguments or a row.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

#End Region

End Class
End Namespace
