Imports System
Imports System.Data
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	'''  Handles the display and maintenance functions of 報告件名
	''' </summary>
  Public NotInheritable Class ReportManager
	
		''' <summary>
		'''  Gets the record specified by the primary key
		''' </summary>
		''' <param name="report_id">Report _ id</param>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function [GetByPrimaryKey] (ByVal report_id As Integer) As FENDAZA.Business.Report
			' Looks up one report by id, but only among rows whose data_state differs from
			' DataState.Deleted, so a logically deleted report comes back the same way as a
			' missing one.
			Dim strSQL As New StringBuilder()
			strSQL.Append("SELECT * FROM report WHERE ")
			' The id and the deleted-state value both pass through Utility.ToSqlValue before being
			' placed into the statement text.
			strSQL.Append(String.Format("report_id = {0}", Utility.ToSqlValue(report_id)))
			strSQL.Append(String.Format(" AND data_state <> {0}",
				Utility.ToSqlValue(DataState.Deleted)))
				
			Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
			
			' No matching row gives Nothing rather than an exception, so callers must check the
			' result before using it.
			If dt.Rows.Count = 0 Then
				Return Nothing
		  End If
		  
		  ' Only the first row is read, and report_id is the primary key, so at most one row is
		  ' expected.
		  Dim dr As DataRow = dt.Rows(0)
		  Dim biz As New FENDAZA.Business.Report()
		  
		  ' Each column is copied into the business object through a Utility conversion chosen by
		  ' field type: NullToZero for ids and codes, NullToDate for dates and NullToString for
		  ' text. The same column list appears in GetByWhere, GetTableByWhere, Insert and Update,
		  ' so a column that is added or renamed must be changed in all five places.
		  With biz
			.Report_id = Utility.NullToZero(dr("Report_id"))
			.Patient_id = Utility.NullToZero(dr("Patient_id"))
			.Created_date = Utility.NullToDate(dr("Created_date"))
			.Examination_date = Utility.NullToDate(dr("Examination_date"))
			.Institution_id = Utility.NullToZero(dr("Institution_id"))
			.Zipcode = Utility.NullToString(dr("Zipcode"))
			.Address1 = Utility.NullToString(dr("Address1"))
			.Address2 = Utility.NullToString(dr("Address2"))
			.Doctor = Utility.NullToString(dr("Doctor"))
			.Name_title_kbn = Utility.NullToZero(dr("Name_title_kbn"))
			.Diseasename = Utility.NullToString(dr("Diseasename"))
			.Record = Utility.NullToString(dr("Record"))
			.Remarks = Utility.NullToString(dr("Remarks"))
			.Services = Utility.NullToString(dr("Services"))
			.Content = Utility.NullToString(dr("Content"))
			.Institution_name = Utility.NullToString(dr("Institution_name"))
			.Base_id = Utility.NullToZero(dr("Base_id"))
			.Create_date = Utility.NullToDate(dr("Create_date"))
			.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			.Update_date = Utility.NullToDate(dr("Update_date"))
			.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			.Data_state = Utility.NullToZero(dr("Data_state"))
		  End With
		  
		  Return biz
		End Function

		''' <summary>
		'''  Get all the records
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function [GetAll] () As List(Of FENDAZA.Business.Report)
		
			' GetAll is GetByWhere with the standard filter that hides logically deleted rows,
			' because GetByWhere applies no such filter itself.
			Return GetByWhere(String.Format("data_state <> {0}",
				Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		'''  Get the records specified by the where condition
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function [GetByWhere] (ByVal whereSQL As String) As List(Of FENDAZA.Business.Report)
			' whereSQL is raw SQL text appended unchanged after WHERE, and it may carry trailing
			' clauses such as ORDER BY, as GetByPatient does. An empty string selects every row of
			' the table, deleted ones included, and Nothing fails on the Length check.
			Dim strSQL As New StringBuilder()
			strSQL.Append("SELECT * FROM report")
			If whereSQL.Length > 0 Then
				strSQL.Append(" WHERE ")
				strSQL.Append(whereSQL)
			End If
				
			Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

			Dim list = New List(Of FENDAZA.Business.Report)()
			' One new business object is built per returned row, in the order the database returns
			' them; an empty result gives an empty list, never Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz = New FENDAZA.Business.Report()
			
				biz.Report_id = Utility.NullToZero(dr("Report_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Created_date = Utility.NullToDate(dr("Created_date"))
				biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
				biz.Institution_id = Utility.NullToZero(dr("Institution_id"))
				biz.Zipcode = Utility.NullToString(dr("Zipcode"))
				biz.Address1 = Utility.NullToString(dr("Address1"))
				biz.Address2 = Utility.NullToString(dr("Address2"))
				biz.Doctor = Utility.NullToString(dr("Doctor"))
				biz.Name_title_kbn = Utility.NullToZero(dr("Name_title_kbn"))
				biz.Diseasename = Utility.NullToString(dr("Diseasename"))
				biz.Record = Utility.NullToString(dr("Record"))
				biz.Remarks = Utility.NullToString(dr("Remarks"))
				biz.Services = Utility.NullToString(dr("Services"))
				biz.Content = Utility.NullToString(dr("Content"))
				biz.Institution_name = Utility.NullToString(dr("Institution_name"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				
				list.Add(biz)
			Next
			
			Return list
		End Function
		
		''' <summary>
		'''  Get the schema table
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function [GetTable] () As ReportTable
		
			' Uses the same filter as GetAll, but the result is the typed schema table instead of
			' a list of business objects.
			Return GetTableByWhere(String.Format("data_state <> {0}",
				Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		'''  Get the schema table by where condition
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function [GetTableByWhere] (ByVal whereSQL As String) As ReportTable
			' Builds the statement exactly as GetByWhere does, with the same handling of an empty
			' whereSQL.
			Dim strSQL As New StringBuilder()
			strSQL.Append("SELECT * FROM report")
			If whereSQL.Length > 0 Then
				strSQL.Append(" WHERE ")
				strSQL.Append(whereSQL)
			End If
			
			Dim dtResults As DataTable = DataHandler.GetDataTable(strSQL.ToString())
			Dim dt As New ReportTable()
			
			For Each dr As DataRow In dtResults.Rows
				' Rows are created from the typed table so they carry its schema, are filled with
				' the same conversions as GetByWhere, and only become part of the table when
				' AddReportRow is called.
				Dim row As ReportRow = dt.NewReportRow()
			
				row.Report_id = Utility.NullToZero(dr("Report_id"))
				row.Patient_id = Utility.NullToZero(dr("Patient_id"))
				row.Created_date = Utility.NullToDate(dr("Created_date"))
				row.Examination_date = Utility.NullToDate(dr("Examination_date"))
				row.Institution_id = Utility.NullToZero(dr("Institution_id"))
				row.Zipcode = Utility.NullToString(dr("Zipcode"))
				row.Address1 = Utility.NullToString(dr("Address1"))
				row.Address2 = Utility.NullToString(dr("Address2"))
				row.Doctor = Utility.NullToString(dr("Doctor"))
				row.Name_title_kbn = Utility.NullToZero(dr("Name_title_kbn"))
				row.Diseasename = Utility.NullToString(dr("Diseasename"))
				row.Record = Utility.NullToString(dr("Record"))
				row.Remarks = Utility.NullToString(dr("Remarks"))
				row.Services = Utility.NullToString(dr("Services"))
				row.Content = Utility.NullToString(dr("Content"))
				row.Institution_name = Utility.NullToString(dr("Institution_name"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))
				
				dt.AddReportRow(row)
			Next
			
			Return dt
		End Function
		
		''' <summary>
		'''  Insert the record
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Insert, True)>
		Public Overloads Shared Sub [Insert] (ByVal biz As FENDAZA.Models.Report)
			' Validation runs before any SQL is built, so an invalid object throws
			' InvalidBusinessObjectException carrying the broken-rule text and nothing is written.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
		
			Dim strSQL As New StringBuilder()
			' report_id is inserted explicitly from the object, so the caller must assign it
			' first, for example from GetNewID.
			strSQL.Append("INSERT INTO report (")
			strSQL.Append("report_id")
			strSQL.Append(",patient_id")
			strSQL.Append(",created_date")
			strSQL.Append(",examination_date")
			strSQL.Append(",institution_id")
			strSQL.Append(",zipcode")
			strSQL.Append(",address1")
			strSQL.Append(",address2")
			strSQL.Append(",doctor")
			strSQL.Append(",name_title_kbn")
			strSQL.Append(",diseasename")
			strSQL.Append(",record")
			strSQL.Append(",remarks")
			strSQL.Append(",services")
			strSQL.Append(",content")
			strSQL.Append(",institution_name")
			strSQL.Append(",base_id")
			strSQL.Append(",create_date")
			strSQL.Append(",create_user_id")
			strSQL.Append(",update_date")
			strSQL.Append(",update_user_id")
			strSQL.Append(",data_state")
			strSQL.Append(")")
			
			' The values follow the column list one for one, and the 22 entries must stay in the
			' same order in both lists or values land in the wrong columns.
			strSQL.Append(" VALUES (")
			strSQL.Append(Utility.ToSqlValue(biz.Report_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Created_date))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Institution_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Zipcode))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Address1))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Address2))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Doctor))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Name_title_kbn))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Diseasename))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Record))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Remarks))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Services))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Content))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Institution_name))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
			strSQL.Append(")")
			
			DataHandler.Insert(strSQL.ToString())
		End Sub

		''' <summary>
		'''  Update the record
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Update, True)>
		Public Overloads Shared Sub [Update] (ByVal biz As FENDAZA.Models.Report)
			' Validation runs first here too, as in Insert.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			
			Dim strSQL As New StringBuilder()
			' Every column except report_id is rewritten from the object, including create_date
			' and create_user_id, so the object must hold the stored values of any fields it does
			' not mean to change. AppendLine puts a line break after each assignment, which the
			' SQL text accepts as whitespace.
			strSQL.Append("UPDATE report SET ")
			strSQL.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue( biz.Patient_id )))
			strSQL.AppendLine(String.Format(", created_date = {0}", Utility.ToSqlValue( biz.Created_date )))
			strSQL.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue( biz.Examination_date )))
			strSQL.AppendLine(String.Format(", institution_id = {0}", Utility.ToSqlValue( biz.Institution_id )))
			strSQL.AppendLine(String.Format(", zipcode = {0}", Utility.ToSqlValue( biz.Zipcode )))
			strSQL.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue( biz.Address1 )))
			strSQL.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue( biz.Address2 )))
			strSQL.AppendLine(String.Format(", doctor = {0}", Utility.ToSqlValue( biz.Doctor )))
			strSQL.AppendLine(String.Format(", name_title_kbn = {0}", Utility.ToSqlValue( biz.Name_title_kbn )))
			strSQL.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue( biz.Diseasename )))
			strSQL.AppendLine(String.Format(", record = {0}", Utility.ToSqlValue( biz.Record )))
			strSQL.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue( biz.Remarks )))
			strSQL.AppendLine(String.Format(", services = {0}", Utility.ToSqlValue( biz.Services )))
			strSQL.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue( biz.Content )))
			strSQL.AppendLine(String.Format(", institution_name = {0}", Utility.ToSqlValue( biz.Institution_name )))
			strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue( biz.Base_id )))
			strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue( biz.Create_date )))
			strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue( biz.Create_user_id )))
			strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue( biz.Update_date )))
			strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue( biz.Update_user_id )))
			strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue( biz.Data_state )))
			' report_id only identifies the row and is never changed by an update; if no row has
			' that id, the statement matches nothing.
			strSQL.Append(String.Format(" WHERE report_id = {0}", Utility.ToSqlValue( biz.Report_id )))
			
			DataHandler.Update(strSQL.ToString())			
		End Sub

		''' <summary>
		'''  Delete the record specified by primary key
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Overloads Shared Sub [Delete] (ByVal report_id As Integer)
			' Unlike the read methods, which only hide rows through data_state, this removes the
			' row from the table.
			Dim strSQL As New StringBuilder()
			strSQL.Append("DELETE FROM report WHERE ")
			strSQL.Append(String.Format("report_id = {0}", Utility.ToSqlValue(report_id)))

			DataHandler.Delete(strSQL.ToString())
		End Sub
		
		''' <summary>
		'''  Delete the records specified by where condition
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Overloads Shared Sub [DeleteByWhere] (ByVal whereSQL As String)
			Dim strSQL As New StringBuilder()
			strSQL.Append("DELETE FROM report")
			' WHERE is always appended, even when whereSQL is empty, unlike the select and count
			' methods, so the caller must always supply a condition.
			strSQL.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(strSQL.ToString())
		End Sub

		''' <summary>
		'''  Count all the records
		''' </summary>
		'''
		Public Overloads Shared Function [CountAll] () As Integer
		
			' Counts only rows not marked as deleted, matching what GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}",
				Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		'''  Get the count of records specified by the where condition
		''' </summary>
		'''
		Public Overloads Shared Function [CountByWhere] (ByVal whereSQL As String) As Integer
			' The count comes from fetching the matching rows and reading Rows.Count, so the whole
			' result set is loaded to get one number. The trailing space in the base text leaves a
			' double space before WHERE, which does not affect the statement.
			Dim strSQL As New StringBuilder()
			strSQL.Append("SELECT * FROM report ")
			If whereSQL.Length > 0 Then
				strSQL.Append(" WHERE ")
				strSQL.Append(whereSQL)
			End If
			
			Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
			Return dt.Rows.Count
		End Function
		
		''' <summary>
		'''  Get New ID of report
		''' </summary>
		'''
		Public Shared Function [GetNewID]() As Integer
			Dim strSQL As New StringBuilder()

			' NEXTVAL advances the PostgreSQL sequence on each call, so every call uses up an id
			' even if the matching Insert never runs; ids stay unique but can have gaps.
			strSQL.Append("SELECT NEXTVAL('report_report_id_seq')")

			Return DataHandler.GetScalar(strSQL.ToString())
		End Function
		
		''' <summary>
		'''  Get the records of the patient
		''' </summary>
		'''
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Overloads Shared Function GetByPatient (ByVal patient_id As Integer) As List(Of FENDAZA.Business.Report)

			Dim strSQL As New StringBuilder()
			' This builds a where fragment, not a full statement, and GetByWhere places it after
			' WHERE. For patient 12 the final text is "SELECT * FROM report WHERE patient_id = 12
			' AND data_state <> ... ORDER BY created_date". The patient id is formatted directly
			' as an integer rather than through ToSqlValue.
			strSQL.Append(String.Format("patient_id = {0}", patient_id))
			strSQL.Append(String.Format(" AND data_state <> {0}", _
				Utility.ToSqlValue(DataState.Deleted)))
			' ORDER BY rides inside the where fragment, which works only because GetByWhere
			' appends the fragment unchanged at the end of the statement; the list comes back in
			' ascending created_date order.
			strSQL.Append(" ORDER BY created_date")
			
			Return GetByWhere(strSQL.ToString())
			
		End Function
		

	End Class
End Namespace
