Option Explicit On
Option Strict On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Models
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' Maps the dr_diagnosis_line table to Business.Dr_diagnosis_line objects and to a typed
''' Dr_diagnosis_lineTable, and writes Models.Dr_diagnosis_line objects back, building each
''' statement as SQL text and running it through DataHandler. Rows whose data_state equals
''' DataState.Deleted are treated as soft-deleted. The parameterless readers and counters hide those
''' rows, while the *ByWhere variants apply only the caller's condition. New rows need an id taken
''' from GetNewID before Insert, because Insert writes the key column explicitly.
''' LogicalDeleteByDiagnosisId soft-deletes all lines of one diagnosis, whereas Delete and
''' DeleteByWhere remove rows physically.
''' </summary>
Public NotInheritable Class Dr_diagnosis_lineManager
	
	''' <summary>
	''' Every member is Shared, so an instance holds no state and creating one is never needed.
	''' </summary>
	Public Sub New()
	End Sub

	#Region "Generated Methods"

	''' <summary>
	''' The DataObjectMethod attributes let data-source designers list these methods, and True marks
	''' the default method for that operation.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal dr_diagnosis_line_id As Integer) As Business.Dr_diagnosis_line

		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM dr_diagnosis_line WHERE ")
		sql.Append(String.Format("dr_diagnosis_line_id = {0}", ToSqlValue(dr_diagnosis_line_id)))
		' Lookup by key still skips soft-deleted rows, so a line marked Deleted is reported as not
		' found.
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

		Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString())
		If dataTable.Rows.Count = 0 Then
			' Nothing, not an empty object, signals a missing or soft-deleted id, so callers must
			' check before using the result.
			Return Nothing
		End If

		' The key is expected to be unique, so only the first row is read and any others are
		' ignored.
		Dim dataRow As DataRow = dataTable.Rows(0)
		Dim biz As New Business.Dr_diagnosis_line()

		' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a new
		' column must be added in all three, as well as in Insert and Update.
		biz.Dr_diagnosis_line_id = NullToZero(dataRow("Dr_diagnosis_line_id"))
		biz.Dr_diagnosis_id = NullToZero(dataRow("Dr_diagnosis_id"))
		biz.Seq = NullToZero(dataRow("Seq"))
		biz.Data_type = NullToZero(dataRow("Data_type"))
		biz.Comment = NullToString(dataRow("Comment"))
		biz.Image_id = NullToZero(dataRow("Image_id"))
		biz.Filename = NullToString(dataRow("Filename"))
		biz.Extra_path = NullToString(dataRow("Extra_path"))
		biz.Base_id = NullToZero(dataRow("Base_id"))
		biz.Create_date = NullToDate(dataRow("Create_date"))
		biz.Create_user_id = NullToZero(dataRow("Create_user_id"))
		biz.Update_date = NullToDate(dataRow("Update_date"))
		biz.Update_user_id = NullToZero(dataRow("Update_user_id"))
		' The stored integer is cast straight to the DataState enum, so a value with no matching
		' member keeps its number without raising an error.
		biz.Data_state = CType(NullToZero(dataRow("Data_state")), DataState)

		Return biz

	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Business.Dr_diagnosis_line)

		' The soft-delete filter is passed as the whole condition, so GetAll returns every line
		' whose data_state is not Deleted.
		Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Dr_diagnosis_line)

		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM dr_diagnosis_line")

		' An empty string drops the WHERE clause and returns every row, deleted ones included; a
		' Nothing argument would throw here because Length is read.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			' The caller's text is appended verbatim as the condition, so it must be valid SQL for
			' this table.
			sql.Append(whereSQL)
		End If

		Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim list As List(Of Business.Dr_diagnosis_line) = New List(Of Business.Dr_diagnosis_line)()

		Dim biz As Business.Dr_diagnosis_line

		' A new business object is created for each row, so the list items share no references,
		' and zero rows give an empty list rather than Nothing.
		For Each dataRow As DataRow In dataTable.Rows

			biz = New Business.Dr_diagnosis_line()

			biz.Dr_diagnosis_line_id = NullToZero(dataRow("Dr_diagnosis_line_id"))
			biz.Dr_diagnosis_id = NullToZero(dataRow("Dr_diagnosis_id"))
			biz.Seq = NullToZero(dataRow("Seq"))
			biz.Data_type = NullToZero(dataRow("Data_type"))
			biz.Comment = NullToString(dataRow("Comment"))
			biz.Image_id = NullToZero(dataRow("Image_id"))
			biz.Filename = NullToString(dataRow("Filename"))
			biz.Extra_path = NullToString(dataRow("Extra_path"))
			biz.Base_id = NullToZero(dataRow("Base_id"))
			biz.Create_date = NullToDate(dataRow("Create_date"))
			biz.Create_user_id = NullToZero(dataRow("Create_user_id"))
			biz.Update_date = NullToDate(dataRow("Update_date"))
			biz.Update_user_id = NullToZero(dataRow("Update_user_id"))
			biz.Data_state = CType(NullToZero(dataRow("Data_state")), DataState)

			list.Add(biz)

		Next

		Return list

	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Dr_diagnosis_lineTable

		Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dr_diagnosis_lineTable

		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM dr_diagnosis_line")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table As Dr_diagnosis_lineTable = New Dr_diagnosis_lineTable()

		Dim row As Dr_diagnosis_lineRow

		For Each dataRow As DataRow In dataTable.Rows

			' Rows come from the typed table's factory so they get its schema, but each one must
			' also be added below or it is not part of the result.
			row = table.NewDr_diagnosis_lineRow()

			row.Dr_diagnosis_line_id = NullToZero(dataRow("Dr_diagnosis_line_id"))
			row.Dr_diagnosis_id = NullToZero(dataRow("Dr_diagnosis_id"))
			row.Seq = NullToZero(dataRow("Seq"))
			row.Data_type = NullToZero(dataRow("Data_type"))
			row.Comment = NullToString(dataRow("Comment"))
			row.Image_id = NullToZero(dataRow("Image_id"))
			row.Filename = NullToString(dataRow("Filename"))
			row.Extra_path = NullToString(dataRow("Extra_path"))
			row.Base_id = NullToZero(dataRow("Base_id"))
			row.Create_date = NullToDate(dataRow("Create_date"))
			row.Create_user_id = NullToZero(dataRow("Create_user_id"))
			row.Update_date = NullToDate(dataRow("Update_date"))
			row.Update_user_id = NullToZero(dataRow("Update_user_id"))
			row.Data_state = CType(NullToZero(dataRow("Data_state")), DataState)

			table.AddDr_diagnosis_lineRow(row)

		Next

		Return table

	End Function

	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Dr_diagnosis_line)

		' Validation runs before any SQL is built, and the broken rules become the exception text,
		' so an invalid object never reaches the database.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As StringBuilder = New StringBuilder()

		sql.Append("INSERT INTO dr_diagnosis_line (")
		' The column list and the VALUES list below must stay in the same order, since values are
		' matched to columns by position.
		sql.Append("dr_diagnosis_line_id")
		sql.Append(",dr_diagnosis_id")
		sql.Append(",seq")
		sql.Append(",data_type")
		sql.Append(",comment")
		sql.Append(",image_id")
		sql.Append(",filename")
		sql.Append(",extra_path")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' The key is inserted as supplied rather than generated here, so callers set
		' Dr_diagnosis_line_id first, normally from GetNewID.
		sql.Append(ToSqlValue(biz.Dr_diagnosis_line_id))
		sql.Append(", " & ToSqlValue(biz.Dr_diagnosis_id))
		sql.Append(", " & ToSqlValue(biz.Seq))
		sql.Append(", " & ToSqlValue(biz.Data_type))
		sql.Append(", " & ToSqlValue(biz.Comment))
		sql.Append(", " & ToSqlValue(biz.Image_id))
		sql.Append(", " & ToSqlValue(biz.Filename))
		sql.Append(", " & ToSqlValue(biz.Extra_path))
		sql.Append(", " & ToSqlValue(biz.Base_id))
		sql.Append(", " & ToSqlValue(biz.Create_date))
		sql.Append(", " & ToSqlValue(biz.Create_user_id))
		sql.Append(", " & ToSqlValue(biz.Update_date))
		sql.Append(", " & ToSqlValue(biz.Update_user_id))
		sql.Append(", " & ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Dr_diagnosis_line)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As StringBuilder = New StringBuilder()

		sql.Append("UPDATE dr_diagnosis_line SET ")
		' Every non-key column is overwritten, including the create_ columns, so the object must
		' carry the original creation values or they are lost.
		sql.AppendLine(String.Format("dr_diagnosis_id = {0}", ToSqlValue(biz.Dr_diagnosis_id)))
		sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
		sql.AppendLine(String.Format(", data_type = {0}", ToSqlValue(biz.Data_type)))
		sql.AppendLine(String.Format(", comment = {0}", ToSqlValue(biz.Comment)))
		sql.AppendLine(String.Format(", image_id = {0}", ToSqlValue(biz.Image_id)))
		sql.AppendLine(String.Format(", filename = {0}", ToSqlValue(biz.Filename)))
		sql.AppendLine(String.Format(", extra_path = {0}", ToSqlValue(biz.Extra_path)))
		sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))

		' Only the key selects the row, without a data_state check, so this also updates
		' soft-deleted lines, and an unknown id changes nothing.
		sql.Append(String.Format(" WHERE dr_diagnosis_line_id = {0}", ToSqlValue(biz.Dr_diagnosis_line_id)))

		DataHandler.Update(sql.ToString())

	End Sub

	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal dr_diagnosis_line_id As Integer)

		Dim sql As StringBuilder = New StringBuilder()
		' The row is removed physically, unlike LogicalDeleteByDiagnosisId, which only marks lines
		' as Deleted.
		sql.Append("DELETE FROM dr_diagnosis_line WHERE ")
		sql.Append(String.Format("dr_diagnosis_line_id = {0}", ToSqlValue(dr_diagnosis_line_id)))

		DataHandler.Delete(sql.ToString())

	End Sub

	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("DELETE FROM dr_diagnosis_line")
		' WHERE is always added, so whereSQL must hold a condition; unlike the readers, there is
		' no branch for an empty string.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString())

	End Sub

	Public Shared Function CountAll() As Integer

		' Counts the same rows that GetAll returns, skipping soft-deleted ones.
		Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT COUNT(*) FROM dr_diagnosis_line ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' COUNT returns a single number, which CInt turns into an Integer for the caller.
		Return CInt(DataHandler.GetScalar(sql.ToString()))

	End Function

	Public Shared Function GetNewID() As Integer

		Dim sql As StringBuilder = New StringBuilder()
		' NEXTVAL advances the table's sequence and returns the new value, so each call uses up
		' one id even if the row is never inserted.
		sql.Append("SELECT NEXTVAL('dr_diagnosis_line_dr_diagnosis_line_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString()))

	End Function

	#End Region

	#Region "Custom Methods"

	''' <summary>
	''' It is registered as an Update method because it only changes data_state and the update
	''' stamps, keeping the rows in the table.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByDiagnosisId(ByVal diagnosis_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

        Dim sql As StringBuilder = New StringBuilder()

        sql.Append("UPDATE dr_diagnosis_line SET ")
        sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
        ' Only the update stamps and data_state change; all other columns of the affected lines
        ' stay as they were.
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(Enums.DataState.Deleted)))

        sql.Append(String.Format(" WHERE dr_diagnosis_id = {0}", ToSqlValue(diagnosis_id)))
        ' Lines that are already Deleted are excluded, so their earlier update_date and
        ' update_user_id are kept; with diagnosis 7, only its active lines get the new stamps.
        sql.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        DataHandler.Update(sql.ToString())

    End Sub

	#End Region

End Class

End Namespace
