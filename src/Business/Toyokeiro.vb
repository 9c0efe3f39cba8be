' Business wrapper for a toyokeiro record carrying its own code and name plus a daibunrui code and
' name. The value and row constructors copy the same ten values in the same order, and only the
' empty constructor calls InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Toyokeiro
    Inherits FENDAZA.Models.Toyokeiro

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal toyokeiro_code As [String], _
                 ByVal toyokeiro_mei As [String], _
                 ByVal toyokeiro_daibunrui_code As [String], _
                 ByVal toyokeiro_daibunrui_mei As [String], _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Toyokeiro_code = toyokeiro_code
        Me.Toyokeiro_mei = toyokeiro_mei
        ' The daibunrui code and name are stored side by side without any lookup, so nothing here
        ' makes sure the name matches the code.
        Me.Toyokeiro_daibunrui_code = toyokeiro_daibunrui_code
        Me.Toyokeiro_daibunrui_mei = toyokeiro_daibunrui_mei
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.ToyokeiroRow)
        MyBase.New()

        ' Reading a property of a row that is Nothing throws NullReferenceException here, so
        ' callers must pass a real Schema.ToyokeiroRow.
        Me.Toyokeiro_code = row.Toyokeiro_code
        Me.Toyokeiro_mei = row.Toyokeiro_mei
        Me.Toyokeiro_daibunrui_code = row.Toyokeiro_daibunrui_code
        Me.Toyokeiro_daibunrui_mei = row.Toyokeiro_daibunrui_mei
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
