' Reads and writes rows of the clinic table using SQL strings built by hand, turning database rows
' into Clinic objects or typed ClinicTable rows and turning objects back into INSERT and UPDATE
' statements. Each statement is assembled in a StringBuilder, with values rendered as literals by
' Utility.ToSqlValue, and then passed to a single DataHandler call (GetDataTable, Insert, Update,
' Delete or GetScalar). The whole-table reads and counts add a filter that hides rows whose
' data_state is DataState.Deleted. The ByWhere methods pass the caller's predicate through without
' adding anything. The same column-to-property mapping appears in three read methods, and the same
' column list appears in Insert and Update, so those five places must change together.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Holds only Shared members, so callers use it as a static gateway between Clinic objects and
    ''' the clinic table without creating an instance. NotInheritable stops other classes from
    ''' deriving from it.
    ''' </summary>
    Public NotInheritable Class ClinicManager
        ''' <summary>
        ''' An instance carries no state of its own, because every other member of the class is
        ''' Shared.
        ''' </summary>
        Public Sub New()

        End Sub


#Region " Select Methods "

        ''' <summary>
        ''' Loads one clinic by id, or returns Nothing when no visible row matches. The
        ''' DataObjectMethod attribute marks this as a Select method for designer data binding, but
        ''' not the default one. Example: if the row for clinic_id 5 exists but its data_state is
        ''' DataState.Deleted, the filter removes it, and the caller gets Nothing exactly as if the
        ''' id did not exist.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(clinic_id As Int32) As Clinic
            ' The id is written into the statement text by Utility.ToSqlValue rather than sent as
            ' a parameter, so the string handed to DataHandler already contains the literal value.
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM clinic WHERE ")
            sql.Append(String.Format("clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
            ' Excludes rows marked deleted. Under SQL comparison rules a row whose data_state is
            ' NULL also fails this test, because NULL <> x is never true, so such a row is
            ' invisible here as well.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' DataHandler runs the text and returns an untyped DataTable; the column values are
            ' then read from it by name.
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())
            ' An empty result covers both a missing id and a deleted one, so callers cannot tell
            ' the two cases apart from the return value.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            ' Only the first row is used. Because clinic_id is matched by equality, a second row
            ' could appear only if the column held duplicates, and any such extra row is ignored.
            Dim dr As DataRow = dt.Rows(0)
            ' A fresh Clinic is filled field by field with nothing cached here, so each call
            ' returns a separate object.
            Dim biz As Clinic = New Clinic()
            ' The mapping from this point down to Data_state is repeated verbatim in GetByWhere,
            ' and against ClinicRow in GetTableByWhere, so a new or renamed column must be added
            ' to all three and to Insert and Update. DataRow lookup by name falls back to a
            ' case-insensitive match, so these mixed-case names still resolve when the columns
            ' come back in lowercase.
            biz.Clinic_id = Utility.NullToZero(dr("Clinic_id"))
            ' A raw value is DBNull.Value when the column is null. The Utility.NullTo helpers
            ' convert each value to the property's type, and whatever they return for null is what
            ' the Clinic ends up holding.
            biz.Auto_medical_no_flag = Utility.NullToBool(dr("Auto_medical_no_flag"))
            biz.Initial_medical_no = Utility.NullToZero(dr("Initial_medical_no"))
            biz.Clinic_name = Utility.NullToString(dr("Clinic_name"))
            biz.Representative_position = Utility.NullToString(dr("Representative_position"))
            biz.Representative_name = Utility.NullToString(dr("Representative_name"))
            biz.Zipcode = Utility.NullToString(dr("Zipcode"))
            biz.Address1 = Utility.NullToString(dr("Address1"))
            biz.Address2 = Utility.NullToString(dr("Address2"))
            biz.Phone = Utility.NullToString(dr("Phone"))
            biz.Fax = Utility.NullToString(dr("Fax"))
            ' Start_time and End_time are read as strings, not as dates or time spans, so any
            ' parsing or comparison of these times happens wherever the properties are used.
            biz.Start_time = Utility.NullToString(dr("Start_time"))
            biz.End_time = Utility.NullToString(dr("End_time"))
            biz.Unit_time = Utility.NullToZero(dr("Unit_time"))
            biz.Reserve_repetition_flag = Utility.NullToBool(dr("Reserve_repetition_flag"))
            ' CType converts the number to the enum without checking that it is a defined member.
            ' A stored value with no matching ReserveStartTime member still converts and is
            ' carried as that raw number, so code that switches on the property needs a fallback
            ' branch.
            biz.Reserve_start_time_kbn = CType(Utility.NullToZero(dr("Reserve_start_time_kbn")), ReserveStartTime)
            biz.Blink_minutes = Utility.NullToZero(dr("Blink_minutes"))
            biz.Off_sunday_flag = Utility.NullToBool(dr("Off_sunday_flag"))
            biz.Off_monday_flag = Utility.NullToBool(dr("Off_monday_flag"))
            biz.Off_tuesday_flag = Utility.NullToBool(dr("Off_tuesday_flag"))
            biz.Off_wednesday_flag = Utility.NullToBool(dr("Off_wednesday_flag"))
            biz.Off_thursday_flag = Utility.NullToBool(dr("Off_thursday_flag"))
            biz.Off_friday_flag = Utility.NullToBool(dr("Off_friday_flag"))
            biz.Off_saturday_flag = Utility.NullToBool(dr("Off_saturday_flag"))
            ' The course settings each use their own enum type. They follow the same unchecked
            ' cast as above, so an unknown stored number passes through unchanged.
            biz.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), CourseExpireKbn)
            biz.Course_account_timing = CType(Utility.NullToZero(dr("Course_account_timing")), CourseAccountTiming)
            biz.Course_odd_timing = CType(Utility.NullToZero(dr("Course_odd_timing")), CourseOddTiming)
            biz.Course_earmarked = CType(Utility.NullToZero(dr("Course_earmarked")), CourseEarmarked)
            biz.Option_point_flag = Utility.NullToBool(dr("Option_point_flag"))
            biz.Option_schedule_flag = Utility.NullToBool(dr("Option_schedule_flag"))
            biz.Option_receipt_flag = Utility.NullToBool(dr("Option_receipt_flag"))
            biz.Option_image_flag = Utility.NullToBool(dr("Option_image_flag"))
            biz.Pas_patient_flag = Utility.NullToBool(dr("Pas_patient_flag"))
            biz.Pas_contact_flag = Utility.NullToBool(dr("Pas_contact_flag"))
            biz.Pas_todo_flag = Utility.NullToBool(dr("Pas_todo_flag"))
            biz.Pas_memo_flag = Utility.NullToBool(dr("Pas_memo_flag"))
            biz.Pas_reservation_flag = Utility.NullToBool(dr("Pas_reservation_flag"))
            biz.Pas_medicalrecord_flag = Utility.NullToBool(dr("Pas_medicalrecord_flag"))
            biz.Pas_image_flag = Utility.NullToBool(dr("Pas_image_flag"))
            biz.Pas_account_flag = Utility.NullToBool(dr("Pas_account_flag"))
            biz.Pas_file_flag = Utility.NullToBool(dr("Pas_file_flag"))
            biz.Pas_course_flag = Utility.NullToBool(dr("Pas_course_flag"))
            biz.Pas_calendar_flag = Utility.NullToBool(dr("Pas_calendar_flag"))
            biz.Pas_insurance_flag = Utility.NullToBool(dr("Pas_insurance_flag"))
            biz.Pas_insurance_practice_flag = Utility.NullToBool(dr("Pas_insurance_practice_flag"))
            biz.Pas_insurance_account_flag = Utility.NullToBool(dr("Pas_insurance_account_flag"))
            biz.Sender_address = Utility.NullToString(dr("Sender_address"))
            biz.Smtp_server = Utility.NullToString(dr("Smtp_server"))
            biz.License_db = Utility.NullToString(dr("License_db"))
            biz.License_count = Utility.NullToZero(dr("License_count"))
            ' Date columns go through Utility.NullToDate, and whatever it yields for a null date
            ' is stored in the property as an ordinary value. Insert and Update later write that
            ' value back through ToSQLValue.
            biz.License_support_date = Utility.NullToDate(dr("License_support_date"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Reservation_compulsory_input_flag = Utility.NullToBool(dr("Reservation_compulsory_input_flag"))
            biz.Clinic_code = Utility.NullToString(dr("Clinic_code"))
            biz.Clinic_receipt_name = Utility.NullToString(dr("Clinic_receipt_name"))
            biz.Establish = Utility.NullToString(dr("Establish"))
            biz.Medical_kbn = CType(Utility.NullToZero(dr("Medical_kbn")), MedicalKbn)
            biz.Prefecture_code = Utility.NullToString(dr("Prefecture_code"))
            biz.Syoho_kbn = CType(Utility.NullToZero(dr("Syoho_kbn")), ShohoKbn)
            biz.Medical_no_digits = Utility.NullToZero(dr("Medical_no_digits"))
            biz.Option_eye_flag = Utility.NullToBool(dr("Option_eye_flag"))
            biz.Option_qrcode_flag = Utility.NullToBool(dr("Option_qrcode_flag"))
            biz.Option_multi_server_flag = Utility.NullToBool(dr("Option_multi_server_flag"))
            biz.Option_migrated_flag = Utility.NullToBool(dr("Option_migrated_flag"))
            biz.Generic_kbn = CType(Utility.NullToZero(dr("Generic_kbn")), GenericKbn)
            biz.Option_interview_sheet_flag = Utility.NullToBool(dr("Option_interview_sheet_flag"))
            biz.Option_dental_formula_flag = Utility.NullToBool(dr("Option_dental_formula_flag"))
            biz.Option_kinki_check_flag = Utility.NullToBool(dr("Option_kinki_check_flag"))
            biz.Option_examination_card_flag = Utility.NullToBool(dr("Option_examination_card_flag"))
            biz.Option_pconnect_flag = Utility.NullToBool(dr("Option_pconnect_flag"))
            biz.Option_drugs_info_flag = Utility.NullToBool(dr("Option_drugs_info_flag"))
            biz.Accounting_default_kbn = CType(Utility.NullToZero(dr("Accounting_default_kbn")), AccountingDefault)
            biz.Course_expire_day_kbn = CType(Utility.NullToZero(dr("Course_expire_day_kbn")), CourseExpireDayKbn)
            ' The three priority colour columns share the PriorityPatientColor enum but are
            ' independent settings; nothing here checks that they differ.
            biz.Priority_patient_color1 = CType(Utility.NullToZero(dr("Priority_patient_color1")), PriorityPatientColor)
            biz.Priority_patient_color2 = CType(Utility.NullToZero(dr("Priority_patient_color2")), PriorityPatientColor)
            biz.Priority_patient_color3 = CType(Utility.NullToZero(dr("Priority_patient_color3")), PriorityPatientColor)
            biz.Comment_kbn = CType(Utility.NullToZero(dr("Comment_kbn")), Commentkbn)
            biz.Option_online_reservation_flag = Utility.NullToBool(dr("Option_online_reservation_flag"))
            biz.Option_cash_drawer_flag = Utility.NullToBool(dr("Option_cash_drawer_flag"))
            biz.Option_cash_change_flag = Utility.NullToBool(dr("Option_cash_change_flag"))
            biz.Option_monshin_flag = Utility.NullToBool(dr("Option_monshin_flag"))
            biz.Auto_time_kbn = CType(Utility.NullToZero(dr("Auto_time_kbn")), AutoTimeKbn)
            biz.Discount_decimals_kbn = CType(Utility.NullToZero(dr("Discount_decimals_kbn")), DecimalsKbn)
            biz.Medicalrecord71_view_flag = Utility.NullToBool(dr("Medicalrecord71_view_flag"))
            biz.Clinic_name_receipt_file = Utility.NullToString(dr("Clinic_name_receipt_file"))
            biz.Option_video_chat_flag = Utility.NullToBool(dr("Option_video_chat_flag"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            ' The audit columns are read like every other column. Update writes them back from the
            ' object, so the values loaded here are what keep the original creation data intact
            ' when the object is saved.
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The query already filtered out DataState.Deleted, so this holds whatever non-deleted
            ' state the row carries. Saving the object through Update writes the same state back
            ' unless the caller changes it.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            Return biz
        End Function

        ''' <summary>
        ''' Returns every clinic not marked deleted by passing that filter to GetByWhere. When there
        ''' are none, the result is an empty list, not Nothing.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Clinic)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Runs SELECT * with the caller's predicate placed verbatim after WHERE and maps each row
        ''' to a Clinic. Unlike GetAll it adds no data_state filter, so a caller who wants deleted
        ''' rows hidden must include that condition in whereSQL, as GetAll and GetByBaseId do.
        ''' Example: a whereSQL of seq &gt; 3 returns every row with seq above 3, deleted or not.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Clinic)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM clinic")
            ' whereSQL must not be Nothing, because reading Length on it throws
            ' NullReferenceException. An empty string omits the WHERE clause, so the query returns
            ' every row in the table, deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim collection As New List(Of Clinic)()
            Dim biz As Clinic
            ' When no rows match, the loop body never runs and the new, empty list is returned.
            ' The rows keep whatever order the database produced, since the query has no ORDER BY.
            For Each dr As DataRow In dt.Rows
                ' A new Clinic is needed for each row. Reusing one object would add the same
                ' reference again and again, and every entry in the list would end up holding the
                ' last row's values.
                biz = New Clinic()
                biz.Clinic_id = Utility.NullToZero(dr("Clinic_id"))
                biz.Auto_medical_no_flag = Utility.NullToBool(dr("Auto_medical_no_flag"))
                biz.Initial_medical_no = Utility.NullToZero(dr("Initial_medical_no"))
                biz.Clinic_name = Utility.NullToString(dr("Clinic_name"))
                biz.Representative_position = Utility.NullToString(dr("Representative_position"))
                biz.Representative_name = Utility.NullToString(dr("Representative_name"))
                biz.Zipcode = Utility.NullToString(dr("Zipcode"))
                biz.Address1 = Utility.NullToString(dr("Address1"))
                biz.Address2 = Utility.NullToString(dr("Address2"))
                biz.Phone = Utility.NullToString(dr("Phone"))
                biz.Fax = Utility.NullToString(dr("Fax"))
                biz.Start_time = Utility.NullToString(dr("Start_time"))
                biz.End_time = Utility.NullToString(dr("End_time"))
                biz.Unit_time = Utility.NullToZero(dr("Unit_time"))
                biz.Reserve_repetition_flag = Utility.NullToBool(dr("Reserve_repetition_flag"))
                biz.Reserve_start_time_kbn = CType(Utility.NullToZero(dr("Reserve_start_time_kbn")), ReserveStartTime)
                biz.Blink_minutes = Utility.NullToZero(dr("Blink_minutes"))
                biz.Off_sunday_flag = Utility.NullToBool(dr("Off_sunday_flag"))
                biz.Off_monday_flag = Utility.NullToBool(dr("Off_monday_flag"))
                biz.Off_tuesday_flag = Utility.NullToBool(dr("Off_tuesday_flag"))
                biz.Off_wednesday_flag = Utility.NullToBool(dr("Off_wednesday_flag"))
                biz.Off_thursday_flag = Utility.NullToBool(dr("Off_thursday_flag"))
                biz.Off_friday_flag = Utility.NullToBool(dr("Off_friday_flag"))
                biz.Off_saturday_flag = Utility.NullToBool(dr("Off_saturday_flag"))
                biz.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), CourseExpireKbn)
                biz.Course_account_timing = CType(Utility.NullToZero(dr("Course_account_timing")), CourseAccountTiming)
                biz.Course_odd_timing = CType(Utility.NullToZero(dr("Course_odd_timing")), CourseOddTiming)
                biz.Course_earmarked = CType(Utility.NullToZero(dr("Course_earmarked")), CourseEarmarked)
                biz.Option_point_flag = Utility.NullToBool(dr("Option_point_flag"))
                biz.Option_schedule_flag = Utility.NullToBool(dr("Option_schedule_flag"))
                biz.Option_receipt_flag = Utility.NullToBool(dr("Option_receipt_flag"))
                biz.Option_image_flag = Utility.NullToBool(dr("Option_image_flag"))
                biz.Pas_patient_flag = Utility.NullToBool(dr("Pas_patient_flag"))
                biz.Pas_contact_flag = Utility.NullToBool(dr("Pas_contact_flag"))
                biz.Pas_todo_flag = Utility.NullToBool(dr("Pas_todo_flag"))
                biz.Pas_memo_flag = Utility.NullToBool(dr("Pas_memo_flag"))
                biz.Pas_reservation_flag = Utility.NullToBool(dr("Pas_reservation_flag"))
                biz.Pas_medicalrecord_flag = Utility.NullToBool(dr("Pas_medicalrecord_flag"))
                biz.Pas_image_flag = Utility.NullToBool(dr("Pas_image_flag"))
                biz.Pas_account_flag = Utility.NullToBool(dr("Pas_account_flag"))
                biz.Pas_file_flag = Utility.NullToBool(dr("Pas_file_flag"))
                biz.Pas_course_flag = Utility.NullToBool(dr("Pas_course_flag"))
                biz.Pas_calendar_flag = Utility.NullToBool(dr("Pas_calendar_flag"))
                biz.Pas_insurance_flag = Utility.NullToBool(dr("Pas_insurance_flag"))
                biz.Pas_insurance_practice_flag = Utility.NullToBool(dr("Pas_insurance_practice_flag"))
                biz.Pas_insurance_account_flag = Utility.NullToBool(dr("Pas_insurance_account_flag"))
                biz.Sender_address = Utility.NullToString(dr("Sender_address"))
                biz.Smtp_server = Utility.NullToString(dr("Smtp_server"))
                biz.License_db = Utility.NullToString(dr("License_db"))
                biz.License_count = Utility.NullToZero(dr("License_count"))
                biz.License_support_date = Utility.NullToDate(dr("License_support_date"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
                biz.Reservation_compulsory_input_flag = Utility.NullToBool(dr("Reservation_compulsory_input_flag"))
                biz.Clinic_code = Utility.NullToString(dr("Clinic_code"))
                biz.Clinic_receipt_name = Utility.NullToString(dr("Clinic_receipt_name"))
                biz.Establish = Utility.NullToString(dr("Establish"))
                biz.Medical_kbn = CType(Utility.NullToZero(dr("Medical_kbn")), MedicalKbn)
                biz.Prefecture_code = Utility.NullToString(dr("Prefecture_code"))
                biz.Syoho_kbn = CType(Utility.NullToZero(dr("Syoho_kbn")), ShohoKbn)
                biz.Medical_no_digits = Utility.NullToZero(dr("Medical_no_digits"))
                biz.Option_eye_flag = Utility.NullToBool(dr("Option_eye_flag"))
                biz.Option_qrcode_flag = Utility.NullToBool(dr("Option_qrcode_flag"))
                biz.Option_multi_server_flag = Utility.NullToBool(dr("Option_multi_server_flag"))
                biz.Option_migrated_flag = Utility.NullToBool(dr("Option_migrated_flag"))
                biz.Generic_kbn = CType(Utility.NullToZero(dr("Generic_kbn")), GenericKbn)
                biz.Option_interview_sheet_flag = Utility.NullToBool(dr("Option_interview_sheet_flag"))
                biz.Option_dental_formula_flag = Utility.NullToBool(dr("Option_dental_formula_flag"))
                biz.Option_kinki_check_flag = Utility.NullToBool(dr("Option_kinki_check_flag"))
                biz.Option_examination_card_flag = Utility.NullToBool(dr("Option_examination_card_flag"))
                biz.Option_pconnect_flag = Utility.NullToBool(dr("Option_pconnect_flag"))
                biz.Option_drugs_info_flag = Utility.NullToBool(dr("Option_drugs_info_flag"))
                biz.Accounting_default_kbn = CType(Utility.NullToZero(dr("Accounting_default_kbn")), AccountingDefault)
                biz.Course_expire_day_kbn = CType(Utility.NullToZero(dr("Course_expire_day_kbn")), CourseExpireDayKbn)
                biz.Priority_patient_color1 = CType(Utility.NullToZero(dr("Priority_patient_color1")), PriorityPatientColor)
                biz.Priority_patient_color2 = CType(Utility.NullToZero(dr("Priority_patient_color2")), PriorityPatientColor)
                biz.Priority_patient_color3 = CType(Utility.NullToZero(dr("Priority_patient_color3")), PriorityPatientColor)
                biz.Comment_kbn = CType(Utility.NullToZero(dr("Comment_kbn")), Commentkbn)
                biz.Option_online_reservation_flag = Utility.NullToBool(dr("Option_online_reservation_flag"))
                biz.Option_cash_drawer_flag = Utility.NullToBool(dr("Option_cash_drawer_flag"))
                biz.Option_cash_change_flag = Utility.NullToBool(dr("Option_cash_change_flag"))
                biz.Option_monshin_flag = Utility.NullToBool(dr("Option_monshin_flag"))
                biz.Auto_time_kbn = CType(Utility.NullToZero(dr("Auto_time_kbn")), AutoTimeKbn)
                biz.Discount_decimals_kbn = CType(Utility.NullToZero(dr("Discount_decimals_kbn")), DecimalsKbn)
                biz.Medicalrecord71_view_flag = Utility.NullToBool(dr("Medicalrecord71_view_flag"))
                biz.Clinic_name_receipt_file = Utility.NullToString(dr("Clinic_name_receipt_file"))
                biz.Option_video_chat_flag = Utility.NullToBool(dr("Option_video_chat_flag"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                collection.Add(biz)
            Next
            Return collection
        End Function

        ''' <summary>
        ''' Typed-table counterpart of GetAll: it applies the same not-deleted filter but returns
        ''' the rows in a ClinicTable instead of a list of objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As ClinicTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Follows the same query rules as GetByWhere, with the predicate text inserted unchanged
        ''' and no data_state filter. The difference is that each result row is copied into a new
        ''' row of a typed ClinicTable instead of a Clinic object.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As ClinicTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM clinic")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(sql.ToString())
            ' A new, empty ClinicTable is created on each call. The untyped dt from DataHandler
            ' only serves as the source and is not returned.
            Dim table As New ClinicTable()
            Dim row As ClinicRow
            For Each dr As DataRow In dt.Rows
                ' NewClinicRow creates a row that follows the table's schema but is not yet in the
                ' table. It joins the table only when AddClinicRow runs at the end of the
                ' iteration, after all its fields are filled.
                row = table.NewClinicRow()
                ' Uses the same column list and conversions as the Clinic mapping in
                ' GetByPrimaryKey, assigned here to ClinicRow properties; the two mappings must
                ' stay in step.
                row.Clinic_id = Utility.NullToZero(dr("Clinic_id"))
                row.Auto_medical_no_flag = Utility.NullToBool(dr("Auto_medical_no_flag"))
                row.Initial_medical_no = Utility.NullToZero(dr("Initial_medical_no"))
                row.Clinic_name = Utility.NullToString(dr("Clinic_name"))
                row.Representative_position = Utility.NullToString(dr("Representative_position"))
                row.Representative_name = Utility.NullToString(dr("Representative_name"))
                row.Zipcode = Utility.NullToString(dr("Zipcode"))
                row.Address1 = Utility.NullToString(dr("Address1"))
                row.Address2 = Utility.NullToString(dr("Address2"))
                row.Phone = Utility.NullToString(dr("Phone"))
                row.Fax = Utility.NullToString(dr("Fax"))
                row.Start_time = Utility.NullToString(dr("Start_time"))
                row.End_time = Utility.NullToString(dr("End_time"))
                row.Unit_time = Utility.NullToZero(dr("Unit_time"))
                row.Reserve_repetition_flag = Utility.NullToBool(dr("Reserve_repetition_flag"))
                row.Reserve_start_time_kbn = CType(Utility.NullToZero(dr("Reserve_start_time_kbn")), ReserveStartTime)
                row.Blink_minutes = Utility.NullToZero(dr("Blink_minutes"))
                row.Off_sunday_flag = Utility.NullToBool(dr("Off_sunday_flag"))
                row.Off_monday_flag = Utility.NullToBool(dr("Off_monday_flag"))
                row.Off_tuesday_flag = Utility.NullToBool(dr("Off_tuesday_flag"))
                row.Off_wednesday_flag = Utility.NullToBool(dr("Off_wednesday_flag"))
                row.Off_thursday_flag = Utility.NullToBool(dr("Off_thursday_flag"))
                row.Off_friday_flag = Utility.NullToBool(dr("Off_friday_flag"))
                row.Off_saturday_flag = Utility.NullToBool(dr("Off_saturday_flag"))
                row.Course_expire_kbn = CType(Utility.NullToZero(dr("Course_expire_kbn")), CourseExpireKbn)
                row.Course_account_timing = CType(Utility.NullToZero(dr("Course_account_timing")), CourseAccountTiming)
                row.Course_odd_timing = CType(Utility.NullToZero(dr("Course_odd_timing")), CourseOddTiming)
                row.Course_earmarked = CType(Utility.NullToZero(dr("Course_earmarked")), CourseEarmarked)
                row.Option_point_flag = Utility.NullToBool(dr("Option_point_flag"))
                row.Option_schedule_flag = Utility.NullToBool(dr("Option_schedule_flag"))
                row.Option_receipt_flag = Utility.NullToBool(dr("Option_receipt_flag"))
                row.Option_image_flag = Utility.NullToBool(dr("Option_image_flag"))
                row.Pas_patient_flag = Utility.NullToBool(dr("Pas_patient_flag"))
                row.Pas_contact_flag = Utility.NullToBool(dr("Pas_contact_flag"))
                row.Pas_todo_flag = Utility.NullToBool(dr("Pas_todo_flag"))
                row.Pas_memo_flag = Utility.NullToBool(dr("Pas_memo_flag"))
                row.Pas_reservation_flag = Utility.NullToBool(dr("Pas_reservation_flag"))
                row.Pas_medicalrecord_flag = Utility.NullToBool(dr("Pas_medicalrecord_flag"))
                row.Pas_image_flag = Utility.NullToBool(dr("Pas_image_flag"))
                row.Pas_account_flag = Utility.NullToBool(dr("Pas_account_flag"))
                row.Pas_file_flag = Utility.NullToBool(dr("Pas_file_flag"))
                row.Pas_course_flag = Utility.NullToBool(dr("Pas_course_flag"))
                row.Pas_calendar_flag = Utility.NullToBool(dr("Pas_calendar_flag"))
                row.Pas_insurance_flag = Utility.NullToBool(dr("Pas_insurance_flag"))
                row.Pas_insurance_practice_flag = Utility.NullToBool(dr("Pas_insurance_practice_flag"))
                row.Pas_insurance_account_flag = Utility.NullToBool(dr("Pas_insurance_account_flag"))
                row.Sender_address = Utility.NullToString(dr("Sender_address"))
                row.Smtp_server = Utility.NullToString(dr("Smtp_server"))
                row.License_db = Utility.NullToString(dr("License_db"))
                row.License_count = Utility.NullToZero(dr("License_count"))
                row.License_support_date = Utility.NullToDate(dr("License_support_date"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Reservation_compulsory_input_flag = Utility.NullToBool(dr("Reservation_compulsory_input_flag"))
                row.Clinic_code = Utility.NullToString(dr("Clinic_code"))
                row.Clinic_receipt_name = Utility.NullToString(dr("Clinic_receipt_name"))
                row.Establish = Utility.NullToString(dr("Establish"))
                row.Medical_kbn = CType(Utility.NullToZero(dr("Medical_kbn")), MedicalKbn)
                row.Prefecture_code = Utility.NullToString(dr("Prefecture_code"))
                row.Syoho_kbn = CType(Utility.NullToZero(dr("Syoho_kbn")), ShohoKbn)
                row.Medical_no_digits = Utility.NullToZero(dr("Medical_no_digits"))
                row.Option_eye_flag = Utility.NullToBool(dr("Option_eye_flag"))
                row.Option_qrcode_flag = Utility.NullToBool(dr("Option_qrcode_flag"))
                row.Option_multi_server_flag = Utility.NullToBool(dr("Option_multi_server_flag"))
                row.Option_migrated_flag = Utility.NullToBool(dr("Option_migrated_flag"))
                row.Generic_kbn = CType(Utility.NullToZero(dr("Generic_kbn")), GenericKbn)
                row.Option_interview_sheet_flag = Utility.NullToBool(dr("Option_interview_sheet_flag"))
                row.Option_dental_formula_flag = Utility.NullToBool(dr("Option_dental_formula_flag"))
                row.Option_kinki_check_flag = Utility.NullToBool(dr("Option_kinki_check_flag"))
                row.Option_examination_card_flag = Utility.NullToBool(dr("Option_examination_card_flag"))
                row.Option_pconnect_flag = Utility.NullToBool(dr("Option_pconnect_flag"))
                row.Option_drugs_info_flag = Utility.NullToBool(dr("Option_drugs_info_flag"))
                row.Accounting_default_kbn = CType(Utility.NullToZero(dr("Accounting_default_kbn")), AccountingDefault)
                row.Course_expire_day_kbn = CType(Utility.NullToZero(dr("Course_expire_day_kbn")), CourseExpireDayKbn)
                row.Priority_patient_color1 = CType(Utility.NullToZero(dr("Priority_patient_color1")), PriorityPatientColor)
                row.Priority_patient_color2 = CType(Utility.NullToZero(dr("Priority_patient_color2")), PriorityPatientColor)
                row.Priority_patient_color3 = CType(Utility.NullToZero(dr("Priority_patient_color3")), PriorityPatientColor)
                row.Comment_kbn = CType(Utility.NullToZero(dr("Comment_kbn")), Commentkbn)
                row.Option_online_reservation_flag = Utility.NullToBool(dr("Option_online_reservation_flag"))
                row.Option_cash_drawer_flag = Utility.NullToBool(dr("Option_cash_drawer_flag"))
                row.Option_cash_change_flag = Utility.NullToBool(dr("Option_cash_change_flag"))
                row.Option_monshin_flag = Utility.NullToBool(dr("Option_monshin_flag"))
                row.Auto_time_kbn = CType(Utility.NullToZero(dr("Auto_time_kbn")), AutoTimeKbn)
                row.Discount_decimals_kbn = CType(Utility.NullToZero(dr("Discount_decimals_kbn")), DecimalsKbn)
                row.Medicalrecord71_view_flag = Utility.NullToBool(dr("Medicalrecord71_view_flag"))
                row.Clinic_name_receipt_file = Utility.NullToString(dr("Clinic_name_receipt_file"))
                row.Option_video_chat_flag = Utility.NullToBool(dr("Option_video_chat_flag"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                ' Adds the filled row to the table. An empty source leaves the returned
                ' ClinicTable with no rows.
                table.AddClinicRow(row)
            Next
            Return table
        End Function

#End Region

#Region " Insert Methods "

        ''' <summary>
        ''' Writes a new clinic row from every property of the object after validating it; this is
        ''' the designer's default Insert method (the second attribute argument is True). Nothing is
        ''' generated here: clinic_id, seq and the audit fields are taken from the object as they
        ''' are. The caller must fill them first, for example the id from GetNewID and seq from
        ''' GetNewSEQ.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Clinic)
            ' Validation runs before any SQL is built. When the object reports broken rules, the
            ' text of BrokenRulesList becomes the exception message and nothing is sent to the
            ' database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As New StringBuilder()
            ' The column list and the VALUES list that follows are matched only by position. A
            ' column added, removed or moved in one list must be changed at the same place in the
            ' other, or values land in the wrong columns or the statement fails.
            sql.Append("INSERT INTO clinic (")
            ' clinic_id is written explicitly rather than left to the database, so the row gets
            ' whatever biz.Clinic_id holds. The sequence behind GetNewID advances only when
            ' GetNewID is called.
            sql.Append("clinic_id")
            sql.Append(",auto_medical_no_flag")
            sql.Append(",initial_medical_no")
            sql.Append(",clinic_name")
            sql.Append(",representative_position")
            sql.Append(",representative_name")
            sql.Append(",zipcode")
            sql.Append(",address1")
            sql.Append(",address2")
            sql.Append(",phone")
            sql.Append(",fax")
            sql.Append(",start_time")
            sql.Append(",end_time")
            sql.Append(",unit_time")
            sql.Append(",reserve_repetition_flag")
            sql.Append(",reserve_start_time_kbn")
            sql.Append(",blink_minutes")
            sql.Append(",off_sunday_flag")
            sql.Append(",off_monday_flag")
            sql.Append(",off_tuesday_flag")
            sql.Append(",off_wednesday_flag")
            sql.Append(",off_thursday_flag")
            sql.Append(",off_friday_flag")
            sql.Append(",off_saturday_flag")
            sql.Append(",course_expire_kbn")
            sql.Append(",course_account_timing")
            sql.Append(",course_odd_timing")
            sql.Append(",course_earmarked")
            sql.Append(",option_point_flag")
            sql.Append(",option_schedule_flag")
            sql.Append(",option_receipt_flag")
            sql.Append(",option_image_flag")
            sql.Append(",pas_patient_flag")
            sql.Append(",pas_contact_flag")
            sql.Append(",pas_todo_flag")
            sql.Append(",pas_memo_flag")
            sql.Append(",pas_reservation_flag")
            sql.Append(",pas_medicalrecord_flag")
            sql.Append(",pas_image_flag")
            sql.Append(",pas_account_flag")
            sql.Append(",pas_file_flag")
            sql.Append(",pas_course_flag")
            sql.Append(",pas_calendar_flag")
            sql.Append(",pas_insurance_flag")
            sql.Append(",pas_insurance_practice_flag")
            sql.Append(",pas_insurance_account_flag")
            sql.Append(",sender_address")
            sql.Append(",smtp_server")
            sql.Append(",license_db")
            sql.Append(",license_count")
            sql.Append(",license_support_date")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",reservation_compulsory_input_flag")
            sql.Append(",clinic_code")
            sql.Append(",clinic_receipt_name")
            sql.Append(",establish")
            sql.Append(",medical_kbn")
            sql.Append(",prefecture_code")
            sql.Append(",syoho_kbn")
            sql.Append(",medical_no_digits")
            sql.Append(",option_eye_flag")
            sql.Append(",option_qrcode_flag")
            sql.Append(",option_multi_server_flag")
            sql.Append(",option_migrated_flag")
            sql.Append(",generic_kbn")
            sql.Append(",option_interview_sheet_flag")
            sql.Append(",option_dental_formula_flag")
            sql.Append(",option_kinki_check_flag")
            sql.Append(",option_examination_card_flag")
            sql.Append(",option_pconnect_flag")
            sql.Append(",option_drugs_info_flag")
            sql.Append(",accounting_default_kbn")
            sql.Append(",course_expire_day_kbn")
            sql.Append(",priority_patient_color1")
            sql.Append(",priority_patient_color2")
            sql.Append(",priority_patient_color3")
            sql.Append(",comment_kbn")
            sql.Append(",option_online_reservation_flag")
            sql.Append(",option_cash_drawer_flag")
            sql.Append(",option_cash_change_flag")
            sql.Append(",option_monshin_flag")
            sql.Append(",auto_time_kbn")
            sql.Append(",discount_decimals_kbn")
            sql.Append(",medicalrecord71_view_flag")
            sql.Append(",clinic_name_receipt_file")
            sql.Append(",option_video_chat_flag")
            sql.Append(",base_id")
            ' The audit columns are copied from the object; this method does not stamp the current
            ' time or user itself.
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            ' data_state is inserted exactly as given. A Clinic inserted with DataState.Deleted
            ' would be stored but hidden from GetAll, GetTable, CountAll and GetByPrimaryKey.
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The first value has no leading comma and each later one is prefixed with a comma and
            ' space. This mirrors the column list, which puts a comma before every name after
            ' clinic_id.
            sql.Append(Utility.ToSQLValue(biz.Clinic_id))
            ' ToSQLValue and ToSqlValue refer to the same method, because Visual Basic identifiers
            ' are case-insensitive. It receives Boolean, String, Date, integer and enum values, so
            ' its rendering of each type decides the literal text in the statement.
            sql.Append(", " & Utility.ToSQLValue(biz.Auto_medical_no_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Initial_medical_no))
            sql.Append(", " & Utility.ToSQLValue(biz.Clinic_name))
            sql.Append(", " & Utility.ToSQLValue(biz.Representative_position))
            sql.Append(", " & Utility.ToSQLValue(biz.Representative_name))
            sql.Append(", " & Utility.ToSQLValue(biz.Zipcode))
            sql.Append(", " & Utility.ToSQLValue(biz.Address1))
            sql.Append(", " & Utility.ToSQLValue(biz.Address2))
            sql.Append(", " & Utility.ToSQLValue(biz.Phone))
            sql.Append(", " & Utility.ToSQLValue(biz.Fax))
            sql.Append(", " & Utility.ToSQLValue(biz.Start_time))
            sql.Append(", " & Utility.ToSQLValue(biz.End_time))
            sql.Append(", " & Utility.ToSQLValue(biz.Unit_time))
            sql.Append(", " & Utility.ToSQLValue(biz.Reserve_repetition_flag))
            ' Enum properties are passed in directly. The literal ToSQLValue produces for an enum
            ' must be the numeric form that the read methods later turn back into the enum with
            ' NullToZero and CType.
            sql.Append(", " & Utility.ToSQLValue(biz.Reserve_start_time_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Blink_minutes))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_sunday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_monday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_tuesday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_wednesday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_thursday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_friday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Off_saturday_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Course_expire_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Course_account_timing))
            sql.Append(", " & Utility.ToSQLValue(biz.Course_odd_timing))
            sql.Append(", " & Utility.ToSQLValue(biz.Course_earmarked))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_point_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_schedule_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_receipt_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_image_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_patient_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_contact_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_todo_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_memo_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_reservation_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_medicalrecord_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_image_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_account_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_file_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_course_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_calendar_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_insurance_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_insurance_practice_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Pas_insurance_account_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Sender_address))
            sql.Append(", " & Utility.ToSQLValue(biz.Smtp_server))
            sql.Append(", " & Utility.ToSQLValue(biz.License_db))
            sql.Append(", " & Utility.ToSQLValue(biz.License_count))
            sql.Append(", " & Utility.ToSQLValue(biz.License_support_date))
            sql.Append(", " & Utility.ToSQLValue(biz.Seq))
            sql.Append(", " & Utility.ToSQLValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSQLValue(biz.Reservation_compulsory_input_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Clinic_code))
            sql.Append(", " & Utility.ToSQLValue(biz.Clinic_receipt_name))
            sql.Append(", " & Utility.ToSQLValue(biz.Establish))
            sql.Append(", " & Utility.ToSQLValue(biz.Medical_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Prefecture_code))
            sql.Append(", " & Utility.ToSQLValue(biz.Syoho_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Medical_no_digits))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_eye_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_qrcode_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_multi_server_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_migrated_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Generic_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_interview_sheet_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_dental_formula_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_kinki_check_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_examination_card_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_pconnect_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_drugs_info_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Accounting_default_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Course_expire_day_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Priority_patient_color1))
            sql.Append(", " & Utility.ToSQLValue(biz.Priority_patient_color2))
            sql.Append(", " & Utility.ToSQLValue(biz.Priority_patient_color3))
            sql.Append(", " & Utility.ToSQLValue(biz.Comment_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_online_reservation_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_cash_drawer_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_cash_change_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_monshin_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Auto_time_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Discount_decimals_kbn))
            sql.Append(", " & Utility.ToSQLValue(biz.Medicalrecord71_view_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Clinic_name_receipt_file))
            sql.Append(", " & Utility.ToSQLValue(biz.Option_video_chat_flag))
            sql.Append(", " & Utility.ToSQLValue(biz.Base_id))
            sql.Append(", " & Utility.ToSQLValue(biz.Create_date))
            sql.Append(", " & Utility.ToSQLValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSQLValue(biz.Update_date))
            sql.Append(", " & Utility.ToSQLValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSQLValue(biz.Data_state))
            sql.Append(")")
            ' The complete statement runs in one DataHandler.Insert call. Any failure reported by
            ' the database surfaces from that call, after validation has already passed.
            DataHandler.Insert(sql.ToString())
        End Sub

