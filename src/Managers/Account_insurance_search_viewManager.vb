Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Constants

Namespace Managers

''' <summary>
''' Read-only access to account_insurance_search_view. Every method builds SQL text and maps columns
''' by name. The no-argument methods and GetByPrimaryKey skip rows whose data_state is Deleted,
''' while the ByWhere methods apply only the condition they are given.
''' </summary>
Public NotInheritable Class Account_insurance_search_viewManager
	Implements IDataExtractable

	''' <summary>
	''' Marks the method as a Select method for data-source designers; False means it is not the
	''' default Select.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal account_insurance_id As Integer) As Business.Account_insurance_search_view

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM account_insurance_search_view WHERE ")
		' Builds the query for a single view row. The key and the deleted state are written into
		' the SQL text through ToSqlValue rather than passed as parameters. SELECT * means the
		' mapping below depends only on which column names the view exposes, not on their order.
		sql.Append(String.Format("account_insurance_id = {0}", ToSqlValue(account_insurance_id)))
		' The deleted check is part of this WHERE clause, so a key that exists only as a deleted
		' row also yields Nothing.
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

		' DataHandler.GetDataTable runs the finished text, and the whole result is loaded before
		' mapping starts. No Try block surrounds the call, so a database error reaches the caller
		' instead of being turned into Nothing.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' Callers must handle Nothing, which covers both an unknown key and a deleted record.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read. There is no ORDER BY, so if the view returned several rows
		' for one key, which one is used is not fixed.
		Dim dr As DataRow = dt.Rows(0)
		' One business object is filled per call. Each assignment below reads its own column, so
		' the order of these lines does not matter, but every listed column must exist in the
		' view.
		Dim obj As New Business.Account_insurance_search_view

		' This column list is repeated in GetByWhere and GetTableByWhere and must stay in step
		' with them and with the view. A name missing from the result set makes the DataRow
		' indexer throw ArgumentException. Lookup by name ignores case by default, so the view's
		' column casing need not match these names.
		obj.Account_insurance_id = NullToZero(dr("Account_insurance_id"))
		' Integer ids and counts go through NullToZero, the same helper the enum comment below
		' relies on for null codes. Code that tests for a missing Patient_id or Treatment_user_id
		' can therefore only compare against 0, which looks the same as a stored 0.
		obj.Patient_id = NullToZero(dr("Patient_id"))
		obj.Medical_no = NullToString(dr("Medical_no"))
		obj.Patient_name = NullToString(dr("Patient_name"))
		' Date columns are read through NullToDate. Extract later compares Birth_date with
		' Date.MinValue to decide whether a date is present. Any change to how null dates come out
		' of that helper also changes which rows get their Age recomputed.
		obj.Examination_date = NullToDate(dr("Examination_date"))
		obj.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
		obj.Treatment_user_name = NullToString(dr("Treatment_user_name"))
		' Seq and Division_receipt_sum_id are copied as plain integers. Nothing here orders the
		' result by Seq or groups rows by the receipt sum.
		obj.Seq = NullToZero(dr("Seq"))
		obj.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
		obj.Total_score = NullToZero(dr("Total_score"))
		' Money amounts use NullToZeroD, while ids, scores and Burden_rate use NullToZero. The
		' helper on each line has to suit the type of the property it fills, so copy the same
		' pairing when adding a column.
		obj.Burden_amount = NullToZeroD(dr("Burden_amount"))
		obj.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
		obj.Burden_rate = NullToZero(dr("Burden_rate"))
		obj.No_demand_amount = NullToZeroD(dr("No_demand_amount"))
		' Own expenses come in three fixed slots, each an item id, item name, amount and no-tax
		' flag sharing one numeric suffix. A fourth slot would need its own four lines in all
		' three mapping blocks.
		obj.Own_expense_item_id1 = NullToZero(dr("Own_expense_item_id1"))
		obj.Own_expense_item_name1 = NullToString(dr("Own_expense_item_name1"))
		obj.Own_expense1 = NullToZeroD(dr("Own_expense1"))
		obj.Own_expense_no_tax_flag1 = NullToBool(dr("Own_expense_no_tax_flag1"))
		obj.Own_expense_item_id2 = NullToZero(dr("Own_expense_item_id2"))
		obj.Own_expense_item_name2 = NullToString(dr("Own_expense_item_name2"))
		obj.Own_expense2 = NullToZeroD(dr("Own_expense2"))
		obj.Own_expense_no_tax_flag2 = NullToBool(dr("Own_expense_no_tax_flag2"))
		obj.Own_expense_item_id3 = NullToZero(dr("Own_expense_item_id3"))
		obj.Own_expense_item_name3 = NullToString(dr("Own_expense_item_name3"))
		obj.Own_expense3 = NullToZeroD(dr("Own_expense3"))
		obj.Own_expense_no_tax_flag3 = NullToBool(dr("Own_expense_no_tax_flag3"))
		' The three Total_own_expense columns are read as stored. Nothing here adds up the three
		' slots or checks that the totals agree with them.
		obj.Total_own_expense_at = NullToZeroD(dr("Total_own_expense_at"))
		obj.Total_own_expense_tax = NullToZeroD(dr("Total_own_expense_tax"))
		obj.Total_own_expense = NullToZeroD(dr("Total_own_expense"))
		obj.Remarks = NullToString(dr("Remarks"))
		' Demand, recovery, receipt, cash, bank, card, outstanding and payment figures are copied
		' without any arithmetic, so whatever relationship holds between them comes from the view,
		' not from this class.
		obj.Demand_amount = NullToZeroD(dr("Demand_amount"))
		obj.No_demand_recovery = NullToZeroD(dr("No_demand_recovery"))
		obj.Outstanding_recovery = NullToZeroD(dr("Outstanding_recovery"))
		obj.Total_receipt_amount = NullToZeroD(dr("Total_receipt_amount"))
		obj.Cash_amount = NullToZeroD(dr("Cash_amount"))
		obj.Bank_amount = NullToZeroD(dr("Bank_amount"))
		obj.Total_card_amount = NullToZeroD(dr("Total_card_amount"))
		obj.Outstanding_amount = NullToZeroD(dr("Outstanding_amount"))
		obj.Total_payment_amount = NullToZeroD(dr("Total_payment_amount"))
		obj.Patient_name_kana = NullToString(dr("Patient_name_kana"))
		obj.Marriage_flag = NullToBool(dr("Marriage_flag"))
		obj.Birth_name = NullToString(dr("Birth_name"))
		obj.Receipt_name = NullToString(dr("Receipt_name"))
		' A null code becomes enum value 0. CType does not check that the integer is a defined
		' member, so unknown codes pass through unchanged.
		obj.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Sex)
		' Birth_date is the input that Extract uses to recompute Age. Here both columns are copied
		' independently, so in objects returned by the Get methods the two can disagree.
		obj.Birth_date = NullToDate(dr("Birth_date"))
		' Age is taken as stored in the view; only Extract recomputes it from Birth_date.
		obj.Age = NullToZero(dr("Age"))
		' Each phone, fax and mail value is paired with its own contact or allowed flag. The two
		' are read separately, so a stored number whose flag is false is still returned in full.
		obj.Home_phone = NullToString(dr("Home_phone"))
		obj.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
		obj.Mobile_phone = NullToString(dr("Mobile_phone"))
		obj.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
		obj.Fax = NullToString(dr("Fax"))
		obj.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
		' Call_by_kbn uses the same unchecked enum cast as Sex_kbn. So do the two blood type
		' columns and Data_state further down.
		obj.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), CallBy)
		obj.Call_by_memo = NullToString(dr("Call_by_memo"))
		obj.Mail_personal = NullToString(dr("Mail_personal"))
		obj.Mail_personal_allowed_flag = NullToBool(dr("Mail_personal_allowed_flag"))
		obj.Mail_mobile = NullToString(dr("Mail_mobile"))
		obj.Mail_mobile_allowed_flag = NullToBool(dr("Mail_mobile_allowed_flag"))
		' The home and other addresses each have a zip code, two address lines and a direct-mail
		' flag. They are read as separate strings, with no joining or trimming here.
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
		' Height and Weight use NullToZeroD, so an unrecorded measurement reaches the caller as 0
		' rather than as a missing value.
		obj.Height = NullToZeroD(dr("Height"))
		obj.Weight = NullToZeroD(dr("Weight"))
		obj.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), BloodRhway)
		obj.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), BloodAbway)
		obj.Smoking_flag = NullToBool(dr("Smoking_flag"))
		obj.Smoking_detail = NullToString(dr("Smoking_detail"))
		obj.Drinking_flag = NullToBool(dr("Drinking_flag"))
		obj.Drinking_detail = NullToString(dr("Drinking_detail"))
		' Infection and allergy names, like the special names above, are three fixed numbered
		' columns each rather than a list. Empty slots come through as whatever NullToString gives
		' for a null.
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
		' Base_id and the create and update columns are copied as read. Nothing in this class
		' writes them back.
		obj.Base_id = NullToZero(dr("Base_id"))
		obj.Create_date = NullToDate(dr("Create_date"))
		obj.Create_user_id = NullToZero(dr("Create_user_id"))
		obj.Update_date = NullToDate(dr("Update_date"))
		obj.Update_user_id = NullToZero(dr("Update_user_id"))
		' Data_state is mapped last. In this method it can never be DataState.Deleted, because the
		' WHERE clause excluded such rows. The list and table methods can return deleted rows when
		' their condition allows it.
		obj.Data_state = CType(NullToZero(dr("Data_state")), DataState)

		' A new object is built on every call and no cache is kept, so two calls with the same key
		' give two separate instances.
		Return obj
	End Function

	''' <summary>
	''' GetAll, GetTable and CountAll all build their condition exactly as the AND clause in
	''' GetByPrimaryKey does. The four methods therefore share one definition of a row that is not
	''' deleted.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As Generic.List(Of Business.Account_insurance_search_view)
    	' This default listing excludes deleted rows. Callers of GetByWhere must add that
    	' condition themselves to get the same behaviour.
    	Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition with its
	''' values already quoted. An empty string returns every row, deleted ones included. Nothing
	''' throws on .Length, so pass an empty string for no filter.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As Generic.List(Of Business.Account_insurance_search_view)

		' Builds the list query. Unlike GetByPrimaryKey, no deleted filter is added here: the
		' whole filter is whatever text the caller passes.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM account_insurance_search_view")

		' For an empty whereSQL the query stays SELECT * FROM account_insurance_search_view. For
		' "patient_id = 5" it becomes the same text followed by WHERE patient_id = 5. Nothing is
		' appended after the condition, so any trailing clause written into whereSQL also ends up
		' in the query.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' All matching rows are loaded into one DataTable before any object is built. A broad or
		' empty condition therefore holds the whole view in memory at once.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' No matching rows gives an empty list, never Nothing.
		Dim list As New Generic.List(Of Business.Account_insurance_search_view)

		' One business object is built per DataRow, in the order the rows come back. The base
		' query has no ORDER BY, so that order is left to the database unless whereSQL supplies
		' one.
		For Each dr As DataRow In dt.Rows
			Dim obj As New Business.Account_insurance_search_view

			' Same mapping as GetByPrimaryKey; keep the three copies identical, including the enum
			' casts.
			obj.Account_insurance_id = NullToZero(dr("Account_insurance_id"))
			' Every column name is looked up again on each row. A misspelt name fails on the first
			' row returned, but an empty result never reaches these lines, so such an error only
			' shows once some row matches.
			obj.Patient_id = NullToZero(dr("Patient_id"))
			obj.Medical_no = NullToString(dr("Medical_no"))
			obj.Patient_name = NullToString(dr("Patient_name"))
			obj.Examination_date = NullToDate(dr("Examination_date"))
			obj.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
			obj.Treatment_user_name = NullToString(dr("Treatment_user_name"))
			obj.Seq = NullToZero(dr("Seq"))
			obj.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
			obj.Total_score = NullToZero(dr("Total_score"))
			obj.Burden_amount = NullToZeroD(dr("Burden_amount"))
			obj.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
			obj.Burden_rate = NullToZero(dr("Burden_rate"))
			obj.No_demand_amount = NullToZeroD(dr("No_demand_amount"))
			obj.Own_expense_item_id1 = NullToZero(dr("Own_expense_item_id1"))
			obj.Own_expense_item_name1 = NullToString(dr("Own_expense_item_name1"))
			obj.Own_expense1 = NullToZeroD(dr("Own_expense1"))
			obj.Own_expense_no_tax_flag1 = NullToBool(dr("Own_expense_no_tax_flag1"))
			obj.Own_expense_item_id2 = NullToZero(dr("Own_expense_item_id2"))
			obj.Own_expense_item_name2 = NullToString(dr("Own_expense_item_name2"))
			obj.Own_expense2 = NullToZeroD(dr("Own_expense2"))
			obj.Own_expense_no_tax_flag2 = NullToBool(dr("Own_expense_no_tax_flag2"))
			obj.Own_expense_item_id3 = NullToZero(dr("Own_expense_item_id3"))
			obj.Own_expense_item_name3 = NullToString(dr("Own_expense_item_name3"))
			obj.Own_expense3 = NullToZeroD(dr("Own_expense3"))
			obj.Own_expense_no_tax_flag3 = NullToBool(dr("Own_expense_no_tax_flag3"))
			obj.Total_own_expense_at = NullToZeroD(dr("Total_own_expense_at"))
			obj.Total_own_expense_tax = NullToZeroD(dr("Total_own_expense_tax"))
			obj.Total_own_expense = NullToZeroD(dr("Total_own_expense"))
			obj.Remarks = NullToString(dr("Remarks"))
			obj.Demand_amount = NullToZeroD(dr("Demand_amount"))
			obj.No_demand_recovery = NullToZeroD(dr("No_demand_recovery"))
			obj.Outstanding_recovery = NullToZeroD(dr("Outstanding_recovery"))
			obj.Total_receipt_amount = NullToZeroD(dr("Total_receipt_amount"))
			obj.Cash_amount = NullToZeroD(dr("Cash_amount"))
			obj.Bank_amount = NullToZeroD(dr("Bank_amount"))
			obj.Total_card_amount = NullToZeroD(dr("Total_card_amount"))
			obj.Outstanding_amount = NullToZeroD(dr("Outstanding_amount"))
			obj.Total_payment_amount = NullToZeroD(dr("Total_payment_amount"))
			obj.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			obj.Marriage_flag = NullToBool(dr("Marriage_flag"))
			obj.Birth_name = NullToString(dr("Birth_name"))
			obj.Receipt_name = NullToString(dr("Receipt_name"))
			obj.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Sex)
			obj.Birth_date = NullToDate(dr("Birth_date"))
			obj.Age = NullToZero(dr("Age"))
			obj.Home_phone = NullToString(dr("Home_phone"))
			obj.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			obj.Mobile_phone = NullToString(dr("Mobile_phone"))
			obj.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			obj.Fax = NullToString(dr("Fax"))
			obj.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			obj.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), CallBy)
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
			obj.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), BloodRhway)
			obj.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), BloodAbway)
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
			obj.Data_state = CType(NullToZero(dr("Data_state")), DataState)

			' An object is added only after all its fields are set. An exception during mapping
			' aborts the whole call, and no partial list is returned.
			list.Add(obj)
		Next

		Return list
	End Function

 ''' <summary>
 ''' GetTable matches GetAll but returns a typed table instead of a list.
 ''' </summary>
 <DataObjectMethod(DataObjectMethodType.Select, False)> _
 Public Shared Function GetTable() As Account_insurance_search_viewTable
 	' Same deleted filter as GetAll, returning a typed table instead of a list.
 	Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
 End Function

 ''' <summary>
 ''' Same whereSQL rules as GetByWhere. The result is a typed table, empty when nothing matches.
 ''' </summary>
 <DataObjectMethod(DataObjectMethodType.Select, False)> _
 Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_insurance_search_viewTable

		' Builds the same query text as GetByWhere; the two methods differ only in the container
		' they fill.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM account_insurance_search_view")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' A fresh typed table is created on each call. Its columns are defined by
		' Account_insurance_search_viewTable, so any property set below must exist there as well
		' as in the view.
		Dim tbl As New Account_insurance_search_viewTable

		For Each dr As DataRow In dt.Rows
			' The new row only takes the table's schema. It joins the table at
			' AddAccount_insurance_search_viewRow below, after all columns are set.
			Dim row As Account_insurance_search_viewRow = tbl.NewAccount_insurance_search_viewRow

			' The typed setters receive the same converted values that the business object gets in
			' the other two methods. A column added to the view needs a matching line here too.
			row.Account_insurance_id = NullToZero(dr("Account_insurance_id"))
			row.Patient_id = NullToZero(dr("Patient_id"))
			row.Medical_no = NullToString(dr("Medical_no"))
			row.Patient_name = NullToString(dr("Patient_name"))
			row.Examination_date = NullToDate(dr("Examination_date"))
			row.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
			row.Treatment_user_name = NullToString(dr("Treatment_user_name"))
			row.Seq = NullToZero(dr("Seq"))
			row.Division_receipt_sum_id = NullToZero(dr("Division_receipt_sum_id"))
			row.Total_score = NullToZero(dr("Total_score"))
			row.Burden_amount = NullToZeroD(dr("Burden_amount"))
			row.Insurance_combi_id = NullToZero(dr("Insurance_combi_id"))
			row.Burden_rate = NullToZero(dr("Burden_rate"))
			row.No_demand_amount = NullToZeroD(dr("No_demand_amount"))
			row.Own_expense_item_id1 = NullToZero(dr("Own_expense_item_id1"))
			row.Own_expense_item_name1 = NullToString(dr("Own_expense_item_name1"))
			row.Own_expense1 = NullToZeroD(dr("Own_expense1"))
			row.Own_expense_no_tax_flag1 = NullToBool(dr("Own_expense_no_tax_flag1"))
			row.Own_expense_item_id2 = NullToZero(dr("Own_expense_item_id2"))
			row.Own_expense_item_name2 = NullToString(dr("Own_expense_item_name2"))
			row.Own_expense2 = NullToZeroD(dr("Own_expense2"))
			row.Own_expense_no_tax_flag2 = NullToBool(dr("Own_expense_no_tax_flag2"))
			row.Own_expense_item_id3 = NullToZero(dr("Own_expense_item_id3"))
			row.Own_expense_item_name3 = NullToString(dr("Own_expense_item_name3"))
			row.Own_expense3 = NullToZeroD(dr("Own_expense3"))
			row.Own_expense_no_tax_flag3 = NullToBool(dr("Own_expense_no_tax_flag3"))
			row.Total_own_expense_at = NullToZeroD(dr("Total_own_expense_at"))
			row.Total_own_expense_tax = NullToZeroD(dr("Total_own_expense_tax"))
			row.Total_own_expense = NullToZeroD(dr("Total_own_expense"))
			row.Remarks = NullToString(dr("Remarks"))
			row.Demand_amount = NullToZeroD(dr("Demand_amount"))
			row.No_demand_recovery = NullToZeroD(dr("No_demand_recovery"))
			row.Outstanding_recovery = NullToZeroD(dr("Outstanding_recovery"))
			row.Total_receipt_amount = NullToZeroD(dr("Total_receipt_amount"))
			row.Cash_amount = NullToZeroD(dr("Cash_amount"))
			row.Bank_amount = NullToZeroD(dr("Bank_amount"))
			row.Total_card_amount = NullToZeroD(dr("Total_card_amount"))
			row.Outstanding_amount = NullToZeroD(dr("Outstanding_amount"))
			row.Total_payment_amount = NullToZeroD(dr("Total_payment_amount"))
			row.Patient_name_kana = NullToString(dr("Patient_name_kana"))
			row.Marriage_flag = NullToBool(dr("Marriage_flag"))
			row.Birth_name = NullToString(dr("Birth_name"))
			row.Receipt_name = NullToString(dr("Receipt_name"))
			row.Sex_kbn = CType(NullToZero(dr("Sex_kbn")), Sex)
			row.Birth_date = NullToDate(dr("Birth_date"))
			row.Age = NullToZero(dr("Age"))
			row.Home_phone = NullToString(dr("Home_phone"))
			row.Contactable_home_phone_flag = NullToBool(dr("Contactable_home_phone_flag"))
			row.Mobile_phone = NullToString(dr("Mobile_phone"))
			row.Contactable_mobile_phone_flag = NullToBool(dr("Contactable_mobile_phone_flag"))
			row.Fax = NullToString(dr("Fax"))
			row.Contactable_fax_flag = NullToBool(dr("Contactable_fax_flag"))
			row.Call_by_kbn = CType(NullToZero(dr("Call_by_kbn")), CallBy)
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
			row.Blood_rhway_kbn = CType(NullToZero(dr("Blood_rhway_kbn")), BloodRhway)
			row.Blood_abway_kbn = CType(NullToZero(dr("Blood_abway_kbn")), BloodAbway)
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
			row.Data_state = CType(NullToZero(dr("Data_state")), DataState)

			' Rows are appended in result order. Only the typed table is returned; the source
			' DataTable dt is not kept.
			tbl.AddAccount_insurance_search_viewRow(row)
		Next

		' The table is returned even when it has no rows, so callers can bind or iterate without a
		' Nothing check.
		Return tbl
	End Function

