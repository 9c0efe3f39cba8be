' Business form of Models.Drugallergy_yakutbl, filled from eight values or from a
' Schema.Drugallergy_yakutblRow. It pairs an Allergy_num with a Toroku_code, plus Base_id and the
' create, update and Data_state fields. Both constructors chain through Me.New() to
' InitializeClass before assigning.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Drugallergy_yakutbl
    Inherits Models.Drugallergy_yakutbl

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Drugallergy_yakutbl from Models.Drugallergy_yakutbl
    Public Sub New(ByVal allergy_num As System.Int32 _
                 , ByVal toroku_code As System.String _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Toroku_code is a String that goes to its setter as given, with no trimming, padding or
        ' format check applied here.
        Me.New()
        Me.Allergy_num = allergy_num
        Me.Toroku_code = toroku_code
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Drugallergy_yakutblRow)
        ' A Nothing row throws NullReferenceException at row.Allergy_num. Otherwise the same eight
        ' values are read in the same order as the explicit constructor.
        Me.New()
        Me.Allergy_num = row.Allergy_num
        Me.Toroku_code = row.Toroku_code
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
