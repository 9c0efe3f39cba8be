' Holds an automatic push record inherited from Models.Push_control_auto, tying subject, body and
' send date to a patient, a reservation and a push count. It is built empty, from values, or from
' a Schema.Push_control_autoRow.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
Public Class Push_control_auto
    Inherits Models.Push_control_auto

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Mail_kbn is a plain Integer here rather than an enum. Patient_id, Mail_kbn, Reservation_id
    ''' and Push_count are four adjacent Integers, so a shifted argument compiles. Push_count is
    ''' stored as given, not incremented.
    ''' </summary>
    Public Sub New(ByVal push_control_auto_id As Integer, ByVal subject As String, ByVal body As String, ByVal send_date As Date, ByVal patient_id As Integer, ByVal mail_kbn As Integer, ByVal reservation_id As Integer, ByVal push_count As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Push_control_auto_id = push_control_auto_id
        Me.Subject = subject
        Me.Body = body
        Me.Send_date = send_date
        Me.Patient_id = patient_id
        Me.Mail_kbn = mail_kbn
        Me.Reservation_id = reservation_id
        Me.Push_count = push_count
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same properties from a stored row; a Nothing row fails on its first read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Push_control_autoRow)
        Me.Push_control_auto_id = row.Push_control_auto_id
        Me.Subject = row.Subject
        Me.Body = row.Body
        Me.Send_date = row.Send_date
        Me.Patient_id = row.Patient_id
        Me.Mail_kbn = row.Mail_kbn
        Me.Reservation_id = row.Reservation_id
        Me.Push_count = row.Push_count
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Only the parameterless constructor runs it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