#End Region

#Region " Update Methods "

        ''' <summary>
        ''' Overwrites every column of the row whose clinic_id equals biz.Clinic_id with the
        ''' object's current property values; this is the designer's default Update method. There is
        ''' no partial update. A Clinic built from scratch, rather than loaded with GetByPrimaryKey,
        ''' replaces the stored values, creation audit fields included, with whatever its properties
        ''' hold.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.Clinic)
            ' Uses the same validation gate as Insert: an invalid object raises
            ' InvalidBusinessObjectException before any SQL exists.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As New StringBuilder()
            ' clinic_id is not in the SET list; it only selects the row in the WHERE clause, so
            ' the key cannot be changed through this method.
            sql.Append("UPDATE clinic SET ")
            ' AppendLine ends each assignment with a line break, which the database treats as
            ' whitespace. The first assignment has no leading comma, and each later one starts
            ' with a comma.
            sql.AppendLine(String.Format("auto_medical_no_flag = {0}", Utility.ToSQLValue(biz.Auto_medical_no_flag)))
            sql.AppendLine(String.Format(", initial_medical_no = {0}", Utility.ToSQLValue(biz.Initial_medical_no)))
            sql.AppendLine(String.Format(", clinic_name = {0}", Utility.ToSQLValue(biz.Clinic_name)))
            sql.AppendLine(String.Format(", representative_position = {0}", Utility.ToSQLValue(biz.Representative_position)))
            sql.AppendLine(String.Format(", representative_name = {0}", Utility.ToSQLValue(biz.Representative_name)))
            sql.AppendLine(String.Format(", zipcode = {0}", Utility.ToSQLValue(biz.Zipcode)))
            sql.AppendLine(String.Format(", address1 = {0}", Utility.ToSQLValue(biz.Address1)))
            sql.AppendLine(String.Format(", address2 = {0}", Utility.ToSQLValue(biz.Address2)))
            sql.AppendLine(String.Format(", phone = {0}", Utility.ToSQLValue(biz.Phone)))
            sql.AppendLine(String.Format(", fax = {0}", Utility.ToSQLValue(biz.Fax)))
            sql.AppendLine(String.Format(", start_time = {0}", Utility.ToSQLValue(biz.Start_time)))
            sql.AppendLine(String.Format(", end_time = {0}", Utility.ToSQLValue(biz.End_time)))
            sql.AppendLine(String.Format(", unit_time = {0}", Utility.ToSQLValue(biz.Unit_time)))
            sql.AppendLine(String.Format(", reserve_repetition_flag = {0}", Utility.ToSQLValue(biz.Reserve_repetition_flag)))
            sql.AppendLine(String.Format(", reserve_start_time_kbn = {0}", Utility.ToSQLValue(biz.Reserve_start_time_kbn)))
            sql.AppendLine(String.Format(", blink_minutes = {0}", Utility.ToSQLValue(biz.Blink_minutes)))
            sql.AppendLine(String.Format(", off_sunday_flag = {0}", Utility.ToSQLValue(biz.Off_sunday_flag)))
            sql.AppendLine(String.Format(", off_monday_flag = {0}", Utility.ToSQLValue(biz.Off_monday_flag)))
            sql.AppendLine(String.Format(", off_tuesday_flag = {0}", Utility.ToSQLValue(biz.Off_tuesday_flag)))
            sql.AppendLine(String.Format(", off_wednesday_flag = {0}", Utility.ToSQLValue(biz.Off_wednesday_flag)))
            sql.AppendLine(String.Format(", off_thursday_flag = {0}", Utility.ToSQLValue(biz.Off_thursday_flag)))
            sql.AppendLine(String.Format(", off_friday_flag = {0}", Utility.ToSQLValue(biz.Off_friday_flag)))
            sql.AppendLine(String.Format(", off_saturday_flag = {0}", Utility.ToSQLValue(biz.Off_saturday_flag)))
            sql.AppendLine(String.Format(", course_expire_kbn = {0}", Utility.ToSQLValue(biz.Course_expire_kbn)))
            sql.AppendLine(String.Format(", course_account_timing = {0}", Utility.ToSQLValue(biz.Course_account_timing)))
            sql.AppendLine(String.Format(", course_odd_timing = {0}", Utility.ToSQLValue(biz.Course_odd_timing)))
            sql.AppendLine(String.Format(", course_earmarked = {0}", Utility.ToSQLValue(biz.Course_earmarked)))
            sql.AppendLine(String.Format(", option_point_flag = {0}", Utility.ToSQLValue(biz.Option_point_flag)))
            sql.AppendLine(String.Format(", option_schedule_flag = {0}", Utility.ToSQLValue(biz.Option_schedule_flag)))
            sql.AppendLine(String.Format(", option_receipt_flag = {0}", Utility.ToSQLValue(biz.Option_receipt_flag)))
            sql.AppendLine(String.Format(", option_image_flag = {0}", Utility.ToSQLValue(biz.Option_image_flag)))
            sql.AppendLine(String.Format(", pas_patient_flag = {0}", Utility.ToSQLValue(biz.Pas_patient_flag)))
            sql.AppendLine(String.Format(", pas_contact_flag = {0}", Utility.ToSQLValue(biz.Pas_contact_flag)))
            sql.AppendLine(String.Format(", pas_todo_flag = {0}", Utility.ToSQLValue(biz.Pas_todo_flag)))
            sql.AppendLine(String.Format(", pas_memo_flag = {0}", Utility.ToSQLValue(biz.Pas_memo_flag)))
            sql.AppendLine(String.Format(", pas_reservation_flag = {0}", Utility.ToSQLValue(biz.Pas_reservation_flag)))
            sql.AppendLine(String.Format(", pas_medicalrecord_flag = {0}", Utility.ToSQLValue(biz.Pas_medicalrecord_flag)))
            sql.AppendLine(String.Format(", pas_image_flag = {0}", Utility.ToSQLValue(biz.Pas_image_flag)))
            sql.AppendLine(String.Format(", pas_account_flag = {0}", Utility.ToSQLValue(biz.Pas_account_flag)))
            sql.AppendLine(String.Format(", pas_file_flag = {0}", Utility.ToSQLValue(biz.Pas_file_flag)))
            sql.AppendLine(String.Format(", pas_course_flag = {0}", Utility.ToSQLValue(biz.Pas_course_flag)))
            sql.AppendLine(String.Format(", pas_calendar_flag = {0}", Utility.ToSQLValue(biz.Pas_calendar_flag)))
            sql.AppendLine(String.Format(", pas_insurance_flag = {0}", Utility.ToSQLValue(biz.Pas_insurance_flag)))
            sql.AppendLine(String.Format(", pas_insurance_practice_flag = {0}", Utility.ToSQLValue(biz.Pas_insurance_practice_flag)))
            sql.AppendLine(String.Format(", pas_insurance_account_flag = {0}", Utility.ToSQLValue(biz.Pas_insurance_account_flag)))
            sql.AppendLine(String.Format(", sender_address = {0}", Utility.ToSQLValue(biz.Sender_address)))
            sql.AppendLine(String.Format(", smtp_server = {0}", Utility.ToSQLValue(biz.Smtp_server)))
            sql.AppendLine(String.Format(", license_db = {0}", Utility.ToSQLValue(biz.License_db)))
            sql.AppendLine(String.Format(", license_count = {0}", Utility.ToSQLValue(biz.License_count)))
            sql.AppendLine(String.Format(", license_support_date = {0}", Utility.ToSQLValue(biz.License_support_date)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSQLValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSQLValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", reservation_compulsory_input_flag = {0}", Utility.ToSQLValue(biz.Reservation_compulsory_input_flag)))
            sql.AppendLine(String.Format(", clinic_code = {0}", Utility.ToSQLValue(biz.Clinic_code)))
            sql.AppendLine(String.Format(", clinic_receipt_name = {0}", Utility.ToSQLValue(biz.Clinic_receipt_name)))
            sql.AppendLine(String.Format(", establish = {0}", Utility.ToSQLValue(biz.Establish)))
            sql.AppendLine(String.Format(", medical_kbn = {0}", Utility.ToSQLValue(biz.Medical_kbn)))
            sql.AppendLine(String.Format(", prefecture_code = {0}", Utility.ToSQLValue(biz.Prefecture_code)))
            sql.AppendLine(String.Format(", syoho_kbn = {0}", Utility.ToSQLValue(biz.Syoho_kbn)))
            sql.AppendLine(String.Format(", medical_no_digits = {0}", Utility.ToSQLValue(biz.Medical_no_digits)))
            sql.AppendLine(String.Format(", option_eye_flag = {0}", Utility.ToSQLValue(biz.Option_eye_flag)))
            sql.AppendLine(String.Format(", option_qrcode_flag = {0}", Utility.ToSQLValue(biz.Option_qrcode_flag)))
            sql.AppendLine(String.Format(", option_multi_server_flag = {0}", Utility.ToSQLValue(biz.Option_multi_server_flag)))
            sql.AppendLine(String.Format(", option_migrated_flag = {0}", Utility.ToSQLValue(biz.Option_migrated_flag)))
            sql.AppendLine(String.Format(", generic_kbn = {0}", Utility.ToSQLValue(biz.Generic_kbn)))
            sql.AppendLine(String.Format(", option_interview_sheet_flag = {0}", Utility.ToSQLValue(biz.Option_interview_sheet_flag)))
            sql.AppendLine(String.Format(", option_dental_formula_flag = {0}", Utility.ToSQLValue(biz.Option_dental_formula_flag)))
            sql.AppendLine(String.Format(", option_kinki_check_flag = {0}", Utility.ToSQLValue(biz.Option_kinki_check_flag)))
            sql.AppendLine(String.Format(", option_examination_card_flag = {0}", Utility.ToSQLValue(biz.Option_examination_card_flag)))
            sql.AppendLine(String.Format(", option_pconnect_flag = {0}", Utility.ToSQLValue(biz.Option_pconnect_flag)))
            sql.AppendLine(String.Format(", option_drugs_info_flag = {0}", Utility.ToSQLValue(biz.Option_drugs_info_flag)))
            sql.AppendLine(String.Format(", accounting_default_kbn = {0}", Utility.ToSQLValue(biz.Accounting_default_kbn)))
            sql.AppendLine(String.Format(", course_expire_day_kbn = {0}", Utility.ToSQLValue(biz.Course_expire_day_kbn)))
            sql.AppendLine(String.Format(", priority_patient_color1 = {0}", Utility.ToSQLValue(biz.Priority_patient_color1)))
            sql.AppendLine(String.Format(", priority_patient_color2 = {0}", Utility.ToSQLValue(biz.Priority_patient_color2)))
            sql.AppendLine(String.Format(", priority_patient_color3 = {0}", Utility.ToSQLValue(biz.Priority_patient_color3)))
            sql.AppendLine(String.Format(", comment_kbn = {0}", Utility.ToSQLValue(biz.Comment_kbn)))
            sql.AppendLine(String.Format(", option_online_reservation_flag = {0}", Utility.ToSQLValue(biz.Option_online_reservation_flag)))
            sql.AppendLine(String.Format(", option_cash_drawer_flag = {0}", Utility.ToSQLValue(biz.Option_cash_drawer_flag)))
            sql.AppendLine(String.Format(", option_cash_change_flag = {0}", Utility.ToSQLValue(biz.Option_cash_change_flag)))
            sql.AppendLine(String.Format(", option_monshin_flag = {0}", Utility.ToSQLValue(biz.Option_monshin_flag)))
            sql.AppendLine(String.Format(", auto_time_kbn = {0}", Utility.ToSQLValue(biz.Auto_time_kbn)))
            sql.AppendLine(String.Format(", discount_decimals_kbn = {0}", Utility.ToSQLValue(biz.Discount_decimals_kbn)))
            sql.AppendLine(String.Format(", medicalrecord71_view_flag = {0}", Utility.ToSQLValue(biz.Medicalrecord71_view_flag)))
            sql.AppendLine(String.Format(", clinic_name_receipt_file = {0}", Utility.ToSQLValue(biz.Clinic_name_receipt_file)))
            sql.AppendLine(String.Format(", option_video_chat_flag = {0}", Utility.ToSQLValue(biz.Option_video_chat_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSQLValue(biz.Base_id)))
            ' create_date and create_user_id are rewritten as well, so the object must still carry
            ' the values it was loaded with for the creation data to survive the update.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSQLValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSQLValue(biz.Create_user_id)))
            ' update_date and update_user_id come straight from the object and are not set here. A
            ' caller who wants them current must assign them before calling.
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSQLValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSQLValue(biz.Update_user_id)))
            ' Setting Data_state to DataState.Deleted and calling this method hides the row from
            ' the filtered reads while keeping it in the table. Delete, by contrast, removes the
            ' row.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSQLValue(biz.Data_state)))
            ' The WHERE clause has no data_state condition, so a row already marked deleted is
            ' still updated. An id with no row matches nothing in the statement.
            sql.Append(String.Format(" WHERE clinic_id = {0}", Utility.ToSQLValue(biz.Clinic_id)))
            DataHandler.Update(sql.ToString())
        End Sub