''' <summary>
''' Uses the same deleted filter as GetAll, so the count matches GetAll().Count for the same data.
''' </summary>
Public Shared Function CountAll() As Integer
	' The condition text is built exactly as in GetAll and GetTable, so all three agree on which
	' rows count as not deleted.
	Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
End Function

''' <summary>
''' Same whereSQL rules as GetByWhere; an empty condition counts deleted rows too.
''' </summary>
Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

 		' Counting runs a separate query from GetByWhere. A count followed by a fetch can disagree
 		' if rows change between the two calls.
 		Dim sql As New StringBuilder
		' The trailing space here plus the leading space of " WHERE " gives two spaces before
		' WHERE, which SQL ignores. For "patient_id = 5" the text becomes SELECT COUNT(*) FROM
		' account_insurance_search_view  WHERE patient_id = 5.
		sql.Append("SELECT COUNT(*) FROM account_insurance_search_view ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' COUNT(*) yields one row even when nothing matches, so an empty view counts as 0. CType
		' converts the provider's numeric type to Integer.
		Return CType(DataHandler.GetScalar(sql.ToString), Integer)
	End Function

	''' <summary>
	''' Export entry point for IDataExtractable. The caller's WhereSQL goes straight to GetByWhere,
	''' so deleted rows are included unless that condition excludes them.
	''' </summary>
	Public Function Extract(ByVal e As DataExtractEventArgs) As Generic.List(Of Model) Implements IDataExtractable.Extract
		' Extract is the only instance member and keeps no state of its own. It calls the shared
		' GetByWhere and adds each business object to a list typed as Model.
		Dim list As New Generic.List(Of Model)
		For Each obj As Business.Account_insurance_search_view In GetByWhere(e.WhereSQL)
			' Rows without a birth date keep the Age read from the view.
			If obj.Birth_date <> Date.MinValue AndAlso obj.Birth_date <> #12:00:00 AM# Then
				' Age is computed against the local date at export time, so the exported value
				' reflects the run date rather than the view's stored Age. The change affects only
				' the returned objects; nothing is written back.
				obj.Age = GetAge(obj.Birth_date, Today)
			End If
			' Every fetched row is added to the result. The birth date check only decides whether
			' Age is replaced, never whether the row is exported.
			list.Add(obj)
		Next
		' The list is empty when nothing matches the caller's condition; it is never Nothing.
		Return list
	End Function
End Class
End Namespace
