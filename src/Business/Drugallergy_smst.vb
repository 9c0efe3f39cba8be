' Business form of Models.Drugallergy_smst, filled from nine values or from a
' Schema.Drugallergy_smstRow. Both constructors chain through Me.New() to InitializeClass, then
' assign Allergy_num, Allergy_name, Allergy_key, Base_id and the create, update and Data_state
' fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Drugallergy_smst
    Inherits Models.Drugallergy_smst

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drugallergy_smst from Models.Drugallergy_smst
    Public Sub New(ByVal allergy_num As System.Int32 _
                 , ByVal allergy_name As System.String _
                 , ByVal allergy_key As System.String _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Allergy_num is the same Int32 property that Drugallergy_yakutbl and
        ' Drugallergy_yakutbl_view carry. Nothing here checks that the number matches any other
        ' record, or that Allergy_key is set.
        Me.New()
        Me.Allergy_num = allergy_num
        Me.Allergy_name = allergy_name
        Me.Allergy_key = allergy_key
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Drugallergy_smstRow)
        ' A Nothing row throws NullReferenceException at row.Allergy_num, after Me.New() has run.
        Me.New()
        Me.Allergy_num = row.Allergy_num
        Me.Allergy_name = row.Allergy_name
        Me.Allergy_key = row.Allergy_key
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Has no statements and runs before any assignment.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
