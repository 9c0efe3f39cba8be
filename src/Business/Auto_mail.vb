' Business-layer Auto_mail record with empty, value and Schema-row constructors. It stores a mail
' kind and two send conditions as plain Integers, not enums, together with an address, a subject,
' a header and a footer; nothing is parsed or validated here.
Namespace Business
Public Class Auto_mail
    Inherits FENDAZA.Models.Auto_mail
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' mail_kbn, send_condition1 and send_condition2 are consecutive Integers, and subject, header
    ''' and footer are consecutive Strings, so positional swaps within either run compile silently.
    ''' </summary>
    Public Sub New(ByVal auto_mail_id As Integer, ByVal mail_kbn As Integer, ByVal send_condition1 As Integer, ByVal send_condition2 As Integer, ByVal mail_address As String, ByVal subject As String, ByVal header As String, ByVal footer As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Auto_mail_id = auto_mail_id
        Me.Mail_kbn = mail_kbn
        Me.Send_condition1 = send_condition1
        Me.Send_condition2 = send_condition2
        Me.Mail_address = mail_address
        Me.Subject = subject
        Me.Header = header
        Me.Footer = footer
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
    ''' Assigns the same properties in the same order as the value constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Auto_mailRow)
        Me.Auto_mail_id = row.Auto_mail_id
        Me.Mail_kbn = row.Mail_kbn
        Me.Send_condition1 = row.Send_condition1
        Me.Send_condition2 = row.Send_condition2
        Me.Mail_address = row.Mail_address
        Me.Subject = row.Subject
        Me.Header = row.Header
        Me.Footer = row.Footer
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
