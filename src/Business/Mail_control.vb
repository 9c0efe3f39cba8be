' Builds a mail record holding a sender address, subject, body, a SendKbn value and a send date,
' with audit and Data_state fields. Mail_react and Mail_react_view also carry a Mail_control_id
' property. It can start empty, be filled from twelve arguments, or be filled from a typed schema
' row.
Namespace Business
Public Class Mail_control
    Inherits FENDAZA.Models.Mail_control

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Send_kbn is typed as the SendKbn enum and Send_date as DateTime. DateTime is a value type,
    ''' so this constructor has no way to pass "no date"; callers must always supply a concrete
    ''' date.
    ''' </summary>
    Public Sub New(mail_control_id As Integer, from_address As String, subject As String, body As String, send_kbn As FENDAZA.Common.Enums.SendKbn, send_date As DateTime, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Mail_control_id = mail_control_id
        Me.From_address = from_address
        Me.Subject = subject
        Me.Body = body
        Me.Send_kbn = send_kbn
        Me.Send_date = send_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.Mail_controlRow)
        MyBase.New()

        Me.Mail_control_id = row.Mail_control_id
        Me.From_address = row.From_address
        Me.Subject = row.Subject
        Me.Body = row.Body
        Me.Send_kbn = row.Send_kbn
        Me.Send_date = row.Send_date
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
