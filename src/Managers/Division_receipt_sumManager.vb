' Maps the division_receipt_sum table to business objects and back by building SQL text and
' running it through DataHandler. Most reads go through GetByPrimaryKey, which returns one object,
' GetByWhere, which returns a list, or GetTableByWhere, which fills a typed table. Each of these
' copies the columns through the Utility null-conversion helpers. GetAll, GetTable, CountAll and
' the patient lookups only build a WHERE fragment and delegate, while GetReceipt runs its own join
' and fills only a few fields. Insert and Update check the business object and then render each
' value with Utility.ToSqlValue. Rows carry a data_state, so the filtering readers skip the
' Deleted state, but the ByWhere methods use the caller's fragment as given, and Delete removes
' rows outright.
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.EnumsReceipt
Imports FENDAZA.Schema
Imports System.Text

Namespace Managers
''' <summary>
''' The class holds only Shared members and no fields, so each call stands alone and builds its own
''' SQL; NotInheritable keeps it from being subclassed.
''' </summary>
Public NotInheritable Class Division_receipt_sumManager

    ''' <summary>
    ''' The attribute makes the method visible to design-time data-source binding as a Select
    ''' method, and the False argument means it is not the default Select method.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(division_receipt_sum_id As Integer) As Division_receipt_sum
		Dim sql As New StringBuilder
        sql.Append("SELECT * FROM division_receipt_sum WHERE ")
		' The key is rendered as a SQL literal by Utility.ToSqlValue, the same helper the write
		' methods use, so the literal here matches how Insert wrote the value.
		sql.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
		' Excluding DataState.Deleted makes a soft-deleted row invisible to this lookup even
		' though the row still exists. Update and Delete by key apply no such filter, so they
		' still reach that row.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' An empty result returns Nothing rather than an empty object, so no partly filled
		' instance leaves this method.
		If dt.Rows.Count = 0 Then Return Nothing

		' Only the first row is read. Because the filter is on the key column, a second row could
		' appear only if the key were not unique, and any such extra rows are ignored.
		Dim dr As DataRow = dt.Rows(0)

		Dim drb As New Division_receipt_sum

		' DataRow lookup by name falls back to a case-insensitive match, which is how these
		' capitalised names find the lowercase columns returned by SELECT *. Renaming a table
		' column breaks these lookups at run time, not at compile time.
		drb.Division_receipt_sum_id = Utility.NullToZero(dr.Item("Division_receipt_sum_id"))
		' NullToZero turns a database null into zero, so a null id and an id of 0 look the same to
		' callers.
		drb.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
		' Dates go through NullToDate, so a null date comes back as that helper's result instead
		' of failing the assignment.
		drb.Examination_date = Utility.NullToDate(dr.Item("Examination_date"))
		drb.Treatment_user_id = Utility.NullToZero(dr.Item("Treatment_user_id"))
		drb.Medical_seq = Utility.NullToZero(dr.Item("Medical_seq"))
		drb.Firstvisit_count = Utility.NullToZero(dr.Item("Firstvisit_count"))
		drb.Firstvisit_score = Utility.NullToZero(dr.Item("Firstvisit_score"))
		drb.Secondvisit_unit = Utility.NullToZero(dr.Item("Secondvisit_unit"))
		drb.Secondvisit_count = Utility.NullToZero(dr.Item("Secondvisit_count"))
		drb.Secondvisit_score = Utility.NullToZero(dr.Item("Secondvisit_score"))
		drb.Out_management_unit = Utility.NullToZero(dr.Item("Out_management_unit"))
		drb.Out_management_count = Utility.NullToZero(dr.Item("Out_management_count"))
		drb.Out_management_score = Utility.NullToZero(dr.Item("Out_management_score"))
		drb.Overtime_unit = Utility.NullToZero(dr.Item("Overtime_unit"))
		drb.Overtime_count = Utility.NullToZero(dr.Item("Overtime_count"))
		drb.Overtime_score = Utility.NullToZero(dr.Item("Overtime_score"))
		drb.Holiday_unit = Utility.NullToZero(dr.Item("Holiday_unit"))
		drb.Holiday_count = Utility.NullToZero(dr.Item("Holiday_count"))
		drb.Holiday_score = Utility.NullToZero(dr.Item("Holiday_score"))
		drb.Midnight_unit = Utility.NullToZero(dr.Item("Midnight_unit"))
		drb.Midnight_count = Utility.NullToZero(dr.Item("Midnight_count"))
		drb.Midnight_score = Utility.NullToZero(dr.Item("Midnight_score"))
		drb.Medical_management_score = Utility.NullToZero(dr.Item("Medical_management_score"))
		drb.House_call_count = Utility.NullToZero(dr.Item("House_call_count"))
		drb.House_call_score = Utility.NullToZero(dr.Item("House_call_score"))
		drb.Nocturnal_count = Utility.NullToZero(dr.Item("Nocturnal_count"))
		drb.Nocturnal_score = Utility.NullToZero(dr.Item("Nocturnal_score"))
		drb.Midnight_and_emergency_count = Utility.NullToZero(dr.Item("Midnight_and_emergency_count"))
		drb.Midnight_and_emergency_score = Utility.NullToZero(dr.Item("Midnight_and_emergency_score"))
		drb.Home_medical_count = Utility.NullToZero(dr.Item("Home_medical_count"))
		drb.Home_medical_score = Utility.NullToZero(dr.Item("Home_medical_score"))
		drb.Home_other_score = Utility.NullToZero(dr.Item("Home_other_score"))
		drb.Home_medicine_score = Utility.NullToZero(dr.Item("Home_medicine_score"))
		drb.Internal_medicine_unit = Utility.NullToZero(dr.Item("Internal_medicine_unit"))
		drb.Internal_medicine_score = Utility.NullToZero(dr.Item("Internal_medicine_score"))
		drb.Internal_dispensing_unit = Utility.NullToZero(dr.Item("Internal_dispensing_unit"))
		drb.Internal_dispensing_count = Utility.NullToZero(dr.Item("Internal_dispensing_count"))
		drb.Internal_dispensing_score = Utility.NullToZero(dr.Item("Internal_dispensing_score"))
		drb.Potion_unit = Utility.NullToZero(dr.Item("Potion_unit"))
		drb.Potion_score = Utility.NullToZero(dr.Item("Potion_score"))
		drb.External_medicine_unit = Utility.NullToZero(dr.Item("External_medicine_unit"))
		drb.External_medicine_score = Utility.NullToZero(dr.Item("External_medicine_score"))
		drb.External_dispensing_unit = Utility.NullToZero(dr.Item("External_dispensing_unit"))
		drb.External_dispensing_count = Utility.NullToZero(dr.Item("External_dispensing_count"))
		drb.External_dispensing_score = Utility.NullToZero(dr.Item("External_dispensing_score"))
		drb.Prescription_unit = Utility.NullToZero(dr.Item("Prescription_unit"))
		drb.Prescription_count = Utility.NullToZero(dr.Item("Prescription_count"))
		drb.Prescription_score = Utility.NullToZero(dr.Item("Prescription_score"))
		drb.Toxin_count = Utility.NullToZero(dr.Item("Toxin_count"))
		drb.Toxin_score = Utility.NullToZero(dr.Item("Toxin_score"))
		drb.Basic_dispensing_score = Utility.NullToZero(dr.Item("Basic_dispensing_score"))
		drb.Sc_im_count = Utility.NullToZero(dr.Item("Sc_im_count"))
		drb.Sc_im_score = Utility.NullToZero(dr.Item("Sc_im_score"))
		drb.Iv_count = Utility.NullToZero(dr.Item("Iv_count"))
		drb.Iv_score = Utility.NullToZero(dr.Item("Iv_score"))
		drb.Injection_other_count = Utility.NullToZero(dr.Item("Injection_other_count"))
		drb.Injection_other_score = Utility.NullToZero(dr.Item("Injection_other_score"))
		drb.Treatment_count = Utility.NullToZero(dr.Item("Treatment_count"))
		drb.Treatment_score = Utility.NullToZero(dr.Item("Treatment_score"))
		drb.Treatment_medicine_score = Utility.NullToZero(dr.Item("Treatment_medicine_score"))
		drb.Operation_count = Utility.NullToZero(dr.Item("Operation_count"))
		drb.Operation_score = Utility.NullToZero(dr.Item("Operation_score"))
		drb.Operation_medicine_score = Utility.NullToZero(dr.Item("Operation_medicine_score"))
		drb.Anesthesia_count = Utility.NullToZero(dr.Item("Anesthesia_count"))
		drb.Anesthesia_score = Utility.NullToZero(dr.Item("Anesthesia_score"))
		drb.Anesthesia_medicine_score = Utility.NullToZero(dr.Item("Anesthesia_medicine_score"))
		drb.Inspection_count = Utility.NullToZero(dr.Item("Inspection_count"))
		drb.Inspection_score = Utility.NullToZero(dr.Item("Inspection_score"))
		drb.Inspection_medicine_score = Utility.NullToZero(dr.Item("Inspection_medicine_score"))
		drb.Pathology_count = Utility.NullToZero(dr.Item("Pathology_count"))
		drb.Pathology_score = Utility.NullToZero(dr.Item("Pathology_score"))
		drb.Pathology_medicine_score = Utility.NullToZero(dr.Item("Pathology_medicine_score"))
		drb.Image_examination_count = Utility.NullToZero(dr.Item("Image_examination_count"))
		drb.Image_examination_score = Utility.NullToZero(dr.Item("Image_examination_score"))
		drb.Image_examination_medicine_score = Utility.NullToZero(dr.Item("Image_examination_medicine_score"))
		drb.Rehabilitation_score = Utility.NullToZero(dr.Item("Rehabilitation_score"))
		drb.Rehabilitation_medicine_score = Utility.NullToZero(dr.Item("Rehabilitation_medicine_score"))
		drb.Mental_score = Utility.NullToZero(dr.Item("Mental_score"))
		drb.Mental_medicine_score = Utility.NullToZero(dr.Item("Mental_medicine_score"))
		drb.Radiation_score = Utility.NullToZero(dr.Item("Radiation_score"))
		drb.Radiation_medicine_score = Utility.NullToZero(dr.Item("Radiation_medicine_score"))
		drb.Prescription_note_count = Utility.NullToZero(dr.Item("Prescription_note_count"))
		drb.Prescription_note_score = Utility.NullToZero(dr.Item("Prescription_note_score"))
		drb.Other_score = Utility.NullToZero(dr.Item("Other_score"))
		drb.Other_medicine_score = Utility.NullToZero(dr.Item("Other_medicine_score"))
		' Total_score alone is read with NullToZeroD instead of NullToZero, so it is converted by
		' a different helper than the other score columns. Keep this difference in all three full
		' readers when editing the field.
		drb.Total_score = Utility.NullToZeroD(dr.Item("Total_score"))
		drb.Fault_kbn = Utility.NullToZero(dr.Item("Fault_kbn"))
		' Fault_examination_month and Remarks are text columns and use NullToString, so a null
		' value is replaced by that helper's result before it is assigned to the string property.
		drb.Fault_examination_month = Utility.NullToString(dr.Item("Fault_examination_month"))
		drb.Remarks = Utility.NullToString(dr.Item("Remarks"))
		drb.Doctor_id = Utility.NullToZero(dr.Item("Doctor_id"))
		drb.Insurance_combi_id = Utility.NullToZero(dr.Item("Insurance_combi_id"))
		drb.Time_kbn = Utility.NullToZero(dr.Item("Time_kbn"))
		drb.Nissu_count_flg = Utility.NullToZero(dr.Item("Nissu_count_flg"))
		drb.Base_id = Utility.NullToZero(dr.Item("Base_id"))
		drb.Create_date = Utility.NullToDate(dr.Item("Create_date"))
		drb.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
		drb.Update_date = Utility.NullToDate(dr.Item("Update_date"))
		drb.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
		' Data_state is copied as stored. Since the query already excluded Deleted, callers of
		' this method never see the Deleted value here.
		drb.Data_state = Utility.NullToZero(dr.Item("Data_state"))

		' Every mapped property has now been set from the row, so the only defaults left are the
		' ones the helpers produced for null columns.
		Return drb

	End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Division_receipt_sum)

		' Delegates to GetByWhere with only the soft-delete filter, so the result holds every live
		' row. No ORDER BY is added, so rows come in whatever order the database returns them.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE. It must be a complete condition on this table's
    ''' columns, it may end with an ORDER BY, and it must not be Nothing, because its Length is
    ''' read. An empty string drops the WHERE entirely and returns every row, soft-deleted ones
    ''' included, since this method adds no data_state filter.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Division_receipt_sum)

		Dim sql As New StringBuilder
        sql.Append("SELECT * FROM division_receipt_sum")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The statement reads only division_receipt_sum, so every column named in whereSQL must
		' belong to that table.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		Dim list As New List(Of Division_receipt_sum)

		' Each DataRow becomes a new object in query order. An empty result yields an empty list,
		' not Nothing.
		For Each dr As DataRow In dt.Rows

			' A fresh instance per row keeps the list entries independent, so changing one
			' returned object does not affect another.
			Dim drb As New Division_receipt_sum

			' This mapping must stay in step with GetByPrimaryKey and GetTableByWhere, which copy
			' the same columns in the same way. A new column needs adding to all three, as well as
			' to both lists in Insert and to Update.
			drb.Division_receipt_sum_id = Utility.NullToZero(dr.Item("Division_receipt_sum_id"))
			drb.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
			drb.Examination_date = Utility.NullToDate(dr.Item("Examination_date"))
			drb.Treatment_user_id = Utility.NullToZero(dr.Item("Treatment_user_id"))
			drb.Medical_seq = Utility.NullToZero(dr.Item("Medical_seq"))
			drb.Firstvisit_count = Utility.NullToZero(dr.Item("Firstvisit_count"))
			drb.Firstvisit_score = Utility.NullToZero(dr.Item("Firstvisit_score"))
			drb.Secondvisit_unit = Utility.NullToZero(dr.Item("Secondvisit_unit"))
			drb.Secondvisit_count = Utility.NullToZero(dr.Item("Secondvisit_count"))
			drb.Secondvisit_score = Utility.NullToZero(dr.Item("Secondvisit_score"))
			drb.Out_management_unit = Utility.NullToZero(dr.Item("Out_management_unit"))
			drb.Out_management_count = Utility.NullToZero(dr.Item("Out_management_count"))
			drb.Out_management_score = Utility.NullToZero(dr.Item("Out_management_score"))
			drb.Overtime_unit = Utility.NullToZero(dr.Item("Overtime_unit"))
			drb.Overtime_count = Utility.NullToZero(dr.Item("Overtime_count"))
			drb.Overtime_score = Utility.NullToZero(dr.Item("Overtime_score"))
			drb.Holiday_unit = Utility.NullToZero(dr.Item("Holiday_unit"))
			drb.Holiday_count = Utility.NullToZero(dr.Item("Holiday_count"))
			drb.Holiday_score = Utility.NullToZero(dr.Item("Holiday_score"))
			drb.Midnight_unit = Utility.NullToZero(dr.Item("Midnight_unit"))
			drb.Midnight_count = Utility.NullToZero(dr.Item("Midnight_count"))
			drb.Midnight_score = Utility.NullToZero(dr.Item("Midnight_score"))
			drb.Medical_management_score = Utility.NullToZero(dr.Item("Medical_management_score"))
			drb.House_call_count = Utility.NullToZero(dr.Item("House_call_count"))
			drb.House_call_score = Utility.NullToZero(dr.Item("House_call_score"))
			drb.Nocturnal_count = Utility.NullToZero(dr.Item("Nocturnal_count"))
			drb.Nocturnal_score = Utility.NullToZero(dr.Item("Nocturnal_score"))
			drb.Midnight_and_emergency_count = Utility.NullToZero(dr.Item("Midnight_and_emergency_count"))
			drb.Midnight_and_emergency_score = Utility.NullToZero(dr.Item("Midnight_and_emergency_score"))
			drb.Home_medical_count = Utility.NullToZero(dr.Item("Home_medical_count"))
			drb.Home_medical_score = Utility.NullToZero(dr.Item("Home_medical_score"))
			drb.Home_other_score = Utility.NullToZero(dr.Item("Home_other_score"))
			drb.Home_medicine_score = Utility.NullToZero(dr.Item("Home_medicine_score"))
			drb.Internal_medicine_unit = Utility.NullToZero(dr.Item("Internal_medicine_unit"))
			drb.Internal_medicine_score = Utility.NullToZero(dr.Item("Internal_medicine_score"))
			drb.Internal_dispensing_unit = Utility.NullToZero(dr.Item("Internal_dispensing_unit"))
			drb.Internal_dispensing_count = Utility.NullToZero(dr.Item("Internal_dispensing_count"))
			drb.Internal_dispensing_score = Utility.NullToZero(dr.Item("Internal_dispensing_score"))
			drb.Potion_unit = Utility.NullToZero(dr.Item("Potion_unit"))
			drb.Potion_score = Utility.NullToZero(dr.Item("Potion_score"))
			drb.External_medicine_unit = Utility.NullToZero(dr.Item("External_medicine_unit"))
			drb.External_medicine_score = Utility.NullToZero(dr.Item("External_medicine_score"))
			drb.External_dispensing_unit = Utility.NullToZero(dr.Item("External_dispensing_unit"))
			drb.External_dispensing_count = Utility.NullToZero(dr.Item("External_dispensing_count"))
			drb.External_dispensing_score = Utility.NullToZero(dr.Item("External_dispensing_score"))
			drb.Prescription_unit = Utility.NullToZero(dr.Item("Prescription_unit"))
			drb.Prescription_count = Utility.NullToZero(dr.Item("Prescription_count"))
			drb.Prescription_score = Utility.NullToZero(dr.Item("Prescription_score"))
			drb.Toxin_count = Utility.NullToZero(dr.Item("Toxin_count"))
			drb.Toxin_score = Utility.NullToZero(dr.Item("Toxin_score"))
			drb.Basic_dispensing_score = Utility.NullToZero(dr.Item("Basic_dispensing_score"))
			drb.Sc_im_count = Utility.NullToZero(dr.Item("Sc_im_count"))
			drb.Sc_im_score = Utility.NullToZero(dr.Item("Sc_im_score"))
			drb.Iv_count = Utility.NullToZero(dr.Item("Iv_count"))
			drb.Iv_score = Utility.NullToZero(dr.Item("Iv_score"))
			drb.Injection_other_count = Utility.NullToZero(dr.Item("Injection_other_count"))
			drb.Injection_other_score = Utility.NullToZero(dr.Item("Injection_other_score"))
			drb.Treatment_count = Utility.NullToZero(dr.Item("Treatment_count"))
			drb.Treatment_score = Utility.NullToZero(dr.Item("Treatment_score"))
			drb.Treatment_medicine_score = Utility.NullToZero(dr.Item("Treatment_medicine_score"))
			drb.Operation_count = Utility.NullToZero(dr.Item("Operation_count"))
			drb.Operation_score = Utility.NullToZero(dr.Item("Operation_score"))
			drb.Operation_medicine_score = Utility.NullToZero(dr.Item("Operation_medicine_score"))
			drb.Anesthesia_count = Utility.NullToZero(dr.Item("Anesthesia_count"))
			drb.Anesthesia_score = Utility.NullToZero(dr.Item("Anesthesia_score"))
			drb.Anesthesia_medicine_score = Utility.NullToZero(dr.Item("Anesthesia_medicine_score"))
			drb.Inspection_count = Utility.NullToZero(dr.Item("Inspection_count"))
			drb.Inspection_score = Utility.NullToZero(dr.Item("Inspection_score"))
			drb.Inspection_medicine_score = Utility.NullToZero(dr.Item("Inspection_medicine_score"))
			drb.Pathology_count = Utility.NullToZero(dr.Item("Pathology_count"))
			drb.Pathology_score = Utility.NullToZero(dr.Item("Pathology_score"))
			drb.Pathology_medicine_score = Utility.NullToZero(dr.Item("Pathology_medicine_score"))
			drb.Image_examination_count = Utility.NullToZero(dr.Item("Image_examination_count"))
			drb.Image_examination_score = Utility.NullToZero(dr.Item("Image_examination_score"))
			drb.Image_examination_medicine_score = Utility.NullToZero(dr.Item("Image_examination_medicine_score"))
			drb.Rehabilitation_score = Utility.NullToZero(dr.Item("Rehabilitation_score"))
			drb.Rehabilitation_medicine_score = Utility.NullToZero(dr.Item("Rehabilitation_medicine_score"))
			drb.Mental_score = Utility.NullToZero(dr.Item("Mental_score"))
			drb.Mental_medicine_score = Utility.NullToZero(dr.Item("Mental_medicine_score"))
			drb.Radiation_score = Utility.NullToZero(dr.Item("Radiation_score"))
			drb.Radiation_medicine_score = Utility.NullToZero(dr.Item("Radiation_medicine_score"))
			drb.Prescription_note_count = Utility.NullToZero(dr.Item("Prescription_note_count"))
			drb.Prescription_note_score = Utility.NullToZero(dr.Item("Prescription_note_score"))
			drb.Other_score = Utility.NullToZero(dr.Item("Other_score"))
			drb.Other_medicine_score = Utility.NullToZero(dr.Item("Other_medicine_score"))
			drb.Total_score = Utility.NullToZeroD(dr.Item("Total_score"))
			drb.Fault_kbn = Utility.NullToZero(dr.Item("Fault_kbn"))
			drb.Fault_examination_month = Utility.NullToString(dr.Item("Fault_examination_month"))
			drb.Remarks = Utility.NullToString(dr.Item("Remarks"))
			drb.Doctor_id = Utility.NullToZero(dr.Item("Doctor_id"))
			drb.Insurance_combi_id = Utility.NullToZero(dr.Item("Insurance_combi_id"))
			drb.Time_kbn = Utility.NullToZero(dr.Item("Time_kbn"))
			drb.Nissu_count_flg = Utility.NullToZero(dr.Item("Nissu_count_flg"))
			drb.Base_id = Utility.NullToZero(dr.Item("Base_id"))
			drb.Create_date = Utility.NullToDate(dr.Item("Create_date"))
			drb.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
			drb.Update_date = Utility.NullToDate(dr.Item("Update_date"))
			drb.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
			' Unlike GetByPrimaryKey, this method can return rows in the Deleted state when the
			' caller's condition does not exclude them, so Data_state is how callers tell live
			' rows apart.
			drb.Data_state = Utility.NullToZero(dr.Item("Data_state"))

			list.Add(drb)

		Next

		Return list

	End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Division_receipt_sumTable

		' Uses the same soft-delete filter as GetAll, but returns a typed table for binding
		' instead of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

    ''' <summary>
    ''' Runs the same query shape as GetByWhere and follows the same rules for whereSQL, including
    ''' an empty string returning every row, but copies each row into a Division_receipt_sumTable
    ''' instead of business objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Division_receipt_sumTable

		Dim sql As New StringBuilder
        sql.Append("SELECT * FROM division_receipt_sum")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		' The typed table is created empty here and is filled only by the loop below, so an empty
		' result returns an empty table, not Nothing.
		Dim tb As New Division_receipt_sumTable

		For Each dr As DataRow In dt.Rows

			' NewDivision_receipt_sumRow only creates a row with the table's schema. The row stays
			' detached until AddDivision_receipt_sumRow is called, so leaving out that call would
			' return an empty table.
			Dim rw As Division_receipt_sumRow = tb.NewDivision_receipt_sumRow

			' Columns are copied one at a time instead of being merged from dt. This applies the
			' same null conversion as the object readers, so the typed row gets the helpers'
			' results in place of raw database nulls.
			rw.Division_receipt_sum_id = Utility.NullToZero(dr.Item("Division_receipt_sum_id"))
			rw.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
			rw.Examination_date = Utility.NullToDate(dr.Item("Examination_date"))
			rw.Treatment_user_id = Utility.NullToZero(dr.Item("Treatment_user_id"))
			rw.Medical_seq = Utility.NullToZero(dr.Item("Medical_seq"))
			rw.Firstvisit_count = Utility.NullToZero(dr.Item("Firstvisit_count"))
			rw.Firstvisit_score = Utility.NullToZero(dr.Item("Firstvisit_score"))
			rw.Secondvisit_unit = Utility.NullToZero(dr.Item("Secondvisit_unit"))
			rw.Secondvisit_count = Utility.NullToZero(dr.Item("Secondvisit_count"))
			rw.Secondvisit_score = Utility.NullToZero(dr.Item("Secondvisit_score"))
			rw.Out_management_unit = Utility.NullToZero(dr.Item("Out_management_unit"))
			rw.Out_management_count = Utility.NullToZero(dr.Item("Out_management_count"))
			rw.Out_management_score = Utility.NullToZero(dr.Item("Out_management_score"))
			rw.Overtime_unit = Utility.NullToZero(dr.Item("Overtime_unit"))
			rw.Overtime_count = Utility.NullToZero(dr.Item("Overtime_count"))
			rw.Overtime_score = Utility.NullToZero(dr.Item("Overtime_score"))
			rw.Holiday_unit = Utility.NullToZero(dr.Item("Holiday_unit"))
			rw.Holiday_count = Utility.NullToZero(dr.Item("Holiday_count"))
			rw.Holiday_score = Utility.NullToZero(dr.Item("Holiday_score"))
			rw.Midnight_unit = Utility.NullToZero(dr.Item("Midnight_unit"))
			rw.Midnight_count = Utility.NullToZero(dr.Item("Midnight_count"))
			rw.Midnight_score = Utility.NullToZero(dr.Item("Midnight_score"))
			rw.Medical_management_score = Utility.NullToZero(dr.Item("Medical_management_score"))
			rw.House_call_count = Utility.NullToZero(dr.Item("House_call_count"))
			rw.House_call_score = Utility.NullToZero(dr.Item("House_call_score"))
			rw.Nocturnal_count = Utility.NullToZero(dr.Item("Nocturnal_count"))
			rw.Nocturnal_score = Utility.NullToZero(dr.Item("Nocturnal_score"))
			rw.Midnight_and_emergency_count = Utility.NullToZero(dr.Item("Midnight_and_emergency_count"))
			rw.Midnight_and_emergency_score = Utility.NullToZero(dr.Item("Midnight_and_emergency_score"))
			rw.Home_medical_count = Utility.NullToZero(dr.Item("Home_medical_count"))
			rw.Home_medical_score = Utility.NullToZero(dr.Item("Home_medical_score"))
			rw.Home_other_score = Utility.NullToZero(dr.Item("Home_other_score"))
			rw.Home_medicine_score = Utility.NullToZero(dr.Item("Home_medicine_score"))
			rw.Internal_medicine_unit = Utility.NullToZero(dr.Item("Internal_medicine_unit"))
			rw.Internal_medicine_score = Utility.NullToZero(dr.Item("Internal_medicine_score"))
			rw.Internal_dispensing_unit = Utility.NullToZero(dr.Item("Internal_dispensing_unit"))
			rw.Internal_dispensing_count = Utility.NullToZero(dr.Item("Internal_dispensing_count"))
			rw.Internal_dispensing_score = Utility.NullToZero(dr.Item("Internal_dispensing_score"))
			rw.Potion_unit = Utility.NullToZero(dr.Item("Potion_unit"))
			rw.Potion_score = Utility.NullToZero(dr.Item("Potion_score"))
			rw.External_medicine_unit = Utility.NullToZero(dr.Item("External_medicine_unit"))
			rw.External_medicine_score = Utility.NullToZero(dr.Item("External_medicine_score"))
			rw.External_dispensing_unit = Utility.NullToZero(dr.Item("External_dispensing_unit"))
			rw.External_dispensing_count = Utility.NullToZero(dr.Item("External_dispensing_count"))
			rw.External_dispensing_score = Utility.NullToZero(dr.Item("External_dispensing_score"))
			rw.Prescription_unit = Utility.NullToZero(dr.Item("Prescription_unit"))
			rw.Prescription_count = Utility.NullToZero(dr.Item("Prescription_count"))
			rw.Prescription_score = Utility.NullToZero(dr.Item("Prescription_score"))
			rw.Toxin_count = Utility.NullToZero(dr.Item("Toxin_count"))
			rw.Toxin_score = Utility.NullToZero(dr.Item("Toxin_score"))
			rw.Basic_dispensing_score = Utility.NullToZero(dr.Item("Basic_dispensing_score"))
			rw.Sc_im_count = Utility.NullToZero(dr.Item("Sc_im_count"))
			rw.Sc_im_score = Utility.NullToZero(dr.Item("Sc_im_score"))
			rw.Iv_count = Utility.NullToZero(dr.Item("Iv_count"))
			rw.Iv_score = Utility.NullToZero(dr.Item("Iv_score"))
			rw.Injection_other_count = Utility.NullToZero(dr.Item("Injection_other_count"))
			rw.Injection_other_score = Utility.NullToZero(dr.Item("Injection_other_score"))
			rw.Treatment_count = Utility.NullToZero(dr.Item("Treatment_count"))
			rw.Treatment_score = Utility.NullToZero(dr.Item("Treatment_score"))
			rw.Treatment_medicine_score = Utility.NullToZero(dr.Item("Treatment_medicine_score"))
			rw.Operation_count = Utility.NullToZero(dr.Item("Operation_count"))
			rw.Operation_score = Utility.NullToZero(dr.Item("Operation_score"))
			rw.Operation_medicine_score = Utility.NullToZero(dr.Item("Operation_medicine_score"))
			rw.Anesthesia_count = Utility.NullToZero(dr.Item("Anesthesia_count"))
			rw.Anesthesia_score = Utility.NullToZero(dr.Item("Anesthesia_score"))
			rw.Anesthesia_medicine_score = Utility.NullToZero(dr.Item("Anesthesia_medicine_score"))
			rw.Inspection_count = Utility.NullToZero(dr.Item("Inspection_count"))
			rw.Inspection_score = Utility.NullToZero(dr.Item("Inspection_score"))
			rw.Inspection_medicine_score = Utility.NullToZero(dr.Item("Inspection_medicine_score"))
			rw.Pathology_count = Utility.NullToZero(dr.Item("Pathology_count"))
			rw.Pathology_score = Utility.NullToZero(dr.Item("Pathology_score"))
			rw.Pathology_medicine_score = Utility.NullToZero(dr.Item("Pathology_medicine_score"))
			rw.Image_examination_count = Utility.NullToZero(dr.Item("Image_examination_count"))
			rw.Image_examination_score = Utility.NullToZero(dr.Item("Image_examination_score"))
			rw.Image_examination_medicine_score = Utility.NullToZero(dr.Item("Image_examination_medicine_score"))
			rw.Rehabilitation_score = Utility.NullToZero(dr.Item("Rehabilitation_score"))
			rw.Rehabilitation_medicine_score = Utility.NullToZero(dr.Item("Rehabilitation_medicine_score"))
			rw.Mental_score = Utility.NullToZero(dr.Item("Mental_score"))
			rw.Mental_medicine_score = Utility.NullToZero(dr.Item("Mental_medicine_score"))
			rw.Radiation_score = Utility.NullToZero(dr.Item("Radiation_score"))
			rw.Radiation_medicine_score = Utility.NullToZero(dr.Item("Radiation_medicine_score"))
			rw.Prescription_note_count = Utility.NullToZero(dr.Item("Prescription_note_count"))
			rw.Prescription_note_score = Utility.NullToZero(dr.Item("Prescription_note_score"))
			rw.Other_score = Utility.NullToZero(dr.Item("Other_score"))
			rw.Other_medicine_score = Utility.NullToZero(dr.Item("Other_medicine_score"))
			rw.Total_score = Utility.NullToZeroD(dr.Item("Total_score"))
			rw.Fault_kbn = Utility.NullToZero(dr.Item("Fault_kbn"))
			rw.Fault_examination_month = Utility.NullToString(dr.Item("Fault_examination_month"))
			rw.Remarks = Utility.NullToString(dr.Item("Remarks"))
			rw.Doctor_id = Utility.NullToZero(dr.Item("Doctor_id"))
			rw.Insurance_combi_id = Utility.NullToZero(dr.Item("Insurance_combi_id"))
			rw.Time_kbn = Utility.NullToZero(dr.Item("Time_kbn"))
			rw.Nissu_count_flg = Utility.NullToZero(dr.Item("Nissu_count_flg"))
			rw.Base_id = Utility.NullToZero(dr.Item("Base_id"))
			rw.Create_date = Utility.NullToDate(dr.Item("Create_date"))
			rw.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
			rw.Update_date = Utility.NullToDate(dr.Item("Update_date"))
			rw.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
			rw.Data_state = Utility.NullToZero(dr.Item("Data_state"))

			' The row is added only after all of its fields are set, so it enters the table
			' complete, and rows keep the order in which the query returned them.
			tb.AddDivision_receipt_sumRow(rw)

		Next

		Return tb

	End Function

    ''' <summary>
    ''' The True argument marks this as the default Insert method for design-time data binding.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As Models.Division_receipt_sum)

		' The check runs before any SQL is built. An invalid object throws
		' InvalidBusinessObjectException carrying the text of its broken rules, and nothing is
		' written.
		If biz.IsValid = False Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		' The column list and the VALUES list are built separately and matched by position: the
		' n-th name pairs with the n-th value. A column added or moved in one list must be added
		' or moved at the same place in the other.
		sql.Append("INSERT INTO division_receipt_sum (")
		sql.Append("division_receipt_sum_id")
		sql.Append(",patient_id")
		sql.Append(",examination_date")
		sql.Append(",treatment_user_id")
		sql.Append(",medical_seq")
		sql.Append(",firstvisit_count")
		sql.Append(",firstvisit_score")
		sql.Append(",secondvisit_unit")
		sql.Append(",secondvisit_count")
		sql.Append(",secondvisit_score")
		sql.Append(",out_management_unit")
		sql.Append(",out_management_count")
		sql.Append(",out_management_score")
		sql.Append(",overtime_unit")
		sql.Append(",overtime_count")
		sql.Append(",overtime_score")
		sql.Append(",holiday_unit")
		sql.Append(",holiday_count")
		sql.Append(",holiday_score")
		sql.Append(",midnight_unit")
		sql.Append(",midnight_count")
		sql.Append(",midnight_score")
		sql.Append(",medical_management_score")
		sql.Append(",house_call_count")
		sql.Append(",house_call_score")
		sql.Append(",nocturnal_count")
		sql.Append(",nocturnal_score")
		sql.Append(",midnight_and_emergency_count")
		sql.Append(",midnight_and_emergency_score")
		sql.Append(",home_medical_count")
		sql.Append(",home_medical_score")
		sql.Append(",home_other_score")
		sql.Append(",home_medicine_score")
		sql.Append(",internal_medicine_unit")
		sql.Append(",internal_medicine_score")
		sql.Append(",internal_dispensing_unit")
		sql.Append(",internal_dispensing_count")
		sql.Append(",internal_dispensing_score")
		sql.Append(",potion_unit")
		sql.Append(",potion_score")
		sql.Append(",external_medicine_unit")
		sql.Append(",external_medicine_score")
		sql.Append(",external_dispensing_unit")
		sql.Append(",external_dispensing_count")
		sql.Append(",external_dispensing_score")
		sql.Append(",prescription_unit")
		sql.Append(",prescription_count")
		sql.Append(",prescription_score")
		sql.Append(",toxin_count")
		sql.Append(",toxin_score")
		sql.Append(",basic_dispensing_score")
		sql.Append(",sc_im_count")
		sql.Append(",sc_im_score")
		sql.Append(",iv_count")
		sql.Append(",iv_score")
		sql.Append(",injection_other_count")
		sql.Append(",injection_other_score")
		sql.Append(",treatment_count")
		sql.Append(",treatment_score")
		sql.Append(",treatment_medicine_score")
		sql.Append(",operation_count")
		sql.Append(",operation_score")
		sql.Append(",operation_medicine_score")
		sql.Append(",anesthesia_count")
		sql.Append(",anesthesia_score")
		sql.Append(",anesthesia_medicine_score")
		sql.Append(",inspection_count")
		sql.Append(",inspection_score")
		sql.Append(",inspection_medicine_score")
		sql.Append(",pathology_count")
		sql.Append(",pathology_score")
		sql.Append(",pathology_medicine_score")
		sql.Append(",image_examination_count")
		sql.Append(",image_examination_score")
		sql.Append(",image_examination_medicine_score")
		sql.Append(",rehabilitation_score")
		sql.Append(",rehabilitation_medicine_score")
		sql.Append(",mental_score")
		sql.Append(",mental_medicine_score")
		sql.Append(",radiation_score")
		sql.Append(",radiation_medicine_score")
		sql.Append(",prescription_note_count")
		sql.Append(",prescription_note_score")
		sql.Append(",other_score")
		sql.Append(",other_medicine_score")
		sql.Append(",total_score")
		sql.Append(",fault_kbn")
		sql.Append(",fault_examination_month")
		sql.Append(",remarks")
		sql.Append(",doctor_id")
		sql.Append(",insurance_combi_id")
		sql.Append(",time_kbn")
		sql.Append(",nissu_count_flg")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' The key is written from the object, not generated by the table, so the caller must set
		' Division_receipt_sum_id before calling. GetNewID is the method here that hands out
		' values from the sequence.
		sql.Append(Utility.ToSqlValue(biz.Division_receipt_sum_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Examination_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Medical_seq))
		sql.Append(", " & Utility.ToSqlValue(biz.Firstvisit_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Firstvisit_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Secondvisit_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Secondvisit_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Secondvisit_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Out_management_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Out_management_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Out_management_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Overtime_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Overtime_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Overtime_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Holiday_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Holiday_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Holiday_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Midnight_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Midnight_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Midnight_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Medical_management_score))
		sql.Append(", " & Utility.ToSqlValue(biz.House_call_count))
		sql.Append(", " & Utility.ToSqlValue(biz.House_call_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Nocturnal_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Nocturnal_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Midnight_and_emergency_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Midnight_and_emergency_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Home_medical_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Home_medical_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Home_other_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Home_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Internal_medicine_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Internal_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Internal_dispensing_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Internal_dispensing_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Internal_dispensing_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Potion_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Potion_score))
		sql.Append(", " & Utility.ToSqlValue(biz.External_medicine_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.External_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.External_dispensing_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.External_dispensing_count))
		sql.Append(", " & Utility.ToSqlValue(biz.External_dispensing_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Prescription_unit))
		sql.Append(", " & Utility.ToSqlValue(biz.Prescription_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Prescription_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Toxin_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Toxin_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Basic_dispensing_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Sc_im_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Sc_im_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Iv_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Iv_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Injection_other_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Injection_other_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Treatment_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Treatment_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Treatment_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Operation_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Operation_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Operation_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Anesthesia_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Anesthesia_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Anesthesia_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Inspection_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Inspection_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Inspection_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Pathology_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Pathology_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Pathology_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Image_examination_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Image_examination_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Image_examination_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Rehabilitation_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Rehabilitation_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Mental_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Mental_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Radiation_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Radiation_medicine_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Prescription_note_count))
		sql.Append(", " & Utility.ToSqlValue(biz.Prescription_note_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Other_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Other_medicine_score))
		' Total_score is rendered through the same ToSqlValue call as the other columns, even
		' though the readers convert it with a different helper.
		sql.Append(", " & Utility.ToSqlValue(biz.Total_score))
		sql.Append(", " & Utility.ToSqlValue(biz.Fault_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Fault_examination_month))
		sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
		sql.Append(", " & Utility.ToSqlValue(biz.Doctor_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Insurance_combi_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Time_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Nissu_count_flg))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		' The creation and update stamps and Data_state are written exactly as the object holds
		' them; this method sets none of them itself.
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		' DataHandler.Insert receives the finished statement only after both lists are closed.
		DataHandler.Insert(sql.ToString)

	End Sub

    ''' <summary>
    ''' Default Update method for design-time binding. Like Insert, it rejects an invalid object
    ''' before building any SQL.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As Models.Division_receipt_sum)

		If biz.IsValid = False Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
        ' Every column except the key is overwritten, create_date and create_user_id included. The
        ' object passed in must therefore still hold the values loaded from the row, or those
        ' values will be replaced.
        sql.Append("UPDATE division_receipt_sum SET ")
		' AppendLine puts each assignment on its own line. The leading comma on each later entry
		' keeps the list valid, with no trailing comma before WHERE.
		sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sql.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
		sql.AppendLine(String.Format(", treatment_user_id = {0}", Utility.ToSqlValue(biz.Treatment_user_id)))
		sql.AppendLine(String.Format(", medical_seq = {0}", Utility.ToSqlValue(biz.Medical_seq)))
		sql.AppendLine(String.Format(", firstvisit_count = {0}", Utility.ToSqlValue(biz.Firstvisit_count)))
		sql.AppendLine(String.Format(", firstvisit_score = {0}", Utility.ToSqlValue(biz.Firstvisit_score)))
		sql.AppendLine(String.Format(", secondvisit_unit = {0}", Utility.ToSqlValue(biz.Secondvisit_unit)))
		sql.AppendLine(String.Format(", secondvisit_count = {0}", Utility.ToSqlValue(biz.Secondvisit_count)))
		sql.AppendLine(String.Format(", secondvisit_score = {0}", Utility.ToSqlValue(biz.Secondvisit_score)))
		sql.AppendLine(String.Format(", out_management_unit = {0}", Utility.ToSqlValue(biz.Out_management_unit)))
		sql.AppendLine(String.Format(", out_management_count = {0}", Utility.ToSqlValue(biz.Out_management_count)))
		sql.AppendLine(String.Format(", out_management_score = {0}", Utility.ToSqlValue(biz.Out_management_score)))
		sql.AppendLine(String.Format(", overtime_unit = {0}", Utility.ToSqlValue(biz.Overtime_unit)))
		sql.AppendLine(String.Format(", overtime_count = {0}", Utility.ToSqlValue(biz.Overtime_count)))
		sql.AppendLine(String.Format(", overtime_score = {0}", Utility.ToSqlValue(biz.Overtime_score)))
		sql.AppendLine(String.Format(", holiday_unit = {0}", Utility.ToSqlValue(biz.Holiday_unit)))
		sql.AppendLine(String.Format(", holiday_count = {0}", Utility.ToSqlValue(biz.Holiday_count)))
		sql.AppendLine(String.Format(", holiday_score = {0}", Utility.ToSqlValue(biz.Holiday_score)))
		sql.AppendLine(String.Format(", midnight_unit = {0}", Utility.ToSqlValue(biz.Midnight_unit)))
		sql.AppendLine(String.Format(", midnight_count = {0}", Utility.ToSqlValue(biz.Midnight_count)))
		sql.AppendLine(String.Format(", midnight_score = {0}", Utility.ToSqlValue(biz.Midnight_score)))
		sql.AppendLine(String.Format(", medical_management_score = {0}", Utility.ToSqlValue(biz.Medical_management_score)))
		sql.AppendLine(String.Format(", house_call_count = {0}", Utility.ToSqlValue(biz.House_call_count)))
		sql.AppendLine(String.Format(", house_call_score = {0}", Utility.ToSqlValue(biz.House_call_score)))
		sql.AppendLine(String.Format(", nocturnal_count = {0}", Utility.ToSqlValue(biz.Nocturnal_count)))
		sql.AppendLine(String.Format(", nocturnal_score = {0}", Utility.ToSqlValue(biz.Nocturnal_score)))
		sql.AppendLine(String.Format(", midnight_and_emergency_count = {0}", Utility.ToSqlValue(biz.Midnight_and_emergency_count)))
		sql.AppendLine(String.Format(", midnight_and_emergency_score = {0}", Utility.ToSqlValue(biz.Midnight_and_emergency_score)))
		sql.AppendLine(String.Format(", home_medical_count = {0}", Utility.ToSqlValue(biz.Home_medical_count)))
		sql.AppendLine(String.Format(", home_medical_score = {0}", Utility.ToSqlValue(biz.Home_medical_score)))
		sql.AppendLine(String.Format(", home_other_score = {0}", Utility.ToSqlValue(biz.Home_other_score)))
		sql.AppendLine(String.Format(", home_medicine_score = {0}", Utility.ToSqlValue(biz.Home_medicine_score)))
		sql.AppendLine(String.Format(", internal_medicine_unit = {0}", Utility.ToSqlValue(biz.Internal_medicine_unit)))
		sql.AppendLine(String.Format(", internal_medicine_score = {0}", Utility.ToSqlValue(biz.Internal_medicine_score)))
		sql.AppendLine(String.Format(", internal_dispensing_unit = {0}", Utility.ToSqlValue(biz.Internal_dispensing_unit)))
		sql.AppendLine(String.Format(", internal_dispensing_count = {0}", Utility.ToSqlValue(biz.Internal_dispensing_count)))
		sql.AppendLine(String.Format(", internal_dispensing_score = {0}", Utility.ToSqlValue(biz.Internal_dispensing_score)))
		sql.AppendLine(String.Format(", potion_unit = {0}", Utility.ToSqlValue(biz.Potion_unit)))
		sql.AppendLine(String.Format(", potion_score = {0}", Utility.ToSqlValue(biz.Potion_score)))
		sql.AppendLine(String.Format(", external_medicine_unit = {0}", Utility.ToSqlValue(biz.External_medicine_unit)))
		sql.AppendLine(String.Format(", external_medicine_score = {0}", Utility.ToSqlValue(biz.External_medicine_score)))
		sql.AppendLine(String.Format(", external_dispensing_unit = {0}", Utility.ToSqlValue(biz.External_dispensing_unit)))
		sql.AppendLine(String.Format(", external_dispensing_count = {0}", Utility.ToSqlValue(biz.External_dispensing_count)))
		sql.AppendLine(String.Format(", external_dispensing_score = {0}", Utility.ToSqlValue(biz.External_dispensing_score)))
		sql.AppendLine(String.Format(", prescription_unit = {0}", Utility.ToSqlValue(biz.Prescription_unit)))
		sql.AppendLine(String.Format(", prescription_count = {0}", Utility.ToSqlValue(biz.Prescription_count)))
		sql.AppendLine(String.Format(", prescription_score = {0}", Utility.ToSqlValue(biz.Prescription_score)))
		sql.AppendLine(String.Format(", toxin_count = {0}", Utility.ToSqlValue(biz.Toxin_count)))
		sql.AppendLine(String.Format(", toxin_score = {0}", Utility.ToSqlValue(biz.Toxin_score)))
		sql.AppendLine(String.Format(", basic_dispensing_score = {0}", Utility.ToSqlValue(biz.Basic_dispensing_score)))
		sql.AppendLine(String.Format(", sc_im_count = {0}", Utility.ToSqlValue(biz.Sc_im_count)))
		sql.AppendLine(String.Format(", sc_im_score = {0}", Utility.ToSqlValue(biz.Sc_im_score)))
		sql.AppendLine(String.Format(", iv_count = {0}", Utility.ToSqlValue(biz.Iv_count)))
		sql.AppendLine(String.Format(", iv_score = {0}", Utility.ToSqlValue(biz.Iv_score)))
		sql.AppendLine(String.Format(", injection_other_count = {0}", Utility.ToSqlValue(biz.Injection_other_count)))
		sql.AppendLine(String.Format(", injection_other_score = {0}", Utility.ToSqlValue(biz.Injection_other_score)))
		sql.AppendLine(String.Format(", treatment_count = {0}", Utility.ToSqlValue(biz.Treatment_count)))
		sql.AppendLine(String.Format(", treatment_score = {0}", Utility.ToSqlValue(biz.Treatment_score)))
		sql.AppendLine(String.Format(", treatment_medicine_score = {0}", Utility.ToSqlValue(biz.Treatment_medicine_score)))
		sql.AppendLine(String.Format(", operation_count = {0}", Utility.ToSqlValue(biz.Operation_count)))
		sql.AppendLine(String.Format(", operation_score = {0}", Utility.ToSqlValue(biz.Operation_score)))
		sql.AppendLine(String.Format(", operation_medicine_score = {0}", Utility.ToSqlValue(biz.Operation_medicine_score)))
		sql.AppendLine(String.Format(", anesthesia_count = {0}", Utility.ToSqlValue(biz.Anesthesia_count)))
		sql.AppendLine(String.Format(", anesthesia_score = {0}", Utility.ToSqlValue(biz.Anesthesia_score)))
		sql.AppendLine(String.Format(", anesthesia_medicine_score = {0}", Utility.ToSqlValue(biz.Anesthesia_medicine_score)))
		sql.AppendLine(String.Format(", inspection_count = {0}", Utility.ToSqlValue(biz.Inspection_count)))
		sql.AppendLine(String.Format(", inspection_score = {0}", Utility.ToSqlValue(biz.Inspection_score)))
		sql.AppendLine(String.Format(", inspection_medicine_score = {0}", Utility.ToSqlValue(biz.Inspection_medicine_score)))
		sql.AppendLine(String.Format(", pathology_count = {0}", Utility.ToSqlValue(biz.Pathology_count)))
		sql.AppendLine(String.Format(", pathology_score = {0}", Utility.ToSqlValue(biz.Pathology_score)))
		sql.AppendLine(String.Format(", pathology_medicine_score = {0}", Utility.ToSqlValue(biz.Pathology_medicine_score)))
		sql.AppendLine(String.Format(", image_examination_count = {0}", Utility.ToSqlValue(biz.Image_examination_count)))
		sql.AppendLine(String.Format(", image_examination_score = {0}", Utility.ToSqlValue(biz.Image_examination_score)))
		sql.AppendLine(String.Format(", image_examination_medicine_score = {0}", Utility.ToSqlValue(biz.Image_examination_medicine_score)))
		sql.AppendLine(String.Format(", rehabilitation_score = {0}", Utility.ToSqlValue(biz.Rehabilitation_score)))
		sql.AppendLine(String.Format(", rehabilitation_medicine_score = {0}", Utility.ToSqlValue(biz.Rehabilitation_medicine_score)))
		sql.AppendLine(String.Format(", mental_score = {0}", Utility.ToSqlValue(biz.Mental_score)))
		sql.AppendLine(String.Format(", mental_medicine_score = {0}", Utility.ToSqlValue(biz.Mental_medicine_score)))
		sql.AppendLine(String.Format(", radiation_score = {0}", Utility.ToSqlValue(biz.Radiation_score)))
		sql.AppendLine(String.Format(", radiation_medicine_score = {0}", Utility.ToSqlValue(biz.Radiation_medicine_score)))
		sql.AppendLine(String.Format(", prescription_note_count = {0}", Utility.ToSqlValue(biz.Prescription_note_count)))
		sql.AppendLine(String.Format(", prescription_note_score = {0}", Utility.ToSqlValue(biz.Prescription_note_score)))
		sql.AppendLine(String.Format(", other_score = {0}", Utility.ToSqlValue(biz.Other_score)))
		sql.AppendLine(String.Format(", other_medicine_score = {0}", Utility.ToSqlValue(biz.Other_medicine_score)))
		sql.AppendLine(String.Format(", total_score = {0}", Utility.ToSqlValue(biz.Total_score)))
		sql.AppendLine(String.Format(", fault_kbn = {0}", Utility.ToSqlValue(biz.Fault_kbn)))
		sql.AppendLine(String.Format(", fault_examination_month = {0}", Utility.ToSqlValue(biz.Fault_examination_month)))
		sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
		sql.AppendLine(String.Format(", doctor_id = {0}", Utility.ToSqlValue(biz.Doctor_id)))
		sql.AppendLine(String.Format(", insurance_combi_id = {0}", Utility.ToSqlValue(biz.Insurance_combi_id)))
		sql.AppendLine(String.Format(", time_kbn = {0}", Utility.ToSqlValue(biz.Time_kbn)))
		sql.AppendLine(String.Format(", nissu_count_flg = {0}", Utility.ToSqlValue(biz.Nissu_count_flg)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key alone picks the row, with no data_state condition, so a soft-deleted row is
		' updated too. If no row has this key, the statement matches nothing.
		sql.Append(String.Format(" WHERE division_receipt_sum_id = {0}", Utility.ToSqlValue(biz.Division_receipt_sum_id)))

		' The statement is sent only once every assignment and the WHERE clause are in place.
		DataHandler.Update(sql.ToString)

	End Sub

    ''' <summary>
    ''' Physically removes the row instead of setting data_state to Deleted, so afterward the row is
    ''' gone from every reader, not just from the filtered ones. A key that matches no row deletes
    ''' nothing.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(division_receipt_sum_id As Integer)

		Dim sql As New StringBuilder
        sql.Append("DELETE FROM division_receipt_sum WHERE ")
		sql.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))

		DataHandler.Delete(sql.ToString)

	End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)

		Dim sql As New StringBuilder
        sql.Append("DELETE FROM division_receipt_sum")
		' WHERE is always appended here, unlike in the readers, so whereSQL must be a non-empty
		' condition. The fragment is used as given, and no data_state filter is added.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString)

	End Sub

	Public Shared Function CountAll() As Integer

        ' Counts only live rows, so the result matches the number of items GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' Follows the same whereSQL rules as GetByWhere. An empty string counts every row,
	''' soft-deleted ones included.
	''' </summary>
	Public Shared Function CountByWhere(whereSQL As String) As Integer

		Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM division_receipt_sum ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' COUNT(*) yields exactly one numeric value, zero when nothing matches, so CInt receives a
		' number even for an empty match.
		Return CInt(DataHandler.GetScalar(sql.ToString))

	End Function

	Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL advances the named sequence on each call and returns the new value. Each call
        ' therefore uses up an id whether or not an insert follows, and ids not used leave gaps.
        sql.Append("SELECT NEXTVAL('division_receipt_sum_division_receipt_sum_id_seq')")

		' CInt converts the scalar to Integer, so a sequence value above Integer.MaxValue raises
		' an overflow exception here.
		Return CInt(DataHandler.GetScalar(sql.ToString))

	End Function

	''' <summary>
	''' Returns, as text, one more than the largest value of Column among the matching rows. The
	''' rows are read from AC_DIVISION_RECEIPT, not from division_receipt_sum.
	''' </summary>
	Public Shared Function GetByMaxWhere(whereSQL As String, [Column] As String) As String

        Dim sql As New StringBuilder
        ' Column is spliced into the SQL as given and cast to int, so it must name a column whose
        ' values all convert to integers. Adding 1 inside MAX gives the next value directly:
        ' stored values 3, 7 and 12 yield 13.
        sql.Append("SELECT MAX( cast(" & [Column] & " as int ) + 1) FROM AC_DIVISION_RECEIPT ")

        If whereSQL.Length > 0 Then

            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        ' MAX over no matching rows yields null, which this method turns into the string 1, so the
        ' first number for an empty match is 1.
        If IsDBNull(DataHandler.GetScalar(sql.ToString)) Then Return "1"

        ' CStr turns the numeric scalar into text, so callers receive a string and must convert it
        ' back before comparing or adding.
        Return CStr(DataHandler.GetScalar(sql.ToString))

	End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPatientInsurance(patient_id As Integer, from_date As DateTime, to_date As DateTime) As List(Of Division_receipt_sum)

		Dim sql As New StringBuilder
		sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
		' BETWEEN includes both bounds, so rows whose examination_date equals from_date or to_date
		' are returned.
		sql.Append(String.Format(" AND examination_date BETWEEN {0} AND {1}", Utility.ToSqlValue(from_date), Utility.ToSqlValue(to_date)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		' The caller gets the same list shape and null handling as GetByWhere. No ORDER BY is
		' added, so the order is whatever the database returns.
		Return GetByWhere(sql.ToString)

	End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPatient_TreatmentUser(patient_id As Integer, treatment_user_id As Integer) As List(Of Division_receipt_sum)

		Dim sql As New StringBuilder
		sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
		sql.Append(String.Format(" AND treatment_user_id = {0}", Utility.ToSqlValue(treatment_user_id)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		' ORDER BY is placed inside the condition string and works only because GetByWhere appends
		' whereSQL last, so it must stay after every condition. The newest examination_date comes
		' first, and rows on the same date are sorted by ascending id: ids 12 and 9 on one day
		' come back as 9, then 12.
		sql.Append(" ORDER BY examination_date DESC, division_receipt_sum_id")
		Return GetByWhere(sql.ToString)

	End Function

	''' <summary>
	''' Counts the patient's live rows created on or after the start of the current day.
	''' </summary>
	Public Shared Function CountByTodaysCreate(patient_id As Integer) As Integer

		Dim sql As New StringBuilder
		' AppendLine separates the conditions with line breaks, which SQL treats as whitespace, so
		' each AND still joins its condition correctly.
		sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
		sql.AppendLine(String.Format("and data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		' Today carries a midnight time taken from the machine running this code, so any row
		' created later in that day counts. A clock or time-zone difference from the database
		' server moves this cut-off.
		sql.AppendLine(String.Format("AND create_date >= {0}", Utility.ToSqlValue(Today)))

		' The count comes from CountByWhere, so a patient with no rows created today gives 0
		' rather than an error.
		Return CountByWhere(sql.ToString)

	End Function

    ''' <summary>
    ''' Returns partly filled objects. Only the key, examination date, treatment user id, total
    ''' score and the joined user name are set, and the other fields keep their defaults. These
    ''' objects should not be passed to Update, which writes every column.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetReceipt(whereSQL As String) As List(Of Division_receipt_sum)
        Dim sql As New StringBuilder
        sql.Append("SELECT d.examination_date, d.treatment_user_id, d.division_receipt_sum_id, d.total_score, t.treatment_user_name ")
        sql.Append(" FROM division_receipt_sum d")
        ' LEFT JOIN keeps every receipt row, even when no treatment user matches or the matching
        ' user's data_state is not below 9; in those cases treatment_user_name is null.
        sql.Append(" LEFT JOIN treatment_user t ON t.treatment_user_id = d.treatment_user_id AND t.data_state < 9 ")

        ' Both tables have treatment_user_id and data_state, so whereSQL must prefix such columns
        ' with d. or t. to avoid an ambiguous-column error. No data_state filter on d is added
        ' here.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim list As New List(Of Division_receipt_sum)

        For Each dr As DataRow In dt.Rows

            Dim drb As New Division_receipt_sum
            drb.Division_receipt_sum_id = Utility.NullToZero(dr.Item("Division_receipt_sum_id"))
            drb.Examination_date = Utility.NullToDate(dr.Item("Examination_date"))
            drb.Treatment_user_id = Utility.NullToZero(dr.Item("Treatment_user_id"))
            drb.Total_score = Utility.NullToZeroD(dr.Item("Total_score"))
            ' The user name is carried in Remarks, since the object has no field for it, so
            ' callers of this method read the name from Remarks. A receipt with no joined user
            ' gets whatever NullToString returns for null.
            drb.Remarks = Utility.NullToString(dr.Item("treatment_user_name"))
            list.Add(drb)
        Next

        ' A query that returns no rows gives an empty list, not Nothing.
        Return list

    End Function


End Class
End Namespace
