' Wraps one online reservation mail master record as a business object over the inherited model.
' It can be built empty, from one argument per column, or copied from a schema row. Both filled
' paths copy the same twenty-one values unchanged and in the same order. The record carries
' subject, header and footer text for three message kinds (reservation, cancel and announce), plus
' timing and classification integers.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：オンライン診療予約メールマスタ<br/>
'''   (テーブル名：Online_reservation_mail，テーブル説明：オンライン診療予約メールマスタ)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Online_reservation_mail
  Inherits FENDAZA.Models.Online_reservation_mail

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  ''' <summary>
  ''' Mail_kbn and Date_kbn are plain Integers, not enums, so any value is accepted and stored.
  ''' Announce_time1 and Announce_time2 are likewise stored without range or ordering checks.
  ''' </summary>
  Public Sub New(
    online_reservation_mail_id As Integer,
    reservation_subject As String,
    reservation_header As String,
    reservation_footer As String,
    cancel_subject As String,
    cancel_header As String,
    cancel_footer As String,
    announce_time1 As Integer,
    announce_time2 As Integer,
    announce_subject As String,
    announce_header As String,
    announce_footer As String,
    mail_address As String,
    mail_kbn As Integer,
    date_kbn As Integer,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Online_reservation_mail_id = online_reservation_mail_id
    ' Each message kind takes a subject, a header and a footer, in that order. Keep new text
    ' columns grouped the same way in both constructors so the two paths stay aligned.
    Me.Reservation_subject = reservation_subject
    Me.Reservation_header = reservation_header
    Me.Reservation_footer = reservation_footer
    Me.Cancel_subject = cancel_subject
    Me.Cancel_header = cancel_header
    Me.Cancel_footer = cancel_footer
    Me.Announce_time1 = announce_time1
    Me.Announce_time2 = announce_time2
    Me.Announce_subject = announce_subject
    Me.Announce_header = announce_header
    Me.Announce_footer = announce_footer
    Me.Mail_address = mail_address
    Me.Mail_kbn = mail_kbn
    Me.Date_kbn = date_kbn
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.Online_reservation_mailRow)

    ' Copies from the row in the same order as the column-wise constructor. Any column added to
    ' the row type must be added to both constructors.
    Me.Online_reservation_mail_id = row.Online_reservation_mail_id
    Me.Reservation_subject = row.Reservation_subject
    Me.Reservation_header = row.Reservation_header
    Me.Reservation_footer = row.Reservation_footer
    Me.Cancel_subject = row.Cancel_subject
    Me.Cancel_header = row.Cancel_header
    Me.Cancel_footer = row.Cancel_footer
    Me.Announce_time1 = row.Announce_time1
    Me.Announce_time2 = row.Announce_time2
    Me.Announce_subject = row.Announce_subject
    Me.Announce_header = row.Announce_header
    Me.Announce_footer = row.Announce_footer
    Me.Mail_address = row.Mail_address
    Me.Mail_kbn = row.Mail_kbn
    Me.Date_kbn = row.Date_kbn
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state
  End Sub

  Private Sub InitializeClass()


  End Sub

#End Region

End Class
End Namespace
