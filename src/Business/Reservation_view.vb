' Holds one reservation line together with its reservation's header fields, treatment and
' accounting timestamps, online-reservation fields and audit fields, on top of the inherited model
' class. The object can start empty through the parameterless constructor, be filled from
' positional arguments, or be copied column by column from a Reservation_viewRow. Only the
' parameterless path runs InitializeClass. The two filling constructors assign the same properties
' in the same order, so a field added to one must also be added to the other or objects will
' differ depending on how they were built.
Namespace Business
	' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
	' force regeneration of this file, delete it.
	' The following class inherits the base definition with all the basic code.
	' You can add your business logic into this class below.

	Public Class Reservation_view
		Inherits FENDAZA.Models.Reservation_view


		''' <summary>
		''' The base class's parameterless constructor runs implicitly before this body;
		''' InitializeClass then runs, and this is the only constructor that calls it.
		''' </summary>
		Public Sub New()
            ' The explicit Call keyword has no effect on behaviour; a plain InitializeClass() call
            ' is equivalent.
            Call Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies each argument into the property of the same name with no validation. Adjacent
        ''' parameters of the same type, such as the several Date values around
        ''' treatment_start_time, can be swapped by a caller without any compile error.
        ''' </summary>
        Public Sub New(ByVal reservation_id As Integer, ByVal patient_id As Integer, ByVal reservation_date As Date, ByVal advertise_id As Integer, ByVal advertise_name As String, ByVal cancel_reason As String, ByVal remarks As String, ByVal online_reservation_memo As String, ByVal reservation_line_id As Integer, ByVal medical_item_kbn As FENDAZA.Common.Enums.MedicalItem, ByVal treatment_id As Integer, ByVal treatment_name As String, ByVal course_id As Integer, ByVal actions_id As Integer, ByVal actions_name As String, ByVal room_id As Integer, ByVal room_name As String, ByVal treatment_staff_id As Integer, ByVal treatment_staff_name As String, ByVal start_time As String, ByVal end_time As String, ByVal cancel_flag As Boolean, ByVal cancel_date As Date, ByVal current_status_id As Integer, ByVal current_status_name As String, ByVal accept_time As Date, ByVal accept_seq As Integer, ByVal course_account_kbn As FENDAZA.Common.Enums.CourseAccountKbn, ByVal account_flag As Boolean, ByVal treatment_start_time As Date, ByVal treatment_end_time As Date, ByVal account_time As Date, ByVal online_reservation_id As Integer, ByVal reception_date As Date, ByVal online_reservation_check_flag As Boolean, ByVal video_chat_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            Me.Reservation_id = reservation_id
            Me.Patient_id = patient_id
            Me.Reservation_date = reservation_date
            Me.Advertise_id = advertise_id
            Me.Advertise_name = advertise_name
            Me.Cancel_reason = cancel_reason
            Me.Remarks = remarks
            ' Online_reservation_memo sits among the header fields here, while
            ' Online_reservation_id and Online_reservation_check_flag come much later; callers
            ' must follow this exact order rather than any grouping by meaning.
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
            ' Start_time and End_time are strings, while Treatment_start_time, Treatment_end_time
            ' and Account_time further on are Dates, so the same object holds times in two
            ' different forms.
            Me.Start_time = start_time
            Me.End_time = end_time
            Me.Cancel_flag = cancel_flag
            Me.Cancel_date = cancel_date
            Me.Current_status_id = current_status_id
            Me.Current_status_name = current_status_name
            Me.Accept_time = accept_time
            Me.Accept_seq = accept_seq
            Me.Course_account_kbn = course_account_kbn
            ' Account_flag and Account_time are stored independently; because Date cannot be
            ' Nothing, an unaccounted line still carries some Date value in Account_time.
            Me.Account_flag = account_flag
            Me.Treatment_start_time = treatment_start_time
            Me.Treatment_end_time = treatment_end_time
            Me.Account_time = account_time
            ' Online_reservation_id is a plain Integer, so a reservation that was not made online
            ' must be given some sentinel integer by the caller; this constructor does not define
            ' one.
            Me.Online_reservation_id = online_reservation_id
            Me.Reception_date = reception_date
            Me.Online_reservation_check_flag = online_reservation_check_flag
            Me.Video_chat_flag = video_chat_flag
            ' The audit block is assigned last and taken as given; the constructor does not stamp
            ' the current user or time.
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Copies each row property into the matching property, in the same order as the argument
        ''' constructor. If reading any row property throws, this constructor throws and no object
        ''' is produced. InitializeClass is not called on this path.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reservation_viewRow)
            ' Each assignment reads the row's typed property directly, so the row's column types
            ' must match these property types or the conversion happens, or fails, when the value
            ' is read.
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
            Me.Account_flag = row.Account_flag
            Me.Treatment_start_time = row.Treatment_start_time
            Me.Treatment_end_time = row.Treatment_end_time
            Me.Account_time = row.Account_time
            Me.Online_reservation_id = row.Online_reservation_id
            Me.Reception_date = row.Reception_date
            Me.Online_reservation_check_flag = row.Online_reservation_check_flag
            Me.Video_chat_flag = row.Video_chat_flag
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            ' Data_state is copied from the row as is, so the new object reports the same state
            ' value the row carried.
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty hook reached only from the parameterless constructor, so code added here does not
        ''' affect objects built from arguments or from a row.
        ''' </summary>
        Private Sub InitializeClass()

		End Sub

	End Class
End Namespace
