' Business-layer announce-mail log record with empty, value and Schema-row constructors. It
' records an announce time and a from/to range of reservation send dates; both bounds are stored
' as given, so this class neither orders nor checks the range.
Namespace Business
Public Class Announce_mail_log
    Inherits FENDAZA.Models.Announce_mail_log
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' send_reservation_date_from and send_reservation_date_to are adjacent Dates, so a positional
    ''' call that swaps them compiles and reverses the range.
    ''' </summary>
    Public Sub New(ByVal announce_mail_log_id As Integer, ByVal announce_time As Integer, ByVal send_reservation_date_from As Date, ByVal send_reservation_date_to As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Announce_mail_log_id = announce_mail_log_id
        Me.Announce_time = announce_time
        Me.Send_reservation_date_from = send_reservation_date_from
        Me.Send_reservation_date_to = send_reservation_date_to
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
    ''' Keep these assignments in step with the value constructor, or one construction path leaves a
    ''' field at its default.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Announce_mail_logRow)
        Me.Announce_mail_log_id = row.Announce_mail_log_id
        Me.Announce_time = row.Announce_time
        Me.Send_reservation_date_from = row.Send_reservation_date_from
        Me.Send_reservation_date_to = row.Send_reservation_date_to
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
