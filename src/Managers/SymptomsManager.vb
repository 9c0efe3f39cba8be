Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers

''' <summary>
''' Static data-access gateway for the symptoms table. Every member builds a SQL string and hands it
''' to DataHandler. Reads map columns onto Business.Symptoms objects or typed SymptomsTable rows,
''' while Insert and Update take a Models.Symptoms.
''' </summary>
Public NotInheritable Class SymptomsManager

#Region "Constructors"

	Public Sub New()
	End Sub

#End Region

#Region "Select Methods"

	''' <summary>
	''' Looks up one row by key, skipping soft-deleted rows. It returns Nothing when no live row
	''' matches, so callers must check for Nothing before using the result.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetByPrimaryKey( _
		  ByVal symptoms_id As Integer) As Business.Symptoms

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM symptoms WHERE ")

		sql.Append(String.Format("symptoms_id = {0}", Utility.ToSqlValue(symptoms_id)))

		' Because of the data_state filter, a row marked Deleted is reported as not found even
		' though it still exists in the table.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read, since the key is expected to match at most one row.
		Dim row As DataRow = dt.Rows(0)

		Dim obj As New Business.Symptoms()

		' Each column is read by name and passed through a Utility conversion before assignment.
		' The same twelve-column mapping is repeated in GetByWhere and GetTableByWhere, so a
		' column change must be made in all three places.
		obj.Symptoms_id = Utility.NullToZero(row("Symptoms_id"))
		obj.Patient_id = Utility.NullToZero(row("Patient_id"))
		obj.Examination_month = Utility.NullToString(row("Examination_month"))
		obj.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
		obj.Symptom_record_kbn = Utility.NullToString(row("Symptom_record_kbn"))
		obj.Symptom_record_value = Utility.NullToString(row("Symptom_record_value"))
		obj.Base_id = Utility.NullToZero(row("Base_id"))
		obj.Create_date = Utility.NullToDate(row("Create_date"))
		obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		obj.Update_date = Utility.NullToDate(row("Update_date"))
		obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		obj.Data_state = Utility.NullToZero(row("Data_state"))

		Return obj

	End Function

	''' <summary>
	''' Returns every row not marked Deleted by delegating to GetByWhere with the data_state filter.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetAll() As List(Of Business.Symptoms)

		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' The filter text is appended after WHERE exactly as given. For example, "patient_id = 3"
	''' yields "SELECT * FROM symptoms WHERE patient_id = 3", and an empty string yields the
	''' unfiltered query, which includes soft-deleted rows. Passing Nothing throws a
	''' NullReferenceException at the Length check.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Symptoms)

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM symptoms")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		Dim list As New List(Of Business.Symptoms)

		' An empty result gives an empty list, never Nothing.
		For Each row As DataRow In dt.Rows
			Dim obj As New Business.Symptoms()
			obj.Symptoms_id = Utility.NullToZero(row("Symptoms_id"))
			obj.Patient_id = Utility.NullToZero(row("Patient_id"))
			obj.Examination_month = Utility.NullToString(row("Examination_month"))
			obj.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
			obj.Symptom_record_kbn = Utility.NullToString(row("Symptom_record_kbn"))
			obj.Symptom_record_value = Utility.NullToString(row("Symptom_record_value"))
			obj.Base_id = Utility.NullToZero(row("Base_id"))
			obj.Create_date = Utility.NullToDate(row("Create_date"))
			obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			obj.Update_date = Utility.NullToDate(row("Update_date"))
			obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			obj.Data_state = Utility.NullToZero(row("Data_state"))
			list.Add(obj)
		Next

		Return list

	End Function

	''' <summary>
	''' Applies the same live-row filter as GetAll, but returns a typed SymptomsTable for data
	''' binding.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetTable() As SymptomsTable

		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As SymptomsTable

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM symptoms")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Dim table As New SymptomsTable()

		For Each row As DataRow In dt.Rows
			' Rows are created from the table so they carry its schema; NewSymptomsRow alone does
			' not place the row in the table, which is why AddSymptomsRow follows.
			Dim rowTable As SymptomsRow = table.NewSymptomsRow
			rowTable.Symptoms_id = Utility.NullToZero(row("Symptoms_id"))
			rowTable.Patient_id = Utility.NullToZero(row("Patient_id"))
			rowTable.Examination_month = Utility.NullToString(row("Examination_month"))
			rowTable.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
			rowTable.Symptom_record_kbn = Utility.NullToString(row("Symptom_record_kbn"))
			rowTable.Symptom_record_value = Utility.NullToString(row("Symptom_record_value"))
			rowTable.Base_id = Utility.NullToZero(row("Base_id"))
			rowTable.Create_date = Utility.NullToDate(row("Create_date"))
			rowTable.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			rowTable.Update_date = Utility.NullToDate(row("Update_date"))
			rowTable.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			rowTable.Data_state = Utility.NullToZero(row("Data_state"))
			table.AddSymptomsRow(rowTable)
		Next

		Return table

	End Function

