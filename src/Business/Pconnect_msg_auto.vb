' Holds one automatic Pconnect message entry linking a patient and a reservation to a Mail_kbn
' value and a date range. It is created empty, from twelve values in fixed order, or from a schema
' row, always after the base constructor runs.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Pconnect_msg_auto
        Inherits FENDAZA.Models.Pconnect_msg_auto

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' mail_kbn, patient_id and reservation_id are consecutive Integers, so a reordered call
        ''' compiles and links the wrong patient or reservation.
        ''' </summary>
        Public Sub New(ByVal pconnect_msg_auto_id As Integer, ByVal start_date As Date _
                        , ByVal end_date As Date, ByVal mail_kbn As Integer _
                        , ByVal patient_id As Integer, ByVal reservation_id As Integer _
                        , ByVal base_id As Integer, ByVal create_date As Date _
                        , ByVal create_user_id As Integer, ByVal update_date As Date _
                        , ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Pconnect_msg_auto_id = pconnect_msg_auto_id
            Me.Start_date = start_date
            Me.End_date = end_date
            ' Mail_kbn is a plain Integer, not an enum, so any integer value is accepted here.
            Me.Mail_kbn = mail_kbn
            Me.Patient_id = patient_id
            Me.Reservation_id = reservation_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Pconnect_msg_autoRow)
            MyBase.New()

            ' Copies the same twelve properties from the row with no lookups.
            Me.Pconnect_msg_auto_id = row.Pconnect_msg_auto_id
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Mail_kbn = row.Mail_kbn
            Me.Patient_id = row.Patient_id
            Me.Reservation_id = row.Reservation_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty; runs only after the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
