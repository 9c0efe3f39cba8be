' Reads reservation line search records from the reservation_line_search_view database view and
' turns each row into either a Reservation_line_search_view object or a row of the typed
' Reservation_line_search_viewTable. Every query is built as SQL text and run through DataHandler.
' The list, table and count methods take a caller-supplied WHERE fragment, and the GetAll,
' GetTable and CountAll wrappers supply a fragment that hides rows whose data_state is Deleted.
' GetBySearchDataByTreatmentHierarchy also joins each line to its treatment's ancestor names from
' the treatment tree and recomputes age from birth date. Extract exposes GetByWhere results
' through IDataExtractable with the same age recalculation, and since the class has no fields,
' nothing is shared between calls.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Read-only access class for the view: it has no insert, update or delete members. Every member
''' except Extract is Shared, so an instance is only needed when the class is used through
''' IDataExtractable.
''' </summary>
Public NotInheritable Class Reservation_line_search_viewManager
	Implements IDataExtractable

#Region "GetByPrimaryKey"
	''' <summary>
	''' The DataObjectMethod attribute lets designer-driven data sources such as ObjectDataSource
	''' list this method as a Select method; False means it is not marked as the default one.
	''' Returns Nothing when no live row has the given id, which callers must check before using the
	''' result.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetByPrimaryKey(ByVal reservation_line_id As Integer) As Reservation_line_search_view
		Dim dt As DataTable
		Dim dr As DataRow
		Dim sqlWhere As New StringBuilder()

		' The key and the Deleted state both go through Utility.ToSqlValue before being placed in
		' the SQL text, so this query takes no raw caller text.
		sqlWhere.Append("SELECT * FROM reservation_line_search_view WHERE ")
		sqlWhere.Append(String.Format("reservation_line_id = {0}", Utility.ToSqlValue(reservation_line_id)))
		' Soft-deleted lines are excluded here, so a deleted id gives the same Nothing result as
		' an id that does not exist.
		sqlWhere.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		dt = DataHandler.GetDataTable(sqlWhere.ToString())
		' The empty result is the only case that returns Nothing; a found row always produces a
		' fully populated object.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read. If the view ever returned several rows for one
		' reservation_line_id, the rest would be ignored silently.
		dr = dt.Rows(0)

		' Each column is copied through the Utility NullTo* helper that matches the property's
		' type, so database nulls never reach the property setters directly. Column names are
		' looked up by string, and a name missing from the view raises an error at run time rather
		' than at compile time.
		Dim viewReservationlinesearch As New Reservation_line_search_view()
		With viewReservationlinesearch
			.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
			.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
			.Patient_id = Utility.NullToZero(dr("Patient_id"))
			.Medical_no = Utility.NullToString(dr("Medical_no"))
			.Patient_name = Utility.NullToString(dr("Patient_name"))
			.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
			' CType from an integer to an enum does no range check, so a code stored in the view
			' with no matching enum member is kept as a bare numeric enum value. The same applies
			' to every *_kbn cast and to Data_state below.
			.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), Enums.MedicalItem)
			.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
			.Treatment_name = Utility.NullToString(dr("Treatment_name"))
			.Course_id = Utility.NullToZero(dr("Course_id"))
			.Actions_id = Utility.NullToZero(dr("Actions_id"))
			.Actions_name = Utility.NullToString(dr("Actions_name"))
			.Room_id = Utility.NullToZero(dr("Room_id"))
			.Room_name = Utility.NullToString(dr("Room_name"))
			.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
			.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
			.Start_time = Utility.NullToString(dr("Start_time"))
			.End_time = Utility.NullToString(dr("End_time"))
			.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
			.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
			.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
			.Current_status_name = Utility.NullToString(dr("Current_status_name"))
			.Accept_time = Utility.NullToDate(dr("Accept_time"))
			.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
			.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), Enums.CourseAccountKbn)
			.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
			.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
			.Birth_name = Utility.NullToString(dr("Birth_name"))
			.Receipt_name = Utility.NullToString(dr("Receipt_name"))
			.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
			.Birth_date = Utility.NullToDate(dr("Birth_date"))
			' Age is taken as stored in the view here. Extract and
			' GetBySearchDataByTreatmentHierarchy instead recompute it from Birth_date when one is
			' present.
			.Age = Utility.NullToZero(dr("Age"))
			.Home_phone = Utility.NullToString(dr("Home_phone"))
			.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
			.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
			.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
			.Fax = Utility.NullToString(dr("Fax"))
			.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
			.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
			.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
			.Mail_personal = Utility.NullToString(dr("Mail_personal"))
			.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
			.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
			.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
			.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
			.Address_home1 = Utility.NullToString(dr("Address_home1"))
			.Address_home2 = Utility.NullToString(dr("Address_home2"))
			.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
			.Other_name = Utility.NullToString(dr("Other_name"))
			.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
			.Address_other1 = Utility.NullToString(dr("Address_other1"))
			.Address_other2 = Utility.NullToString(dr("Address_other2"))
			.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
			.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
			.Precautions = Utility.NullToString(dr("Precautions"))
			.Occupation_name = Utility.NullToString(dr("Occupation_name"))
			.Death_flag = Utility.NullToBool(dr("Death_flag"))
			.Death_date = Utility.NullToDate(dr("Death_date"))
			.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
			.Introduce_name = Utility.NullToString(dr("Introduce_name"))
			.Special_name1 = Utility.NullToString(dr("Special_name1"))
			.Special_name2 = Utility.NullToString(dr("Special_name2"))
			.Special_name3 = Utility.NullToString(dr("Special_name3"))
			.Height = Utility.NullToZeroD(dr("Height"))
			.Weight = Utility.NullToZeroD(dr("Weight"))
			.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
			.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
			.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
			.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
			.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
			.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
			.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
			.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
			.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
			.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
			.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
			.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
			.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
			.Medical_history = Utility.NullToString(dr("Medical_history"))
			.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
			.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
			.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
			.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
			.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
			.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
			.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
			.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
			.Reception_date = Utility.NullToDate(dr("Reception_date"))
			.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
			.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
			.Base_id = Utility.NullToZero(dr("Base_id"))
			.Create_date = Utility.NullToDate(dr("Create_date"))
			.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			.Update_date = Utility.NullToDate(dr("Update_date"))
			.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' Given the filter in the query, Data_state read here can never be Deleted.
			.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
		End With

		Return viewReservationlinesearch
	End Function

