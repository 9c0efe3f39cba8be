Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility

Namespace Managers
''' <summary>
''' Reads rows of the insurance_combi_search_view database view and hands them out as
''' Insurance_combi_search_view objects, as a typed Insurance_combi_search_viewTable, or as a row
''' count. Each reader builds a SQL string, runs it through DataHandler, and copies the same long
''' list of columns by name into the target. GetAll, GetTable and CountAll add a `data_state
''' &lt;&gt; Deleted` filter and delegate to their ByWhere counterparts. The ByWhere methods run the
''' caller's condition as it stands. Extract lets the class serve as an IDataExtractable source: it
''' reuses GetByWhere and recomputes Age before returning the records as Common.Model values.
''' </summary>
Public NotInheritable Class Insurance_combi_search_viewManager
	Implements IDataExtractable

#Region " Methods "
	
#Region " Get "
	''' <summary>
	''' The DataObjectMethod attribute with Select and False marks this as a non-default select
	''' method for design-time data binding. Returns Nothing when no matching row exists or the only
	''' match is marked Deleted.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(insurance_combi_id As Integer) As Insurance_combi_search_view

		' The WHERE clause is two conditions joined by AND: the id match and the exclusion of
		' soft-deleted rows.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM insurance_combi_search_view ")
		sql.Append("WHERE ")
		' The id passes through ToSqlValue before it is spliced into the text, so the query is a
		' plain string with no parameters.
		sql.Append(String.Format("insurance_combi_id = {0}", ToSqlValue(insurance_combi_id)))
		' Rows whose data_state equals DataState.Deleted are excluded here. A deleted record
		' therefore looks the same to the caller as a missing one: both return Nothing.
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

		' One round trip fetches every column of the view, since the query selects `*` and the
		' mapping below reads them by name.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' The empty case is caught before Rows(0) is indexed, so a miss returns Nothing instead of
		' throwing.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is used. If the view ever yields several rows for one id, the rest
		' are dropped without notice.
		Dim dr As DataRow = dt.Rows(0)
		Dim _result As New Insurance_combi_search_view
		' Each view column is read by its name and passed through a NullTo helper matched to the
		' property's kind. If a named column is absent from the result, the DataRow indexer throws
		' ArgumentException. The same mapping is repeated in GetByWhere and GetTableByWhere, so a
		' column added to or renamed in the view must be changed in all three places.
		_result.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
		_result.Patient_id = NullToZero(dr("Patient_id"))
		_result.Medical_no = NullToString(dr("Medical_no"))
		_result.Patient_name = NullToString(dr("Patient_name"))
		_result.Insurance_combi_seq = NullToZero(dr("Insurance_combi_seq"))
		_result.Primary_patient_insurance_id = NullToZero(dr("Primary_patient_insurance_id"))
		_result.Insurance_no = NullToString(dr("Insurance_no"))
		_result.System_name = NullToString(dr("System_name"))
		_result.Insurer_no = NullToString(dr("Insurer_no"))
		_result.Insurer_first_name = NullToString(dr("Insurer_first_name"))
		_result.Insurer_last_name = NullToString(dr("Insurer_last_name"))
		_result.Family = NullToString(dr("Family"))
		_result.Rate = NullToZero(dr("Rate"))
		_result.Insurance_code = NullToString(dr("Insurance_code"))
		_result.Insurance_num = NullToString(dr("Insurance_num"))
		' The four public-money slots, 1 to 4, each copy the same five columns with the slot
		' number as suffix. They are independent fields, not a collection.
		_result.Patient_public_money_id1 = NullToZero(dr("Patient_public_money_id1"))
		_result.Public_no1 = NullToString(dr("Public_no1"))
		_result.System_name1 = NullToString(dr("System_name1"))
		_result.Burden_no1 = NullToString(dr("Burden_no1"))
		_result.Recipient_no1 = NullToString(dr("Recipient_no1"))
		' Dates go through NullToDate. Extract relies on a Birth_date of DateTime.MinValue to mean
		' there is no birth date to compute an age from.
		_result.App_start_date = NullToDate(dr("App_start_date"))
		_result.Patient_public_money_id2 = NullToZero(dr("Patient_public_money_id2"))
		_result.Public_no2 = NullToString(dr("Public_no2"))
		_result.System_name2 = NullToString(dr("System_name2"))
		_result.Burden_no2 = NullToString(dr("Burden_no2"))
		_result.Recipient_no2 = NullToString(dr("Recipient_no2"))
		_result.Patient_public_money_id3 = NullToZero(dr("Patient_public_money_id3"))
		_result.Public_no3 = NullToString(dr("Public_no3"))
		_result.System_name3 = NullToString(dr("System_name3"))
		_result.Burden_no3 = NullToString(dr("Burden_no3"))
		_result.Recipient_no3 = NullToString(dr("Recipient_no3"))
		_result.Patient_public_money_id4 = NullToZero(dr("Patient_public_money_id4"))
		_result.Public_no4 = NullToString(dr("Public_no4"))
		_result.System_name4 = NullToString(dr("System_name4"))
		_result.Burden_no4 = NullToString(dr("Burden_no4"))
		_result.Recipient_no4 = NullToString(dr("Recipient_no4"))
		_result.Application_start_date = NullToDate(dr("Application_start_date"))
		_result.Application_end_date = NullToDate(dr("Application_end_date"))
		_result.Display = NullToString(dr("Display"))
		_result.Delete_kbn = NullToString(dr("Delete_kbn"))
		_result.Insurance_kind = NullToZero(dr("Insurance_kind"))
		_result.Patient_name_kana = NullToString(dr("Patient_name_kana"))
		_result.Marriage_flag = NullToBool(dr("Marriage_flag"))
		_result.Birth_name = NullToString(dr("Birth_name"))
		_result.Receipt_name = NullToString(dr("Receipt_name"))
		_result.Sex_kbn = NullToZero(dr("Sex_kbn"))
		_result.Birth_date = NullToDate(dr("Birth_date"))
		' Age is copied from the view as stored. Only Extract replaces it with a fresh
		' calculation; the Get methods keep the stored number.
		_result.Age = NullToZero(dr("Age"))
		_result.Home_phone = NullToString(dr("Home_phone"))
		_result.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
		_result.Mobile_phone = NullToString(dr("Mobile_phone"))
		_result.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
		_result.Fax = NullToString(dr("Fax"))
		_result.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
		_result.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
		_result.Call_by_memo = NullToString(dr("Call_by_memo"))
		_result.Mail_personal = NullToString(dr("Mail_personal"))
		_result.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
		_result.Mail_mobile = NullToString(dr("Mail_mobile"))
		_result.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
		_result.Zip_code_home = NullToString(dr("Zip_code_home"))
		_result.Address_home1 = NullToString(dr("Address_home1"))
		_result.Address_home2 = NullToString(dr("Address_home2"))
		_result.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
		_result.Other_name = NullToString(dr("Other_name"))
		_result.Zip_code_other = NullToString(dr("Zip_code_other"))
		_result.Address_other1 = NullToString(dr("Address_other1"))
		_result.Address_other2 = NullToString(dr("Address_other2"))
		_result.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
		_result.First_visit_date = NullToDate(dr("First_visit_date"))
		_result.Precautions = NullToString(dr("Precautions"))
		_result.Occupation_name = NullToString(dr("Occupation_name"))
		_result.Death_flag = NullToBool(dr("Death_flag"))
		_result.Death_date = NullToDate(dr("Death_date"))
		_result.Point_member_flag = NullToBool(dr("Point_member_flag"))
		_result.Introduce_name = NullToString(dr("Introduce_name"))
		_result.Special_name1 = NullToString(dr("Special_name1"))
		_result.Special_name2 = NullToString(dr("Special_name2"))
		_result.Special_name3 = NullToString(dr("Special_name3"))
		' Height and Weight use NullToZeroD, a different helper from the one used for the
		' integer-like columns, matching the differing property types.
		_result.Height = NullToZeroD(dr("Height"))
		_result.Weight = NullToZeroD(dr("Weight"))
		_result.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
		_result.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
		_result.Smoking_flag = NullToBool(dr("Smoking_flag"))
		_result.Smoking_detail = NullToString(dr("Smoking_detail"))
		_result.Drinking_flag = NullToBool(dr("Drinking_flag"))
		_result.Drinking_detail = NullToString(dr("Drinking_detail"))
		_result.Infection_name1 = NullToString(dr("Infection_name1"))
		_result.Infection_name2 = NullToString(dr("Infection_name2"))
		_result.Infection_name3 = NullToString(dr("Infection_name3"))
		_result.Allergy_name1 = NullToString(dr("Allergy_name1"))
		_result.Allergy_name2 = NullToString(dr("Allergy_name2"))
		_result.Allergy_name3 = NullToString(dr("Allergy_name3"))
		_result.Infection_remarks = NullToString(dr("Infection_remarks"))
		_result.Medical_history = NullToString(dr("Medical_history"))
		_result.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
		_result.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
		_result.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
		_result.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
		_result.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
		_result.Staff_name1 = NullToString(dr("Staff_name1"))
		_result.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
		_result.Staff_name2 = NullToString(dr("Staff_name2"))
		_result.Reception_date = NullToDate(dr("Reception_date"))
		_result.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
		_result.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
		_result.Base_id = NullToZero(dr("Base_id"))
		_result.Create_date = NullToDate(dr("Create_date"))
		_result.Create_user_id = NullToZero(dr("Create_user_id"))
		_result.Update_date = NullToDate(dr("Update_date"))
		_result.Update_user_id = NullToZero(dr("Update_user_id"))
		' Data_state is copied as well. A caller of GetByWhere who passes no state condition can
		' still tell deleted rows apart by this value.
		_result.Data_state = NullToZero(dr("Data_state"))

		Return _result

	End Function

	''' <summary>
	''' Delegates to GetByWhere with only the not-Deleted condition. Rows come back in whatever
	''' order the database returns, because no ORDER BY is added.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Insurance_combi_search_view)

		Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' whereSQL is the body of a WHERE clause without the keyword, for example "patient_id = 5".
	''' That gives "SELECT * FROM insurance_combi_search_view WHERE patient_id = 5". Unlike GetAll,
	''' no data_state filter is added, so a caller who wants to hide deleted rows must include that
	''' condition.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Insurance_combi_search_view)

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM insurance_combi_search_view")

		' An empty string adds no WHERE clause, so every row of the view is returned, deleted ones
		' included. Passing Nothing fails with a NullReferenceException at .Length before any
		' query runs.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The whole result is loaded into memory as a DataTable before any mapping starts, so a
		' broad condition costs memory in proportion to the row count.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		Dim _result As New List(Of Insurance_combi_search_view)
		' Each row gets a fresh object, so the returned items share no state. An empty result
		' gives an empty list, never Nothing.
		For Each dr As DataRow In dt.Rows
			Dim _item As New Insurance_combi_search_view
			_item.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
			_item.Patient_id = NullToZero(dr("Patient_id"))
			_item.Medical_no = NullToString(dr("Medical_no"))
			_item.Patient_name = NullToString(dr("Patient_name"))
			_item.Insurance_combi_seq = NullToZero(dr("Insurance_combi_seq"))
			_item.Primary_patient_insurance_id = NullToZero(dr("Primary_patient_insurance_id"))
			_item.Insurance_no = NullToString(dr("Insurance_no"))
			_item.System_name = NullToString(dr("System_name"))
			_item.Insurer_no = NullToString(dr("Insurer_no"))
			_item.Insurer_first_name = NullToString(dr("Insurer_first_name"))
			_item.Insurer_last_name = NullToString(dr("Insurer_last_name"))
			_item.Family = NullToString(dr("Family"))
			_item.Rate = NullToZero(dr("Rate"))
			_item.Insurance_code = NullToString(dr("Insurance_code"))
			_item.Insurance_num = NullToString(dr("Insurance_num"))
			_item.Patient_public_money_id1 = NullToZero(dr("Patient_public_money_id1"))
			_item.Public_no1 = NullToString(dr("Public_no1"))
			_item.System_name1 = NullToString(dr("System_name1"))
			_item.Burden_no1 = NullToString(dr("Burden_no1"))
			_item.Recipient_no1 = NullToString(dr("Recipient_no1"))
			_item.App_start_date = NullToDate(dr("App_start_date"))
			_item.Patient_public_money_id2 = NullToZero(dr("Patient_public_money_id2"))
			_item.Public_no2 = NullToString(dr("Public_no2"))
			_item.System_name2 = NullToString(dr("System_name2"))
			_item.Burden_no2 = NullToString(dr("Burden_no2"))
			_item.Recipient_no2 = NullToString(dr("Recipient_no2"))
			_item.Patient_public_money_id3 = NullToZero(dr("Patient_public_money_id3"))
			_item.Public_no3 = NullToString(dr("Public_no3"))
			_item.System_name3 = NullToString(dr("System_name3"))
			_item.Burden_no3 = NullToString(dr("Burden_no3"))
			_item.Recipient_no3 = NullToString(dr("Recipient_no3"))
			_item.Patient_public_money_id4 = NullToZero(dr("Patient_public_money_id4"))
			_item.Public_no4 = NullToString(dr("Public_no4"))
			_item.System_name4 = NullToString(dr("System_name4"))
			_item.Burden_no4 = NullToString(dr("Burden_no4"))
			_item.Recipient_no4 = NullToString(dr("Recipient_no4"))
			_item.Application_start_date = NullToDate(dr("Application_start_date"))
			_item.Application_end_date = NullToDate(dr("Application_end_date"))
			_item.Display = NullToString(dr("Display"))
			_item.Delete_kbn = NullToString(dr("Delete_kbn"))
			_item.Insurance_kind = NullToZero(dr("Insurance_kind"))
			_item.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			_item.Marriage_flag = NullToBool(dr("Marriage_flag"))
			_item.Birth_name = NullToString(dr("Birth_name"))
			_item.Receipt_name = NullToString(dr("Receipt_name"))
			_item.Sex_kbn = NullToZero(dr("Sex_kbn"))
			_item.Birth_date = NullToDate(dr("Birth_date"))
			_item.Age = NullToZero(dr("Age"))
			_item.Home_phone = NullToString(dr("Home_phone"))
			_item.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			_item.Mobile_phone = NullToString(dr("Mobile_phone"))
			_item.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			_item.Fax = NullToString(dr("Fax"))
			_item.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			_item.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
			_item.Call_by_memo = NullToString(dr("Call_by_memo"))
			_item.Mail_personal = NullToString(dr("Mail_personal"))
			_item.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
			_item.Mail_mobile = NullToString(dr("Mail_mobile"))
			_item.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
			_item.Zip_code_home = NullToString(dr("Zip_code_home"))
			_item.Address_home1 = NullToString(dr("Address_home1"))
			_item.Address_home2 = NullToString(dr("Address_home2"))
			_item.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
			_item.Other_name = NullToString(dr("Other_name"))
			_item.Zip_code_other = NullToString(dr("Zip_code_other"))
			_item.Address_other1 = NullToString(dr("Address_other1"))
			_item.Address_other2 = NullToString(dr("Address_other2"))
			_item.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
			_item.First_visit_date = NullToDate(dr("First_visit_date"))
			_item.Precautions = NullToString(dr("Precautions"))
			_item.Occupation_name = NullToString(dr("Occupation_name"))
			_item.Death_flag = NullToBool(dr("Death_flag"))
			_item.Death_date = NullToDate(dr("Death_date"))
			_item.Point_member_flag = NullToBool(dr("Point_member_flag"))
			_item.Introduce_name = NullToString(dr("Introduce_name"))
			_item.Special_name1 = NullToString(dr("Special_name1"))
			_item.Special_name2 = NullToString(dr("Special_name2"))
			_item.Special_name3 = NullToString(dr("Special_name3"))
			_item.Height = NullToZeroD(dr("Height"))
			_item.Weight = NullToZeroD(dr("Weight"))
			_item.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
			_item.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
			_item.Smoking_flag = NullToBool(dr("Smoking_flag"))
			_item.Smoking_detail = NullToString(dr("Smoking_detail"))
			_item.Drinking_flag = NullToBool(dr("Drinking_flag"))
			_item.Drinking_detail = NullToString(dr("Drinking_detail"))
			_item.Infection_name1 = NullToString(dr("Infection_name1"))
			_item.Infection_name2 = NullToString(dr("Infection_name2"))
			_item.Infection_name3 = NullToString(dr("Infection_name3"))
			_item.Allergy_name1 = NullToString(dr("Allergy_name1"))
			_item.Allergy_name2 = NullToString(dr("Allergy_name2"))
			_item.Allergy_name3 = NullToString(dr("Allergy_name3"))
			_item.Infection_remarks = NullToString(dr("Infection_remarks"))
			_item.Medical_history = NullToString(dr("Medical_history"))
			_item.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
			_item.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
			_item.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
			_item.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
			_item.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
			_item.Staff_name1 = NullToString(dr("Staff_name1"))
			_item.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
			_item.Staff_name2 = NullToString(dr("Staff_name2"))
			_item.Reception_date = NullToDate(dr("Reception_date"))
			_item.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
			_item.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
			_item.Base_id = NullToZero(dr("Base_id"))
			_item.Create_date = NullToDate(dr("Create_date"))
			_item.Create_user_id = NullToZero(dr("Create_user_id"))
			_item.Update_date = NullToDate(dr("Update_date"))
			_item.Update_user_id = NullToZero(dr("Update_user_id"))
			_item.Data_state = NullToZero(dr("Data_state"))

			' Items are added in the DataTable's row order, which is the order the database
			' returned.
			_result.Add(_item)
		Next
		Return _result

	End Function

	''' <summary>
	''' Typed-table counterpart of GetAll: delegates to GetTableByWhere with the same not-Deleted
	''' condition.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Insurance_combi_search_viewTable

		Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' Same query rules as GetByWhere: an empty whereSQL means no WHERE clause, and Nothing throws
	''' at .Length. The result is the schema's typed table instead of a list of objects.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Insurance_combi_search_viewTable

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM insurance_combi_search_view")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		' A new typed table is created for each call. Its rows are filled here from the untyped
		' DataTable returned by DataHandler.
		Dim _result As New Insurance_combi_search_viewTable
		Dim _row As Insurance_combi_search_viewRow

		For Each dr As DataRow In dt.Rows
			' NewInsurance_combi_search_viewRow creates a row with the typed table's schema, but
			' the row is not yet in the table's Rows. It only joins the table at the Add call
			' after all columns are set.
			_row = _result.NewInsurance_combi_search_viewRow
			_row.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
			_row.Patient_id = NullToZero(dr("Patient_id"))
			_row.Medical_no = NullToString(dr("Medical_no"))
			_row.Patient_name = NullToString(dr("Patient_name"))
			_row.Insurance_combi_seq = NullToZero(dr("Insurance_combi_seq"))
			_row.Primary_patient_insurance_id = NullToZero(dr("Primary_patient_insurance_id"))
			_row.Insurance_no = NullToString(dr("Insurance_no"))
			_row.System_name = NullToString(dr("System_name"))
			_row.Insurer_no = NullToString(dr("Insurer_no"))
			_row.Insurer_first_name = NullToString(dr("Insurer_first_name"))
			_row.Insurer_last_name = NullToString(dr("Insurer_last_name"))
			_row.Family = NullToString(dr("Family"))
			_row.Rate = NullToZero(dr("Rate"))
			_row.Insurance_code = NullToString(dr("Insurance_code"))
			_row.Insurance_num = NullToString(dr("Insurance_num"))
			_row.Patient_public_money_id1 = NullToZero(dr("Patient_public_money_id1"))
			_row.Public_no1 = NullToString(dr("Public_no1"))
			_row.System_name1 = NullToString(dr("System_name1"))
			_row.Burden_no1 = NullToString(dr("Burden_no1"))
			_row.Recipient_no1 = NullToString(dr("Recipient_no1"))
			_row.App_start_date = NullToDate(dr("App_start_date"))
			_row.Patient_public_money_id2 = NullToZero(dr("Patient_public_money_id2"))
			_row.Public_no2 = NullToString(dr("Public_no2"))
			_row.System_name2 = NullToString(dr("System_name2"))
			_row.Burden_no2 = NullToString(dr("Burden_no2"))
			_row.Recipient_no2 = NullToString(dr("Recipient_no2"))
			_row.Patient_public_money_id3 = NullToZero(dr("Patient_public_money_id3"))
			_row.Public_no3 = NullToString(dr("Public_no3"))
			_row.System_name3 = NullToString(dr("System_name3"))
			_row.Burden_no3 = NullToString(dr("Burden_no3"))
			_row.Recipient_no3 = NullToString(dr("Recipient_no3"))
			_row.Patient_public_money_id4 = NullToZero(dr("Patient_public_money_id4"))
			_row.Public_no4 = NullToString(dr("Public_no4"))
			_row.System_name4 = NullToString(dr("System_name4"))
			_row.Burden_no4 = NullToString(dr("Burden_no4"))
			_row.Recipient_no4 = NullToString(dr("Recipient_no4"))
			_row.Application_start_date = NullToDate(dr("Application_start_date"))
			_row.Application_end_date = NullToDate(dr("Application_end_date"))
			_row.Display = NullToString(dr("Display"))
			_row.Delete_kbn = NullToString(dr("Delete_kbn"))
			_row.Insurance_kind = NullToZero(dr("Insurance_kind"))
			_row.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			_row.Marriage_flag = NullToBool(dr("Marriage_flag"))
			_row.Birth_name = NullToString(dr("Birth_name"))
			_row.Receipt_name = NullToString(dr("Receipt_name"))
			_row.Sex_kbn = NullToZero(dr("Sex_kbn"))
			_row.Birth_date = NullToDate(dr("Birth_date"))
			_row.Age = NullToZero(dr("Age"))
			_row.Home_phone = NullToString(dr("Home_phone"))
			_row.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			_row.Mobile_phone = NullToString(dr("Mobile_phone"))
			_row.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			_row.Fax = NullToString(dr("Fax"))
			_row.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			_row.Call_by_kbn = NullToZero(dr("Call_by_kbn"))
			_row.Call_by_memo = NullToString(dr("Call_by_memo"))
			_row.Mail_personal = NullToString(dr("Mail_personal"))
			_row.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
			_row.Mail_mobile = NullToString(dr("Mail_mobile"))
			_row.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
			_row.Zip_code_home = NullToString(dr("Zip_code_home"))
			_row.Address_home1 = NullToString(dr("Address_home1"))
			_row.Address_home2 = NullToString(dr("Address_home2"))
			_row.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
			_row.Other_name = NullToString(dr("Other_name"))
			_row.Zip_code_other = NullToString(dr("Zip_code_other"))
			_row.Address_other1 = NullToString(dr("Address_other1"))
			_row.Address_other2 = NullToString(dr("Address_other2"))
			_row.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
			_row.First_visit_date = NullToDate(dr("First_visit_date"))
			_row.Precautions = NullToString(dr("Precautions"))
			_row.Occupation_name = NullToString(dr("Occupation_name"))
			_row.Death_flag = NullToBool(dr("Death_flag"))
			_row.Death_date = NullToDate(dr("Death_date"))
			_row.Point_member_flag = NullToBool(dr("Point_member_flag"))
			_row.Introduce_name = NullToString(dr("Introduce_name"))
			_row.Special_name1 = NullToString(dr("Special_name1"))
			_row.Special_name2 = NullToString(dr("Special_name2"))
			_row.Special_name3 = NullToString(dr("Special_name3"))
			_row.Height = NullToZeroD(dr("Height"))
			_row.Weight = NullToZeroD(dr("Weight"))
			_row.Blood_rhway_kbn = NullToZero(dr("Blood_rhway_kbn"))
			_row.Blood_abway_kbn = NullToZero(dr("Blood_abway_kbn"))
			_row.Smoking_flag = NullToBool(dr("Smoking_flag"))
			_row.Smoking_detail = NullToString(dr("Smoking_detail"))
			_row.Drinking_flag = NullToBool(dr("Drinking_flag"))
			_row.Drinking_detail = NullToString(dr("Drinking_detail"))
			_row.Infection_name1 = NullToString(dr("Infection_name1"))
			_row.Infection_name2 = NullToString(dr("Infection_name2"))
			_row.Infection_name3 = NullToString(dr("Infection_name3"))
			_row.Allergy_name1 = NullToString(dr("Allergy_name1"))
			_row.Allergy_name2 = NullToString(dr("Allergy_name2"))
			_row.Allergy_name3 = NullToString(dr("Allergy_name3"))
			_row.Infection_remarks = NullToString(dr("Infection_remarks"))
			_row.Medical_history = NullToString(dr("Medical_history"))
			_row.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
			_row.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
			_row.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
			_row.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
			_row.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
			_row.Staff_name1 = NullToString(dr("Staff_name1"))
			_row.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
			_row.Staff_name2 = NullToString(dr("Staff_name2"))
			_row.Reception_date = NullToDate(dr("Reception_date"))
			_row.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
			_row.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
			_row.Base_id = NullToZero(dr("Base_id"))
			_row.Create_date = NullToDate(dr("Create_date"))
			_row.Create_user_id = NullToZero(dr("Create_user_id"))
			_row.Update_date = NullToDate(dr("Update_date"))
			_row.Update_user_id = NullToZero(dr("Update_user_id"))
			_row.Data_state = NullToZero(dr("Data_state"))

			' Without this Add, the row would stay detached and the returned table would be empty
			' even though rows were read.
			_result.AddInsurance_combi_search_viewRow(_row)
		Next
		Return _result

	End Function

#End Region

	''' <summary>
	''' Counts the rows that are not marked Deleted, by delegating to CountByWhere with the same
	''' condition GetAll uses.
	''' </summary>
	Public Shared Function CountAll() As Integer

		Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' Follows the same whereSQL rules as GetByWhere: an empty string counts the whole view
	''' including deleted rows, and Nothing throws at .Length. The count is done by the database, so
	''' no rows are loaded.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As New StringBuilder
		' The trailing space here plus the leading space of " WHERE " gives "COUNT(*) FROM
		' insurance_combi_search_view  WHERE patient_id = 5" with two spaces, which SQL accepts.
		sql.Append("SELECT COUNT(*) FROM insurance_combi_search_view ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' GetScalar's single value is converted with CInt. A COUNT larger than Integer.MaxValue
		' would overflow at this conversion.
		Return CInt(DataHandler.GetScalar(sql.ToString))

	End Function

	''' <summary>
	''' The only instance member, required because IDataExtractable is implemented per instance. The
	''' rows come from e.WhereSQL exactly as supplied, with no data_state condition added, so
	''' deleted rows appear unless the event args exclude them.
	''' </summary>
	Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of Common.Model) Implements IDataExtractable.Extract
		Dim result As New List(Of Common.Model)
		' Each record goes through the GetByWhere mapping first, so Age initially holds the view's
		' stored value before it may be replaced below.
		For Each model As Insurance_combi_search_view In GetByWhere(e.WhereSQL)
			'年齢の自動計算
			If model.Birth_date <> DateTime.MinValue AndAlso _
				model.Birth_date <> DateTime.MinValue Then

				' Age is recomputed from Birth_date against today's date, so the extracted value
				' tracks the current day rather than whenever the view's column was last written.
				' When Birth_date is DateTime.MinValue, the stored Age is left as it came from the
				' view.
				model.Age = Utility.GetAge(model.Birth_date, Today())
			End If

			' Each Insurance_combi_search_view is added to a List(Of Common.Model). The record
			' type therefore has to be convertible to Common.Model, and callers receive the base
			' type.
			result.Add(model)
		Next

		' Returns an empty list, not Nothing, when the condition matches no rows.
		Return result
	End Function

#End Region

End Class
End Namespace
