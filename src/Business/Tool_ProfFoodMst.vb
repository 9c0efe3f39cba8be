' Business wrapper over the model class holding CODE and A_NAME plus the shared audit values. It
' is built empty, from eight values, or from a Schema.Tool_ProfFoodMstRow, and only the empty
' constructor runs InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Tool_ProfFoodMst
    Inherits FENDAZA.Models.Tool_ProfFoodMst

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal CODE As [String], _
                 ByVal A_NAME As [String], _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        ' The parameter CODE has exactly the property's name, so without Me. this line would
        ' assign the parameter to itself.
        Me.CODE = CODE
        Me.A_NAME = A_NAME
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Tool_ProfFoodMstRow)
        MyBase.New()

        Me.CODE = row.CODE
        Me.A_NAME = row.A_NAME
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub
#End Region


    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