#End Region

#Region "GetAll"
	''' <summary>
	''' Shortcut to GetByWhere with only the not-deleted filter, so it returns every live line in
	''' whatever order the database produces, since no ORDER BY is added.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetAll() As List(Of Reservation_line_search_view)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
#End Region

#Region "GetByWhere"
	''' <summary>
	''' Runs a SELECT on the view with the caller's fragment appended verbatim after WHERE. Unlike
	''' GetByPrimaryKey, it adds no data_state filter of its own, so soft-deleted rows are returned
	''' unless the fragment excludes them. The fragment must be valid SQL against the view's
	''' columns.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reservation_line_search_view)
		Dim dt As DataTable
		Dim dr As DataRow
		Dim viewReservationlinesearchs As List(Of Reservation_line_search_view)
		Dim sqlSelect As New StringBuilder()

		sqlSelect.Append("SELECT * FROM reservation_line_search_view")

		' An empty string means no WHERE clause, so every row of the view is returned, deleted
		' ones included. Passing Nothing throws a NullReferenceException at .Length, so callers
		' wanting no filter must pass an empty string.
		If whereSQL.Length > 0 Then
			sqlSelect.Append(" WHERE ")
			sqlSelect.Append(whereSQL)
		End If

		dt = DataHandler.GetDataTable(sqlSelect.ToString())
		' The list is created even when the query yields no rows, so callers get an empty list,
		' never Nothing.
		viewReservationlinesearchs = New List(Of Reservation_line_search_view)()

		' The mapping below repeats the one in GetByPrimaryKey column for column. A column added
		' to the view has to be added to each copy in this class to be visible in every result.
		For Each dr In dt.Rows
			Dim viewReservationlinesearch As New Reservation_line_search_view()
			With viewReservationlinesearch
				.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
				.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
				.Patient_id = Utility.NullToZero(dr("Patient_id"))
				.Medical_no = Utility.NullToString(dr("Medical_no"))
				.Patient_name = Utility.NullToString(dr("Patient_name"))
				.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
				.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), Enums.MedicalItem)
				.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				.Course_id = Utility.NullToZero(dr("Course_id"))
				.Actions_id = Utility.NullToZero(dr("Actions_id"))
				.Actions_name = Utility.NullToString(dr("Actions_name"))
				.Room_id = Utility.NullToZero(dr("Room_id"))
				.Room_name = Utility.NullToString(dr("Room_name"))
				.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
				.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
				.Start_time = Utility.NullToString(dr("Start_time"))
				.End_time = Utility.NullToString(dr("End_time"))
				.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
				.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
				.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
				.Current_status_name = Utility.NullToString(dr("Current_status_name"))
				.Accept_time = Utility.NullToDate(dr("Accept_time"))
				.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
				.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), Enums.CourseAccountKbn)
				.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
				.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
				.Birth_name = Utility.NullToString(dr("Birth_name"))
				.Receipt_name = Utility.NullToString(dr("Receipt_name"))
				.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
				.Birth_date = Utility.NullToDate(dr("Birth_date"))
				.Age = Utility.NullToZero(dr("Age"))
				.Home_phone = Utility.NullToString(dr("Home_phone"))
				.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
				.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
				.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
				.Fax = Utility.NullToString(dr("Fax"))
				.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
				.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
				.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
				.Mail_personal = Utility.NullToString(dr("Mail_personal"))
				.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
				.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
				.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
				.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
				.Address_home1 = Utility.NullToString(dr("Address_home1"))
				.Address_home2 = Utility.NullToString(dr("Address_home2"))
				.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
				.Other_name = Utility.NullToString(dr("Other_name"))
				.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
				.Address_other1 = Utility.NullToString(dr("Address_other1"))
				.Address_other2 = Utility.NullToString(dr("Address_other2"))
				.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
				.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
				.Precautions = Utility.NullToString(dr("Precautions"))
				.Occupation_name = Utility.NullToString(dr("Occupation_name"))
				.Death_flag = Utility.NullToBool(dr("Death_flag"))
				.Death_date = Utility.NullToDate(dr("Death_date"))
				.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
				.Introduce_name = Utility.NullToString(dr("Introduce_name"))
				.Special_name1 = Utility.NullToString(dr("Special_name1"))
				.Special_name2 = Utility.NullToString(dr("Special_name2"))
				.Special_name3 = Utility.NullToString(dr("Special_name3"))
				.Height = Utility.NullToZeroD(dr("Height"))
				.Weight = Utility.NullToZeroD(dr("Weight"))
				.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
				.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
				.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
				.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
				.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
				.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
				.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
				.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
				.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
				.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
				.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
				.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
				.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
				.Medical_history = Utility.NullToString(dr("Medical_history"))
				.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
				.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
				.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
				.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
				.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
				.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
				.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
				.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
				.Reception_date = Utility.NullToDate(dr("Reception_date"))
				.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
				.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
				.Base_id = Utility.NullToZero(dr("Base_id"))
				.Create_date = Utility.NullToDate(dr("Create_date"))
				.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				.Update_date = Utility.NullToDate(dr("Update_date"))
				.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' The plain view has no treatment hierarchy columns, so the five level names are
				' set to empty strings. Code that displays them sees blanks rather than nulls.
				' Only GetBySearchDataByTreatmentHierarchy fills them with real names.
				.Treatment_p1_name = String.Empty
				.Treatment_p2_name = String.Empty
				.Treatment_p3_name = String.Empty
				.Treatment_p4_name = String.Empty
				.Treatment_p5_name = String.Empty
				.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			End With

			viewReservationlinesearchs.Add(viewReservationlinesearch)
		Next
		Return viewReservationlinesearchs
	End Function
