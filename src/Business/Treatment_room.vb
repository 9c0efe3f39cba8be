' Business wrapper that pairs a treatment_id with a room_id under its own treatment_room_id, plus
' the shared audit values. The value and row constructors copy nine values in one order, and only
' the empty constructor calls InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment_room
    Inherits FENDAZA.Models.Treatment_room

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal treatment_room_id As Integer, _
                 ByVal treatment_id As Integer, _
                 ByVal room_id As Integer, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Treatment_room_id = treatment_room_id
        ' Both identifiers are plain Integers. Nothing here checks that they name an existing
        ' treatment or room, so a duplicate pair is accepted.
        Me.Treatment_id = treatment_id
        Me.Room_id = room_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Treatment_roomRow)
        MyBase.New()

        Me.Treatment_room_id = row.Treatment_room_id
        Me.Treatment_id = row.Treatment_id
        Me.Room_id = row.Room_id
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