#End Region

#Region "Insert Methods"

	''' <summary>
	''' Validation runs before any SQL is built. An invalid object throws
	''' InvalidBusinessObjectException carrying its broken-rule text, and nothing reaches the
	''' database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert,
					  True)> _
	Public Shared Sub Insert(ByVal biz As Models.Symptoms)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		sql.Append("INSERT INTO symptoms (")
		' symptoms_id is written from the object rather than generated here, so the caller must
		' set it first, normally from GetNewID.
		sql.Append("symptoms_id")
		sql.Append(",patient_id")
		sql.Append(",examination_month")
		sql.Append(",treatment_user_id")
		sql.Append(",symptom_record_kbn")
		sql.Append(",symptom_record_value")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")
		' Values are appended in the same order as the column list above, so a new column must be
		' added at the same position in both lists.
		sql.Append(Utility.ToSqlValue(biz.Symptoms_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Examination_month))
		sql.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Symptom_record_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Symptom_record_value))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

#End Region

#Region "Update Methods"

	''' <summary>
	''' After the same validation as Insert, overwrites every column except the key on the row whose
	''' symptoms_id matches.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update,
					  True)> _
	Public Shared Sub Update(ByVal biz As Models.Symptoms)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder

		sql.Append("UPDATE symptoms SET ")
		sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sql.AppendLine(String.Format(", examination_month = {0}", Utility.ToSqlValue(biz.Examination_month)))
		sql.AppendLine(String.Format(", treatment_user_id = {0}", Utility.ToSqlValue(biz.Treatment_user_id)))
		sql.AppendLine(String.Format(", symptom_record_kbn = {0}", Utility.ToSqlValue(biz.Symptom_record_kbn)))
		sql.AppendLine(String.Format(", symptom_record_value = {0}", Utility.ToSqlValue(biz.Symptom_record_value)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' The creation fields are rewritten too, so the object must still hold the values it was
		' loaded with or those values will be replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

		' The key is used only to find the row and never appears in the SET list, so Update cannot
		' change symptoms_id. If no row has that id, nothing changes.
		sql.Append(String.Format(" WHERE symptoms_id = {0}", Utility.ToSqlValue(biz.Symptoms_id)))

		FENDAZA.Common.DataHandler.Update(sql.ToString)

	End Sub

#End Region

#Region "Delete Methods"

	''' <summary>
	''' Physically removes the row by key regardless of data_state, unlike the reads, which only
	''' hide rows marked Deleted.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete,
					  True)> _
	Public Shared Sub Delete(ByVal symptoms_id As Integer)

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM symptoms WHERE ")

		sql.Append(String.Format("symptoms_id = {0}", Utility.ToSqlValue(symptoms_id)))

		DataHandler.Delete(sql.ToString())

	End Sub

	''' <summary>
	''' The filter is always prefixed with WHERE, so "patient_id = 3" becomes "DELETE FROM symptoms
	''' WHERE patient_id = 3".
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete,
					  True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM symptoms")
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString())

	End Sub

#End Region

#Region "Count Methods"

	''' <summary>
	''' Counts rows not marked Deleted, matching what GetAll returns.
	''' </summary>
	Public Shared Function CountAll() As Integer

		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM symptoms ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The count comes from loading the matching rows and taking their number, so the full row
		' data is fetched on each call.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Return dt.Rows.Count

	End Function

#End Region

#Region "Utility Methods"

	''' <summary>
	''' Asks the PostgreSQL sequence for its next value. Each call advances the sequence, so a value
	''' that is fetched but never inserted leaves a gap in the ids.
	''' </summary>
	Public Shared Function GetNewID() As Integer

		Dim sql As New StringBuilder
		sql.Append("SELECT NEXTVAL('symptoms_symptoms_id_seq')")

		Return DataHandler.GetScalar(sql.ToString())

	End Function

#End Region

End Class

End Namespace
