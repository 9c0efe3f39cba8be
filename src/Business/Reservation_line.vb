' Holds one reservation line, tied to a reservation header through Reservation_id. It carries the
' medical item and course account enums, the treatment, course, actions, room and staff ids,
' string start and end times, and cancel, status, acceptance and treatment-timing fields. It is
' built empty, from one argument per column, or from a typed schema row, and the two filling paths
' assign the same properties in the same order.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Reservation_line
    Inherits FENDAZA.Models.Reservation_line

#Region "Constractor"
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Start_time and end_time are String, not DateTime, so no parsing or start-before-end check
    ''' happens here. Accept_time, the treatment start and end times, account_time and accept_time2
    ''' are DateTime and are stored as passed.
    ''' </summary>
    Public Sub New(reservation_line_id As Integer, reservation_id As Integer, reservation_date As DateTime, medical_item_kbn As FENDAZA.Common.Enums.MedicalItem, treatment_id As Integer, course_id As Integer, actions_id As Integer, room_id As Integer, treatment_staff_id As Integer, start_time As String, end_time As String, cancel_flag As Boolean, cancel_date As DateTime, current_status_id As Integer, accept_time As DateTime, accept_seq As Integer, course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, update_flag As Boolean, treatment_start_time As DateTime, treatment_end_time As DateTime, account_time As DateTime, online_reservation_id As Integer, online_reservation_check_flag As Boolean, comment As String, accept_time2 As DateTime, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Reservation_line_id = reservation_line_id
        ' Reservation_id is stored as given; nothing here checks that a matching Reservation
        ' exists.
        Me.Reservation_id = reservation_id
        Me.Reservation_date = reservation_date
        Me.Medical_item_kbn = medical_item_kbn
        Me.Treatment_id = treatment_id
        Me.Course_id = course_id
        Me.Actions_id = actions_id
        Me.Room_id = room_id
        Me.Treatment_staff_id = treatment_staff_id
        Me.Start_time = start_time
        Me.End_time = end_time
        ' Cancel_flag and Cancel_date are independent values; nothing here clears the date when
        ' the flag is False.
        Me.Cancel_flag = cancel_flag
        Me.Cancel_date = cancel_date
        Me.Current_status_id = current_status_id
        Me.Accept_time = accept_time
        Me.Accept_seq = accept_seq
        Me.Course_account_kbn = course_account_kbn
        ' Update_flag and Comment exist on the line but not on Reservation_calendar_view, so they
        ' are not carried into the calendar entry.
        Me.Update_flag = update_flag
        Me.Treatment_start_time = treatment_start_time
        Me.Treatment_end_time = treatment_end_time
        Me.Account_time = account_time
        Me.Online_reservation_id = online_reservation_id
        Me.Online_reservation_check_flag = online_reservation_check_flag
        Me.Comment = comment
        Me.Accept_time2 = accept_time2
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    ''' <summary>
    ''' Row copy mirrors the value constructor one property at a time, so a new column must be added
    ''' to both.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Reservation_lineRow)
        Me.Reservation_line_id = row.Reservation_line_id
        Me.Reservation_id = row.Reservation_id
        Me.Reservation_date = row.Reservation_date
        Me.Medical_item_kbn = row.Medical_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Course_id = row.Course_id
        Me.Actions_id = row.Actions_id
        Me.Room_id = row.Room_id
        Me.Treatment_staff_id = row.Treatment_staff_id
        Me.Start_time = row.Start_time
        Me.End_time = row.End_time
        Me.Cancel_flag = row.Cancel_flag
        Me.Cancel_date = row.Cancel_date
        Me.Current_status_id = row.Current_status_id
        Me.Accept_time = row.Accept_time
        Me.Accept_seq = row.Accept_seq
        Me.Course_account_kbn = row.Course_account_kbn
        Me.Update_flag = row.Update_flag
        Me.Treatment_start_time = row.Treatment_start_time
        Me.Treatment_end_time = row.Treatment_end_time
        Me.Account_time = row.Account_time
        Me.Online_reservation_id = row.Online_reservation_id
        Me.Online_reservation_check_flag = row.Online_reservation_check_flag
        Me.Comment = row.Comment
        Me.Accept_time2 = row.Accept_time2
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    ''' <summary>
    ''' Only the parameterless constructor calls this empty method.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
