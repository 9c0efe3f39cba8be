' Builds a per-patient record tied to a mail through Mail_control_id, holding a SendState and a
' MailReactKbn value. It also carries audit and Data_state fields. It can start empty, from eleven
' arguments, or from a typed schema row, and both filled routes set the same properties.
Namespace Business
Public Class Mail_react
    Inherits FENDAZA.Models.Mail_react

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Mail_react_id, Mail_control_id and Patient_id are three adjacent Integers, so swapping them
    ''' at a call site compiles cleanly. Only their position in this list decides which id lands
    ''' where.
    ''' </summary>
    Public Sub New(mail_react_id As Integer, mail_control_id As Integer, patient_id As Integer, send_state As FENDAZA.Common.Enums.SendState, mail_react_kbn As FENDAZA.Common.Enums.MailReactKbn, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Mail_react_id = mail_react_id
        Me.Mail_control_id = mail_control_id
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
    
    Public Sub New(row As FENDAZA.Schema.Mail_reactRow)
        MyBase.New()

        Me.Mail_react_id = row.Mail_react_id
        Me.Mail_control_id = row.Mail_control_id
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
