#Region " Imports "
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
#End Region

Namespace Managers
''' <summary>
''' Static data access for the treatment_category table: each method builds SQL text with
''' Utility.ToSqlValue, runs it through DataHandler, and maps result rows onto Treatment_category
''' objects or typed Treatment_categoryTable rows. Reads go through GetByWhere or GetTableByWhere,
''' which wrap a caller-supplied condition. GetAll, GetValidAll, GetTable and CountAll add a
''' data_state filter that hides rows marked Deleted. Insert, Update, Delete and DeleteByWhere each
''' call Cache.Invalidate for the Treatment_category domain after the DataHandler call, so cached
''' reads do not outlive the change. Insert and Update validate the object and build their statement
''' in public CreateSqlFor* functions, which return the SQL text without running it.
''' </summary>
Public NotInheritable Class Treatment_categoryManager
	
	'-------------------------------------------------------------------------
	' GetByPrimaryKey - Select
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetByPrimaryKey(treatment_category_id As Integer) As Treatment_category
		' Unlike GetByWhere, this lookup skips soft-deleted rows, so an id whose data_state is
		' Deleted yields Nothing even though the row still exists.
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("SELECT * FROM treatment_category WHERE ")
		sql.Append(String.Format("treatment_category_id = {0}", Utility.ToSqlValue(treatment_category_id)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' No live match returns Nothing rather than throwing, so callers must test the result.
		If dt.Rows.Count = 0 Then
			Return Nothing	
		End If
		
		' Only the first returned row is mapped; any further matches are ignored.
		Dim row As DataRow = dt.Rows(0)
		Dim biz As Treatment_category = New Treatment_category()
			' Each column passes through a Utility Null helper before assignment. This mapping
			' block is repeated in GetByWhere and GetTableByWhere, so a new column must be added
			' in all three places.
			biz.Treatment_category_id = Utility.NullToZero(row("Treatment_category_id"))
			biz.Treatment_category_name = Utility.NullToString(row("Treatment_category_name"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Expire_date = Utility.NullToDate(row("Expire_date"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
		Return biz
	End Function
	
	'-------------------------------------------------------------------------
	' GetByWhere - Select
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Treatment_category)
		' create sql
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("SELECT * FROM treatment_category")
		' An empty whereSQL selects every row, including soft-deleted ones, and Nothing raises
		' NullReferenceException at .Length. The text is appended verbatim, so it can also carry
		' trailing clauses such as ORDER BY, which GetAll and GetValidAll rely on.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		' get data from db
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		'create list
		Dim list As List(Of Treatment_category) = New List(Of Treatment_category)
		' Rows are mapped in the order the database returns them, which is unspecified unless
		' whereSQL includes an ORDER BY.
		For Each row As DataRow In dt.Rows
			Dim biz As Treatment_category = New Treatment_category()
			biz.Treatment_category_id = Utility.NullToZero(row("Treatment_category_id"))
			biz.Treatment_category_name = Utility.NullToString(row("Treatment_category_name"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Expire_date = Utility.NullToDate(row("Expire_date"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))
			list.Add(biz) ' store to list
		Next
	' A query with no matches returns an empty list, not Nothing.
	Return list
	End Function

	'-------------------------------------------------------------------------
	' GetTable - Select
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetTable() As Treatment_categoryTable
		' No ORDER BY is added here, so the table's row order is whatever the database returns.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	'-------------------------------------------------------------------------
	' GetTableByWhere - Select
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Treatment_categoryTable
		' create sql
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("SELECT * FROM treatment_category")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		' get data from db
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		'create list
		Dim table As Treatment_categoryTable = New Treatment_categoryTable()
		' Each row is created by the typed table, filled with the same conversions as GetByWhere,
		' then attached with AddTreatment_categoryRow. Filling a row before adding it keeps it out
		' of the table until every column is set.
		For Each row As DataRow In dt.Rows
			Dim newRow As Treatment_categoryRow = table.NewTreatment_categoryRow()
			newRow.Treatment_category_id = Utility.NullToZero(row("Treatment_category_id"))
			newRow.Treatment_category_name = Utility.NullToString(row("Treatment_category_name"))
			newRow.Seq = Utility.NullToZero(row("Seq"))
			newRow.Expire_date = Utility.NullToDate(row("Expire_date"))
			newRow.Base_id = Utility.NullToZero(row("Base_id"))
			newRow.Create_date = Utility.NullToDate(row("Create_date"))
			newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			newRow.Update_date = Utility.NullToDate(row("Update_date"))
			newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			newRow.Data_state = Utility.NullToZero(row("Data_state"))
			table.AddTreatment_categoryRow(newRow)
		Next
	' No matches give an empty table, not Nothing.
	Return table
	End Function

	'-------------------------------------------------------------------------
	' Delete by Primary Key
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
	Public Shared Sub Delete(treatment_category_id As Integer)
		' This is a hard delete that physically removes the row, unlike the data_state filters the
		' read methods use. If DataHandler.Delete throws, the cache invalidation below does not
		' run.
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("DELETE FROM treatment_category WHERE ")
		sql.Append(String.Format("treatment_category_id = {0}", Utility.ToSqlValue(treatment_category_id)))
		DataHandler.Delete(sql.ToString())
		Cache.Invalidate(Common.Domains.Treatment_category)
	End Sub
	
	'-------------------------------------------------------------------------
	' Delete by Where
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("DELETE FROM treatment_category")
		' WHERE is always added here, unlike in the select methods, so whereSQL must hold a
		' condition; it is inserted as given.
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString())
		Cache.Invalidate(Common.Domains.Treatment_category)
	End Sub
	
	'-------------------------------------------------------------------------
	' Count
	'-------------------------------------------------------------------------
	Public Shared Function CountAll() As Integer
		' Counts only rows not marked Deleted, matching what GetTable returns.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	Public Shared Function CountByWhere(whereSQL As String) As Integer
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("SELECT COUNT(*) FROM treatment_category ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		' COUNT(*) yields exactly one row, so the scalar is always present and CInt converts it to
		' Integer.
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function
	
	'-------------------------------------------------------------------------
	' Get New ID
	'-------------------------------------------------------------------------
	Public Shared Function GetNewID() As Integer
		Dim sql As StringBuilder = New StringBuilder
		' Draws the next value from the database sequence. Each call consumes a value even if no
		' insert follows, so ids can have gaps. Assign the result to Treatment_category_id before
		' calling Insert, because CreateSqlForInsert writes the key explicitly.
		sql.Append("SELECT NEXTVAL('treatment_category_treatment_category_id_seq')")
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	'-------------------------------------------------------------------------
	' Get New SEQ
	'-------------------------------------------------------------------------
	Public Shared Function GetNewSEQ() As Integer
		Dim sql As StringBuilder = New StringBuilder
		' Example: if the live rows have seq values 1, 2 and 5, the result is 6. With no live
		' rows, MAX is NULL, COALESCE turns it into 0, and the result is 1. Seq values on deleted
		' rows are ignored, so a deleted row's number can be handed out again.
		sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM treatment_category")
		sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	'-------------------------------------------------------------------------
	' Get All (ordered by seq)
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetAll() As List(Of Treatment_category)
		' The ORDER BY follows the condition inside whereSQL; this works only because GetByWhere
		' appends that text verbatim after WHERE.
		Dim whereSQL As String = String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted))
		Return GetByWhere(whereSQL)
	End Function

	'-------------------------------------------------------------------------
	' GetValidAll - Get All (seq ordered) where in valid term
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
	Public Shared Function GetValidAll(reference_date As DateTime) As List(Of Treatment_category)
		Dim sql As StringBuilder = New StringBuilder
		' A NULL expire_date means the row never expires. Because the comparison is >=, a row
		' whose expire_date equals reference_date is still returned.
		sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
		sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
		sql.Append(String.Format(" ORDER BY seq"))
		Return GetByWhere(sql.ToString())
	End Function

	'-------------------------------------------------------------------------
	' Insert with model
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, true)> _
	Public Shared Sub Insert(biz As Models.Treatment_category)
		' CreateSqlForInsert runs first and can throw InvalidBusinessObjectException, in which
		' case neither the insert nor the cache invalidation happens.
		DataHandler.Insert(CreateSqlForInsert(biz))
		Cache.Invalidate(Common.Domains.Treatment_category)
	End Sub
	
	Public Shared Function CreateSqlForInsert(biz As Models.Treatment_category) As String
		' Validation runs before any SQL is built, so an object that fails IsValid never reaches
		' the database; the exception message carries the broken rules.
		If (Not biz.IsValid) Then
		Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("INSERT INTO treatment_category (")
		sql.Append("treatment_category_id")		
		sql.Append(",treatment_category_name")		
		sql.Append(",seq")		
		sql.Append(",expire_date")		
		sql.Append(",base_id")		
		sql.Append(",create_date")		
		sql.Append(",create_user_id")		
		sql.Append(",update_date")		
		sql.Append(",update_user_id")		
		sql.Append(",data_state")		
		sql.Append(")")
		sql.Append(" VALUES (")
		' The primary key is supplied by the caller rather than generated by the statement, so
		' biz.Treatment_category_id must already hold a value such as one from GetNewID.
		sql.Append(Utility.ToSqlValue(biz.Treatment_category_id))		
		sql.Append(", " + Utility.ToSqlValue(biz.Treatment_category_name))		
		sql.Append(", " + Utility.ToSqlValue(biz.Seq))		
		sql.Append(", " + Utility.ToSqlValue(biz.Expire_date))		
		sql.Append(", " + Utility.ToSqlValue(biz.Base_id))		
		sql.Append(", " + Utility.ToSqlValue(biz.Create_date))		
		sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))		
		sql.Append(", " + Utility.ToSqlValue(biz.Update_date))		
		sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))		
		sql.Append(", " + Utility.ToSqlValue(biz.Data_state))		
		sql.Append(")")
		Return sql.ToString()
	End Function
	
	'-------------------------------------------------------------------------
	' Update
	'-------------------------------------------------------------------------
	<DataObjectMethodAttribute(DataObjectMethodType.Update, true)> _
	Public Shared Sub Update(biz As Models.Treatment_category)
		' As with Insert, validation inside CreateSqlForUpdate can throw before the database or
		' the cache is touched.
		DataHandler.Update(CreateSqlForUpdate(biz))
		Cache.Invalidate(Common.Domains.Treatment_category)
	End Sub
	
	Public Shared Function CreateSqlForUpdate(biz As Models.Treatment_category) As String
		' business logic check
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		
		Dim sql As StringBuilder = New StringBuilder
		' Every non-key column, including create_date and create_user_id, is overwritten with the
		' object's values. Load the object with GetByPrimaryKey before changing it, or those
		' creation fields will be replaced.
		sql.Append("UPDATE treatment_category SET ")
		' AppendLine puts each assignment on its own line; SQL treats those line breaks as
		' whitespace.
		sql.AppendLine(String.Format("treatment_category_name = {0}", Utility.ToSqlValue(biz.Treatment_category_name)))
		sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key appears only in the WHERE clause, so this statement selects the row by id and
		' never changes the id itself.
		sql.Append(String.Format(" WHERE treatment_category_id = {0}", Utility.ToSqlValue(biz.Treatment_category_id)))

		Return sql.ToString()
	End Function
End Class
End Namespace
