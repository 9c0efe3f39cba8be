Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the Patient_todo table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Patient_todo
    Inherits Common.Model
#Region "Constructor"
    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Constructor with parameters
    ''' </summary>
    Public Sub New( _
            ByVal todo_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medical_no As String, _
            ByVal first_name As String, _
            ByVal last_name As String, _
            ByVal first_name_kana As String, _
            ByVal last_name_kana As String, _
            ByVal sex_kbn As Enums.Sex, _
            ByVal home_phone As String, _
            ByVal contactable_home_phone_flag As Boolean, _
            ByVal mobile_phone As String, _
            ByVal contactable_mobile_phone_flag As Boolean, _
            ByVal fax As String, _
            ByVal contactable_fax_flag As Boolean, _
            ByVal mail_personal As String, _
            ByVal mail_personal_allowed_flag As Boolean, _
            ByVal mail_mobile As String, _
            ByVal mail_mobile_allowed_flag As Boolean, _
            ByVal reservation_date As Date, _
            ByVal reservation_time As String, _
            ByVal todo_date As Date, _
            ByVal staff_id As Integer, _
            ByVal content As String, _
            ByVal content_text As String, _
            ByVal priority_kbn As Enums.Priority, _
            ByVal completion_flag As Boolean, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState)

    End Sub
#End Region

#Region "Methods"

#End Region

#Region "Properties"
    ''' <summary>
    ''' The primary key
    ''' </summary>
    Public Property Todo_id As Integer
    Public Property Patient_id As Integer
    Public Property Medical_no As String
    Public Property First_name As String
    Public Property Last_name As String
    Public Property First_name_kana As String
    Public Property Last_name_kana As String
    Public Property Sex_kbn As Enums.Sex
    Public Property Home_phone As String
    ''' <summary>
    ''' Each contact value and its Boolean flag are set and read independently, so a flag can be
    ''' True while the matching value is Nothing.
    ''' </summary>
    Public Property Contactable_home_phone_flag As Boolean
    Public Property Mobile_phone As String
    Public Property Contactable_mobile_phone_flag As Boolean
    Public Property Fax As String
    Public Property Contactable_fax_flag As Boolean
    Public Property Mail_personal As String
    Public Property Mail_personal_allowed_flag As Boolean
    Public Property Mail_mobile As String
    Public Property Mail_mobile_allowed_flag As Boolean
    Public Property Reservation_date As Date
    ''' <summary>
    ''' Reservation_time is a String held apart from Reservation_date, so the time is not folded
    ''' into the Date value and its format is not checked here.
    ''' </summary>
    Public Property Reservation_time As String
    Public Property Todo_date As Date
    Public Property Staff_id As Integer
    ''' <summary>
    ''' Content and Content_text are two independent Strings; setting one does not change the other.
    ''' </summary>
    Public Property Content As String
    Public Property Content_text As String
    Public Property Priority_kbn As Enums.Priority
    ''' <summary>
    ''' Completion_flag starts False on a new instance.
    ''' </summary>
    Public Property Completion_flag As Boolean
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Todo_id
        End Get
    End Property

End Class
End Namespace