#End Region

#Region "GetByTable"
	''' <summary>
	''' Typed-table counterpart of GetAll: it applies the not-deleted filter and returns rows in an
	''' unspecified order.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetTable() As Reservation_line_search_viewTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Same query rules as GetByWhere: the fragment is appended verbatim, an empty string returns
	''' every row including deleted ones, and Nothing throws at .Length. The result is a typed
	''' DataTable, suited to binding and to DataTable-based code.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Reservation_line_search_viewTable
		Dim dt As DataTable
		Dim dr As DataRow
		Dim sqlSelect As New StringBuilder()

		sqlSelect.Append("SELECT * FROM reservation_line_search_view")

		If whereSQL.Length > 0 Then
			sqlSelect.Append(" WHERE ")
			sqlSelect.Append(whereSQL)
		End If

		dt = DataHandler.GetDataTable(sqlSelect.ToString())
		Dim viewReservationlinesearchTb As Reservation_line_search_viewTable = New Reservation_line_search_viewTable()

		For Each dr In dt.Rows
			' NewReservation_line_search_viewRow creates a row that already has the table's schema
			' but is not yet part of the table. It is filled first and only becomes a table row
			' when AddReservation_line_search_viewRow is called at the end of the loop.
			Dim viewReservationlinesearchR As Reservation_line_search_viewRow = viewReservationlinesearchTb.NewReservation_line_search_viewRow()

			viewReservationlinesearchR.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
			viewReservationlinesearchR.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
			viewReservationlinesearchR.Patient_id = Utility.NullToZero(dr("Patient_id"))
			viewReservationlinesearchR.Medical_no = Utility.NullToString(dr("Medical_no"))
			viewReservationlinesearchR.Patient_name = Utility.NullToString(dr("Patient_name"))
			viewReservationlinesearchR.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
			viewReservationlinesearchR.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), Enums.MedicalItem)
			viewReservationlinesearchR.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
			viewReservationlinesearchR.Treatment_name = Utility.NullToString(dr("Treatment_name"))
			viewReservationlinesearchR.Course_id = Utility.NullToZero(dr("Course_id"))
			viewReservationlinesearchR.Actions_id = Utility.NullToZero(dr("Actions_id"))
			viewReservationlinesearchR.Actions_name = Utility.NullToString(dr("Actions_name"))
			viewReservationlinesearchR.Room_id = Utility.NullToZero(dr("Room_id"))
			viewReservationlinesearchR.Room_name = Utility.NullToString(dr("Room_name"))
			viewReservationlinesearchR.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
			viewReservationlinesearchR.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
			viewReservationlinesearchR.Start_time = Utility.NullToString(dr("Start_time"))
			viewReservationlinesearchR.End_time = Utility.NullToString(dr("End_time"))
			viewReservationlinesearchR.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
			viewReservationlinesearchR.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
			viewReservationlinesearchR.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
			viewReservationlinesearchR.Current_status_name = Utility.NullToString(dr("Current_status_name"))
			viewReservationlinesearchR.Accept_time = Utility.NullToDate(dr("Accept_time"))
			viewReservationlinesearchR.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
			viewReservationlinesearchR.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), Enums.CourseAccountKbn)
			viewReservationlinesearchR.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
			viewReservationlinesearchR.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
			viewReservationlinesearchR.Birth_name = Utility.NullToString(dr("Birth_name"))
			viewReservationlinesearchR.Receipt_name = Utility.NullToString(dr("Receipt_name"))
			viewReservationlinesearchR.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
			viewReservationlinesearchR.Birth_date = Utility.NullToDate(dr("Birth_date"))
			viewReservationlinesearchR.Age = Utility.NullToZero(dr("Age"))
			viewReservationlinesearchR.Home_phone = Utility.NullToString(dr("Home_phone"))
			viewReservationlinesearchR.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
			viewReservationlinesearchR.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
			viewReservationlinesearchR.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
			viewReservationlinesearchR.Fax = Utility.NullToString(dr("Fax"))
			viewReservationlinesearchR.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
			viewReservationlinesearchR.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
			viewReservationlinesearchR.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
			viewReservationlinesearchR.Mail_personal = Utility.NullToString(dr("Mail_personal"))
			viewReservationlinesearchR.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
			viewReservationlinesearchR.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
			viewReservationlinesearchR.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
			viewReservationlinesearchR.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
			viewReservationlinesearchR.Address_home1 = Utility.NullToString(dr("Address_home1"))
			viewReservationlinesearchR.Address_home2 = Utility.NullToString(dr("Address_home2"))
			viewReservationlinesearchR.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
			viewReservationlinesearchR.Other_name = Utility.NullToString(dr("Other_name"))
			viewReservationlinesearchR.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
			viewReservationlinesearchR.Address_other1 = Utility.NullToString(dr("Address_other1"))
			viewReservationlinesearchR.Address_other2 = Utility.NullToString(dr("Address_other2"))
			viewReservationlinesearchR.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
			viewReservationlinesearchR.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
			viewReservationlinesearchR.Precautions = Utility.NullToString(dr("Precautions"))
			viewReservationlinesearchR.Occupation_name = Utility.NullToString(dr("Occupation_name"))
			viewReservationlinesearchR.Death_flag = Utility.NullToBool(dr("Death_flag"))
			viewReservationlinesearchR.Death_date = Utility.NullToDate(dr("Death_date"))
			viewReservationlinesearchR.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
			viewReservationlinesearchR.Introduce_name = Utility.NullToString(dr("Introduce_name"))
			viewReservationlinesearchR.Special_name1 = Utility.NullToString(dr("Special_name1"))
			viewReservationlinesearchR.Special_name2 = Utility.NullToString(dr("Special_name2"))
			viewReservationlinesearchR.Special_name3 = Utility.NullToString(dr("Special_name3"))
			viewReservationlinesearchR.Height = Utility.NullToZeroD(dr("Height"))
			viewReservationlinesearchR.Weight = Utility.NullToZeroD(dr("Weight"))
			viewReservationlinesearchR.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
			viewReservationlinesearchR.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
			viewReservationlinesearchR.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
			viewReservationlinesearchR.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
			viewReservationlinesearchR.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
			viewReservationlinesearchR.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
			viewReservationlinesearchR.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
			viewReservationlinesearchR.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
			viewReservationlinesearchR.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
			viewReservationlinesearchR.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
			viewReservationlinesearchR.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
			viewReservationlinesearchR.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
			viewReservationlinesearchR.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
			viewReservationlinesearchR.Medical_history = Utility.NullToString(dr("Medical_history"))
			viewReservationlinesearchR.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
			viewReservationlinesearchR.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
			viewReservationlinesearchR.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
			viewReservationlinesearchR.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
			viewReservationlinesearchR.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
			viewReservationlinesearchR.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
			viewReservationlinesearchR.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
			viewReservationlinesearchR.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
			viewReservationlinesearchR.Reception_date = Utility.NullToDate(dr("Reception_date"))
			viewReservationlinesearchR.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
			viewReservationlinesearchR.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
			viewReservationlinesearchR.Base_id = Utility.NullToZero(dr("Base_id"))
			viewReservationlinesearchR.Create_date = Utility.NullToDate(dr("Create_date"))
			viewReservationlinesearchR.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			viewReservationlinesearchR.Update_date = Utility.NullToDate(dr("Update_date"))
			viewReservationlinesearchR.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			viewReservationlinesearchR.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			' Adding after all columns are set means the table never contains a partly filled row.
			' Leaving this call out would return a table with no rows even though the query found
			' matches.
			viewReservationlinesearchTb.AddReservation_line_search_viewRow(viewReservationlinesearchR)
		Next
		Return viewReservationlinesearchTb
	End Function
#End Region

#Region "Count"

	''' <summary>
	''' Counts live lines only, matching the filter used by GetAll and GetTable, so the count equals
	''' the size of GetAll's list if the data does not change between the two calls.
	''' </summary>
	Public Overloads Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Same WHERE-fragment rules as GetByWhere. An empty fragment counts every row of the view,
	''' soft-deleted ones included.
	''' </summary>
	Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim count As Integer
		Dim sqlCount As New StringBuilder()

		sqlCount.Append("SELECT COUNT(*) FROM reservation_line_search_view ")
		If whereSQL.Length > 0 Then
			sqlCount.Append(" WHERE ")
			sqlCount.Append(whereSQL)
		End If

		' COUNT(*) always yields a single number, even zero when nothing matches, so the scalar
		' can be converted to Integer. CInt would throw only if the count exceeded the Integer
		' range.
		count = CInt(DataHandler.GetScalar(sqlCount.ToString()))
		Return count
	End Function
#End Region

#Region "Extract"
	''' <summary>
	''' Implements IDataExtractable by loading GetByWhere results for the fragment in e.WhereSQL.
	''' Deleted rows are returned unless that fragment excludes them. Each item is returned typed as
	''' Model, which the cast below requires Reservation_line_search_view to be compatible with.
	''' </summary>
	Public Function Extract(e As DataExtractEventArgs) As List(Of Model) Implements IDataExtractable.Extract
		Dim list As List(Of Model) = New List(Of Model)()
		For Each duplicate As Reservation_line_search_view In GetByWhere(e.WhereSQL)
			' DateTime.MinValue is treated as "no birth date". For those rows the Age read from
			' the view is kept; otherwise it is recomputed against today's date. For example, a
			' birth date ten years and one day before today gives an age based on today rather
			' than on when the view's value was computed, as worked out by Utility.GetAge.
			If duplicate.Birth_date <> DateTime.MinValue AndAlso duplicate.Birth_date <> DateTime.MinValue Then
				duplicate.Age = Utility.GetAge(duplicate.Birth_date, DateAndTime.Today)
			End If
			' The cast only changes the static type. The objects in the list are the same
			' instances that GetByWhere built, with Age already updated.
			list.Add(CType(duplicate, Model))
		Next
		Return list
	End Function
