Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Data access for the staff_use_template table, keyed by the pair staff_id and template_id; every
''' member is Shared and builds a SQL string that is passed to DataHandler.
''' </summary>
Public NotInheritable Class Staff_use_templateManager

	#Region "Constructors"
	
	''' <summary>
	''' The constructor does nothing, because no member uses instance state.
	''' </summary>
	Public Sub New()
	End Sub
	
	#End Region	
		
	#Region "GetByPK"

	''' <summary>
	''' Returns Nothing when no row matches; when several match, only the first returned row is
	''' mapped.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal staff_id As Integer, ByVal template_id As Integer) As FENDAZA.Business.Staff_use_template
		Dim db As System.Data.DataTable

		Dim sqlStmt As StringBuilder = New StringBuilder
		sqlStmt.Append("SELECT * FROM staff_use_template WHERE ")
		sqlStmt.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
		sqlStmt.Append(String.Format(" AND template_id = {0}", Utility.ToSqlValue(template_id)))
		' Rows whose data_state equals DataState.Deleted are treated as absent, so a soft-deleted
		' pair also yields Nothing.
		sqlStmt.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		db = DataHandler.GetDataTable(sqlStmt.ToString)

		If db.Rows.Count = 0 Then
			Return Nothing
		End If

		Dim row As DataRow = db.Rows(0)

		Dim biz As Staff_use_template = New Staff_use_template
		' Each column is read by name and passed through Utility.NullToZero or Utility.NullToDate
		' before it is assigned, so the names must match the table's columns.
		biz.Staff_id = Utility.NullToZero(row("Staff_id"))
		biz.Template_id = Utility.NullToZero(row("Template_id"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		biz.Data_state = Utility.NullToZero(row("Data_state"))
		Return biz
	End Function
	
	#End Region

	#Region "Select Methods"

	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of FENDAZA.Business.Staff_use_template)
		' Adds the same data_state filter as GetByPrimaryKey; calling GetByWhere directly with an
		' empty string returns deleted rows as well.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Staff_use_template)
		Dim db As System.Data.DataTable

		Dim sqlStmt As StringBuilder = New StringBuilder
		sqlStmt.Append("SELECT * FROM staff_use_template")
		If whereSQL.Length > 0 Then
			sqlStmt.Append(" WHERE ")
			sqlStmt.Append(whereSQL)
		End If
		
		db = DataHandler.GetDataTable(sqlStmt.ToString)
		
		' Each row gets its own new object, so the list never holds shared references; an empty
		' result gives an empty list, not Nothing.
		Dim col As List(Of Staff_use_template) = New List(Of Staff_use_template)
		Dim biz As Staff_use_template
		For Each row As DataRow In db.Rows
			biz = New Staff_use_template
			biz.Staff_id = Utility.NullToZero(row("Staff_id"))
			biz.Template_id = Utility.NullToZero(row("Template_id"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
			col.Add(biz)
		Next
		Return col
	End Function
	
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Staff_use_templateTable
		' Typed-table counterpart of GetAll, with the same exclusion of deleted rows.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Staff_use_templateTable
		Dim db As System.Data.DataTable

		Dim sqlStmt As StringBuilder = New StringBuilder
		sqlStmt.Append("SELECT * FROM staff_use_template")
		If whereSQL.Length > 0 Then
			sqlStmt.Append(" WHERE ")
			sqlStmt.Append(whereSQL)
		End If
		
		db = DataHandler.GetDataTable(sqlStmt.ToString)
		
		' Rows are created through the table's own NewStaff_use_templateRow so they carry its
		' schema, then added one by one with the same column mapping as GetByWhere.
		Dim col As New Staff_use_templateTable
		Dim row As Staff_use_templateRow
		For Each dataRow As DataRow In db.Rows
			row = col.NewStaff_use_templateRow
			row.Staff_id = Utility.NullToZero(dataRow("Staff_id"))
			row.Template_id = Utility.NullToZero(dataRow("Template_id"))
			row.Base_id = Utility.NullToZero(dataRow("Base_id"))
			row.Create_date = Utility.NullToDate(dataRow("Create_date"))
			row.Create_user_id = Utility.NullToZero(dataRow("Create_user_id"))
			row.Update_date = Utility.NullToDate(dataRow("Update_date"))
			row.Update_user_id = Utility.NullToZero(dataRow("Update_user_id"))
			row.Data_state = Utility.NullToZero(dataRow("Data_state"))
			col.AddStaff_use_templateRow(row)
		Next
		Return col
	End Function
	
	#End Region

	#Region "Insert Method"
	
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Staff_use_template)
		' Validation runs before any SQL is built, so an invalid object reaches the database
		' neither here nor in Update; the exception carries the BrokenRulesList text.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
	
		Dim sqlStmt As StringBuilder = New StringBuilder
		' The column list and the VALUES list are appended in the same order; adding or moving a
		' column means changing both in step.
		sqlStmt.Append("INSERT INTO staff_use_template (")		
		sqlStmt.Append("staff_id")
		sqlStmt.Append(",template_id")
		sqlStmt.Append(",base_id")
		sqlStmt.Append(",create_date")
		sqlStmt.Append(",create_user_id")
		sqlStmt.Append(",update_date")
		sqlStmt.Append(",update_user_id")
		sqlStmt.Append(",data_state")
		sqlStmt.Append(")")
		sqlStmt.Append(" VALUES (")
		' Both key columns are inserted as given, so the caller supplies staff_id, for example
		' from GetNewID.
		sqlStmt.Append(Utility.ToSqlValue(biz.Staff_id))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Template_id))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Base_id))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Create_date))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Update_date))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		sqlStmt.Append(", " + Utility.ToSqlValue(biz.Data_state))
		sqlStmt.Append(")")

		DataHandler.Insert(sqlStmt.ToString)
	End Sub
	
	#End Region
	
	#Region "Update Method"
	
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Staff_use_template)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
	
		Dim sqlStmt As StringBuilder = New StringBuilder
		' Only non-key columns are set and the two keys form the WHERE clause, so an object's
		' staff_id and template_id cannot be changed through Update; if no row matches, nothing is
		' changed.
		sqlStmt.Append("UPDATE staff_use_template SET ")
		' AppendLine puts a line break after each assignment, which is why each following clause
		' begins with its own comma.
		sqlStmt.AppendLine(String.Format("base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sqlStmt.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sqlStmt.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sqlStmt.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sqlStmt.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sqlStmt.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		sqlStmt.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
		sqlStmt.Append(String.Format(" AND template_id = {0}", Utility.ToSqlValue(biz.Template_id)))
		
		DataHandler.Update(sqlStmt.ToString)
	End Sub
	
	#End Region
		
	#Region "Delete Methods"

	''' <summary>
	''' Removes the row physically, unlike the select and count methods, which only hide rows marked
	''' Deleted; a row is removed whatever its data_state.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal staff_id As Integer, ByVal template_id As Integer)
		Dim sqlStmt As StringBuilder = New StringBuilder
		sqlStmt.Append("DELETE FROM staff_use_template WHERE ")
		sqlStmt.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
		sqlStmt.Append(String.Format(" AND template_id = {0}", Utility.ToSqlValue(template_id)))
		
		DataHandler.Delete(sqlStmt.ToString)
	End Sub

	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sqlStmt As StringBuilder = New StringBuilder
		sqlStmt.Append("DELETE FROM staff_use_template")
		' WHERE is always written and followed by the caller's condition, so whereSQL decides
		' which rows are removed.
		sqlStmt.Append(String.Format(" WHERE {0}", whereSQL))
		
		DataHandler.Delete(sqlStmt.ToString)
	End Sub
	
	#End Region
		
	#Region "Select Count Method"

	Public Shared Function CountAll() As Integer
		' Counts with the same deleted-row filter as GetAll, so CountAll equals the length of the
		' list GetAll returns for the same data.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sqlStmt As StringBuilder = New StringBuilder
		' With whereSQL of length zero every row is counted, including those marked Deleted.
		sqlStmt.Append("SELECT COUNT(*) FROM staff_use_template ")
		If whereSQL.Length > 0 Then
			sqlStmt.Append(" WHERE ")
			sqlStmt.Append(whereSQL)
		End If
		Return DataHandler.GetScalar(sqlStmt.ToString)
	End Function
	
	#End Region
	
	#Region "GetNewID Method"
	
	Public Shared Function GetNewID() As Integer
		Dim sqlStmt As StringBuilder = New StringBuilder
		' NEXTVAL advances the sequence on every call, so a value fetched but never inserted is
		' not handed out again.
		sqlStmt.Append("SELECT NEXTVAL('staff_use_template_staff_id_seq')")
		Return DataHandler.GetScalar(sqlStmt.ToString)
	End Function
	
	#End Region
	
End Class
End Namespace
