' Holds a push message record inherited from Models.Push_control, with subject, body, send date
' and Pconnect_msg_id. It is built empty, from values, or from a Schema.Push_controlRow.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Push_control
    Inherits Models.Push_control

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Send_date is stored as passed, so this constructor does not compare it with the current
    ''' time. Subject and Body are adjacent Strings and can be swapped without a compile error.
    ''' </summary>
    Public Sub New(ByVal push_control_id As Integer, ByVal subject As String, ByVal body As String, ByVal send_date As Date, ByVal pconnect_msg_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Push_control_id = push_control_id
        Me.Subject = subject
        Me.Body = body
        Me.Send_date = send_date
        Me.Pconnect_msg_id = pconnect_msg_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same properties from a stored row; a Nothing row fails on the first read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Push_controlRow)
        Me.Push_control_id = row.Push_control_id
        Me.Subject = row.Subject
        Me.Body = row.Body
        Me.Send_date = row.Send_date
        Me.Pconnect_msg_id = row.Pconnect_msg_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Only the parameterless constructor calls this.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
