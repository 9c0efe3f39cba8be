' Holds one reservation header in the business layer, built empty, from explicit values, or from a
' typed schema row whose properties are copied one to one. Both filling constructors take
' Data_state and the create and update stamps as given, so the caller or the row decides them.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Reservation
    Inherits FENDAZA.Models.Reservation

#Region "Constractor"
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Positional Integer arguments are easy to swap: age, send_mail_flag,
    ''' next_reserve_force_treatment_flag and base_id are all Integer, so exchanging two of them
    ''' compiles and stores the wrong values.
    ''' </summary>
    Public Sub New(reservation_id As Integer, patient_id As Integer, reservation_date As DateTime, advertise_id As Integer, cancel_reason As String, remarks As String, age As Integer, online_reservation_memo As String, send_mail_flag As Integer, next_reserve_force_treatment_flag As Integer, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Reservation_id = reservation_id
        Me.Patient_id = patient_id
        Me.Reservation_date = reservation_date
        Me.Advertise_id = advertise_id
        Me.Cancel_reason = cancel_reason
        Me.Remarks = remarks
        Me.Age = age
        Me.Online_reservation_memo = online_reservation_memo
        Me.Send_mail_flag = send_mail_flag
        Me.Next_reserve_force_treatment_flag = next_reserve_force_treatment_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    ''' <summary>
    ''' Field-for-field copy of the row, in the same order as the value constructor; a column added
    ''' to one path must be added to the other.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.ReservationRow)
        Me.Reservation_id = row.Reservation_id
        Me.Patient_id = row.Patient_id
        Me.Reservation_date = row.Reservation_date
        Me.Advertise_id = row.Advertise_id
        Me.Cancel_reason = row.Cancel_reason
        Me.Remarks = row.Remarks
        Me.Age = row.Age
        Me.Online_reservation_memo = row.Online_reservation_memo
        Me.Send_mail_flag = row.Send_mail_flag
        Me.Next_reserve_force_treatment_flag = row.Next_reserve_force_treatment_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    ''' <summary>
    ''' Empty; only the parameterless constructor calls it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
