' Holds a combined record whose fields are the union of Mail_control's and Mail_react's. That
' means the mail's sender, subject, body, SendKbn and send date sit alongside the reaction's
' patient, SendState and MailReactKbn. The two share one Mail_control_id and one set of audit
' fields. It can start empty, from sixteen arguments, or from a typed schema row.
Namespace Business
Public Class Mail_react_view
    Inherits FENDAZA.Models.Mail_react_view

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Argument order runs: reaction id, mail id, the mail's fields, the patient and the two
    ''' states, then the audit fields. This order differs from both source classes, so their
    ''' argument lists cannot simply be joined end to end.
    ''' </summary>
    Public Sub New(mail_react_id As Integer, mail_control_id As Integer, from_address As String, subject As String, body As String, send_kbn As FENDAZA.Common.Enums.SendKbn, send_date As DateTime, patient_id As Integer, send_state As FENDAZA.Common.Enums.SendState, mail_react_kbn As FENDAZA.Common.Enums.MailReactKbn, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Mail_react_id = mail_react_id
        Me.Mail_control_id = mail_control_id
        Me.From_address = from_address
        Me.Subject = subject
        Me.Body = body
        Me.Send_kbn = send_kbn
        Me.Send_date = send_date
        Me.Patient_id = patient_id
        Me.Send_state = send_state
        Me.Mail_react_kbn = mail_react_kbn
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Copies the sixteen row columns one to one. The object therefore mirrors exactly what the row
    ''' holds, including its single set of audit fields.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Mail_react_viewRow)
        MyBase.New()

        Me.Mail_react_id = row.Mail_react_id
        Me.Mail_control_id = row.Mail_control_id
        Me.From_address = row.From_address
        Me.Subject = row.Subject
        Me.Body = row.Body
        Me.Send_kbn = row.Send_kbn
        Me.Send_date = row.Send_date
        Me.Patient_id = row.Patient_id
        Me.Send_state = row.Send_state
        Me.Mail_react_kbn = row.Mail_react_kbn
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