#End Region

#Region "GetBySearchData"

	''' <summary>
	''' Returns view rows joined with the names of up to five levels of their treatment's ancestry,
	''' ordered by patient_id. The caller's fragment is applied after the join, so it can reference
	''' either side. treatment_id exists both in c and in split_treatment_tb, so an unqualified
	''' treatment_id in the fragment is ambiguous; use c.treatment_id. No data_state filter is added
	''' here either.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Overloads Shared Function GetBySearchDataByTreatmentHierarchy(ByVal whereSQL As String) As List(Of Reservation_line_search_view)
		Dim dt As DataTable
		Dim dr As DataRow
		Dim viewReservationlinesearchs As List(Of Reservation_line_search_view)
		Dim sqlSelect As New StringBuilder()

		' c.* brings every view column, and the five treatment_pN_name columns come from the
		' hierarchy subquery. The mapping below reads them back as Treatment_p1_name to
		' Treatment_p5_name.
		sqlSelect.Append("SELECT c.*,")
		sqlSelect.Append("split_treatment_tb.treatment_p1_name, ")
		sqlSelect.Append("split_treatment_tb.treatment_p2_name, ")
		sqlSelect.Append("split_treatment_tb.treatment_p3_name, ")
		sqlSelect.Append("split_treatment_tb.treatment_p4_name, ")
		sqlSelect.Append("split_treatment_tb.treatment_p5_name ")
		sqlSelect.Append(" from reservation_line_search_view  c left join  ")
		' A recursive common table expression walks the treatment table top-down, producing one
		' row per reachable treatment with its depth and the names along its path. It is wrapped
		' in two nested subselects so that the result can be used as a derived table in the LEFT
		' JOIN.
		sqlSelect.Append("( select * from (WITH recursive t1 AS ")
		sqlSelect.Append("(  ")
		sqlSelect.Append("       SELECT treatment_id, ")
		sqlSelect.Append("              parent_treatment_id, ")
		' Anchor rows are top-level treatments: level 1, with their own name as p1 and empty
		' strings for p2 to p5. The empty strings give the later CASE branches a value to carry
		' forward.
		sqlSelect.Append("              1              AS level , ")
		sqlSelect.Append("              treatment_name AS treatment_p1_name , ")
		sqlSelect.Append("              ''             AS treatment_p2_name , ")
		sqlSelect.Append("              ''             AS treatment_p3_name , ")
		sqlSelect.Append("              ''             AS treatment_p4_name , ")
		sqlSelect.Append("              ''             AS treatment_p5_name  ")
		sqlSelect.Append("       FROM   treatment  ")
		' Only treatments with parent_treatment_id = 0 start a path, so a treatment whose chain of
		' parents never reaches a 0 parent never appears in t1. Its reservation lines get null
		' hierarchy names from the LEFT JOIN.
		sqlSelect.Append("       WHERE  parent_treatment_id = 0  ")
		sqlSelect.Append("       UNION ALL  ")
		sqlSelect.Append("       SELECT g.treatment_id,  ")
		sqlSelect.Append("              g.parent_treatment_id, ")
		' Each recursive step attaches the children of rows already found, one level deeper. p1 is
		' always copied from the root, so every row in a tree shares the same p1.
		sqlSelect.Append("              t1.level + 1    AS level ,  ")
		sqlSelect.Append("              t1.treatment_p1_name AS treatment_p1_name, ")
		' The child's own name goes into the slot after its parent's level, and all other slots
		' are copied from the parent. Example: root Massage (level 1), child Back (level 2) and
		' grandchild Lower (level 3) give Lower the names p1 Massage, p2 Back, p3 Lower, with p4
		' and p5 empty. A level 6 or deeper treatment matches none of the CASE branches, so it
		' only inherits its parent's five names.
		sqlSelect.Append("              CASE WHEN t1.level = 1 THEN g.treatment_name ELSE t1.treatment_p2_name END AS treatment_p2_name, ")
		sqlSelect.Append("              CASE WHEN t1.level = 2 THEN g.treatment_name ELSE t1.treatment_p3_name END AS treatment_p3_name, ")
		sqlSelect.Append("              CASE WHEN t1.level = 3 THEN g.treatment_name ELSE t1.treatment_p4_name END AS treatment_p4_name, ")
		sqlSelect.Append("              CASE WHEN t1.level = 4 THEN g.treatment_name ELSE t1.treatment_p5_name END AS treatment_p5_name ")
		sqlSelect.Append("       FROM   treatment g,  ")
		sqlSelect.Append("              t1  ")
		sqlSelect.Append("       WHERE  g.parent_treatment_id = t1.treatment_id )  ")
		sqlSelect.Append(" SELECT *  ")
		sqlSelect.Append(" FROM   t1) as s) as split_treatment_tb ")
		' A LEFT JOIN keeps every view row even when its treatment is missing from the hierarchy.
		' In that case the five name columns are null, and Utility.NullToString handles them
		' during mapping.
		sqlSelect.Append(" on split_treatment_tb.treatment_id = c.treatment_id ")

		' The caller's fragment goes after the whole join, so it filters the joined rows and can
		' test hierarchy names as well as view columns. An empty string adds no filter, and
		' Nothing throws at .Length.
		If whereSQL.Length > 0 Then
			sqlSelect.Append(" WHERE ")
			sqlSelect.Append(whereSQL)
		End If

		' Rows are grouped by patient_id, which exists only in the view, so it is not ambiguous.
		' Order among one patient's lines is not defined by this clause.
		sqlSelect.Append(" order by  patient_id    ")

		dt = DataHandler.GetDataTable(sqlSelect.ToString())
		viewReservationlinesearchs = New List(Of Reservation_line_search_view)()

		For Each dr In dt.Rows
			Dim viewReservationlinesearch As New Reservation_line_search_view()
			With viewReservationlinesearch
				.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
				.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
				.Patient_id = Utility.NullToZero(dr("Patient_id"))
				.Medical_no = Utility.NullToString(dr("Medical_no"))
				.Patient_name = Utility.NullToString(dr("Patient_name"))
				.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
				.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), Enums.MedicalItem)
				.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
				.Treatment_name = Utility.NullToString(dr("Treatment_name"))
				.Course_id = Utility.NullToZero(dr("Course_id"))
				.Actions_id = Utility.NullToZero(dr("Actions_id"))
				.Actions_name = Utility.NullToString(dr("Actions_name"))
				.Room_id = Utility.NullToZero(dr("Room_id"))
				.Room_name = Utility.NullToString(dr("Room_name"))
				.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
				.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
				.Start_time = Utility.NullToString(dr("Start_time"))
				.End_time = Utility.NullToString(dr("End_time"))
				.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
				.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
				.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
				.Current_status_name = Utility.NullToString(dr("Current_status_name"))
				.Accept_time = Utility.NullToDate(dr("Accept_time"))
				.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
				.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), Enums.CourseAccountKbn)
				.Patient_name_kana = Utility.NullToString(dr("Patient_name_kana"))
				.Marriage_flag = Utility.NullToBool(dr("Marriage_flag"))
				.Birth_name = Utility.NullToString(dr("Birth_name"))
				.Receipt_name = Utility.NullToString(dr("Receipt_name"))
				.Sex_kbn = CType(Utility.NullToZero(dr("Sex_kbn")), Enums.Sex)
				.Birth_date = Utility.NullToDate(dr("Birth_date"))
				' Rows with a real birth date get an age computed against today's date. Rows whose
				' birth date maps to DateTime.MinValue fall back to the Age stored in the view, so
				' Age may mix computed values and stored ones within one result.
				If .Birth_date <> DateTime.MinValue AndAlso .Birth_date <> DateTime.MinValue Then
					.Age = Utility.GetAge(.Birth_date, DateAndTime.Today)
				Else
					.Age = Utility.NullToZero(dr("Age"))
				End If
				.Home_phone = Utility.NullToString(dr("Home_phone"))
				.Contactable_home_phone_flag = Utility.NullToBool(dr("Contactable_home_phone_flag"))
				.Mobile_phone = Utility.NullToString(dr("Mobile_phone"))
				.Contactable_mobile_phone_flag = Utility.NullToBool(dr("Contactable_mobile_phone_flag"))
				.Fax = Utility.NullToString(dr("Fax"))
				.Contactable_fax_flag = Utility.NullToBool(dr("Contactable_fax_flag"))
				.Call_by_kbn = CType(Utility.NullToZero(dr("Call_by_kbn")), Enums.CallBy)
				.Call_by_memo = Utility.NullToString(dr("Call_by_memo"))
				.Mail_personal = Utility.NullToString(dr("Mail_personal"))
				.Mail_personal_allowed_flag = Utility.NullToBool(dr("Mail_personal_allowed_flag"))
				.Mail_mobile = Utility.NullToString(dr("Mail_mobile"))
				.Mail_mobile_allowed_flag = Utility.NullToBool(dr("Mail_mobile_allowed_flag"))
				.Zip_code_home = Utility.NullToString(dr("Zip_code_home"))
				.Address_home1 = Utility.NullToString(dr("Address_home1"))
				.Address_home2 = Utility.NullToString(dr("Address_home2"))
				.Dm_home_flag = Utility.NullToBool(dr("Dm_home_flag"))
				.Other_name = Utility.NullToString(dr("Other_name"))
				.Zip_code_other = Utility.NullToString(dr("Zip_code_other"))
				.Address_other1 = Utility.NullToString(dr("Address_other1"))
				.Address_other2 = Utility.NullToString(dr("Address_other2"))
				.Dm_other_flag = Utility.NullToBool(dr("Dm_other_flag"))
				.First_visit_date = Utility.NullToDate(dr("First_visit_date"))
				.Precautions = Utility.NullToString(dr("Precautions"))
				.Occupation_name = Utility.NullToString(dr("Occupation_name"))
				.Death_flag = Utility.NullToBool(dr("Death_flag"))
				.Death_date = Utility.NullToDate(dr("Death_date"))
				.Point_member_flag = Utility.NullToBool(dr("Point_member_flag"))
				.Introduce_name = Utility.NullToString(dr("Introduce_name"))
				.Special_name1 = Utility.NullToString(dr("Special_name1"))
				.Special_name2 = Utility.NullToString(dr("Special_name2"))
				.Special_name3 = Utility.NullToString(dr("Special_name3"))
				.Height = Utility.NullToZeroD(dr("Height"))
				.Weight = Utility.NullToZeroD(dr("Weight"))
				.Blood_rhway_kbn = CType(Utility.NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
				.Blood_abway_kbn = CType(Utility.NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
				.Smoking_flag = Utility.NullToBool(dr("Smoking_flag"))
				.Smoking_detail = Utility.NullToString(dr("Smoking_detail"))
				.Drinking_flag = Utility.NullToBool(dr("Drinking_flag"))
				.Drinking_detail = Utility.NullToString(dr("Drinking_detail"))
				.Infection_name1 = Utility.NullToString(dr("Infection_name1"))
				.Infection_name2 = Utility.NullToString(dr("Infection_name2"))
				.Infection_name3 = Utility.NullToString(dr("Infection_name3"))
				.Allergy_name1 = Utility.NullToString(dr("Allergy_name1"))
				.Allergy_name2 = Utility.NullToString(dr("Allergy_name2"))
				.Allergy_name3 = Utility.NullToString(dr("Allergy_name3"))
				.Infection_remarks = Utility.NullToString(dr("Infection_remarks"))
				.Medical_history = Utility.NullToString(dr("Medical_history"))
				.Other_clinic_time_1 = Utility.NullToString(dr("Other_clinic_time_1"))
				.Other_clinic_content_1 = Utility.NullToString(dr("Other_clinic_content_1"))
				.Other_clinic_time_2 = Utility.NullToString(dr("Other_clinic_time_2"))
				.Other_clinic_content_2 = Utility.NullToString(dr("Other_clinic_content_2"))
				.Staff_job_name1 = Utility.NullToString(dr("Staff_job_name1"))
				.Staff_name1 = Utility.NullToString(dr("Staff_name1"))
				.Staff_job_name2 = Utility.NullToString(dr("Staff_job_name2"))
				.Staff_name2 = Utility.NullToString(dr("Staff_name2"))
				.Reception_date = Utility.NullToDate(dr("Reception_date"))
				.Patient_pconnect_id = Utility.NullToZero(dr("Patient_pconnect_id"))
				.Patient_pconnect_create_date = Utility.NullToDate(dr("Patient_pconnect_create_date"))
				.Base_id = Utility.NullToZero(dr("Base_id"))
				.Create_date = Utility.NullToDate(dr("Create_date"))
				.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				.Update_date = Utility.NullToDate(dr("Update_date"))
				.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' These five values come from the joined hierarchy. For an unmatched treatment
				' they arrive as null. For levels below a treatment's depth they are the empty
				' strings set in the anchor row.
				.Treatment_p1_name = Utility.NullToString(dr("Treatment_p1_name"))
				.Treatment_p2_name = Utility.NullToString(dr("Treatment_p2_name"))
				.Treatment_p3_name = Utility.NullToString(dr("Treatment_p3_name"))
				.Treatment_p4_name = Utility.NullToString(dr("Treatment_p4_name"))
				.Treatment_p5_name = Utility.NullToString(dr("Treatment_p5_name"))
				.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			End With
			viewReservationlinesearchs.Add(viewReservationlinesearch)
		Next
		Return viewReservationlinesearchs
	End Function

#End Region

End Class
End Namespace
