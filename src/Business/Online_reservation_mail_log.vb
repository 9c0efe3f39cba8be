' Wraps one online reservation mail log record as a business object over the inherited model.
' Objects are built empty, from one argument per column, or copied from a schema row. The filled
' paths copy seventeen values in identical order with no checks. Online_reservation_kbn and
' Send_state are enum-typed, while the reservation, patient and announce-log references are plain
' Integer ids.
Namespace Business
'''---------------------------------------------------------------------------------------------------
''' <summary>
'''   ビジネスオブジェクト：オンライン診療予約メール履歴<br/>
'''   (テーブル名：Online_reservation_mail_log，テーブル説明：オンライン診療予約メール履歴)
''' </summary>
'''---------------------------------------------------------------------------------------------------
Public Class Online_reservation_mail_log
  Inherits FENDAZA.Models.Online_reservation_mail_log

#Region " コンストラクタ "

  Public Sub New()
    MyBase.New()
    Me.InitializeClass()
  End Sub

  ''' <summary>
  ''' The ids are not looked up, so a constructed log can point to a reservation, patient or
  ''' announce log that does not exist. Zero and negative values are stored like any other.
  ''' </summary>
  Public Sub New(
    online_reservation_mail_log_id As Integer,
    online_reservation_kbn As FENDAZA.Common.Enums.OnlineReservationKbn,
    send_date As DateTime,
    reservation_id As Integer,
    patient_id As Integer,
    reservation_date As DateTime,
    reservation_start_date As DateTime,
    announce_mail_log_id As Integer,
    announce_time As Integer,
    send_body As String,
    send_state As FENDAZA.Common.Enums.SendState,
    base_id As Integer,
    create_date As DateTime,
    create_user_id As Integer,
    update_date As DateTime,
    update_user_id As Integer,
    data_state As FENDAZA.Common.Enums.DataState)

    Me.Online_reservation_mail_log_id = online_reservation_mail_log_id
    Me.Online_reservation_kbn = online_reservation_kbn
    Me.Send_date = send_date
    Me.Reservation_id = reservation_id
    Me.Patient_id = patient_id
    Me.Reservation_date = reservation_date
    Me.Reservation_start_date = reservation_start_date
    Me.Announce_mail_log_id = announce_mail_log_id
    Me.Announce_time = announce_time
    ' Send_body is kept exactly as given, with no length limit or trimming applied here.
    Me.Send_body = send_body
    Me.Send_state = send_state
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state
  End Sub

  Public Sub New(
    ByVal row As FENDAZA.Schema.Online_reservation_mail_logRow)

    ' Row values go straight into the properties. Keep this list aligned with the column-wise
    ' constructor.
    Me.Online_reservation_mail_log_id = row.Online_reservation_mail_log_id
    Me.Online_reservation_kbn = row.Online_reservation_kbn
    Me.Send_date = row.Send_date
    Me.Reservation_id = row.Reservation_id
    Me.Patient_id = row.Patient_id
    Me.Reservation_date = row.Reservation_date
    Me.Reservation_start_date = row.Reservation_start_date
    Me.Announce_mail_log_id = row.Announce_mail_log_id
    Me.Announce_time = row.Announce_time
    Me.Send_body = row.Send_body
    Me.Send_state = row.Send_state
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
