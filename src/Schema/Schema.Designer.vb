Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class NenreikubunRow
    Inherits Global.System.Data.DataRow

    Private m_NenreikubunTable As NenreikubunTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_NenreikubunTable = CType(Me.Table, NenreikubunTable)
    End Sub

    Public Property Nenrei_kubun_code() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_codeColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_codeColumn) = value
        End Set
    End Property

    Public Property Nenrei_kubun_mei() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_meiColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_meiColumn) = value
        End Set
    End Property

    Public Property Nenrei_kubun_nenrei_kansan_saisho() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saishoColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saishoColumn) = value
        End Set
    End Property

    Public Property Nenrei_kubun_nenrei_kansan_saidai() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saidaiColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saidaiColumn) = value
        End Set
    End Property

    Public Property Nenrei_kubun_nissu_kansan_saisho() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansan_saishoColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansan_saishoColumn) = value
        End Set
    End Property

    Public Property Nenrei_kubun_nissu_kansa_saidai() As String
        Get
            Return CType(Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansa_saidaiColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansa_saidaiColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_NenreikubunTable.Base_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_NenreikubunTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_NenreikubunTable.Create_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_NenreikubunTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_NenreikubunTable.Create_user_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_NenreikubunTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_NenreikubunTable.Update_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_NenreikubunTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_NenreikubunTable.Update_user_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_NenreikubunTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_NenreikubunTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_NenreikubunTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsNenrei_kubun_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_codeColumn)
    End Function

    Public Function IsNenrei_kubun_meiColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_meiColumn)
    End Function

    Public Function IsNenrei_kubun_nenrei_kansan_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saishoColumn)
    End Function

    Public Function IsNenrei_kubun_nenrei_kansan_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saidaiColumn)
    End Function

    Public Function IsNenrei_kubun_nissu_kansan_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansan_saishoColumn)
    End Function

    Public Function IsNenrei_kubun_nissu_kansa_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansa_saidaiColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_NenreikubunTable.Data_stateColumn)
    End Function

    Public Sub SetNenrei_kubun_codeColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNenrei_kubun_meiColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_meiColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNenrei_kubun_nenrei_kansan_saishoColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saishoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNenrei_kubun_nenrei_kansan_saidaiColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_nenrei_kansan_saidaiColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNenrei_kubun_nissu_kansan_saishoColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansan_saishoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNenrei_kubun_nissu_kansa_saidaiColumnNull()
        Me(Me.m_NenreikubunTable.Nenrei_kubun_nissu_kansa_saidaiColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_NenreikubunTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_NenreikubunTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_NenreikubunTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_NenreikubunTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_NenreikubunTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_NenreikubunTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Online_reservation_mail_logRow
    Inherits Global.System.Data.DataRow

    Private m_Online_reservation_mail_logTable As Online_reservation_mail_logTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Online_reservation_mail_logTable = CType(Me.Table, Online_reservation_mail_logTable)
    End Sub

    Public Property Online_reservation_mail_log_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Online_reservation_mail_log_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Online_reservation_mail_log_idColumn) = value
        End Set
    End Property

    Public Property Online_reservation_kbn() As FENDAZA.Common.Enums.OnlineReservationKbn
        Get
            Return CType(CType(Me(Me.m_Online_reservation_mail_logTable.Online_reservation_kbnColumn), Integer), FENDAZA.Common.Enums.OnlineReservationKbn)
        End Get
        Set(value As FENDAZA.Common.Enums.OnlineReservationKbn)
            Me(Me.m_Online_reservation_mail_logTable.Online_reservation_kbnColumn) = value
        End Set
    End Property

    Public Property Send_date() As Date
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Send_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_Online_reservation_mail_logTable.Send_dateColumn) = value
        End Set
    End Property

    Public Property Reservation_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Reservation_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Reservation_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Patient_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Reservation_date() As Date
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Reservation_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_Online_reservation_mail_logTable.Reservation_dateColumn) = value
        End Set
    End Property

    Public Property Reservation_start_date() As Date
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Reservation_start_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_Online_reservation_mail_logTable.Reservation_start_dateColumn) = value
        End Set
    End Property

    Public Property Announce_mail_log_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Announce_mail_log_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Announce_mail_log_idColumn) = value
        End Set
    End Property

    Public Property Announce_time() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Announce_timeColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Announce_timeColumn) = value
        End Set
    End Property

    Public Property Send_body() As String
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Send_bodyColumn), String)
        End Get
        Set(value As String)
            Me(Me.m_Online_reservation_mail_logTable.Send_bodyColumn) = value
        End Set
    End Property

    Public Property Send_state() As FENDAZA.Common.Enums.SendState
        Get
            Return CType(CType(Me(Me.m_Online_reservation_mail_logTable.Send_stateColumn), Integer), FENDAZA.Common.Enums.SendState)
        End Get
        Set(value As FENDAZA.Common.Enums.SendState)
            Me(Me.m_Online_reservation_mail_logTable.Send_stateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Base_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Create_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_Online_reservation_mail_logTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Create_user_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Update_dateColumn), Date)
        End Get
        Set(value As Date)
            Me(Me.m_Online_reservation_mail_logTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Online_reservation_mail_logTable.Update_user_idColumn), Integer)
        End Get
        Set(value As Integer)
            Me(Me.m_Online_reservation_mail_logTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Online_reservation_mail_logTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Online_reservation_mail_logTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsOnline_reservation_mail_log_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Online_reservation_mail_log_idColumn)
    End Function

    Public Function IsOnline_reservation_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Online_reservation_kbnColumn)
    End Function

    Public Function IsSend_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Send_dateColumn)
    End Function

    Public Function IsReservation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Reservation_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Patient_idColumn)
    End Function

    Public Function IsReservation_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Reservation_dateColumn)
    End Function

    Public Function IsReservation_start_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Reservation_start_dateColumn)
    End Function

    Public Function IsAnnounce_mail_log_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Announce_mail_log_idColumn)
    End Function

    Public Function IsAnnounce_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Announce_timeColumn)
    End Function

    Public Function IsSend_bodyColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Send_bodyColumn)
    End Function

    Public Function IsSend_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Send_stateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Online_reservation_mail_logTable.Data_stateColumn)
    End Function

    Public Sub SetOnline_reservation_mail_log_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Online_reservation_mail_log_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOnline_reservation_kbnColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Online_reservation_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_dateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Send_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Reservation_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_dateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Reservation_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReservation_start_dateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Reservation_start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAnnounce_mail_log_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Announce_mail_log_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAnnounce_timeColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Announce_timeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_bodyColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Send_bodyColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSend_stateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Send_stateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Online_reservation_mail_logTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
