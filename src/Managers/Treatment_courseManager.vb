Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Stateless data-access helper for the treatment_course table: every member is Shared, and each
''' builds a SQL string and hands it to DataHandler, so the constructor is never needed to use it.
''' </summary>
Public NotInheritable Class Treatment_courseManager
	Public Sub New()
	End Sub
	
	''' <summary>
	''' The DataObjectMethod attribute exposes this method to data-source designers such as
	''' ObjectDataSource; False means it is not the default Select method.
	''' </summary>
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(treatment_course_id As Int32) As Business.Treatment_course
		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM treatment_course WHERE ")
		sql.Append(String.Format("treatment_course_id = {0}", Utility.ToSqlValue(treatment_course_id)))
		' Rows marked with the Deleted data state are treated as absent, so a soft-deleted id
		' returns Nothing exactly like a missing one.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' Nothing, not an exception, signals no match, so callers must check for it before using
		' the result.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If
		
		' Only the first row is mapped, which relies on treatment_course_id being unique.
		Dim row As DataRow = dt.Rows(0)
		Dim biz  As Business.Treatment_course = New Business.Treatment_course()
		' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a new
		' column must be added in all three places.
		biz.Treatment_course_id = Utility.NullToZero(row("Treatment_course_id"))
		biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
		biz.Count = Utility.NullToZero(row("Count"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		biz.Data_state = Utility.NullToZero(row("Data_state"))
		Return biz
	End Function
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Business.Treatment_course)
		' The soft-delete filter is built here and passed as the WHERE text, so GetAll returns the
		' same rows as GetByPrimaryKey would find one by one.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function	
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Treatment_course)
		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM treatment_course")
		' whereSQL must not be Nothing, because reading Length on Nothing throws; pass an empty
		' string for no filter. For example, an empty string runs "SELECT * FROM treatment_course"
		' and includes soft-deleted rows, while "treatment_id = 5" runs "SELECT * FROM
		' treatment_course WHERE treatment_id = 5".
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		
		Dim dt as DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim bizList As List(Of Business.Treatment_course) = new List(Of Business.Treatment_course)()
		
		For Each row As DataRow In dt.Rows
			Dim biz as Business.Treatment_course = new Business.Treatment_course()
			biz.Treatment_course_id = Utility.NullToZero(row("Treatment_course_id"))
			biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
			biz.Count = Utility.NullToZero(row("Count"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
			bizList.Add(biz)
		Next
		
		Return bizList
	End Function
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Treatment_courseTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Treatment_courseTable
		Dim sql As StringBuilder = New StringBuilder()
		sql.Append("SELECT * FROM treatment_course")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table as Treatment_courseTable = New Treatment_courseTable()
		
		For Each row As DataRow In dt.Rows
			' Rows are created by the typed table itself so they carry its schema, then added back
			' with AddTreatment_courseRow; a row that is created but never added is not in the
			' returned table.
			Dim newRow As Treatment_courseRow = table.NewTreatment_courseRow()
			newRow.Treatment_course_id = Utility.NullToZero(row("Treatment_course_id"))
			newRow.Treatment_id = Utility.NullToZero(row("Treatment_id"))
			newRow.Count = Utility.NullToZero(row("Count"))
			newRow.Base_id = Utility.NullToZero(row("Base_id"))
			newRow.Create_date = Utility.NullToDate(row("Create_date"))
			newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			newRow.Update_date = Utility.NullToDate(row("Update_date"))
			newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			newRow.Data_state = Utility.NullToZero(row("Data_state"))
			table.AddTreatment_courseRow(newRow)
		Next
		
		Return table
	End Function
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As Models.Treatment_course)
		' Validation runs before any SQL is built, so an invalid object throws
		' InvalidBusinessObjectException carrying the broken-rule text and the database is not
		' touched.
		If Not biz.IsValid 	 Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		
		Dim sql as StringBuilder = New StringBuilder()
		sql.Append("INSERT INTO treatment_course (")
		' The id is written explicitly rather than generated by the insert, so the caller must set
		' it first, for example from GetNewID.
		sql.Append("treatment_course_id")
		sql.Append(",treatment_id")
		sql.Append(",count")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' Values must be appended in the same order as the column list above, because the database
		' matches them by position.
		sql.Append(Utility.ToSqlValue(biz.Treatment_course_id))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Treatment_id)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Count)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Base_id)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Create_date)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Create_user_id)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Update_date)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Update_user_id)))
		sql.Append(String.Concat(", ", Utility.ToSqlValue(biz.Data_state)))
		sql.Append(")")
		
		DataHandler.Insert(sql.ToString())
	End Sub
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As Models.Treatment_course)
		If Not biz.IsValid	Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("UPDATE treatment_course SET ")
		' AppendLine puts each assignment on its own line; SQL treats the line breaks as
		' whitespace, so the statement is unchanged in meaning.
		sql.AppendLine(String.Format("treatment_id = {0}", Utility.ToSqlValue(biz.Treatment_id)))
		sql.AppendLine(String.Format(", count = {0}", Utility.ToSqlValue(biz.Count)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' Every column except the key is overwritten, including create_date and create_user_id, so
		' the object passed in must still hold the original creation values.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		sql.Append(String.Format(" WHERE treatment_course_id = {0}", Utility.ToSqlValue(biz.Treatment_course_id)))
		
		DataHandler.Update(sql.ToString())
	End Sub
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(treatment_course_id As Int32)
		Dim sql As StringBuilder= New StringBuilder()
		sql.Append("DELETE FROM treatment_course WHERE ")
		sql.Append(String.Format("treatment_course_id = {0}", Utility.ToSqlValue(treatment_course_id)))
		
		DataHandler.Delete(sql.ToString())
	End Sub
	
	<System.ComponentModel.DataObjectMethod( _
		System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		Dim sql As StringBuilder= New StringBuilder()
		sql.Append("DELETE FROM treatment_course")
		' The WHERE keyword is always added, so whereSQL must hold a real condition; it is
		' inserted into the statement as given.
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		
		DataHandler.Delete(sql.ToString())
	End Sub
	
	Public Shared Function CountAll() As Int32
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	''' <summary>
	''' Counting is done by loading every matching row and reading Rows.Count, so the cost grows
	''' with the size of the result rather than being a single COUNT query.
	''' </summary>
	Public Shared Function CountByWhere(whereSQL As String) As Int32			
		Dim sql As StringBuilder= New StringBuilder()
		sql.Append("SELECT * FROM treatment_course ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		
		Dim dt as DataTable = DataHandler.GetDataTable(sql.ToString())
		return dt.Rows.Count
	End Function

    Public Shared Function GetNewID() As Integer
        Dim sql As StringBuilder = New StringBuilder()
        ' NEXTVAL advances the PostgreSQL sequence on every call, so each call yields a new id,
        ' and an id fetched but never inserted is not handed out again.
        sql.Append("SELECT NEXTVAL('treatment_course_treatment_course_id_seq')")

        ' The scalar result is returned as Integer, which is the type that Insert writes into
        ' treatment_course_id.
        Return DataHandler.GetScalar(sql.ToString())
    End Function
	
End Class
End Namespace
