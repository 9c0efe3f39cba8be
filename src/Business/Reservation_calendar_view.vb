' Carries one flattened calendar entry that combines the columns held by Reservation and
' Reservation_line with name strings alongside the advertise, treatment, actions, room, staff and
' status ids. It also holds patient fields such as the medical number, names and kana, birth date,
' and numbered special, infection and allergy ids. It can be created empty, from one argument per
' column, or from a typed schema row, and both filling paths assign the same properties in the
' same order. Nothing is computed here: each id and its name arrive together from the caller or
' the row, so keeping them consistent is the source's job.
Imports System.Data.SqlClient

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Utility
Imports FENDAZA.DbAccess

Namespace Business
Public Class Reservation_calendar_view
    Inherits FENDAZA.Models.Reservation_calendar_view

#Region "Constractor"
    ''' <summary>
    ''' Builds an empty entry; this is the only constructor that runs InitializeClass.
    ''' </summary>
    Public Sub New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Every column is a positional argument with long runs of one type: age followed by the nine
    ''' numbered special, infection and allergy ids makes ten Integer parameters in a row, so one
    ''' shifted argument moves each later id into the wrong slot without a compile error. Start_time
    ''' and end_time are String while accept_time and the treatment times are DateTime, so no time
    ''' parsing or ordering check happens here.
    ''' </summary>
    Public Sub New(reservation_id As Integer, patient_id As Integer, reservation_date As DateTime, advertise_id As Integer, advertise_name As String, cancel_reason As String, remarks As String, online_reservation_memo As String, reservation_line_id As Integer, medical_item_kbn As FENDAZA.Common.Enums.MedicalItem, treatment_id As Integer, treatment_name As String, course_id As Integer, actions_id As Integer, actions_name As String, room_id As Integer, room_name As String, treatment_staff_id As Integer, treatment_staff_name As String, start_time As String, end_time As String, cancel_flag As Boolean, cancel_date As DateTime, current_status_id As Integer, current_status_name As String, accept_time As DateTime, accept_seq As Integer, course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, treatment_start_time As DateTime, treatment_end_time As DateTime, account_time As DateTime, online_reservation_id As Integer, reception_date As DateTime, online_reservation_check_flag As Boolean, medical_no As String, first_name As String, last_name As String, first_name_kana As String, last_name_kana As String, birth_date As DateTime, age As Integer, special_id1 As Integer, special_id2 As Integer, special_id3 As Integer, infection_id1 As Integer, infection_id2 As Integer, infection_id3 As Integer, allergy_id1 As Integer, allergy_id2 As Integer, allergy_id3 As Integer, accept_time2 As DateTime, video_chat_flag As Boolean, account_flag As Boolean, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        Me.Reservation_id = reservation_id
        Me.Patient_id = patient_id
        Me.Reservation_date = reservation_date
        Me.Advertise_id = advertise_id
        Me.Advertise_name = advertise_name
        Me.Cancel_reason = cancel_reason
        Me.Remarks = remarks
        Me.Online_reservation_memo = online_reservation_memo
        Me.Reservation_line_id = reservation_line_id
        Me.Medical_item_kbn = medical_item_kbn
        Me.Treatment_id = treatment_id
        Me.Treatment_name = treatment_name
        Me.Course_id = course_id
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Room_id = room_id
        Me.Room_name = room_name
        Me.Treatment_staff_id = treatment_staff_id
        Me.Treatment_staff_name = treatment_staff_name
        Me.Start_time = start_time
        Me.End_time = end_time
        ' Cancel_flag and Cancel_date are set independently; nothing here ties the date to the
        ' flag.
        Me.Cancel_flag = cancel_flag
        Me.Cancel_date = cancel_date
        Me.Current_status_id = current_status_id
        Me.Current_status_name = current_status_name
        Me.Accept_time = accept_time
        Me.Accept_seq = accept_seq
        Me.Course_account_kbn = course_account_kbn
        Me.Treatment_start_time = treatment_start_time
        Me.Treatment_end_time = treatment_end_time
        Me.Account_time = account_time
        Me.Online_reservation_id = online_reservation_id
        Me.Reception_date = reception_date
        Me.Online_reservation_check_flag = online_reservation_check_flag
        Me.Medical_no = medical_no
        Me.First_name = first_name
        Me.Last_name = last_name
        Me.First_name_kana = first_name_kana
        Me.Last_name_kana = last_name_kana
        ' Birth_date and Age are both stored as supplied; Age is not recomputed from Birth_date,
        ' so the two can disagree if the source sends them that way.
        Me.Birth_date = birth_date
        Me.Age = age
        Me.Special_id1 = special_id1
        Me.Special_id2 = special_id2
        Me.Special_id3 = special_id3
        Me.Infection_id1 = infection_id1
        Me.Infection_id2 = infection_id2
        Me.Infection_id3 = infection_id3
        Me.Allergy_id1 = allergy_id1
        Me.Allergy_id2 = allergy_id2
        Me.Allergy_id3 = allergy_id3
        Me.Accept_time2 = accept_time2
        Me.Video_chat_flag = video_chat_flag
        Me.Account_flag = account_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    ''' <summary>
    ''' Copies each row property into the same-named model property in the same order as the value
    ''' constructor, so a column added to the view must be added to both paths.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Reservation_calendar_viewRow)
        Me.Reservation_id = row.Reservation_id
        Me.Patient_id = row.Patient_id
        Me.Reservation_date = row.Reservation_date
        Me.Advertise_id = row.Advertise_id
        Me.Advertise_name = row.Advertise_name
        Me.Cancel_reason = row.Cancel_reason
        Me.Remarks = row.Remarks
        Me.Online_reservation_memo = row.Online_reservation_memo
        Me.Reservation_line_id = row.Reservation_line_id
        Me.Medical_item_kbn = row.Medical_item_kbn
        Me.Treatment_id = row.Treatment_id
        Me.Treatment_name = row.Treatment_name
        Me.Course_id = row.Course_id
        Me.Actions_id = row.Actions_id
        Me.Actions_name = row.Actions_name
        Me.Room_id = row.Room_id
        Me.Room_name = row.Room_name
        Me.Treatment_staff_id = row.Treatment_staff_id
        Me.Treatment_staff_name = row.Treatment_staff_name
        Me.Start_time = row.Start_time
        Me.End_time = row.End_time
        Me.Cancel_flag = row.Cancel_flag
        Me.Cancel_date = row.Cancel_date
        Me.Current_status_id = row.Current_status_id
        Me.Current_status_name = row.Current_status_name
        Me.Accept_time = row.Accept_time
        Me.Accept_seq = row.Accept_seq
        Me.Course_account_kbn = row.Course_account_kbn
        Me.Treatment_start_time = row.Treatment_start_time
        Me.Treatment_end_time = row.Treatment_end_time
        Me.Account_time = row.Account_time
        Me.Online_reservation_id = row.Online_reservation_id
        Me.Reception_date = row.Reception_date
        Me.Online_reservation_check_flag = row.Online_reservation_check_flag
        Me.Medical_no = row.Medical_no
        Me.First_name = row.First_name
        Me.Last_name = row.Last_name
        Me.First_name_kana = row.First_name_kana
        Me.Last_name_kana = row.Last_name_kana
        Me.Birth_date = row.Birth_date
        Me.Age = row.Age
        Me.Special_id1 = row.Special_id1
        Me.Special_id2 = row.Special_id2
        Me.Special_id3 = row.Special_id3
        Me.Infection_id1 = row.Infection_id1
        Me.Infection_id2 = row.Infection_id2
        Me.Infection_id3 = row.Infection_id3
        Me.Allergy_id1 = row.Allergy_id1
        Me.Allergy_id2 = row.Allergy_id2
        Me.Allergy_id3 = row.Allergy_id3
        Me.Accept_time2 = row.Accept_time2
        Me.Video_chat_flag = row.Video_chat_flag
        Me.Account_flag = row.Account_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    ''' <summary>
    ''' Empty hook reached only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
