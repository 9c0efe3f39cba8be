Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.Text

Namespace Managers

	''' <summary>
	''' Stateless data access for the patient_inspection table. Every member is Shared: it builds a
	''' SQL string, passes it to DataHandler, and maps the returned rows onto Patient_inspection
	''' objects or Patient_inspectionTable rows. GetAll, GetTable, CountAll and GetByPrimaryKey hide
	''' rows whose data_state is DataState.Deleted. The *ByWhere methods apply only the condition
	''' the caller supplies.
	''' </summary>
	Public NotInheritable Class Patient_inspectionManager

		''' <summary>
		''' The public constructor is empty and no member uses instance state, so callers use the
		''' class name directly.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' The Select attribute with False lists the method for ObjectDataSource designers without
		''' making it the default select method.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(ByVal patient_inspection_id As Integer) As Patient_inspection
			' get table data
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_inspection WHERE ")
			sql.Append(String.Format("patient_inspection_id = {0}", Utility.ToSqlValue(patient_inspection_id)))
			' This excludes soft-deleted rows, so an id whose row has Data_state Deleted behaves
			' as if it were absent.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

			' process results
			If table.Rows.Count = 0 Then
				' The result is Nothing both when no row has this id and when the row is
				' soft-deleted, so callers must check for Nothing before use.
				Return Nothing
			Else
				' Only the first row is read, since the id is the only key filtered on.
				Dim row As DataRow = table.Rows(0)
				Dim biz As New Patient_inspection()
				' Column names are looked up in mixed case while the SQL uses lower case; DataRow
				' name lookup falls back to case-insensitive matching, so both refer to the same
				' column. Each value goes through a Utility helper before it is assigned.
				biz.Patient_inspection_id = Utility.NullToZero(row("Patient_inspection_id"))
				biz.Patient_id = Utility.NullToZero(row("Patient_id"))
				biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				biz.Inspection_id = Utility.NullToZero(row("Inspection_id"))
				biz.Inspection_date = Utility.NullToDate(row("Inspection_date"))
				biz.Completion_flag = Utility.NullToBool(row("Completion_flag"))
				biz.Remarks = Utility.NullToString(row("Remarks"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				' The stored state is passed through NullToZero, narrowed with CInt, and then cast
				' to the DataState enum.
				biz.Data_state = CType(CInt(Utility.NullToZero(row("Data_state"))), DataState)
				Return biz
			End If
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Patient_inspection)
			' GetAll is GetByWhere with the soft-delete condition supplied.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_inspection)
			'get table data
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_inspection")
			' An empty string adds no WHERE, so every row is returned, including deleted ones.
			' Passing Nothing fails at .Length, so callers pass "" to mean no filter.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The condition is appended verbatim, so it may end with an ORDER BY clause, as
				' GetByDate and GetByPatientId rely on.
				sql.Append(whereSQL)
			End If
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

			'process results
			Dim list As New List(Of Patient_inspection)
			' This mapping repeats GetByPrimaryKey's. A new column has to be added here, there, in
			' GetTableByWhere, in Insert and in Update.
			For Each row As DataRow In table.Rows
				Dim biz As New Patient_inspection()
				biz.Patient_inspection_id = Utility.NullToZero(row("Patient_inspection_id"))
				biz.Patient_id = Utility.NullToZero(row("Patient_id"))
				biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				biz.Inspection_id = Utility.NullToZero(row("Inspection_id"))
				biz.Inspection_date = Utility.NullToDate(row("Inspection_date"))
				biz.Completion_flag = Utility.NullToBool(row("Completion_flag"))
				biz.Remarks = Utility.NullToString(row("Remarks"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = CType(CInt(Utility.NullToZero(row("Data_state"))), DataState)
				list.Add(biz)
			Next
			Return list
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Patient_inspectionTable
			' GetTable is the typed-table counterpart of GetAll, with the same soft-delete filter.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_inspectionTable
			'get table data
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_inspection")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim datatable As DataTable = DataHandler.GetDataTable(sql.ToString())

			'process results
			Dim schemaTable As New Patient_inspectionTable
			For Each row As DataRow In datatable.Rows
				' NewPatient_inspectionRow gives a row with the table's schema that is not yet
				' part of it. It only appears in the result after AddPatient_inspectionRow below.
				Dim schemaRow As Patient_inspectionRow = schemaTable.NewPatient_inspectionRow
				schemaRow.Patient_inspection_id = Utility.NullToZero(row("Patient_inspection_id"))
				schemaRow.Patient_id = Utility.NullToZero(row("Patient_id"))
				schemaRow.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				schemaRow.Inspection_id = Utility.NullToZero(row("Inspection_id"))
				schemaRow.Inspection_date = Utility.NullToDate(row("Inspection_date"))
				schemaRow.Completion_flag = Utility.NullToBool(row("Completion_flag"))
				schemaRow.Remarks = Utility.NullToString(row("Remarks"))
				schemaRow.Base_id = Utility.NullToZero(row("Base_id"))
				schemaRow.Create_date = Utility.NullToDate(row("Create_date"))
				schemaRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				schemaRow.Update_date = Utility.NullToDate(row("Update_date"))
				schemaRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				schemaRow.Data_state = CType(CInt(Utility.NullToZero(row("Data_state"))), DataState)
				schemaTable.AddPatient_inspectionRow(schemaRow)
			Next
			Return schemaTable
		End Function

		''' <summary>
		''' The True argument marks this as the default insert method for data-source binding.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Patient_inspection)

			' check valid model
			If Not biz.IsValid Then
				' Validation runs before any SQL is built. On failure the exception carries the
				' broken-rule text and nothing is written.
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			End If

			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO patient_inspection (")
			' The id column is written explicitly from the model, so Patient_inspection_id must be
			' set before calling. GetNewID yields a sequence value for that. The column order here
			' must match the VALUES order below.
			sql.Append("patient_inspection_id")
			sql.Append(",patient_id")
			sql.Append(",medicalrecord_id")
			sql.Append(",inspection_id")
			sql.Append(",inspection_date")
			sql.Append(",completion_flag")
			sql.Append(",remarks")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			sql.Append(Utility.ToSqlValue(biz.Patient_inspection_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Inspection_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Inspection_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Completion_flag))
			sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")
			DataHandler.Insert(sql.ToString())
		End Sub

		''' <summary>
		''' Update overwrites every column except the id, including create_date and create_user_id.
		''' Pass an object loaded in full, for example via GetByPrimaryKey, or those fields are
		''' replaced with whatever the model holds.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Patient_inspection)
			' check valid model
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			End If
			Dim sql As New StringBuilder()
			sql.Append("UPDATE patient_inspection SET ")
			' AppendLine puts each assignment on its own line; the newlines are ordinary
			' whitespace to SQL.
			sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sql.AppendLine(String.Format(", medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
			sql.AppendLine(String.Format(", inspection_id = {0}", Utility.ToSqlValue(biz.Inspection_id)))
			sql.AppendLine(String.Format(", inspection_date = {0}", Utility.ToSqlValue(biz.Inspection_date)))
			sql.AppendLine(String.Format(", completion_flag = {0}", Utility.ToSqlValue(biz.Completion_flag)))
			sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' If no row has this id, the statement matches nothing and no row changes.
			sql.Append(String.Format(" WHERE patient_inspection_id = {0}", Utility.ToSqlValue(biz.Patient_inspection_id)))
			DataHandler.Update(sql.ToString())
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal patient_inspection_id As Integer)
			Dim sql As New StringBuilder()
			' This removes the row physically. Setting Data_state to Deleted through Update is the
			' path that hides a row while keeping it.
			sql.Append("DELETE FROM patient_inspection WHERE ")
			sql.Append(String.Format("patient_inspection_id = {0}", Utility.ToSqlValue(patient_inspection_id)))
			DataHandler.Delete(sql.ToString())
		End Sub

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM patient_inspection")
			' WHERE is always added here, unlike in the select methods, so whereSQL must hold a
			' non-empty condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString())
		End Sub

		Public Shared Function CountAll() As Integer
			' CountAll counts only rows that are not soft-deleted.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			' The count is taken by fetching every matching row and reading Rows.Count, so the
			' cost grows with the number of matches.
			sql.Append("SELECT * FROM patient_inspection ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			Return table.Rows.Count
		End Function

		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder()
			' NEXTVAL advances the PostgreSQL sequence on each call, so every call uses up a value
			' even if no row is inserted with it.
			sql.Append("SELECT NEXTVAL('patient_inspection_patient_inspection_id_seq')")
			Dim id As Integer = CInt(DataHandler.GetScalar(sql.ToString()))
			Return id
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByDate(ByVal [date] As Date) As List(Of Patient_inspection)
			Dim sql As New StringBuilder()
			' Worked example for date D: a row dated D is returned whether completed or not; a row
			' dated before D is returned only while completion_flag is false; rows after D are not
			' returned. The parentheses close at the end of the next line, so the OR is grouped
			' before the data_state AND applies.
			sql.Append(String.Format(" (inspection_date = {0}", Utility.ToSqlValue([date])))
			sql.Append(String.Format(" OR (inspection_date < {0}", Utility.ToSqlValue([date])))
			sql.Append(String.Format(" AND completion_flag = {0}))", Utility.ToSqlValue(False)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			' The ORDER BY rides inside the where string and lands after the WHERE condition in
			' GetByWhere. Sorting on completion_flag first puts unfinished (false) rows ahead of
			' finished ones, then by date and patient.
			sql.Append(" ORDER BY completion_flag, inspection_date, patient_id, medicalrecord_id, patient_inspection_id")
			Return GetByWhere(sql.ToString())
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPatientId(ByVal patient_id As Integer, ByVal medicalrecord_id As Integer) As List(Of Patient_inspection)
			Dim sql As New StringBuilder()
			' Both patient_id and medicalrecord_id must match, so a patient's inspections under
			' another medical record are not returned.
			sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND medicalrecord_id = {0}", Utility.ToSqlValue(medicalrecord_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			' Results run oldest inspection first. Within a date, unfinished rows come before
			' finished ones, with the id as the last tie-breaker.
			sql.Append(" ORDER BY inspection_date, completion_flag, patient_inspection_id")
			Return GetByWhere(sql.ToString())
		End Function

	End Class

End Namespace
