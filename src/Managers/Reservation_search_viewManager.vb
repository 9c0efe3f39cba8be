Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums

Namespace Managers
	''' <summary>
	''' Reads rows of the reservation_search_view database view and returns them as
	''' Reservation_search_view objects, as rows of a Reservation_search_viewTable, or as a count.
	''' Each read path builds a SELECT string, hands it to Common.DataHandler, and copies every
	''' returned DataRow column by column through the Common.Utility null-conversion helpers. The
	''' same column list is repeated in GetByPrimaryKey, GetByWhere and GetTableByWhere, so a view
	''' column that is added or renamed has to be changed in all three. GetAll, GetTable and
	''' CountAll pass a data_state filter that drops Deleted rows to their Where counterparts, while
	''' the Where methods and Extract apply only the condition they are given. Extract serves the
	''' IDataExtractable interface and recalculates Age from the birth date where one is set; the
	''' class keeps no state of its own.
	''' </summary>
	Public NotInheritable Class Reservation_search_viewManager
		Implements IDataExtractable

#Region " GetByPrimaryKey "

		''' <summary>
		''' Get data by primary key
		''' </summary>
		''' <param name="reservation_id">Reservation id</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal reservation_id As Integer) As Reservation_search_view
			' The key is written into the SQL text through ToSqlValue rather than passed as a
			' parameter, and a Deleted filter is added so a deleted reservation is treated as
			' absent. For a key of 42 the text takes the shape SELECT * FROM
			' reservation_search_view WHERE reservation_id = (ToSqlValue of 42) AND data_state <>
			' (ToSqlValue of DataState.Deleted).
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM reservation_search_view WHERE ")
			sql.Append(String.Format("reservation_id = {0}", Common.Utility.ToSqlValue(reservation_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
			' GetDataTable receives the finished SQL string, and any error it raises propagates to
			' the caller because no Try block surrounds it.
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			' No matching row, or a matching row whose data_state is Deleted, yields Nothing
			' rather than an exception, so callers must check the result before using it.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			' Only the first row is read; if the view returns several rows for one reservation_id
			' the rest are ignored, and which one comes first is up to the database because the
			' query has no ORDER BY.
			Dim dr As DataRow = dt.Rows(0)
			Dim result As New Reservation_search_view
			' Each column is read by name with DataRow.Item, which throws if the view lacks that
			' column, so the view must expose every name listed here. The helper is picked by
			' property kind: NullToZero for ids, _kbn codes and Age, NullToZeroD for Height and
			' Weight, NullToBool for the _flag columns, NullToDate for dates and NullToString for
			' text.
			result.Reservation_id = Common.Utility.NullToZero(dr.Item("Reservation_id"))
			result.Patient_id = Common.Utility.NullToZero(dr.Item("Patient_id"))
			result.Medical_no = Common.Utility.NullToString(dr.Item("Medical_no"))
			result.Patient_name = Common.Utility.NullToString(dr.Item("Patient_name"))
			' Date columns go through NullToDate; Extract later compares Birth_date against the
			' default Date value, so what this helper returns for a database null decides whether
			' Age is recomputed there.
			result.Reservation_date = Common.Utility.NullToDate(dr.Item("Reservation_date"))
			result.Advertise_id = Common.Utility.NullToZero(dr.Item("Advertise_id"))
			result.Advertise_name = Common.Utility.NullToString(dr.Item("Advertise_name"))
			result.Cancel_reason = Common.Utility.NullToString(dr.Item("Cancel_reason"))
			result.Remarks = Common.Utility.NullToString(dr.Item("Remarks"))
			result.Patient_name_kana = Common.Utility.NullToString(dr.Item("Patient_name_kana"))
			result.Marriage_flag = Common.Utility.NullToBool(dr.Item("Marriage_flag"))
			result.Birth_name = Common.Utility.NullToString(dr.Item("Birth_name"))
			result.Receipt_name = Common.Utility.NullToString(dr.Item("Receipt_name"))
			result.Sex_kbn = Common.Utility.NullToZero(dr.Item("Sex_kbn"))
			result.Birth_date = Common.Utility.NullToDate(dr.Item("Birth_date"))
			' Age is taken as stored in the view; only Extract recomputes it from Birth_date.
			result.Age = Common.Utility.NullToZero(dr.Item("Age"))
			result.Home_phone = Common.Utility.NullToString(dr.Item("Home_phone"))
			result.Contactable_home_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_home_phone_flag"))
			result.Mobile_phone = Common.Utility.NullToString(dr.Item("Mobile_phone"))
			result.Contactable_mobile_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_mobile_phone_flag"))
			result.Fax = Common.Utility.NullToString(dr.Item("Fax"))
			result.Contactable_fax_flag = Common.Utility.NullToBool(dr.Item("Contactable_fax_flag"))
			result.Call_by_kbn = Common.Utility.NullToZero(dr.Item("Call_by_kbn"))
			result.Call_by_memo = Common.Utility.NullToString(dr.Item("Call_by_memo"))
			result.Mail_personal = Common.Utility.NullToString(dr.Item("Mail_personal"))
			result.Mail_personal_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_personal_allowed_flag"))
			result.Mail_mobile = Common.Utility.NullToString(dr.Item("Mail_mobile"))
			result.Mail_mobile_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_mobile_allowed_flag"))
			result.Zip_code_home = Common.Utility.NullToString(dr.Item("Zip_code_home"))
			result.Address_home1 = Common.Utility.NullToString(dr.Item("Address_home1"))
			result.Address_home2 = Common.Utility.NullToString(dr.Item("Address_home2"))
			result.Dm_home_flag = Common.Utility.NullToBool(dr.Item("Dm_home_flag"))
			result.Other_name = Common.Utility.NullToString(dr.Item("Other_name"))
			result.Zip_code_other = Common.Utility.NullToString(dr.Item("Zip_code_other"))
			result.Address_other1 = Common.Utility.NullToString(dr.Item("Address_other1"))
			result.Address_other2 = Common.Utility.NullToString(dr.Item("Address_other2"))
			result.Dm_other_flag = Common.Utility.NullToBool(dr.Item("Dm_other_flag"))
			result.First_visit_date = Common.Utility.NullToDate(dr.Item("First_visit_date"))
			result.Precautions = Common.Utility.NullToString(dr.Item("Precautions"))
			result.Occupation_name = Common.Utility.NullToString(dr.Item("Occupation_name"))
			result.Death_flag = Common.Utility.NullToBool(dr.Item("Death_flag"))
			result.Death_date = Common.Utility.NullToDate(dr.Item("Death_date"))
			result.Point_member_flag = Common.Utility.NullToBool(dr.Item("Point_member_flag"))
			result.Introduce_name = Common.Utility.NullToString(dr.Item("Introduce_name"))
			result.Special_name1 = Common.Utility.NullToString(dr.Item("Special_name1"))
			result.Special_name2 = Common.Utility.NullToString(dr.Item("Special_name2"))
			result.Special_name3 = Common.Utility.NullToString(dr.Item("Special_name3"))
			' Height and Weight are the only columns read through NullToZeroD instead of
			' NullToZero.
			result.Height = Common.Utility.NullToZeroD(dr.Item("Height"))
			result.Weight = Common.Utility.NullToZeroD(dr.Item("Weight"))
			result.Blood_rhway_kbn = Common.Utility.NullToZero(dr.Item("Blood_rhway_kbn"))
			result.Blood_abway_kbn = Common.Utility.NullToZero(dr.Item("Blood_abway_kbn"))
			result.Smoking_flag = Common.Utility.NullToBool(dr.Item("Smoking_flag"))
			result.Smoking_detail = Common.Utility.NullToString(dr.Item("Smoking_detail"))
			result.Drinking_flag = Common.Utility.NullToBool(dr.Item("Drinking_flag"))
			result.Drinking_detail = Common.Utility.NullToString(dr.Item("Drinking_detail"))
			result.Infection_name1 = Common.Utility.NullToString(dr.Item("Infection_name1"))
			result.Infection_name2 = Common.Utility.NullToString(dr.Item("Infection_name2"))
			result.Infection_name3 = Common.Utility.NullToString(dr.Item("Infection_name3"))
			result.Allergy_name1 = Common.Utility.NullToString(dr.Item("Allergy_name1"))
			result.Allergy_name2 = Common.Utility.NullToString(dr.Item("Allergy_name2"))
			result.Allergy_name3 = Common.Utility.NullToString(dr.Item("Allergy_name3"))
			result.Infection_remarks = Common.Utility.NullToString(dr.Item("Infection_remarks"))
			result.Medical_history = Common.Utility.NullToString(dr.Item("Medical_history"))
			result.Other_clinic_time_1 = Common.Utility.NullToString(dr.Item("Other_clinic_time_1"))
			result.Other_clinic_content_1 = Common.Utility.NullToString(dr.Item("Other_clinic_content_1"))
			result.Other_clinic_time_2 = Common.Utility.NullToString(dr.Item("Other_clinic_time_2"))
			result.Other_clinic_content_2 = Common.Utility.NullToString(dr.Item("Other_clinic_content_2"))
			result.Staff_job_name1 = Common.Utility.NullToString(dr.Item("Staff_job_name1"))
			result.Staff_name1 = Common.Utility.NullToString(dr.Item("Staff_name1"))
			result.Staff_job_name2 = Common.Utility.NullToString(dr.Item("Staff_job_name2"))
			result.Staff_name2 = Common.Utility.NullToString(dr.Item("Staff_name2"))
			result.Reception_date = Common.Utility.NullToDate(dr.Item("Reception_date"))
			result.Patient_pconnect_id = Common.Utility.NullToZero(dr.Item("Patient_pconnect_id"))
			result.Patient_pconnect_create_date = Common.Utility.NullToDate(dr.Item("Patient_pconnect_create_date"))
			result.Base_id = Common.Utility.NullToZero(dr.Item("Base_id"))
			result.Create_date = Common.Utility.NullToDate(dr.Item("Create_date"))
			result.Create_user_id = Common.Utility.NullToZero(dr.Item("Create_user_id"))
			result.Update_date = Common.Utility.NullToDate(dr.Item("Update_date"))
			result.Update_user_id = Common.Utility.NullToZero(dr.Item("Update_user_id"))
			' Data_state is copied as well, even though the query has already excluded Deleted
			' rows.
			result.Data_state = Common.Utility.NullToZero(dr.Item("Data_state"))

			Return result
		End Function

#End Region

#Region " GetAll "

		''' <summary>
		''' The Select attribute with False exposes this to design-time data-source tools such as
		''' ObjectDataSource as a select method that is not the default one.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Reservation_search_view)
			' Applies the same non-deleted filter as GetByPrimaryKey's second condition through
			' GetByWhere, so the result holds every non-deleted row in the view with no ordering
			' applied.
			Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

#End Region

#Region " GetByWhere "

		''' <summary>
		''' Returns one object per view row satisfying whereSQL, in the order the database returns
		''' them, or an empty list when none match.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reservation_search_view)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM reservation_search_view")
			' whereSQL is appended verbatim after WHERE, so it must be a complete, already-quoted
			' SQL condition without the WHERE keyword. An empty string drops the clause and
			' returns every row including Deleted ones, and a Nothing argument fails here on
			' Length. For example, "patient_id = 5" yields SELECT * FROM reservation_search_view
			' WHERE patient_id = 5.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The whole result set is loaded into one DataTable before mapping starts, so a broad
			' or empty condition brings every matching row into memory at once.
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Dim results As New List(Of Reservation_search_view)
			' The mapping below must stay identical to the ones in GetByPrimaryKey and
			' GetTableByWhere so that all three readers give the same values for the same row.
			For Each dr As DataRow In dt.Rows
				Dim temp As New Reservation_search_view
				temp.Reservation_id = Common.Utility.NullToZero(dr.Item("Reservation_id"))
				temp.Patient_id = Common.Utility.NullToZero(dr.Item("Patient_id"))
				temp.Medical_no = Common.Utility.NullToString(dr.Item("Medical_no"))
				temp.Patient_name = Common.Utility.NullToString(dr.Item("Patient_name"))
				temp.Reservation_date = Common.Utility.NullToDate(dr.Item("Reservation_date"))
				temp.Advertise_id = Common.Utility.NullToZero(dr.Item("Advertise_id"))
				temp.Advertise_name = Common.Utility.NullToString(dr.Item("Advertise_name"))
				temp.Cancel_reason = Common.Utility.NullToString(dr.Item("Cancel_reason"))
				temp.Remarks = Common.Utility.NullToString(dr.Item("Remarks"))
				temp.Patient_name_kana = Common.Utility.NullToString(dr.Item("Patient_name_kana"))
				temp.Marriage_flag = Common.Utility.NullToBool(dr.Item("Marriage_flag"))
				temp.Birth_name = Common.Utility.NullToString(dr.Item("Birth_name"))
				temp.Receipt_name = Common.Utility.NullToString(dr.Item("Receipt_name"))
				temp.Sex_kbn = Common.Utility.NullToZero(dr.Item("Sex_kbn"))
				temp.Birth_date = Common.Utility.NullToDate(dr.Item("Birth_date"))
				temp.Age = Common.Utility.NullToZero(dr.Item("Age"))
				temp.Home_phone = Common.Utility.NullToString(dr.Item("Home_phone"))
				temp.Contactable_home_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_home_phone_flag"))
				temp.Mobile_phone = Common.Utility.NullToString(dr.Item("Mobile_phone"))
				temp.Contactable_mobile_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_mobile_phone_flag"))
				temp.Fax = Common.Utility.NullToString(dr.Item("Fax"))
				temp.Contactable_fax_flag = Common.Utility.NullToBool(dr.Item("Contactable_fax_flag"))
				temp.Call_by_kbn = Common.Utility.NullToZero(dr.Item("Call_by_kbn"))
				temp.Call_by_memo = Common.Utility.NullToString(dr.Item("Call_by_memo"))
				temp.Mail_personal = Common.Utility.NullToString(dr.Item("Mail_personal"))
				temp.Mail_personal_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_personal_allowed_flag"))
				temp.Mail_mobile = Common.Utility.NullToString(dr.Item("Mail_mobile"))
				temp.Mail_mobile_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_mobile_allowed_flag"))
				temp.Zip_code_home = Common.Utility.NullToString(dr.Item("Zip_code_home"))
				temp.Address_home1 = Common.Utility.NullToString(dr.Item("Address_home1"))
				temp.Address_home2 = Common.Utility.NullToString(dr.Item("Address_home2"))
				temp.Dm_home_flag = Common.Utility.NullToBool(dr.Item("Dm_home_flag"))
				temp.Other_name = Common.Utility.NullToString(dr.Item("Other_name"))
				temp.Zip_code_other = Common.Utility.NullToString(dr.Item("Zip_code_other"))
				temp.Address_other1 = Common.Utility.NullToString(dr.Item("Address_other1"))
				temp.Address_other2 = Common.Utility.NullToString(dr.Item("Address_other2"))
				temp.Dm_other_flag = Common.Utility.NullToBool(dr.Item("Dm_other_flag"))
				temp.First_visit_date = Common.Utility.NullToDate(dr.Item("First_visit_date"))
				temp.Precautions = Common.Utility.NullToString(dr.Item("Precautions"))
				temp.Occupation_name = Common.Utility.NullToString(dr.Item("Occupation_name"))
				temp.Death_flag = Common.Utility.NullToBool(dr.Item("Death_flag"))
				temp.Death_date = Common.Utility.NullToDate(dr.Item("Death_date"))
				temp.Point_member_flag = Common.Utility.NullToBool(dr.Item("Point_member_flag"))
				temp.Introduce_name = Common.Utility.NullToString(dr.Item("Introduce_name"))
				temp.Special_name1 = Common.Utility.NullToString(dr.Item("Special_name1"))
				temp.Special_name2 = Common.Utility.NullToString(dr.Item("Special_name2"))
				temp.Special_name3 = Common.Utility.NullToString(dr.Item("Special_name3"))
				temp.Height = Common.Utility.NullToZeroD(dr.Item("Height"))
				temp.Weight = Common.Utility.NullToZeroD(dr.Item("Weight"))
				temp.Blood_rhway_kbn = Common.Utility.NullToZero(dr.Item("Blood_rhway_kbn"))
				temp.Blood_abway_kbn = Common.Utility.NullToZero(dr.Item("Blood_abway_kbn"))
				temp.Smoking_flag = Common.Utility.NullToBool(dr.Item("Smoking_flag"))
				temp.Smoking_detail = Common.Utility.NullToString(dr.Item("Smoking_detail"))
				temp.Drinking_flag = Common.Utility.NullToBool(dr.Item("Drinking_flag"))
				temp.Drinking_detail = Common.Utility.NullToString(dr.Item("Drinking_detail"))
				temp.Infection_name1 = Common.Utility.NullToString(dr.Item("Infection_name1"))
				temp.Infection_name2 = Common.Utility.NullToString(dr.Item("Infection_name2"))
				temp.Infection_name3 = Common.Utility.NullToString(dr.Item("Infection_name3"))
				temp.Allergy_name1 = Common.Utility.NullToString(dr.Item("Allergy_name1"))
				temp.Allergy_name2 = Common.Utility.NullToString(dr.Item("Allergy_name2"))
				temp.Allergy_name3 = Common.Utility.NullToString(dr.Item("Allergy_name3"))
				temp.Infection_remarks = Common.Utility.NullToString(dr.Item("Infection_remarks"))
				temp.Medical_history = Common.Utility.NullToString(dr.Item("Medical_history"))
				temp.Other_clinic_time_1 = Common.Utility.NullToString(dr.Item("Other_clinic_time_1"))
				temp.Other_clinic_content_1 = Common.Utility.NullToString(dr.Item("Other_clinic_content_1"))
				temp.Other_clinic_time_2 = Common.Utility.NullToString(dr.Item("Other_clinic_time_2"))
				temp.Other_clinic_content_2 = Common.Utility.NullToString(dr.Item("Other_clinic_content_2"))
				temp.Staff_job_name1 = Common.Utility.NullToString(dr.Item("Staff_job_name1"))
				temp.Staff_name1 = Common.Utility.NullToString(dr.Item("Staff_name1"))
				temp.Staff_job_name2 = Common.Utility.NullToString(dr.Item("Staff_job_name2"))
				temp.Staff_name2 = Common.Utility.NullToString(dr.Item("Staff_name2"))
				temp.Reception_date = Common.Utility.NullToDate(dr.Item("Reception_date"))
				temp.Patient_pconnect_id = Common.Utility.NullToZero(dr.Item("Patient_pconnect_id"))
				temp.Patient_pconnect_create_date = Common.Utility.NullToDate(dr.Item("Patient_pconnect_create_date"))
				temp.Base_id = Common.Utility.NullToZero(dr.Item("Base_id"))
				temp.Create_date = Common.Utility.NullToDate(dr.Item("Create_date"))
				temp.Create_user_id = Common.Utility.NullToZero(dr.Item("Create_user_id"))
				temp.Update_date = Common.Utility.NullToDate(dr.Item("Update_date"))
				temp.Update_user_id = Common.Utility.NullToZero(dr.Item("Update_user_id"))
				temp.Data_state = Common.Utility.NullToZero(dr.Item("Data_state"))
				' A new object is created for each row before it is added, so list entries never
				' share state.
				results.Add(temp)
			Next

			Return results
		End Function

#End Region

#Region " GetTable "

		''' <summary>
		''' Get data table
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Reservation_search_viewTable
			' Table counterpart of GetAll: the same non-deleted filter, returned as a
			' Reservation_search_viewTable instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Get data table
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reservation_search_viewTable
			' Builds the same SQL as GetByWhere, with the same rules for an empty or verbatim
			' whereSQL, but returns a Reservation_search_viewTable instead of a list.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM reservation_search_view")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Dim results As New Reservation_search_viewTable
			For Each dr As DataRow In dt.Rows
				' Each row is created from the results table itself and joins it only through
				' AddReservation_search_viewRow at the end of the iteration, so every column is
				' set before the row is added.
				Dim temp As Reservation_search_viewRow = results.NewReservation_search_viewRow()
				temp.Reservation_id = Common.Utility.NullToZero(dr.Item("Reservation_id"))
				temp.Patient_id = Common.Utility.NullToZero(dr.Item("Patient_id"))
				temp.Medical_no = Common.Utility.NullToString(dr.Item("Medical_no"))
				temp.Patient_name = Common.Utility.NullToString(dr.Item("Patient_name"))
				temp.Reservation_date = Common.Utility.NullToDate(dr.Item("Reservation_date"))
				temp.Advertise_id = Common.Utility.NullToZero(dr.Item("Advertise_id"))
				temp.Advertise_name = Common.Utility.NullToString(dr.Item("Advertise_name"))
				temp.Cancel_reason = Common.Utility.NullToString(dr.Item("Cancel_reason"))
				temp.Remarks = Common.Utility.NullToString(dr.Item("Remarks"))
				temp.Patient_name_kana = Common.Utility.NullToString(dr.Item("Patient_name_kana"))
				temp.Marriage_flag = Common.Utility.NullToBool(dr.Item("Marriage_flag"))
				temp.Birth_name = Common.Utility.NullToString(dr.Item("Birth_name"))
				temp.Receipt_name = Common.Utility.NullToString(dr.Item("Receipt_name"))
				temp.Sex_kbn = Common.Utility.NullToZero(dr.Item("Sex_kbn"))
				temp.Birth_date = Common.Utility.NullToDate(dr.Item("Birth_date"))
				temp.Age = Common.Utility.NullToZero(dr.Item("Age"))
				temp.Home_phone = Common.Utility.NullToString(dr.Item("Home_phone"))
				temp.Contactable_home_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_home_phone_flag"))
				temp.Mobile_phone = Common.Utility.NullToString(dr.Item("Mobile_phone"))
				temp.Contactable_mobile_phone_flag = Common.Utility.NullToBool(dr.Item("Contactable_mobile_phone_flag"))
				temp.Fax = Common.Utility.NullToString(dr.Item("Fax"))
				temp.Contactable_fax_flag = Common.Utility.NullToBool(dr.Item("Contactable_fax_flag"))
				temp.Call_by_kbn = Common.Utility.NullToZero(dr.Item("Call_by_kbn"))
				temp.Call_by_memo = Common.Utility.NullToString(dr.Item("Call_by_memo"))
				temp.Mail_personal = Common.Utility.NullToString(dr.Item("Mail_personal"))
				temp.Mail_personal_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_personal_allowed_flag"))
				temp.Mail_mobile = Common.Utility.NullToString(dr.Item("Mail_mobile"))
				temp.Mail_mobile_allowed_flag = Common.Utility.NullToBool(dr.Item("Mail_mobile_allowed_flag"))
				temp.Zip_code_home = Common.Utility.NullToString(dr.Item("Zip_code_home"))
				temp.Address_home1 = Common.Utility.NullToString(dr.Item("Address_home1"))
				temp.Address_home2 = Common.Utility.NullToString(dr.Item("Address_home2"))
				temp.Dm_home_flag = Common.Utility.NullToBool(dr.Item("Dm_home_flag"))
				temp.Other_name = Common.Utility.NullToString(dr.Item("Other_name"))
				temp.Zip_code_other = Common.Utility.NullToString(dr.Item("Zip_code_other"))
				temp.Address_other1 = Common.Utility.NullToString(dr.Item("Address_other1"))
				temp.Address_other2 = Common.Utility.NullToString(dr.Item("Address_other2"))
				temp.Dm_other_flag = Common.Utility.NullToBool(dr.Item("Dm_other_flag"))
				temp.First_visit_date = Common.Utility.NullToDate(dr.Item("First_visit_date"))
				temp.Precautions = Common.Utility.NullToString(dr.Item("Precautions"))
				temp.Occupation_name = Common.Utility.NullToString(dr.Item("Occupation_name"))
				temp.Death_flag = Common.Utility.NullToBool(dr.Item("Death_flag"))
				temp.Death_date = Common.Utility.NullToDate(dr.Item("Death_date"))
				temp.Point_member_flag = Common.Utility.NullToBool(dr.Item("Point_member_flag"))
				temp.Introduce_name = Common.Utility.NullToString(dr.Item("Introduce_name"))
				temp.Special_name1 = Common.Utility.NullToString(dr.Item("Special_name1"))
				temp.Special_name2 = Common.Utility.NullToString(dr.Item("Special_name2"))
				temp.Special_name3 = Common.Utility.NullToString(dr.Item("Special_name3"))
				temp.Height = Common.Utility.NullToZeroD(dr.Item("Height"))
				temp.Weight = Common.Utility.NullToZeroD(dr.Item("Weight"))
				temp.Blood_rhway_kbn = Common.Utility.NullToZero(dr.Item("Blood_rhway_kbn"))
				temp.Blood_abway_kbn = Common.Utility.NullToZero(dr.Item("Blood_abway_kbn"))
				temp.Smoking_flag = Common.Utility.NullToBool(dr.Item("Smoking_flag"))
				temp.Smoking_detail = Common.Utility.NullToString(dr.Item("Smoking_detail"))
				temp.Drinking_flag = Common.Utility.NullToBool(dr.Item("Drinking_flag"))
				temp.Drinking_detail = Common.Utility.NullToString(dr.Item("Drinking_detail"))
				temp.Infection_name1 = Common.Utility.NullToString(dr.Item("Infection_name1"))
				temp.Infection_name2 = Common.Utility.NullToString(dr.Item("Infection_name2"))
				temp.Infection_name3 = Common.Utility.NullToString(dr.Item("Infection_name3"))
				temp.Allergy_name1 = Common.Utility.NullToString(dr.Item("Allergy_name1"))
				temp.Allergy_name2 = Common.Utility.NullToString(dr.Item("Allergy_name2"))
				temp.Allergy_name3 = Common.Utility.NullToString(dr.Item("Allergy_name3"))
				temp.Infection_remarks = Common.Utility.NullToString(dr.Item("Infection_remarks"))
				temp.Medical_history = Common.Utility.NullToString(dr.Item("Medical_history"))
				temp.Other_clinic_time_1 = Common.Utility.NullToString(dr.Item("Other_clinic_time_1"))
				temp.Other_clinic_content_1 = Common.Utility.NullToString(dr.Item("Other_clinic_content_1"))
				temp.Other_clinic_time_2 = Common.Utility.NullToString(dr.Item("Other_clinic_time_2"))
				temp.Other_clinic_content_2 = Common.Utility.NullToString(dr.Item("Other_clinic_content_2"))
				temp.Staff_job_name1 = Common.Utility.NullToString(dr.Item("Staff_job_name1"))
				temp.Staff_name1 = Common.Utility.NullToString(dr.Item("Staff_name1"))
				temp.Staff_job_name2 = Common.Utility.NullToString(dr.Item("Staff_job_name2"))
				temp.Staff_name2 = Common.Utility.NullToString(dr.Item("Staff_name2"))
				temp.Reception_date = Common.Utility.NullToDate(dr.Item("Reception_date"))
				temp.Patient_pconnect_id = Common.Utility.NullToZero(dr.Item("Patient_pconnect_id"))
				temp.Patient_pconnect_create_date = Common.Utility.NullToDate(dr.Item("Patient_pconnect_create_date"))
				temp.Base_id = Common.Utility.NullToZero(dr.Item("Base_id"))
				temp.Create_date = Common.Utility.NullToDate(dr.Item("Create_date"))
				temp.Create_user_id = Common.Utility.NullToZero(dr.Item("Create_user_id"))
				temp.Update_date = Common.Utility.NullToDate(dr.Item("Update_date"))
				temp.Update_user_id = Common.Utility.NullToZero(dr.Item("Update_user_id"))
				temp.Data_state = Common.Utility.NullToZero(dr.Item("Data_state"))
				' Rows are added in the order the query returned them; an empty query result
				' leaves the table empty rather than returning Nothing.
				results.AddReservation_search_viewRow(temp)
			Next

			Return results
		End Function

#End Region

#Region " Count "

		Public Shared Function CountAll() As Integer
			' Counts the same rows GetAll would return, without loading them.
			Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Takes the same verbatim condition as GetByWhere, so CountByWhere(x) equals the number of
		''' items GetByWhere(x) would return against the same data; an empty string counts every row
		''' including Deleted ones.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder
			' The trailing space here and the leading one of " WHERE " produce a double space,
			' which SQL ignores.
			sql.Append("SELECT COUNT(*) FROM reservation_search_view ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The single value returned by GetScalar becomes the Integer result of the function.
			Return Common.DataHandler.GetScalar(sql.ToString)
		End Function

#End Region

		''' <summary>
		''' Instance entry point for IDataExtractable: it takes the caller's condition from
		''' e.WhereSQL and runs it through GetByWhere, so Deleted rows are included unless that
		''' condition filters data_state itself.
		''' </summary>
		Public Function Extract(ByVal e As DataExtractEventArgs) As System.Collections.Generic.List(Of Common.Model) Implements IDataExtractable.Extract

			Dim results As New List(Of Common.Model)
			For Each cCustomer As Reservation_search_view In GetByWhere(e.WhereSQL)

				' For a Date, Nothing means the default value #1/1/0001#, so this test passes
				' whenever Birth_date holds any other date. In that case the Age read from the
				' view is replaced by GetAge(Birth_date, Today), which is recomputed on every call
				' and so follows the current date; a row whose Birth_date is the default keeps the
				' view's Age unchanged.
				If cCustomer.Birth_date <> Nothing AndAlso cCustomer.Birth_date <> Nothing Then
					cCustomer.Age = Common.Utility.GetAge(cCustomer.Birth_date, Today)
				End If
				' Each reservation object goes into a list typed as Common.Model, the element type
				' that IDataExtractable.Extract returns.
				results.Add(cCustomer)
			Next

			' The list keeps GetByWhere's order and is empty, not Nothing, when no row matches.
			Return results
		End Function
	End Class
End Namespace
