' Business-layer Auto_mail_log record, built empty, from values or from a Schema row. It links a
' send date, body and send state to patient, reservation and account ids, storing each as given;
' Mail_kbn stays an Integer here, while Send_state is an enum.
Namespace Business
Public Class Auto_mail_log
    Inherits FENDAZA.Models.Auto_mail_log
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' patient_id, reservation_id and account_id are consecutive Integers, so a positional swap
    ''' compiles and files the log under the wrong record.
    ''' </summary>
    Public Sub New(ByVal auto_mail_log_id As Integer, ByVal mail_kbn As Integer, ByVal send_date As Date, ByVal patient_id As Integer, ByVal reservation_id As Integer, ByVal account_id As Integer, ByVal send_body As String, ByVal send_state As FENDAZA.Common.Enums.SendState, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Auto_mail_log_id = auto_mail_log_id
        Me.Mail_kbn = mail_kbn
        Me.Send_date = send_date
        Me.Patient_id = patient_id
        Me.Reservation_id = reservation_id
        Me.Account_id = account_id
        Me.Send_body = send_body
        Me.Send_state = send_state
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Mirrors the value constructor; a Nothing row throws NullReferenceException at its first
    ''' read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Auto_mail_logRow)
        Me.Auto_mail_log_id = row.Auto_mail_log_id
        Me.Mail_kbn = row.Mail_kbn
        Me.Send_date = row.Send_date
        Me.Patient_id = row.Patient_id
        Me.Reservation_id = row.Reservation_id
        Me.Account_id = row.Account_id
        Me.Send_body = row.Send_body
        Me.Send_state = row.Send_state
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
