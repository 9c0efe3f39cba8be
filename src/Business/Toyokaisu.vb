' Business wrapper for the toyokaisu record, whose code, name and keisu values are all strings. It
' is built empty (the only path through InitializeClass), from nine values, or from a
' Schema.ToyokaisuRow copied field by field.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Toyokaisu
    Inherits FENDAZA.Models.Toyokaisu

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal toyokaisu_code As [String], _
                 ByVal toyokaisu_mei As [String], _
                 ByVal toyokaisu_keisu As [String], _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Toyokaisu_code = toyokaisu_code
        Me.Toyokaisu_mei = toyokaisu_mei
        ' Toyokaisu_keisu is taken as a String, so no numeric parsing or validation happens here.
        ' Text that is not a number is stored unchanged.
        Me.Toyokaisu_keisu = toyokaisu_keisu
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.ToyokaisuRow)
        MyBase.New()

        Me.Toyokaisu_code = row.Toyokaisu_code
        Me.Toyokaisu_mei = row.Toyokaisu_mei
        Me.Toyokaisu_keisu = row.Toyokaisu_keisu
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