#End Region

#Region " Delete Methods "

        ''' <summary>
        ''' Delete a record based on the primary key fields
        ''' IMPORTANT: this should be used with great care.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(clinic_id As Int32)
            ' Unlike the filtered reads, this removes the row outright whatever its data_state.
            ' CountAll drops by one only if the removed row was not already marked deleted.
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM clinic WHERE ")
            sql.Append(String.Format("clinic_id = {0}", Utility.ToSqlValue(clinic_id)))
            ' The statement matches nothing when no row has this clinic_id.
            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Delete records based on the WHERE predicate.
        ''' </summary>
        ''' <param name="whereSQL">a custom WHERE clause</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            ' The predicate is required here. It is appended after WHERE with no empty check,
            ' unlike GetByWhere and CountByWhere, and no data_state condition is added, so
            ' matching rows are removed whatever their state.
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM clinic")
            ' whereSQL is inserted verbatim, so it must be a complete condition written against
            ' the table's own column names, with literals rendered the way Utility.ToSqlValue
            ' renders them elsewhere in this class.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

#End Region

#Region " Count Methods "

        ''' <summary>
        ''' Counts clinics not marked deleted, using the same filter text as GetAll and GetTable so
        ''' that the three agree on which rows exist.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count the number of records for a given WHERE predicate
        ''' </summary>
        ''' <param name="whereSQL">a custom WHERE clause</param>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            ' Builds SELECT COUNT(*) with an optional WHERE. As in GetByWhere, a whereSQL of
            ' Nothing throws on Length, and an empty string counts every row, deleted ones
            ' included.
            Dim sql As New StringBuilder()
            ' The trailing space here and the leading space of the WHERE text give a double space,
            ' which the database ignores.
            sql.Append("SELECT COUNT(*) FROM clinic ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' GetScalar's result comes back as an Object and is converted to an Integer with CInt.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

#End Region

#Region " Utility Methods "

        ''' <summary>
        ''' Draws the next value from the clinic_clinic_id_seq sequence with NEXTVAL. Each call uses
        ''' up a value even if no insert follows, so ids can have gaps. Insert does not call this
        ''' method, so the caller must put the value into Clinic_id first.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT NEXTVAL('clinic_clinic_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Computes the next seq as one more than the highest seq among non-deleted rows. Example:
        ''' non-deleted rows with seq 1, 2 and 5 plus a deleted row with seq 7 give 6. With no
        ''' non-deleted rows, COALESCE turns the NULL maximum into 0 and the result is 1.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM clinic")
            ' Deleted rows are left out of the maximum, so their seq values can be handed out
            ' again. In the example above, once a row with seq 6 is added, the next call returns
            ' 7, the same seq the deleted row holds.
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Finds a clinic by base_id among rows not marked deleted, building a predicate and
        ''' reusing GetByWhere's query and mapping. It returns Nothing when nothing matches. If
        ''' several rows share the base_id only the first is returned, and with no ORDER BY the
        ''' database decides which one that is.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByBaseId(base_id As Int32) As Clinic
            Dim sql As New StringBuilder()
            sql.Append(String.Format("base_id = {0}", Utility.ToSqlValue(base_id)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            ' The predicate is never empty here, so GetByWhere takes its WHERE branch and applies
            ' both conditions.
            Dim collection As List(Of Clinic) = GetByWhere(sql.ToString())
            ' An empty list means no match. It is turned into Nothing so that callers test the
            ' result the same way as with GetByPrimaryKey.
            If 0 = collection.Count Then
                Return Nothing
            End If
            Return collection(0)
        End Function
#End Region

    End Class
End Namespace
