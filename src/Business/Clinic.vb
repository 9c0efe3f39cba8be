' Wraps the Clinic model, the clinic's settings record. It holds name, address and contact
' strings, opening times, weekday closures, reservation and course rules, option and Pas_ feature
' switches, and mail, license and receipt settings, plus base and audit fields. It is built empty,
' from positional values, or copied from a schema ClinicRow, and the two filled constructors
' assign the same properties in the same order. A field added to the model needs a new parameter
' and assignment in the value constructor and a matching line in the row constructor, or one path
' leaves it at its default.
Imports FENDAZA.Common

Namespace Business

Public Class Clinic
    Inherits FENDAZA.Models.Clinic

    Public Sub New()
	    InitializeClass()
	End Sub

    ''' <summary>
    ''' Every setting is a positional argument, and many neighbours share a type, such as long runs
    ''' of Booleans or the three PriorityPatientColor values. A swapped argument therefore compiles
    ''' without warning, so keep the parameter order and the assignment order in step.
    ''' </summary>
    Public Sub New(ByVal clinic_id As Integer, ByVal auto_medical_no_flag As Boolean, ByVal initial_medical_no As Integer, ByVal clinic_name As String, ByVal representative_position As String, ByVal representative_name As String, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal phone As String, ByVal fax As String, ByVal start_time As String, ByVal end_time As String, ByVal unit_time As Integer, ByVal reserve_repetition_flag As Boolean, ByVal reserve_start_time_kbn As FENDAZA.Common.Enums.ReserveStartTime, ByVal blink_minutes As Integer, ByVal off_sunday_flag As Boolean, ByVal off_monday_flag As Boolean, ByVal off_tuesday_flag As Boolean, ByVal off_wednesday_flag As Boolean, ByVal off_thursday_flag As Boolean, ByVal off_friday_flag As Boolean, ByVal off_saturday_flag As Boolean, ByVal course_expire_kbn As FENDAZA.Common.Enums.CourseExpireKbn, ByVal course_account_timing As FENDAZA.Common.Enums.CourseAccountTiming, ByVal course_odd_timing As FENDAZA.Common.Enums.CourseOddTiming, ByVal course_earmarked As FENDAZA.Common.Enums.CourseEarmarked, ByVal option_point_flag As Boolean, ByVal option_schedule_flag As Boolean, ByVal option_receipt_flag As Boolean, ByVal option_image_flag As Boolean, ByVal pas_patient_flag As Boolean, ByVal pas_contact_flag As Boolean, ByVal pas_todo_flag As Boolean, ByVal pas_memo_flag As Boolean, ByVal pas_reservation_flag As Boolean, ByVal pas_medicalrecord_flag As Boolean, ByVal pas_image_flag As Boolean, ByVal pas_account_flag As Boolean, ByVal pas_file_flag As Boolean, ByVal pas_course_flag As Boolean, ByVal pas_calendar_flag As Boolean, ByVal pas_insurance_flag As Boolean, ByVal pas_insurance_practice_flag As Boolean, ByVal pas_insurance_account_flag As Boolean, ByVal sender_address As String, ByVal smtp_server As String, ByVal license_db As String, ByVal license_count As Integer, ByVal license_support_date As System.DateTime, ByVal seq As Integer, ByVal expire_date As System.DateTime, ByVal reservation_compulsory_input_flag As Boolean, ByVal clinic_code As String, ByVal clinic_receipt_name As String, ByVal establish As String, ByVal medical_kbn As FENDAZA.Common.Enums.MedicalKbn, ByVal prefecture_code As String, ByVal syoho_kbn As FENDAZA.Common.Enums.ShohoKbn, ByVal medical_no_digits As Integer, ByVal option_eye_flag As Boolean, ByVal option_qrcode_flag As Boolean, ByVal option_multi_server_flag As Boolean, ByVal option_migrated_flag As Boolean, ByVal generic_kbn As FENDAZA.Common.Enums.GenericKbn, ByVal option_interview_sheet_flag As Boolean, ByVal option_dental_formula_flag As Boolean, ByVal option_kinki_check_flag As Boolean, ByVal option_examination_card_flag As Boolean, ByVal option_pconnect_flag As Boolean, ByVal option_drugs_info_flag As Boolean, ByVal accounting_default_kbn As FENDAZA.Common.Enums.AccountingDefault, ByVal course_expire_day_kbn As FENDAZA.Common.Enums.CourseExpireDayKbn, ByVal priority_patient_color1 As FENDAZA.Common.Enums.PriorityPatientColor, ByVal priority_patient_color2 As FENDAZA.Common.Enums.PriorityPatientColor, ByVal priority_patient_color3 As FENDAZA.Common.Enums.PriorityPatientColor, ByVal comment_kbn As FENDAZA.Common.Enums.Commentkbn, ByVal option_online_reservation_flag As Boolean, ByVal option_cash_drawer_flag As Boolean, ByVal option_cash_change_flag As Boolean, ByVal option_monshin_flag As Boolean, ByVal auto_time_kbn As FENDAZA.Common.AutoTimeKbn, ByVal discount_decimals_kbn As FENDAZA.Common.Enums.DecimalsKbn, ByVal medicalrecord71_view_flag As Boolean, ByVal clinic_name_receipt_file As String, ByVal option_video_chat_flag As Boolean, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        ' No validation or defaulting happens here: each argument is stored, as passed, in the
        ' inherited property of the same name.
        Me.Clinic_id = clinic_id
        Me.Auto_medical_no_flag = auto_medical_no_flag
        ' Initial_medical_no is stored as an Integer next to Auto_medical_no_flag, and no logic in
        ' this class relates the two.
        Me.Initial_medical_no = initial_medical_no
        Me.Clinic_name = clinic_name
        Me.Representative_position = representative_position
        Me.Representative_name = representative_name
        Me.Zipcode = zipcode
        Me.Address1 = address1
        Me.Address2 = address2
        Me.Phone = phone
        Me.Fax = fax
        ' Start_time and End_time are Strings and Unit_time is an Integer; this class does not
        ' parse or compare them.
        Me.Start_time = start_time
        Me.End_time = end_time
        Me.Unit_time = unit_time
        Me.Reserve_repetition_flag = reserve_repetition_flag
        ' Reserve_start_time_kbn keeps the ReserveStartTime value passed in, without checking that
        ' it is a defined member.
        Me.Reserve_start_time_kbn = reserve_start_time_kbn
        Me.Blink_minutes = blink_minutes
        ' There is one closure flag per weekday, Sunday through Saturday in that order, each set
        ' independently. Any combination, including all seven, is stored as given.
        Me.Off_sunday_flag = off_sunday_flag
        Me.Off_monday_flag = off_monday_flag
        Me.Off_tuesday_flag = off_tuesday_flag
        Me.Off_wednesday_flag = off_wednesday_flag
        Me.Off_thursday_flag = off_thursday_flag
        Me.Off_friday_flag = off_friday_flag
        Me.Off_saturday_flag = off_saturday_flag
        ' These four course settings are FENDAZA.Common.Enums values stored as passed.
        ' Course_expire_day_kbn is set further down, after Accounting_default_kbn.
        Me.Course_expire_kbn = course_expire_kbn
        Me.Course_account_timing = course_account_timing
        Me.Course_odd_timing = course_odd_timing
        Me.Course_earmarked = course_earmarked
        ' The Option_ flags are not contiguous. More of them follow Medical_no_digits, Generic_kbn
        ' and Comment_kbn, and Option_video_chat_flag comes near the end, so find each by name
        ' rather than by position.
        Me.Option_point_flag = option_point_flag
        Me.Option_schedule_flag = option_schedule_flag
        Me.Option_receipt_flag = option_receipt_flag
        Me.Option_image_flag = option_image_flag
        ' The Pas_ block is fourteen consecutive Booleans, from patient through insurance_account,
        ' assigned in parameter order.
        Me.Pas_patient_flag = pas_patient_flag
        Me.Pas_contact_flag = pas_contact_flag
        Me.Pas_todo_flag = pas_todo_flag
        Me.Pas_memo_flag = pas_memo_flag
        Me.Pas_reservation_flag = pas_reservation_flag
        Me.Pas_medicalrecord_flag = pas_medicalrecord_flag
        Me.Pas_image_flag = pas_image_flag
        Me.Pas_account_flag = pas_account_flag
        Me.Pas_file_flag = pas_file_flag
        Me.Pas_course_flag = pas_course_flag
        Me.Pas_calendar_flag = pas_calendar_flag
        Me.Pas_insurance_flag = pas_insurance_flag
        Me.Pas_insurance_practice_flag = pas_insurance_practice_flag
        Me.Pas_insurance_account_flag = pas_insurance_account_flag
        ' Sender_address and Smtp_server are kept as Strings exactly as passed; this class checks
        ' no address or host format.
        Me.Sender_address = sender_address
        Me.Smtp_server = smtp_server
        ' License_db, License_count and License_support_date are stored without any check against
        ' Expire_date or against each other.
        Me.License_db = license_db
        Me.License_count = license_count
        Me.License_support_date = license_support_date
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Reservation_compulsory_input_flag = reservation_compulsory_input_flag
        Me.Clinic_code = clinic_code
        Me.Clinic_receipt_name = clinic_receipt_name
        Me.Establish = establish
        ' Medical_kbn, Syoho_kbn and Generic_kbn take enum values, while Prefecture_code,
        ' Clinic_code and Establish stay Strings.
        Me.Medical_kbn = medical_kbn
        Me.Prefecture_code = prefecture_code
        Me.Syoho_kbn = syoho_kbn
        Me.Medical_no_digits = medical_no_digits
        Me.Option_eye_flag = option_eye_flag
        Me.Option_qrcode_flag = option_qrcode_flag
        Me.Option_multi_server_flag = option_multi_server_flag
        Me.Option_migrated_flag = option_migrated_flag
        Me.Generic_kbn = generic_kbn
        Me.Option_interview_sheet_flag = option_interview_sheet_flag
        Me.Option_dental_formula_flag = option_dental_formula_flag
        Me.Option_kinki_check_flag = option_kinki_check_flag
        Me.Option_examination_card_flag = option_examination_card_flag
        Me.Option_pconnect_flag = option_pconnect_flag
        Me.Option_drugs_info_flag = option_drugs_info_flag
        Me.Accounting_default_kbn = accounting_default_kbn
        Me.Course_expire_day_kbn = course_expire_day_kbn
        ' The three priority colours share the PriorityPatientColor type and go to properties 1, 2
        ' and 3 in argument order.
        Me.Priority_patient_color1 = priority_patient_color1
        Me.Priority_patient_color2 = priority_patient_color2
        Me.Priority_patient_color3 = priority_patient_color3
        Me.Comment_kbn = comment_kbn
        Me.Option_online_reservation_flag = option_online_reservation_flag
        Me.Option_cash_drawer_flag = option_cash_drawer_flag
        Me.Option_cash_change_flag = option_cash_change_flag
        Me.Option_monshin_flag = option_monshin_flag
        ' AutoTimeKbn comes from FENDAZA.Common, not FENDAZA.Common.Enums like the other kbn
        ' types. Keep the namespace when moving it.
        Me.Auto_time_kbn = auto_time_kbn
        ' Discount_decimals_kbn holds a DecimalsKbn value as passed; this class does no rounding
        ' itself.
        Me.Discount_decimals_kbn = discount_decimals_kbn
        Me.Medicalrecord71_view_flag = medicalrecord71_view_flag
        ' Clinic_name_receipt_file is a String kept apart from Clinic_name and
        ' Clinic_receipt_name, and each of the three is set only from its own argument.
        Me.Clinic_name_receipt_file = clinic_name_receipt_file
        Me.Option_video_chat_flag = option_video_chat_flag
        ' Base and audit fields come last, after all settings, as in the other constructors here.
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Mirrors the value constructor line for line, reading each property from the row with no
    ''' conversion or null handling in this class. It does not run InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.ClinicRow)
        Me.Clinic_id = row.Clinic_id
        Me.Auto_medical_no_flag = row.Auto_medical_no_flag
        Me.Initial_medical_no = row.Initial_medical_no
        Me.Clinic_name = row.Clinic_name
        Me.Representative_position = row.Representative_position
        Me.Representative_name = row.Representative_name
        Me.Zipcode = row.Zipcode
        Me.Address1 = row.Address1
        Me.Address2 = row.Address2
        Me.Phone = row.Phone
        Me.Fax = row.Fax
        Me.Start_time = row.Start_time
        Me.End_time = row.End_time
        Me.Unit_time = row.Unit_time
        Me.Reserve_repetition_flag = row.Reserve_repetition_flag
        ' Enum-typed settings such as Reserve_start_time_kbn are assigned straight from the row,
        ' with no cast in this class.
        Me.Reserve_start_time_kbn = row.Reserve_start_time_kbn
        Me.Blink_minutes = row.Blink_minutes
        ' The weekday flags are read in the same Sunday-to-Saturday order as in the value
        ' constructor.
        Me.Off_sunday_flag = row.Off_sunday_flag
        Me.Off_monday_flag = row.Off_monday_flag
        Me.Off_tuesday_flag = row.Off_tuesday_flag
        Me.Off_wednesday_flag = row.Off_wednesday_flag
        Me.Off_thursday_flag = row.Off_thursday_flag
        Me.Off_friday_flag = row.Off_friday_flag
        Me.Off_saturday_flag = row.Off_saturday_flag
        Me.Course_expire_kbn = row.Course_expire_kbn
        Me.Course_account_timing = row.Course_account_timing
        Me.Course_odd_timing = row.Course_odd_timing
        Me.Course_earmarked = row.Course_earmarked
        Me.Option_point_flag = row.Option_point_flag
        Me.Option_schedule_flag = row.Option_schedule_flag
        Me.Option_receipt_flag = row.Option_receipt_flag
        Me.Option_image_flag = row.Option_image_flag
        ' The Pas_ flags are read in the same order as the value constructor's block, so the two
        ' lists can be compared line by line.
        Me.Pas_patient_flag = row.Pas_patient_flag
        Me.Pas_contact_flag = row.Pas_contact_flag
        Me.Pas_todo_flag = row.Pas_todo_flag
        Me.Pas_memo_flag = row.Pas_memo_flag
        Me.Pas_reservation_flag = row.Pas_reservation_flag
        Me.Pas_medicalrecord_flag = row.Pas_medicalrecord_flag
        Me.Pas_image_flag = row.Pas_image_flag
        Me.Pas_account_flag = row.Pas_account_flag
        Me.Pas_file_flag = row.Pas_file_flag
        Me.Pas_course_flag = row.Pas_course_flag
        Me.Pas_calendar_flag = row.Pas_calendar_flag
        Me.Pas_insurance_flag = row.Pas_insurance_flag
        Me.Pas_insurance_practice_flag = row.Pas_insurance_practice_flag
        Me.Pas_insurance_account_flag = row.Pas_insurance_account_flag
        Me.Sender_address = row.Sender_address
        Me.Smtp_server = row.Smtp_server
        Me.License_db = row.License_db
        Me.License_count = row.License_count
        ' License and expiry dates are copied as the row holds them, with no date arithmetic here.
        Me.License_support_date = row.License_support_date
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Reservation_compulsory_input_flag = row.Reservation_compulsory_input_flag
        Me.Clinic_code = row.Clinic_code
        Me.Clinic_receipt_name = row.Clinic_receipt_name
        Me.Establish = row.Establish
        Me.Medical_kbn = row.Medical_kbn
        Me.Prefecture_code = row.Prefecture_code
        Me.Syoho_kbn = row.Syoho_kbn
        Me.Medical_no_digits = row.Medical_no_digits
        Me.Option_eye_flag = row.Option_eye_flag
        Me.Option_qrcode_flag = row.Option_qrcode_flag
        Me.Option_multi_server_flag = row.Option_multi_server_flag
        Me.Option_migrated_flag = row.Option_migrated_flag
        Me.Generic_kbn = row.Generic_kbn
        Me.Option_interview_sheet_flag = row.Option_interview_sheet_flag
        Me.Option_dental_formula_flag = row.Option_dental_formula_flag
        Me.Option_kinki_check_flag = row.Option_kinki_check_flag
        Me.Option_examination_card_flag = row.Option_examination_card_flag
        Me.Option_pconnect_flag = row.Option_pconnect_flag
        Me.Option_drugs_info_flag = row.Option_drugs_info_flag
        Me.Accounting_default_kbn = row.Accounting_default_kbn
        Me.Course_expire_day_kbn = row.Course_expire_day_kbn
        ' Row property n maps to Priority_patient_colorn, so the three colours keep their
        ' positions.
        Me.Priority_patient_color1 = row.Priority_patient_color1
        Me.Priority_patient_color2 = row.Priority_patient_color2
        Me.Priority_patient_color3 = row.Priority_patient_color3
        Me.Comment_kbn = row.Comment_kbn
        Me.Option_online_reservation_flag = row.Option_online_reservation_flag
        Me.Option_cash_drawer_flag = row.Option_cash_drawer_flag
        Me.Option_cash_change_flag = row.Option_cash_change_flag
        Me.Option_monshin_flag = row.Option_monshin_flag
        ' Auto_time_kbn is taken from the row as-is; its type must stay the
        ' FENDAZA.Common.AutoTimeKbn used by the value constructor.
        Me.Auto_time_kbn = row.Auto_time_kbn
        Me.Discount_decimals_kbn = row.Discount_decimals_kbn
        Me.Medicalrecord71_view_flag = row.Medicalrecord71_view_flag
        Me.Clinic_name_receipt_file = row.Clinic_name_receipt_file
        Me.Option_video_chat_flag = row.Option_video_chat_flag
        ' The audit fields and Data_state also come from the row, so an object built here keeps
        ' whatever state the row holds.
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty, and reached only from the parameterless constructor, so code added here would not run
    ''' for objects built by the other two constructors.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
