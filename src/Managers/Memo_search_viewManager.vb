Option Strict On
Option Explicit On
Option Infer Off

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports System.Text

Namespace Managers
	''' <summary>
	''' Reads memo_search_view rows into Memo_search_view business objects or into a
	''' Memo_search_viewTable schema table, and counts rows, all through DataHandler with SQL text
	''' built here. GetAll, GetTable and CountAll each pass a filter that drops rows whose
	''' data_state equals Deleted and delegate to their ByWhere counterparts, while GetByPrimaryKey
	''' applies the same filter inline. The column-to-property mapping is written out three times,
	''' in GetByPrimaryKey, GetByWhere and GetTableByWhere, so a column added to or renamed in the
	''' view needs the same edit in each. Extract exposes GetByWhere through IDataExtractable and
	''' recomputes Age from Birth_date before returning the objects as Model items.
	''' </summary>
	Public NotInheritable Class Memo_search_viewManager
		Implements IDataExtractable

		''' <summary>
		''' Returns the memo whose memo_id matches, or Nothing when no row matches or the matching
		''' row is marked Deleted. The DataObjectMethod attribute with Select and False lets
		''' design-time data source tools list this as a query method without making it the default
		''' one.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute( _
			System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal memo_id As Integer) As Memo_search_view
			Dim sql As New System.Text.StringBuilder()
			sql.Append("SELECT * FROM memo_search_view WHERE ")
			' For memo_id 5 the text becomes "SELECT * FROM memo_search_view WHERE memo_id = "
			' followed by whatever ToSqlValue renders for 5, and the data_state clause is then
			' appended after it.
			sql.Append(String.Format("memo_id = {0}", ToSqlValue(memo_id)))

			' Without this clause a row whose data_state equals Deleted would still be returned.
			' The enum member goes through ToSqlValue, so changing the value of Deleted changes
			' this filter and every other filter in the class.
			sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

			' テーブルの取得
			Dim tbl As DataTable = DataHandler.GetDataTable(sql.ToString())

			' An empty result yields Nothing rather than an empty object, so callers must test for
			' Nothing before reading any property.
			If tbl.Rows.Count = 0 Then Return Nothing

			' Business オブジェクトに値を設定して返す
			Dim dr As DataRow = tbl.Rows(0)
			' Only the first row is read; if the view ever returned several rows for one memo_id,
			' the others would be ignored.
			Dim obj As New Memo_search_view()
			' Each column is read by name through the DataRow indexer, which throws
			' ArgumentException when the view lacks that column. The NullTo helpers turn each raw
			' value into the property's type.
			obj.Memo_id = NullToZero(dr("Memo_id"))
			obj.Patient_id = NullToZero(dr("Patient_id"))
			obj.Medical_no = NullToString(dr("Medical_no"))
			obj.Patient_name = NullToString(dr("Patient_name"))
			obj.Memo = NullToString(dr("Memo"))
			obj.Memo_text = NullToString(dr("Memo_text"))
			obj.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			obj.Marriage_flag = NullToBool(dr("Marriage_flag"))
			obj.Birth_name = NullToString(dr("Birth_name"))
			obj.Receipt_name = NullToString(dr("Receipt_name"))
			' CType to an enum does not check that the integer names a defined member, so an
			' unexpected Sex_kbn value is stored as that raw number; the same holds for every
			' other enum cast in the mappings.
			obj.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Enums.Sex)
			obj.Birth_date = NullToDate(dr("Birth_date"))
			obj.Age = NullToZero(dr("Age"))
			obj.Home_phone = NullToString(dr("Home_phone"))
			obj.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			obj.Mobile_phone = NullToString(dr("Mobile_phone"))
			obj.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			obj.Fax = NullToString(dr("Fax"))
			obj.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			obj.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), Enums.CallBy)
			obj.Call_by_memo = NullToString(dr("Call_by_memo"))
			obj.Mail_personal = NullToString(dr("Mail_personal"))
			obj.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
			obj.Mail_mobile = NullToString(dr("Mail_mobile"))
			obj.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
			obj.Zip_code_home = NullToString(dr("Zip_code_home"))
			obj.Address_home1 = NullToString(dr("Address_home1"))
			obj.Address_home2 = NullToString(dr("Address_home2"))
			obj.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
			obj.Other_name = NullToString(dr("Other_name"))
			obj.Zip_code_other = NullToString(dr("Zip_code_other"))
			obj.Address_other1 = NullToString(dr("Address_other1"))
			obj.Address_other2 = NullToString(dr("Address_other2"))
			obj.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
			obj.First_visit_date = NullToDate(dr("First_visit_date"))
			obj.Precautions = NullToString(dr("Precautions"))
			obj.Occupation_name = NullToString(dr("Occupation_name"))
			obj.Death_flag = NullToBool(dr("Death_flag"))
			obj.Death_date = NullToDate(dr("Death_date"))
			obj.Point_member_flag = NullToBool(dr("Point_member_flag"))
			obj.Introduce_name = NullToString(dr("Introduce_name"))
			obj.Special_name1 = NullToString(dr("Special_name1"))
			obj.Special_name2 = NullToString(dr("Special_name2"))
			obj.Special_name3 = NullToString(dr("Special_name3"))
			obj.Height = NullToZeroD(dr("Height"))
			obj.Weight = NullToZeroD(dr("Weight"))
			obj.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
			obj.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
			obj.Smoking_flag = NullToBool(dr("Smoking_flag"))
			obj.Smoking_detail = NullToString(dr("Smoking_detail"))
			obj.Drinking_flag = NullToBool(dr("Drinking_flag"))
			obj.Drinking_detail = NullToString(dr("Drinking_detail"))
			obj.Infection_name1 = NullToString(dr("Infection_name1"))
			obj.Infection_name2 = NullToString(dr("Infection_name2"))
			obj.Infection_name3 = NullToString(dr("Infection_name3"))
			obj.Allergy_name1 = NullToString(dr("Allergy_name1"))
			obj.Allergy_name2 = NullToString(dr("Allergy_name2"))
			obj.Allergy_name3 = NullToString(dr("Allergy_name3"))
			obj.Infection_remarks = NullToString(dr("Infection_remarks"))
			obj.Medical_history = NullToString(dr("Medical_history"))
			obj.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
			obj.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
			obj.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
			obj.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
			obj.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
			obj.Staff_name1 = NullToString(dr("Staff_name1"))
			obj.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
			obj.Staff_name2 = NullToString(dr("Staff_name2"))
			obj.Reception_date = NullToDate(dr("Reception_date"))
			obj.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
			obj.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
			obj.Base_id = NullToZero(dr("Base_id"))
			obj.Create_date = NullToDate(dr("Create_date"))
			obj.Create_user_id = NullToZero(dr("Create_user_id"))
			obj.Update_date = NullToDate(dr("Update_date"))
			obj.Update_user_id = NullToZero(dr("Update_user_id"))
			' Because the query excluded Deleted, the value stored here is never Deleted.
			obj.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)

			' 値を返す
			Return obj
		End Function

		''' <summary>
		''' Returns every non-deleted row as business objects by handing GetByWhere the same
		''' data_state filter GetByPrimaryKey uses. An empty view gives an empty list, not Nothing.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute( _
			System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Memo_search_view)
			Return Memo_search_viewManager.GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Returns one business object per row matched by whereSQL, a condition written in SQL
		''' without the WHERE keyword and appended to the query as is. An empty string selects every
		''' row, deleted ones included. Nothing is not accepted, because its Length is read.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute( _
			System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Memo_search_view)

			' SQL作成
			Dim sql As New System.Text.StringBuilder()
			sql.Append("SELECT * FROM memo_search_view")

			' WHERE指定がある場合は追加
			If whereSQL.Length > 0 Then
				' For whereSQL "patient_id = 3" the query becomes "SELECT * FROM memo_search_view
				' WHERE patient_id = 3"; the leading space keeps the keyword apart from the view
				' name.
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' テーブルの取得
			Dim tbl As DataTable = DataHandler.GetDataTable(sql.ToString())

			' Business オブジェクトに値を設定して返す
			Dim resultList As New List(Of Memo_search_view)()
			Dim dr As DataRow
			' The list keeps the row order DataHandler returns. No ORDER BY is added here, so a
			' caller that needs a fixed order has to append one to a non-empty whereSQL.
			For Each dr In tbl.Rows
				' A fresh object is built for each row, so the list entries share no state.
				Dim obj As New Memo_search_view()
				' This is the same mapping as in GetByPrimaryKey. Age here is whatever the view's
				' Age column holds, and Extract replaces it later.
				obj.Memo_id = NullToZero(dr("Memo_id"))
				obj.Patient_id = NullToZero(dr("Patient_id"))
				obj.Medical_no = NullToString(dr("Medical_no"))
				obj.Patient_name = NullToString(dr("Patient_name"))
				obj.Memo = NullToString(dr("Memo"))
				obj.Memo_text = NullToString(dr("Memo_text"))
				obj.Patient_name_kana = NullToString(dr("Patient_name_kana"))
				obj.Marriage_flag = NullToBool(dr("Marriage_flag"))
				obj.Birth_name = NullToString(dr("Birth_name"))
				obj.Receipt_name = NullToString(dr("Receipt_name"))
				obj.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Enums.Sex)
				obj.Birth_date = NullToDate(dr("Birth_date"))
				obj.Age = NullToZero(dr("Age"))
				obj.Home_phone = NullToString(dr("Home_phone"))
				obj.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
				obj.Mobile_phone = NullToString(dr("Mobile_phone"))
				obj.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
				obj.Fax = NullToString(dr("Fax"))
				obj.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
				obj.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), Enums.CallBy)
				obj.Call_by_memo = NullToString(dr("Call_by_memo"))
				obj.Mail_personal = NullToString(dr("Mail_personal"))
				obj.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
				obj.Mail_mobile = NullToString(dr("Mail_mobile"))
				obj.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
				obj.Zip_code_home = NullToString(dr("Zip_code_home"))
				obj.Address_home1 = NullToString(dr("Address_home1"))
				obj.Address_home2 = NullToString(dr("Address_home2"))
				obj.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
				obj.Other_name = NullToString(dr("Other_name"))
				obj.Zip_code_other = NullToString(dr("Zip_code_other"))
				obj.Address_other1 = NullToString(dr("Address_other1"))
				obj.Address_other2 = NullToString(dr("Address_other2"))
				obj.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
				obj.First_visit_date = NullToDate(dr("First_visit_date"))
				obj.Precautions = NullToString(dr("Precautions"))
				obj.Occupation_name = NullToString(dr("Occupation_name"))
				obj.Death_flag = NullToBool(dr("Death_flag"))
				obj.Death_date = NullToDate(dr("Death_date"))
				obj.Point_member_flag = NullToBool(dr("Point_member_flag"))
				obj.Introduce_name = NullToString(dr("Introduce_name"))
				obj.Special_name1 = NullToString(dr("Special_name1"))
				obj.Special_name2 = NullToString(dr("Special_name2"))
				obj.Special_name3 = NullToString(dr("Special_name3"))
				obj.Height = NullToZeroD(dr("Height"))
				obj.Weight = NullToZeroD(dr("Weight"))
				obj.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
				obj.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
				obj.Smoking_flag = NullToBool(dr("Smoking_flag"))
				obj.Smoking_detail = NullToString(dr("Smoking_detail"))
				obj.Drinking_flag = NullToBool(dr("Drinking_flag"))
				obj.Drinking_detail = NullToString(dr("Drinking_detail"))
				obj.Infection_name1 = NullToString(dr("Infection_name1"))
				obj.Infection_name2 = NullToString(dr("Infection_name2"))
				obj.Infection_name3 = NullToString(dr("Infection_name3"))
				obj.Allergy_name1 = NullToString(dr("Allergy_name1"))
				obj.Allergy_name2 = NullToString(dr("Allergy_name2"))
				obj.Allergy_name3 = NullToString(dr("Allergy_name3"))
				obj.Infection_remarks = NullToString(dr("Infection_remarks"))
				obj.Medical_history = NullToString(dr("Medical_history"))
				obj.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
				obj.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
				obj.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
				obj.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
				obj.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
				obj.Staff_name1 = NullToString(dr("Staff_name1"))
				obj.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
				obj.Staff_name2 = NullToString(dr("Staff_name2"))
				obj.Reception_date = NullToDate(dr("Reception_date"))
				obj.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
				obj.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
				obj.Base_id = NullToZero(dr("Base_id"))
				obj.Create_date = NullToDate(dr("Create_date"))
				obj.Create_user_id = NullToZero(dr("Create_user_id"))
				obj.Update_date = NullToDate(dr("Update_date"))
				obj.Update_user_id = NullToZero(dr("Update_user_id"))
				obj.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)

				' 配列に追加
				resultList.Add(obj)
			Next

			' 配列を返す
			Return resultList
		End Function

		''' <summary>
		''' Returns the non-deleted rows as a typed Memo_search_viewTable instead of a list, using
		''' the same data_state filter as GetAll.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute( _
			System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Memo_search_viewTable
			Return Memo_search_viewManager.GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Follows the same query rules as GetByWhere: whereSQL has no WHERE keyword, an empty
		''' string means all rows including deleted ones, and Nothing is not accepted. It fills a
		''' schema table so the result can be used as a DataTable.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute( _
			System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Memo_search_viewTable
			' SQL作成
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM memo_search_view")

			' WHERE指定がある場合は追加
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' テーブルの取得
			Dim tbl As DataTable = DataHandler.GetDataTable(sql.ToString())

			' スキーマオブジェクトに値を設定して返す
			Dim memo_search_viewTbl As New Memo_search_viewTable()
			Dim dr As DataRow
			For Each dr In tbl.Rows
				' The row is created from the table's schema. It joins the table only when
				' AddMemo_search_viewRow runs, after all of its fields are set.
				Dim row As Memo_search_viewRow = memo_search_viewTbl.NewMemo_search_viewRow()
				' Assigns the same columns in the same order as GetByWhere, through the row's
				' typed properties.
				row.Memo_id = NullToZero(dr("Memo_id"))
				row.Patient_id = NullToZero(dr("Patient_id"))
				row.Medical_no = NullToString(dr("Medical_no"))
				row.Patient_name = NullToString(dr("Patient_name"))
				row.Memo = NullToString(dr("Memo"))
				row.Memo_text = NullToString(dr("Memo_text"))
				row.Patient_name_kana = NullToString(dr("Patient_name_kana"))
				row.Marriage_flag = NullToBool(dr("Marriage_flag"))
				row.Birth_name = NullToString(dr("Birth_name"))
				row.Receipt_name = NullToString(dr("Receipt_name"))
				row.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Enums.Sex)
				row.Birth_date = NullToDate(dr("Birth_date"))
				row.Age = NullToZero(dr("Age"))
				row.Home_phone = NullToString(dr("Home_phone"))
				row.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
				row.Mobile_phone = NullToString(dr("Mobile_phone"))
				row.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
				row.Fax = NullToString(dr("Fax"))
				row.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
				row.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), Enums.CallBy)
				row.Call_by_memo = NullToString(dr("Call_by_memo"))
				row.Mail_personal = NullToString(dr("Mail_personal"))
				row.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
				row.Mail_mobile = NullToString(dr("Mail_mobile"))
				row.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
				row.Zip_code_home = NullToString(dr("Zip_code_home"))
				row.Address_home1 = NullToString(dr("Address_home1"))
				row.Address_home2 = NullToString(dr("Address_home2"))
				row.Dm_home_flag = NullToBool(dr("Dm_home_flag"))
				row.Other_name = NullToString(dr("Other_name"))
				row.Zip_code_other = NullToString(dr("Zip_code_other"))
				row.Address_other1 = NullToString(dr("Address_other1"))
				row.Address_other2 = NullToString(dr("Address_other2"))
				row.Dm_other_flag = NullToBool(dr("Dm_other_flag"))
				row.First_visit_date = NullToDate(dr("First_visit_date"))
				row.Precautions = NullToString(dr("Precautions"))
				row.Occupation_name = NullToString(dr("Occupation_name"))
				row.Death_flag = NullToBool(dr("Death_flag"))
				row.Death_date = NullToDate(dr("Death_date"))
				row.Point_member_flag = NullToBool(dr("Point_member_flag"))
				row.Introduce_name = NullToString(dr("Introduce_name"))
				row.Special_name1 = NullToString(dr("Special_name1"))
				row.Special_name2 = NullToString(dr("Special_name2"))
				row.Special_name3 = NullToString(dr("Special_name3"))
				row.Height = NullToZeroD(dr("Height"))
				row.Weight = NullToZeroD(dr("Weight"))
				row.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), Enums.BloodRhway)
				row.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), Enums.BloodAbway)
				row.Smoking_flag = NullToBool(dr("Smoking_flag"))
				row.Smoking_detail = NullToString(dr("Smoking_detail"))
				row.Drinking_flag = NullToBool(dr("Drinking_flag"))
				row.Drinking_detail = NullToString(dr("Drinking_detail"))
				row.Infection_name1 = NullToString(dr("Infection_name1"))
				row.Infection_name2 = NullToString(dr("Infection_name2"))
				row.Infection_name3 = NullToString(dr("Infection_name3"))
				row.Allergy_name1 = NullToString(dr("Allergy_name1"))
				row.Allergy_name2 = NullToString(dr("Allergy_name2"))
				row.Allergy_name3 = NullToString(dr("Allergy_name3"))
				row.Infection_remarks = NullToString(dr("Infection_remarks"))
				row.Medical_history = NullToString(dr("Medical_history"))
				row.Other_clinic_time_1 = NullToString(dr("Other_clinic_time_1"))
				row.Other_clinic_content_1 = NullToString(dr("Other_clinic_content_1"))
				row.Other_clinic_time_2 = NullToString(dr("Other_clinic_time_2"))
				row.Other_clinic_content_2 = NullToString(dr("Other_clinic_content_2"))
				row.Staff_job_name1 = NullToString(dr("Staff_job_name1"))
				row.Staff_name1 = NullToString(dr("Staff_name1"))
				row.Staff_job_name2 = NullToString(dr("Staff_job_name2"))
				row.Staff_name2 = NullToString(dr("Staff_name2"))
				row.Reception_date = NullToDate(dr("Reception_date"))
				row.Patient_pconnect_id = NullToZero(dr("Patient_pconnect_id"))
				row.Patient_pconnect_create_date = NullToDate(dr("Patient_pconnect_create_date"))
				row.Base_id = NullToZero(dr("Base_id"))
				row.Create_date = NullToDate(dr("Create_date"))
				row.Create_user_id = NullToZero(dr("Create_user_id"))
				row.Update_date = NullToDate(dr("Update_date"))
				row.Update_user_id = NullToZero(dr("Update_user_id"))
				row.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)

				' テーブルに追加
				memo_search_viewTbl.AddMemo_search_viewRow(row)
			Next

			' テーブルを返す
			Return memo_search_viewTbl
		End Function

		''' <summary>
		''' Counts non-deleted rows with the same filter GetAll uses, so the result matches
		''' GetAll().Count when the data does not change between the calls.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return Memo_search_viewManager.CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		''' <summary>
		''' Counts the rows matching whereSQL under the same rules as GetByWhere, so the database
		''' does the counting and no rows are loaded.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			' SQL作成
			Dim sql As New System.Text.StringBuilder()
			' The trailing space here and the leading space before WHERE give two spaces in the
			' query text, which SQL ignores.
			sql.Append("SELECT COUNT(*) FROM memo_search_view ")

			' WHERE指定がある場合は追加
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' スカラーの取得
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function


#Region " IDataExtractable関連 "

		''' <summary>
		''' Implements IDataExtractable by running GetByWhere with the caller's e.WhereSQL. No
		''' data_state filter is added here, so deleted rows come back unless the condition excludes
		''' them.
		''' </summary>
		Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of Model) Implements IDataExtractable.Extract
			' The list is typed as List(Of Model) for the interface. Each Memo_search_view is
			' added directly, which under Option Strict requires it to derive from or implement
			' Model.
			Dim ret As New List(Of Model)
			For Each obj As FENDAZA.Business.Memo_search_view In GetByWhere(e.WhereSQL)
				' A Date compared with Nothing is compared with its default value. Age is
				' therefore recalculated only when Birth_date holds an actual date; otherwise the
				' Age read from the view stays.
				If obj.Birth_date <> Nothing OrElse obj.Birth_date <> Nothing Then
					' GetAge is given Date.Today, so the same record yields a different Age on a
					' later day. Only this object's Age changes; nothing here writes it back to
					' the view.
					obj.Age = GetAge(obj.Birth_date, Date.Today)
				End If
				ret.Add(obj)
			Next
			' When no row matches, the result is an empty list.
			Return ret
		End Function

#End Region

	End Class
End Namespace
