Imports Microsoft.VisualBasic
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Manager for the [medicalrecord_search_view] table
''' </summary>
Public NotInheritable Class Medicalrecord_search_viewManager
	Implements IDataExtractable
	''' <summary>
	''' Gets a Medicalrecord_search_view instance, filled with values by primary key
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal medicalrecord_id As Integer) As Medicalrecord_search_view

        ' GetByPrimaryKey builds one SELECT against the view that must match both the given id and
        ' a data_state other than the Deleted enum value. A soft-deleted record therefore comes
        ' back as Nothing, exactly like an id that does not exist. Both values go through
        ' ToSqlValue before being spliced into the SQL text.
        Dim sql AS New System.Text.StringBuilder
        sql.Append("SELECT * FROM medicalrecord_search_view WHERE ")
		' The integer id is rendered by ToSqlValue rather than concatenated directly, so any
		' formatting rule for SQL literals stays in that one helper shared by every query in this
		' class.
		sql.Append(String.Format("medicalrecord_id = {0}", ToSqlValue(medicalrecord_id)))
		' The leading space before AND is what separates this clause from the id comparison. The
		' Deleted value is the same filter that GetAll, GetTable and CountAll pass to their
		' By-Where counterparts, so all four agree on which rows count as live.
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		' The whole result comes back in one round trip as a DataTable. No explicit connection or
		' reader handling appears in this class; DataHandler does the execution.
		Dim dt AS DataTable = DataHandler.GetDataTable(sql.ToString())
		' An empty result returns Nothing instead of an empty object. Unlike the list and table
		' methods, callers of GetByPrimaryKey must test for Nothing before reading any property.
		IF dt.Rows.Count = 0 THEN
			Return Nothing
		End IF
		
		' Only the first row is read. If the view ever returned more than one row for the same
		' medicalrecord_id, the extra rows would be ignored silently.
		Dim dr AS DataRow = dt.Rows(0)
		' The assignments below copy every view column into the matching property, looking each
		' column up by name. A renamed or dropped column makes the DataRow indexer throw at run
		' time rather than at compile time. The same column list is repeated in GetByWhere and
		' GetTableByWhere, so a column added to the view has to be added in all three places to
		' keep the results consistent.
		Dim res As New Medicalrecord_search_view
		' The helper is chosen by property kind. NullToZero handles ids and the _kbn codes,
		' NullToString handles text, NullToBool handles the _flag columns, NullToDate handles
		' dates, and NullToZeroD handles Height and Weight. Keep that pairing when a column's type
		' changes.
		res.Medicalrecord_id = NullToZero(dr("Medicalrecord_id"))
		res.Patient_id = NullToZero(dr("Patient_id"))
		res.Medical_no = NullToString(dr("Medical_no"))
		res.Patient_name = NullToString(dr("Patient_name"))
		res.Medicalrecord_category_id = NullToZero(dr("Medicalrecord_category_id"))
		res.Medicalrecord_category_name = NullToString(dr("Medicalrecord_category_name"))
		res.Seq = NullToZero(dr("Seq"))
		res.File_id = NullToZero(dr("File_id"))
		res.Patient_name_kana = NullToString(dr("Patient_name_kana"))
		res.Marriage_flag = NullToBool(dr("Marriage_flag"))
		res.Birth_name = NullToString(dr("Birth_name"))
		res.Receipt_name = NullToString(dr("Receipt_name"))
		res.Sex_kbn = NullToZero(dr("Sex_kbn"))
		res.Birth_date = NullToDate(dr("Birth_date"))
		' Age is taken as stored in the view. Only Extract replaces it with a value computed from
		' Birth_date.
		res.Age = NullToZero(dr("Age"))
		res.Home_phone = NullToString(dr("Home_phone"))
		res.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
		res.Mobile_phone = NullToString(dr("Mobile_phone"))
		res.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
		res.Fax = NullToString(dr("Fax"))
		res.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
		res.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
		res.Call_by_memo = NullToString(dr("Call_by_memo"))
		res.Mail_personal = NullToString(dr("Mail_personal"))
		res.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
		res.Mail_mobile = NullToString(dr("Mail_mobile"))
		res.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
		res.Zip_code_home = NullToString(dr("Zip_code_home"))
		res.Address_home1 = NullToString(dr("Address_home1"))
		res.Address_home2 = NullToString(dr("Address_home2"))
		res.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
		res.Other_name = NullToString(dr("Other_name"))
		res.Zip_code_other = NullToString(dr("Zip_code_other"))
		res.Address_other1 = NullToString(dr("Address_other1"))
		res.Address_other2 = NullToString(dr("Address_other2"))
		res.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
		res.First_visit_date = NullToDate(dr("First_visit_date"))
		res.Precautions = NullToString(dr("Precautions"))
		res.Occupation_name = NullToString(dr("Occupation_name"))
		res.Death_flag = NullToBool(dr("Death_flag"))
		res.Death_date = NullToDate(dr("Death_date"))
		res.Point_member_flag = NullToBool(dr("Point_member_flag"))
		res.Introduce_name = NullToString(dr("Introduce_name"))
		res.Special_name1 = NullToString(dr("Special_name1"))
		res.Special_name2 = NullToString(dr("Special_name2"))
		res.Special_name3 = NullToString(dr("Special_name3"))
		' Height and Weight are the only columns mapped with NullToZeroD rather than NullToZero,
		' which keeps them distinct from the integer-coded fields.
		res.Height = NullToZeroD(dr("Height"))
		res.Weight = NullToZeroD(dr("Weight"))
		res.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
		res.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
		res.Smoking_flag = NullToBool(dr("Smoking_flag"))
		res.Smoking_detail = NullToString(dr("Smoking_detail"))
		res.Drinking_flag = NullToBool(dr("Drinking_flag"))
		res.Drinking_detail = NullToString(dr("Drinking_detail"))
		res.Infection_name1 = NullToString(dr("Infection_name1"))
		res.Infection_name2 = NullToString(dr("Infection_name2"))
		res.Infection_name3 = NullToString(dr("Infection_name3"))
		res.Allergy_name1 = NullToString(dr("Allergy_name1"))
		res.Allergy_name2 = NullToString(dr("Allergy_name2"))
		res.Allergy_name3 = NullToString(dr("Allergy_name3"))
		res.Infection_remarks = NullToString(dr("Infection_remarks"))
		res.Medical_history = NullToString(dr("Medical_history"))
		res.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
		res.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
		res.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
		res.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
		res.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
		res.Staff_name1 = NullToString(dr("Staff_name1"))
		res.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
		res.Staff_name2 = NullToString(dr("Staff_name2"))
		res.Reception_date = NullToDate(dr("Reception_date"))
		res.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
		res.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
		res.Base_id = NullToZero(dr("Base_id"))
		res.Create_date = NullToDate(dr("Create_date"))
		res.Create_user_id = NullToZero(dr("Create_user_id"))
		res.Update_date = NullToDate(dr("Update_date"))
		res.Update_user_id = NullToZero(dr("Update_user_id"))
		' Data_state is still copied even though the WHERE clause excluded Deleted, so the object
		' carries whichever non-deleted state the row holds.
		res.Data_state = NullToZero(dr("Data_state"))
		Return res
	End Function

	''' <summary>
	''' Gets a list of Medicalrecord_search_view instances
	''' Returns a empty list in no records where found.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Medicalrecord_search_view)
		' GetAll adds only the soft-delete filter and delegates to GetByWhere. "All" therefore
		' means every non-deleted row, and an empty list is returned when none exist.
		Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	''' <summary>
	''' Gets a list of Medicalrecord_search_view instances filtered by the SQL where
	''' Returns a empty list in no records where found.
	''' </summary>
	''' <param name="whereSQL"></param>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalrecord_search_view)
		' GetByWhere appends whereSQL verbatim after WHERE. The caller must supply valid SQL with
		' values already formatted, for example through ToSqlValue. Unlike GetAll, it adds no
		' data_state condition, so a caller that wants deleted rows hidden must include that
		' condition itself.
		Dim sql AS New System.Text.StringBuilder
		sql.Append("SELECT * FROM medicalrecord_search_view")
		' An empty string leaves out the WHERE keyword, so every row of the view is returned,
		' deleted ones included. Passing Nothing raises a NullReferenceException at the Length
		' check.
		IF whereSQL.Length > 0 THEN
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End IF
		
		' No ORDER BY is appended, so the row order is whatever the database returns unless the
		' caller's whereSQL adds one.
		Dim dt AS DataTable = DataHandler.GetDataTable(sql.ToString())
		' The list exists before the loop, so zero matching rows yield an empty list rather than
		' Nothing.
		Dim res AS New List(Of Medicalrecord_search_view)
		
		Dim dr AS DataRow
		' Each DataRow becomes a new, independent instance; nothing is cached or shared between
		' calls.
		FOR EACH dr IN dt.Rows
			Dim instance AS New Medicalrecord_search_view
			' This uses the same column-to-property mapping and helper choices as GetByPrimaryKey.
			instance.Medicalrecord_id = NullToZero(dr("Medicalrecord_id"))
			instance.Patient_id = NullToZero(dr("Patient_id"))
			instance.Medical_no = NullToString(dr("Medical_no"))
			instance.Patient_name = NullToString(dr("Patient_name"))
			instance.Medicalrecord_category_id = NullToZero(dr("Medicalrecord_category_id"))
			instance.Medicalrecord_category_name = NullToString(dr("Medicalrecord_category_name"))
			instance.Seq = NullToZero(dr("Seq"))
			instance.File_id = NullToZero(dr("File_id"))
			instance.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			instance.Marriage_flag = NullToBool(dr("Marriage_flag"))
			instance.Birth_name = NullToString(dr("Birth_name"))
			instance.Receipt_name = NullToString(dr("Receipt_name"))
			instance.Sex_kbn = NullToZero(dr("Sex_kbn"))
			instance.Birth_date = NullToDate(dr("Birth_date"))
			' This is again the stored Age from the view; Extract is the only place that
			' recomputes it.
			instance.Age = NullToZero(dr("Age"))
			instance.Home_phone = NullToString(dr("Home_phone"))
			instance.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			instance.Mobile_phone = NullToString(dr("Mobile_phone"))
			instance.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			instance.Fax = NullToString(dr("Fax"))
			instance.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			instance.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
			instance.Call_by_memo = NullToString(dr("Call_by_memo"))
			instance.Mail_personal = NullToString(dr("Mail_personal"))
			instance.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
			instance.Mail_mobile = NullToString(dr("Mail_mobile"))
			instance.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
			instance.Zip_code_home = NullToString(dr("Zip_code_home"))
			instance.Address_home1 = NullToString(dr("Address_home1"))
			instance.Address_home2 = NullToString(dr("Address_home2"))
			instance.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
			instance.Other_name = NullToString(dr("Other_name"))
			instance.Zip_code_other = NullToString(dr("Zip_code_other"))
			instance.Address_other1 = NullToString(dr("Address_other1"))
			instance.Address_other2 = NullToString(dr("Address_other2"))
			instance.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
			instance.First_visit_date = NullToDate(dr("First_visit_date"))
			instance.Precautions = NullToString(dr("Precautions"))
			instance.Occupation_name = NullToString(dr("Occupation_name"))
			instance.Death_flag = NullToBool(dr("Death_flag"))
			instance.Death_date = NullToDate(dr("Death_date"))
			instance.Point_member_flag = NullToBool(dr("Point_member_flag"))
			instance.Introduce_name = NullToString(dr("Introduce_name"))
			instance.Special_name1 = NullToString(dr("Special_name1"))
			instance.Special_name2 = NullToString(dr("Special_name2"))
			instance.Special_name3 = NullToString(dr("Special_name3"))
			instance.Height = NullToZeroD(dr("Height"))
			instance.Weight = NullToZeroD(dr("Weight"))
			instance.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
			instance.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
			instance.Smoking_flag = NullToBool(dr("Smoking_flag"))
			instance.Smoking_detail = NullToString(dr("Smoking_detail"))
			instance.Drinking_flag = NullToBool(dr("Drinking_flag"))
			instance.Drinking_detail = NullToString(dr("Drinking_detail"))
			instance.Infection_name1 = NullToString(dr("Infection_name1"))
			instance.Infection_name2 = NullToString(dr("Infection_name2"))
			instance.Infection_name3 = NullToString(dr("Infection_name3"))
			instance.Allergy_name1 = NullToString(dr("Allergy_name1"))
			instance.Allergy_name2 = NullToString(dr("Allergy_name2"))
			instance.Allergy_name3 = NullToString(dr("Allergy_name3"))
			instance.Infection_remarks = NullToString(dr("Infection_remarks"))
			instance.Medical_history = NullToString(dr("Medical_history"))
			instance.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
			instance.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
			instance.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
			instance.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
			instance.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
			instance.Staff_name1 = NullToString(dr("Staff_name1"))
			instance.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
			instance.Staff_name2 = NullToString(dr("Staff_name2"))
			instance.Reception_date = NullToDate(dr("Reception_date"))
			instance.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
			instance.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
			instance.Base_id = NullToZero(dr("Base_id"))
			instance.Create_date = NullToDate(dr("Create_date"))
			instance.Create_user_id = NullToZero(dr("Create_user_id"))
			instance.Update_date = NullToDate(dr("Update_date"))
			instance.Update_user_id = NullToZero(dr("Update_user_id"))
			instance.Data_state = NullToZero(dr("Data_state"))
			' Each instance is added only after every property is set, so the list never holds
			' partly filled objects.
			res.Add(instance)
		NEXT
		
		' The list preserves the DataTable's row order.
		Return res
	End Function
	
	''' <summary>
	''' Gets a Medicalrecord_search_viewTable instance filled with all values
	''' Returns a empty instance in no records where found.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Medicalrecord_search_viewTable
		' GetTable mirrors GetAll: it adds the same soft-delete filter and returns the typed table
		' form instead of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	''' <summary>
	''' Gets a Medicalrecord_search_viewTable instance filled with values filtered by the SQL where
	''' Returns a empty instance in no records where found.
	''' </summary>
	''' <param name="whereSQL"></param>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalrecord_search_viewTable
		' The SQL is built exactly as in GetByWhere, with the same rules for empty input, for
		' Nothing and for the absent data_state filter. Only the result container differs.
		Dim sql AS New System.Text.StringBuilder
		sql.Append("SELECT * FROM medicalrecord_search_view")
		IF whereSQL.Length > 0 THEN
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End IF
		
		' The query runs in a single DataHandler call; the raw DataTable is then copied row by row
		' into the typed table.
		Dim dt AS DataTable = DataHandler.GetDataTable(sql.ToString())
		' The typed table is created before the loop, so zero matching rows return an empty table
		' rather than Nothing.
		Dim res AS New Medicalrecord_search_viewTable
		
		Dim dr AS DataRow
		FOR EACH dr IN dt.Rows
			' Each row is created from the result table's own factory method, so it carries that
			' table's schema. It is not attached to the table until the add call at the end of the
			' loop.
			Dim instance AS Medicalrecord_search_viewRow = res.NewMedicalrecord_search_viewRow()
			' The column mapping here must stay identical to the one in GetByWhere and
			' GetByPrimaryKey so that list and table callers see the same values.
			instance.Medicalrecord_id = NullToZero(dr("Medicalrecord_id"))
			instance.Patient_id = NullToZero(dr("Patient_id"))
			instance.Medical_no = NullToString(dr("Medical_no"))
			instance.Patient_name = NullToString(dr("Patient_name"))
			instance.Medicalrecord_category_id = NullToZero(dr("Medicalrecord_category_id"))
			instance.Medicalrecord_category_name = NullToString(dr("Medicalrecord_category_name"))
			instance.Seq = NullToZero(dr("Seq"))
			instance.File_id = NullToZero(dr("File_id"))
			instance.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			instance.Marriage_flag = NullToBool(dr("Marriage_flag"))
			instance.Birth_name = NullToString(dr("Birth_name"))
			instance.Receipt_name = NullToString(dr("Receipt_name"))
			instance.Sex_kbn = NullToZero(dr("Sex_kbn"))
			instance.Birth_date = NullToDate(dr("Birth_date"))
			instance.Age = NullToZero(dr("Age"))
			instance.Home_phone = NullToString(dr("Home_phone"))
			instance.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			instance.Mobile_phone = NullToString(dr("Mobile_phone"))
			instance.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			instance.Fax = NullToString(dr("Fax"))
			instance.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			instance.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
			instance.Call_by_memo = NullToString(dr("Call_by_memo"))
			instance.Mail_personal = NullToString(dr("Mail_personal"))
			instance.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
			instance.Mail_mobile = NullToString(dr("Mail_mobile"))
			instance.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
			instance.Zip_code_home = NullToString(dr("Zip_code_home"))
			instance.Address_home1 = NullToString(dr("Address_home1"))
			instance.Address_home2 = NullToString(dr("Address_home2"))
			instance.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
			instance.Other_name = NullToString(dr("Other_name"))
			instance.Zip_code_other = NullToString(dr("Zip_code_other"))
			instance.Address_other1 = NullToString(dr("Address_other1"))
			instance.Address_other2 = NullToString(dr("Address_other2"))
			instance.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
			instance.First_visit_date = NullToDate(dr("First_visit_date"))
			instance.Precautions = NullToString(dr("Precautions"))
			instance.Occupation_name = NullToString(dr("Occupation_name"))
			instance.Death_flag = NullToBool(dr("Death_flag"))
			instance.Death_date = NullToDate(dr("Death_date"))
			instance.Point_member_flag = NullToBool(dr("Point_member_flag"))
			instance.Introduce_name = NullToString(dr("Introduce_name"))
			instance.Special_name1 = NullToString(dr("Special_name1"))
			instance.Special_name2 = NullToString(dr("Special_name2"))
			instance.Special_name3 = NullToString(dr("Special_name3"))
			instance.Height = NullToZeroD(dr("Height"))
			instance.Weight = NullToZeroD(dr("Weight"))
			instance.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
			instance.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
			instance.Smoking_flag = NullToBool(dr("Smoking_flag"))
			instance.Smoking_detail = NullToString(dr("Smoking_detail"))
			instance.Drinking_flag = NullToBool(dr("Drinking_flag"))
			instance.Drinking_detail = NullToString(dr("Drinking_detail"))
			instance.Infection_name1 = NullToString(dr("Infection_name1"))
			instance.Infection_name2 = NullToString(dr("Infection_name2"))
			instance.Infection_name3 = NullToString(dr("Infection_name3"))
			instance.Allergy_name1 = NullToString(dr("Allergy_name1"))
			instance.Allergy_name2 = NullToString(dr("Allergy_name2"))
			instance.Allergy_name3 = NullToString(dr("Allergy_name3"))
			instance.Infection_remarks = NullToString(dr("Infection_remarks"))
			instance.Medical_history = NullToString(dr("Medical_history"))
			instance.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
			instance.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
			instance.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
			instance.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
			instance.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
			instance.Staff_name1 = NullToString(dr("Staff_name1"))
			instance.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
			instance.Staff_name2 = NullToString(dr("Staff_name2"))
			instance.Reception_date = NullToDate(dr("Reception_date"))
			instance.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
			instance.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
			instance.Base_id = NullToZero(dr("Base_id"))
			instance.Create_date = NullToDate(dr("Create_date"))
			instance.Create_user_id = NullToZero(dr("Create_user_id"))
			instance.Update_date = NullToDate(dr("Update_date"))
			instance.Update_user_id = NullToZero(dr("Update_user_id"))
			instance.Data_state = NullToZero(dr("Data_state"))
			' Adding the row only after all fields are assigned keeps half-filled rows out of the
			' table. Without this call the row would be created but not included in the result.
			res.AddMedicalrecord_search_viewRow(instance)
		NEXT
		
		' The typed table is returned with rows in the order the query produced them.
		Return res
	End Function
	
	''' <summary>
	''' Counts all Medicalrecord_search_view records
	''' Returns zero if table is empty
	''' </summary>
	Public Shared Function CountAll() As Integer
		' CountAll applies the same soft-delete filter as GetAll and GetTable, so its count
		' matches the number of items those methods return.
		Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	''' <summary>
	''' Counts all Medicalrecord_search_view records by SQL where
	''' Returns zero if no records matched
	''' </summary>
	''' <param name="whereSQL"></param>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql AS New System.Text.StringBuilder
		' The query returns a single COUNT(*) value, so no rows are transferred. Its WHERE
		' handling matches GetByWhere, and an empty whereSQL counts deleted rows too.
		sql.Append("SELECT COUNT(*) FROM medicalrecord_search_view ")
		IF whereSQL.Length > 0 THEN
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End IF
		
		' The scalar from DataHandler.GetScalar becomes the Integer result. COUNT(*) over zero
		' matching rows yields 0, not a null.
		Return DataHandler.GetScalar(sql.ToString())
	End Function
	
	''' <summary>
	''' Extracts datasource by whereSQL
	''' </summary>
	''' <param name="e"></param>
	Public Function Extract(e As DataExtractEventArgs) As System.Collections.Generic.List(Of FENDAZA.Common.Model) Implements IDataExtractable.Extract
		' Extract fulfils IDataExtractable. It runs GetByWhere with the caller's e.WhereSQL
		' unchanged, so no soft-delete filter is added here. It then returns each record typed as
		' Model, with Age recomputed where a birth date is present.
		Dim resultList As New List(Of FENDAZA.Common.Model)
		' Each instance is a fresh object from GetByWhere, so overwriting its Age does not affect
		' other callers.
		For Each instance As Medicalrecord_search_view In GetByWhere(e.WhereSQL)

			'Computed by Age
			Dim isBirthDate As Boolean = (instance.Birth_date <> DateTime.MinValue) AndAlso (instance.Birth_date <> DateTime.MinValue)
			' A Birth_date equal to DateTime.MinValue counts as absent. Such records keep the Age
			' read from the view instead of getting a computed one.
			If isBirthDate Then
				' Age is recomputed against Today, the local date at call time. The value can
				' therefore differ from the stored Age column and from what GetByWhere returns for
				' the same row.
				instance.Age = GetAge(instance.Birth_date, Today)
			End If

			' Records with and without a recomputed Age are added alike, so no row is dropped.
			resultList.Add(instance)
		Next

		' The list follows the query's row order and is empty when the filter matches nothing.
		Return resultList
	End Function
End Class
End Namespace
