' Represents a to-do item for a patient together with a copy of that patient's name and contact
' details, so one object carries both. Objects come either from the parameterless constructor or
' from a list of 32 positional values. The base constructor runs before the assignments in both
' cases.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Patient_todo
        Inherits FENDAZA.Models.Patient_todo

        Public Sub New()
            MyBase.New()

            ' InitializeClass runs here only; the value constructor skips it.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Patient fields are copies supplied by the caller; nothing here loads them from
        ''' Patient_id. They can differ from the stored patient if the caller passes stale values.
        ''' </summary>
        Public Sub New(ByVal todo_id As Integer _
                        , ByVal patient_id As Integer _
                        , ByVal medical_no As String _
                        , ByVal first_name As String _
                        , ByVal last_name As String _
                        , ByVal first_name_kana As String _
                        , ByVal last_name_kana As String _
                        , ByVal sex_kbn As Enums.Sex _
                        , ByVal home_phone As String _
                        , ByVal contactable_home_phone_flag As Boolean _
                        , ByVal mobile_phone As String _
                        , ByVal contactable_mobile_phone_flag As Boolean _
                        , ByVal fax As String _
                        , ByVal contactable_fax_flag As Boolean _
                        , ByVal mail_personal As String _
                        , ByVal mail_personal_allowed_flag As Boolean _
                        , ByVal mail_mobile As String _
                        , ByVal mail_mobile_allowed_flag As Boolean _
                        , ByVal reservation_date As Date _
                        , ByVal reservation_time As String _
                        , ByVal todo_date As Date _
                        , ByVal staff_id As Integer _
                        , ByVal content As String _
                        , ByVal content_text As String _
                        , ByVal priority_kbn As Enums.Priority _
                        , ByVal completion_flag As Boolean _
                        , ByVal base_id As Integer _
                        , ByVal create_date As Date _
                        , ByVal create_user_id As Integer _
                        , ByVal update_date As Date _
                        , ByVal update_user_id As Integer _
                        , ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Todo_id = todo_id
            Me.Patient_id = patient_id
            Me.Medical_no = medical_no
            Me.First_name = first_name
            Me.Last_name = last_name
            Me.First_name_kana = first_name_kana
            Me.Last_name_kana = last_name_kana
            Me.Sex_kbn = sex_kbn
            Me.Home_phone = home_phone
            Me.Contactable_home_phone_flag = contactable_home_phone_flag
            Me.Mobile_phone = mobile_phone
            Me.Contactable_mobile_phone_flag = contactable_mobile_phone_flag
            Me.Fax = fax
            Me.Contactable_fax_flag = contactable_fax_flag
            Me.Mail_personal = mail_personal
            Me.Mail_personal_allowed_flag = mail_personal_allowed_flag
            Me.Mail_mobile = mail_mobile
            Me.Mail_mobile_allowed_flag = mail_mobile_allowed_flag
            ' The reservation is split into a Date and a String time, so the time text keeps
            ' whatever format the caller used.
            Me.Reservation_date = reservation_date
            Me.Reservation_time = reservation_time
            Me.Todo_date = todo_date
            Me.Staff_id = staff_id
            ' Content and Content_text are two independent strings; neither is produced from the
            ' other here.
            Me.Content = content
            Me.Content_text = content_text
            ' Priority_kbn is an enum and Completion_flag a Boolean, both stored without checks.
            Me.Priority_kbn = priority_kbn
            Me.Completion_flag = completion_flag
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Data_state is taken from the caller as the final assignment.
            Me.Data_state = data_state
        End Sub


        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
