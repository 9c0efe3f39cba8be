Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' Maps the medicalrecord_template table to Medicalrecord_template objects and to a typed
	''' Medicalrecord_templateTable through shared methods that build SQL text and pass it to
	''' DataHandler. Most reads go through GetByWhere or GetTableByWhere, which copy each returned
	''' row column by column; GetTable, GetAll and GetByCategory only assemble a condition and
	''' delegate. GetByPrimaryKey, GetTable, CountAll, GetNewSEQ, GetAll and GetByCategory leave out
	''' rows whose data_state equals DataState.Deleted, while Delete removes rows outright. Every
	''' write method runs its statement and then invalidates the Medicalrecord_template cache
	''' domain. The DataObjectMethod attributes expose the methods to designer data-source binding.
	''' </summary>
	Public NotInheritable Class Medicalrecord_templateManager
	
		#Region "Standard GetByPrimaryKey"
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(template_id As Integer) As Medicalrecord_template
			' Looks up one template by id. It returns Nothing when no row matches or the match is
			' marked deleted, and otherwise builds the object from the first row returned.
			Dim query As New StringBuilder()
			query.Append("SELECT * FROM medicalrecord_template WHERE ")
			query.Append(String.Format("template_id = {0}", Utility.ToSqlValue(template_id)))
			query.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			
			Dim table As DataTable = DataHandler.GetDataTable(query.ToString())
			If (table.Rows.Count = 0) Then Return Nothing
			
			Dim row As DataRow = table.Rows(0)
			
			Dim biz As New Medicalrecord_template()
			' Columns are read by name through the Utility null helpers. Category and Data_state
			' pass through NullToZero and are then cast to their enums, so a new enum member needs
			' a matching stored value.
			biz.Template_id = Utility.NullToZero(row("Template_id"))
			biz.Parent_template_id = Utility.NullToZero(row("Parent_template_id"))
			biz.Template_name = Utility.NullToString(row("Template_name"))
			biz.File_id = Utility.NullToZero(row("File_id"))
			biz.Category = CType(Utility.NullToZero(row("Category")), TemplateEnum)
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Overlay = Utility.NullToZero(row("Overlay"))
			biz.Extra_path = Utility.NullToString(row("Extra_path"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
			Return biz
		End Function
		
		#End Region
		
		#Region "Standard GetByWhere and GetTableByWhere"
		
		''' <summary>
		''' Appends whereSQL verbatim after WHERE, so it may carry trailing clauses such as ORDER
		''' BY, as GetAll and GetByCategory do. An empty string returns every row, deleted ones
		''' included, and whereSQL must not be Nothing because its Length is read.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Medicalrecord_template)
			Dim query As New StringBuilder()
			query.Append("SELECT * FROM medicalrecord_template")
			If (whereSQL.Length > 0) Then
				query.Append(" WHERE ")
				query.Append(whereSQL)
			End If
			
			Dim table As DataTable = DataHandler.GetDataTable(query.ToString())
			
			Dim result As New List(Of Medicalrecord_template)()
			For Each row As DataRow In table.Rows
				' Mirrors the field mapping in GetByPrimaryKey and GetTableByWhere, so a column
				' added to the table must be mapped in all three places.
				Dim biz As New Medicalrecord_template()
				biz.Template_id = Utility.NullToZero(row("Template_id"))
				biz.Parent_template_id = Utility.NullToZero(row("Parent_template_id"))
				biz.Template_name = Utility.NullToString(row("Template_name"))
				biz.File_id = Utility.NullToZero(row("File_id"))
				biz.Category = CType(Utility.NullToZero(row("Category")), TemplateEnum)
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.Overlay = Utility.NullToZero(row("Overlay"))
				biz.Extra_path = Utility.NullToString(row("Extra_path"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
				result.Add(biz)
			Next row
			
			Return result
		End Function
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Medicalrecord_templateTable
			' Typed-table counterpart of GetAll without its ordering: only rows not marked deleted
			' are included.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Medicalrecord_templateTable
			Dim query As New StringBuilder()
			query.Append("SELECT * FROM medicalrecord_template")
			If (whereSQL.Length > 0) Then
				query.Append(" WHERE ")
				query.Append(whereSQL)
			End If
			
			Dim table As DataTable = DataHandler.GetDataTable(query.ToString())
			
			Dim result As New Medicalrecord_templateTable()
			For Each row As DataRow In table.Rows
				' The row is created from the result table so it carries that table's schema; it
				' is filled and only then added. Rows keep the order in which the query returns
				' them.
				Dim record As Medicalrecord_templateRow = result.NewMedicalrecord_templateRow()
				record.Template_id = Utility.NullToZero(row("Template_id"))
				record.Parent_template_id = Utility.NullToZero(row("Parent_template_id"))
				record.Template_name = Utility.NullToString(row("Template_name"))
				record.File_id = Utility.NullToZero(row("File_id"))
				record.Category = CType(Utility.NullToZero(row("Category")), TemplateEnum)
				record.Seq = Utility.NullToZero(row("Seq"))
				record.Overlay = Utility.NullToZero(row("Overlay"))
				record.Extra_path = Utility.NullToString(row("Extra_path"))
				record.Base_id = Utility.NullToZero(row("Base_id"))
				record.Create_date = Utility.NullToDate(row("Create_date"))
				record.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				record.Update_date = Utility.NullToDate(row("Update_date"))
				record.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				record.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
				result.AddMedicalrecord_templateRow(record)
			Next row
			
			Return result
		End Function
		
		#End Region
		
		#Region "Standard Insert, Update and Delete"
		
		''' <summary>
		''' Validation runs before any SQL is built. An invalid object throws
		''' InvalidBusinessObjectException carrying its broken rules, and nothing is written.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As FENDAZA.Models.Medicalrecord_template)
			If (Not biz.IsValid) Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			
			Dim query As New StringBuilder()
			query.Append("INSERT INTO medicalrecord_template (")
			' template_id is written explicitly rather than left to the database, so the caller
			' must set it beforehand. GetNewID supplies the next value from the template_id
			' sequence.
			query.Append("template_id")
			query.Append(",parent_template_id")
			query.Append(",template_name")
			query.Append(",file_id")
			query.Append(",category")
			query.Append(",seq")
			query.Append(",overlay")
			query.Append(",extra_path")
			query.Append(",base_id")
			query.Append(",create_date")
			query.Append(",create_user_id")
			query.Append(",update_date")
			query.Append(",update_user_id")
			query.Append(",data_state")
			query.Append(")")
			query.Append(" VALUES (")
			' Values follow the column list one for one, so adding a column means extending both
			' lists at the same position.
			query.Append( Utility.ToSqlValue(biz.Template_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Parent_template_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Template_name ))
			query.Append(", " & Utility.ToSqlValue(biz.File_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Category ))
			query.Append(", " & Utility.ToSqlValue(biz.Seq ))
			query.Append(", " & Utility.ToSqlValue(biz.Overlay ))
			query.Append(", " & Utility.ToSqlValue(biz.Extra_path ))
			query.Append(", " & Utility.ToSqlValue(biz.Base_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Create_date ))
			query.Append(", " & Utility.ToSqlValue(biz.Create_user_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Update_date ))
			query.Append(", " & Utility.ToSqlValue(biz.Update_user_id ))
			query.Append(", " & Utility.ToSqlValue(biz.Data_state ))
			query.Append(")")
			
			DataHandler.Insert(query.ToString())
			' Invalidation follows the write, so if DataHandler.Insert throws, the cache is left
			' as it was.
			Cache.Invalidate(Domains.Medicalrecord_template)
		End Sub
		
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As FENDAZA.Models.Medicalrecord_template)
			If (Not biz.IsValid) Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			
			Dim query As New StringBuilder()
			' Overwrites all thirteen non-key columns, including create_date and create_user_id,
			' so the object must still hold its original creation values. AppendLine only adds
			' line breaks between the assignments.
			query.Append("UPDATE medicalrecord_template SET ")
			query.AppendLine(String.Format("parent_template_id = {0}", Utility.ToSqlValue(biz.Parent_template_id)))
			query.AppendLine(String.Format(", template_name = {0}", Utility.ToSqlValue(biz.Template_name)))
			query.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
			query.AppendLine(String.Format(", category = {0}", Utility.ToSqlValue(biz.Category)))
			query.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			query.AppendLine(String.Format(", overlay = {0}", Utility.ToSqlValue(biz.Overlay)))
			query.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
			query.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			query.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			query.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			query.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			query.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			query.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' Matches on template_id alone, so if no row has that id the statement changes
			' nothing.
			query.Append(String.Format(" WHERE template_id = {0}", Utility.ToSqlValue(biz.Template_id)))
			
			DataHandler.Update(query.ToString())
			Cache.Invalidate(Domains.Medicalrecord_template)
		End Sub
		
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(template_id As Integer)
			' Physically removes the row, unlike the data_state marking that the read methods
			' filter on. A record can instead be hidden by updating its Data_state to
			' DataState.Deleted.
			Dim query As New StringBuilder()
			query.Append("DELETE FROM medicalrecord_template WHERE ")
			query.Append(String.Format("template_id = {0}", Utility.ToSqlValue(template_id)))
			
			DataHandler.Delete(query.ToString())
			Cache.Invalidate(Domains.Medicalrecord_template)
		End Sub
		
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			' The condition is always appended after WHERE exactly as given, and every matching
			' row is removed whatever its data_state.
			Dim query As New StringBuilder()
			query.Append("DELETE FROM medicalrecord_template")
			query.Append(String.Format(" WHERE {0}", whereSQL))
			
			DataHandler.Delete(query.ToString())
			Cache.Invalidate(Domains.Medicalrecord_template)
		End Sub
		
		#End Region
		
		Public Shared Function CountAll() As Integer
			' Counts the rows not marked deleted by delegating to CountByWhere.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim query As New StringBuilder()
			' The COUNT(*) scalar is converted with CInt, and an empty whereSQL counts every row.
			query.Append("SELECT COUNT(*) FROM medicalrecord_template ")
			If (whereSQL.Length > 0) Then
				query.Append(" WHERE ")
				query.Append(whereSQL)
			End If
			
			Return CInt(DataHandler.GetScalar(query.ToString()))
		End Function
		
		Public Shared Function GetNewID() As Integer
			Dim query As New StringBuilder()
			' NEXTVAL advances the sequence on each call, so each call yields a new id, and a
			' value fetched but never inserted is not handed out again.
			query.Append("SELECT NEXTVAL('medicalrecord_template_template_id_seq')")
			
			Return CInt(DataHandler.GetScalar(query.ToString()))
		End Function
		
		Public Shared Function GetNewSEQ() As Integer
			Dim query As New StringBuilder()
			' Returns one more than the highest seq among rows not marked deleted, across all
			' parents. For example, seq values 1, 2 and 4 give 5; with no such rows, COALESCE
			' turns NULL into 0, so the result is 1.
			query.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM medicalrecord_template")
			query.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			
			Return CInt(DataHandler.GetScalar(query.ToString()))
		End Function
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Medicalrecord_template)
			' Sorts by parent_template_id, then by seq within a parent, with template_id breaking
			' ties. For example, rows (parent 0, seq 2), (parent 0, seq 1) and (parent 3, seq 1)
			' come back as parent 0 seq 1, parent 0 seq 2, parent 3 seq 1.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY parent_template_id, seq, template_id", Utility.ToSqlValue(DataState.Deleted)))
		End Function
		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByCategory(category As TemplateEnum) As List(Of Medicalrecord_template)
			Dim query As New StringBuilder()
			
			' Builds only the condition text and hands it to GetByWhere, which adds the SELECT and
			' WHERE. The ordering matches GetAll.
			query.Append(String.Format("category = {0}", Utility.ToSqlValue(category)))
			query.Append(String.Format(" AND data_state <> {0} ORDER BY parent_template_id, seq, template_id", Utility.ToSqlValue(DataState.Deleted)))
			Return GetByWhere(query.ToString())
		End Function
		
	End Class
	
End Namespace
