' Business wrapper for a treatment category holding a name, Seq and Expire_date besides the shared
' audit values. The value and row constructors copy the same ten values in the same order, and
' only the empty constructor calls InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment_category
    Inherits FENDAZA.Models.Treatment_category

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal treatment_category_id As Integer, _
                 ByVal treatment_category_name As [String], _
                 ByVal seq As Integer, _
                 ByVal expire_date As Date, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Treatment_category_id = treatment_category_id
        Me.Treatment_category_name = treatment_category_name
        ' Seq and Expire_date are stored as given. Nothing here compares them with other
        ' categories, so duplicate Seq values are accepted.
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Treatment_categoryRow)
        MyBase.New()

        Me.Treatment_category_id = row.Treatment_category_id
        Me.Treatment_category_name = row.Treatment_category_name
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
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
