Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema
Imports System.Text

Namespace Managers

''' <summary>
''' Manager class for Dr_diagnosis_push_hist business objects. 
''' </summary>
Public NotInheritable Class Dr_diagnosis_push_histManager

#Region "Constructors"

	''' <summary>
	''' Every member below is Shared and the class holds no fields, so an instance created here
	''' carries no state; callers reach the methods through the type name.
	''' </summary>
	Public Sub New()
	End Sub

#End Region

#Region "Public Shared Methods"

	''' <summary>
	''' Retrieves an instance of Dr_diagnosis_push_hist based on its primary key.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal dr_diagnosis_push_hist_id As Integer) As Dr_diagnosis_push_hist

		' The key lookup also excludes soft-deleted rows, so a key whose row has data_state
		' Deleted returns Nothing, just as a missing key does.
		Dim fields As New StringBuilder()
		fields.Append("SELECT * FROM dr_diagnosis_push_hist WHERE ")
		fields.Append(String.Format("dr_diagnosis_push_hist_id = {0}", ToSqlValue(dr_diagnosis_push_hist_id)))
		fields.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As System.Data.DataTable = DataHandler.GetDataTable(fields.ToString())
		' No match gives Nothing rather than an exception, so callers must check the result before
		' using it.
		If dt.Rows.Count = 0 Then Return Nothing
		Dim dr_diagnosis_push_hist As New Dr_diagnosis_push_hist()

		' Only the first row is read; the primary-key filter is expected to match at most one.
		Dim dataRow As System.Data.DataRow = dt.Rows(0)
		' The lookups use capitalized column names while the SQL names them in lower case;
		' DataTable column lookup falls back to a case-insensitive match when there is no exact
		' one, which is what lets these resolve.
		dr_diagnosis_push_hist.Dr_diagnosis_push_hist_id = Utility.NullToZero(dataRow("Dr_diagnosis_push_hist_id"))
		dr_diagnosis_push_hist.Dr_diagnosis_id = Utility.NullToZero(dataRow("Dr_diagnosis_id"))
		dr_diagnosis_push_hist.Push_text = Utility.NullToString(dataRow("Push_text"))
		dr_diagnosis_push_hist.Base_id = Utility.NullToZero(dataRow("Base_id"))
		dr_diagnosis_push_hist.Create_date = Utility.NullToDate(dataRow("Create_date"))
		dr_diagnosis_push_hist.Create_user_id = Utility.NullToZero(dataRow("Create_user_id"))
		dr_diagnosis_push_hist.Update_date = Utility.NullToDate(dataRow("Update_date"))
		dr_diagnosis_push_hist.Update_user_id = Utility.NullToZero(dataRow("Update_user_id"))
		' The numeric column is converted straight to Enums.DataState; CType to an enum accepts
		' any integer, so a stored value outside the enum is kept as an unnamed state rather than
		' rejected.
		dr_diagnosis_push_hist.Data_state = CType(Utility.NullToZero(dataRow("Data_state")), Enums.DataState)

		Return dr_diagnosis_push_hist

	End Function

	''' <summary>
	''' Retrieves a collection of all Dr_diagnosis_push_hist.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Dr_diagnosis_push_hist)

		' GetAll is GetByWhere with the soft-delete filter added; GetByWhere adds no data_state
		' condition of its own, so a caller's clause returns deleted rows too unless it excludes
		' them.
		Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Retrieves a collection of Dr_diagnosis_push_hist using a where clause.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dr_diagnosis_push_hist)

		Dim fields As New StringBuilder()
		fields.Append("SELECT * FROM dr_diagnosis_push_hist")
		' An empty whereSQL drops the WHERE keyword and selects every row, deleted ones included;
		' a Nothing value fails on .Length before any query runs.
		If whereSQL.Length > 0 Then
			fields.Append(" WHERE ")
			fields.Append(whereSQL)
		End If
 
		Dim dt As DataTable = DataHandler.GetDataTable(fields.ToString())
		' Each row becomes a new object in the order the table returns them; an empty result gives
		' an empty list, never Nothing.
		Dim drList As New List(Of Dr_diagnosis_push_hist)

		For Each dr As DataRow In dt.Rows
			Dim dr_diagnosis_push_hist As New Dr_diagnosis_push_hist()
			dr_diagnosis_push_hist.Dr_diagnosis_push_hist_id = Utility.NullToZero(dr("Dr_diagnosis_push_hist_id"))
			dr_diagnosis_push_hist.Dr_diagnosis_id = Utility.NullToZero(dr("Dr_diagnosis_id"))
			dr_diagnosis_push_hist.Push_text = Utility.NullToString(dr("Push_text"))
			dr_diagnosis_push_hist.Base_id = Utility.NullToZero(dr("Base_id"))
			dr_diagnosis_push_hist.Create_date = Utility.NullToDate(dr("Create_date"))
			dr_diagnosis_push_hist.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			dr_diagnosis_push_hist.Update_date = Utility.NullToDate(dr("Update_date"))
			dr_diagnosis_push_hist.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			dr_diagnosis_push_hist.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			drList.Add(dr_diagnosis_push_hist)
		Next

		Return drList

	End Function

	''' <summary>
	''' Retrieves a System.Data.DataTable of all Dr_diagnosis_push_hist.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Dr_diagnosis_push_histTable

		' Same soft-delete filter as GetAll, but the rows end up in the typed table rather than in
		' business objects.
		Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Retrieves a System.Data.DataTable of Dr_diagnosis_push_hist using a where clause.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dr_diagnosis_push_histTable

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM dr_diagnosis_push_hist")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
 
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim drTable As New Dr_diagnosis_push_histTable
                                                                                        
		For Each dr As DataRow In dt.Rows
			' A row made by NewDr_diagnosis_push_histRow is not among the table's rows until
			' AddDr_diagnosis_push_histRow is called below, so skipping that call would leave it
			' out of the result.
			Dim drRow As Dr_diagnosis_push_histRow = drTable.NewDr_diagnosis_push_histRow()
			drRow.Dr_diagnosis_push_hist_id = Utility.NullToZero(dr("Dr_diagnosis_push_hist_id"))
			drRow.Dr_diagnosis_id = Utility.NullToZero(dr("Dr_diagnosis_id"))
			drRow.Push_text = Utility.NullToString(dr("Push_text"))
			drRow.Base_id = Utility.NullToZero(dr("Base_id"))
			drRow.Create_date = Utility.NullToDate(dr("Create_date"))
			drRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			drRow.Update_date = Utility.NullToDate(dr("Update_date"))
			drRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			drRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			drTable.AddDr_diagnosis_push_histRow(drRow)
		Next

		Return drTable

	End Function

	''' <summary>
	''' Inserts a Dr_diagnosis_push_hist into the database.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Dr_diagnosis_push_hist)

		' Validation runs before any SQL is built; a broken rule throws with the rule list text
		' and nothing reaches the database.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		' The id column is written from the object rather than left to the database, so the caller
		' must set Dr_diagnosis_push_hist_id first, for example from GetNewID.
		Dim insert As New StringBuilder("INSERT INTO dr_diagnosis_push_hist (")
		insert.Append("dr_diagnosis_push_hist_id")
		insert.Append(",dr_diagnosis_id")
		insert.Append(",push_text")
		insert.Append(",base_id")
		insert.Append(",create_date")
		insert.Append(",create_user_id")
		insert.Append(",update_date")
		insert.Append(",update_user_id")
		insert.Append(",data_state")
		insert.Append(")")
		' The values follow the same order as the column list above; adding or moving a column
		' means changing both lists in step.
		insert.Append(" VALUES (")
		insert.Append(ToSqlValue(biz.Dr_diagnosis_push_hist_id))
		insert.Append(", " & ToSqlValue(biz.Dr_diagnosis_id))
		insert.Append(", " & ToSqlValue(biz.Push_text))
		insert.Append(", " & ToSqlValue(biz.Base_id))
		insert.Append(", " & ToSqlValue(biz.Create_date))
		insert.Append(", " & ToSqlValue(biz.Create_user_id))
		insert.Append(", " & ToSqlValue(biz.Update_date))
		insert.Append(", " & ToSqlValue(biz.Update_user_id))
		insert.Append(", " & ToSqlValue(biz.Data_state))
		insert.Append(")")

		DataHandler.Insert(insert.ToString())

	End Sub

	''' <summary>
	''' Saves a Dr_diagnosis_push_hist into the database.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Dr_diagnosis_push_hist)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		' The key is not in the SET list; it only picks the row in the WHERE clause, so changing
		' the id on the object targets a different row instead of renaming this one, and an id
		' with no row makes the statement match nothing.
		Dim update As New StringBuilder("UPDATE dr_diagnosis_push_hist SET ")
		' AppendLine puts a line break after each assignment, which SQL treats as whitespace; the
		' leading comma on each later line joins the assignments.
		update.AppendLine(String.Format("dr_diagnosis_id = {0}", ToSqlValue(biz.Dr_diagnosis_id)))
		update.AppendLine(String.Format(", push_text = {0}", ToSqlValue(biz.Push_text)))
		update.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
		update.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
		update.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
		update.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
		update.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
		' Every column is rewritten, including create_date and create_user_id, so the object must
		' still carry the values it was loaded with or those columns are overwritten.
		update.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
		update.Append(String.Format(" WHERE dr_diagnosis_push_hist_id = {0}", ToSqlValue(biz.Dr_diagnosis_push_hist_id)))

		DataHandler.Update(update.ToString())

	End Sub

	''' <summary>
	''' Deletes an instance of Dr_diagnosis_push_hist from the database.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal dr_diagnosis_push_hist_id As Integer)

		' The row is removed outright; data_state is not set to Deleted here, although the read
		' methods filter on that state.
		Dim delete As New StringBuilder("DELETE FROM dr_diagnosis_push_hist WHERE ")
		delete.Append(String.Format("dr_diagnosis_push_hist_id = {0}", ToSqlValue(dr_diagnosis_push_hist_id)))

		DataHandler.Delete(delete.ToString())

	End Sub

	''' <summary>
	''' Deletes Dr_diagnosis_push_hist records from the database using a where clause.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim delete As New StringBuilder("DELETE FROM dr_diagnosis_push_hist")
		' The WHERE keyword is added whether or not whereSQL is empty, unlike the select and count
		' methods, and the caller's text is the whole filter.
		delete.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(delete.ToString())

	End Sub

	''' <summary>
	''' Returns the number of Dr_diagnosis_push_hist records stored in the database.
	''' </summary>
	Public Shared Function CountAll() As Integer

		' Counts only rows not marked Deleted, so the number matches the length of the list GetAll
		' returns.
		Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Returns the number of Dr_diagnosis_push_hist records stored in the database using a where clause.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		' The trailing space after the table name plus the leading space of " WHERE " gives two
		' spaces, which SQL ignores.
		Dim count As New StringBuilder("SELECT COUNT(*) FROM dr_diagnosis_push_hist ")
		If whereSQL.Length > 0 Then
			count.Append(" WHERE ")
			count.Append(whereSQL)
		End If

		' CInt converts the scalar returned by COUNT(*); with an empty whereSQL it counts all
		' rows, deleted ones included.
		Return CInt(DataHandler.GetScalar(count.ToString()))

	End Function

	''' <summary>
	''' Returns the next identity value from the sequence
	''' </summary>
	Public Shared Function GetNewID() As Integer

		' NEXTVAL is a PostgreSQL sequence call; each call advances the sequence, so a value
		' fetched but never inserted leaves a gap, and two callers never receive the same value.
		Dim sql As New StringBuilder("SELECT NEXTVAL('dr_diagnosis_push_hist_dr_diagnosis_push_hist_id_seq')")
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	''' <summary>
	''' Returns the non-deleted history entries of one diagnosis, selected by dr_diagnosis_id, with
	''' the most recent update_date first.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByOrder(ByVal dr_diagnosis_id As Integer) As List(Of Dr_diagnosis_push_hist)

		Dim sql As New StringBuilder("SELECT * FROM dr_diagnosis_push_hist")
		sql.Append(String.Format(" WHERE dr_diagnosis_id = {0}", ToSqlValue(dr_diagnosis_id)))
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		' Rows with equal update_date come back in no guaranteed order; the trailing line break
		' from AppendLine has no effect on the query.
		sql.AppendLine(" ORDER BY update_date desc")

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim results As New List(Of Dr_diagnosis_push_hist)

		' Each row is mapped to an object field by field, the same way GetByWhere does it, so a
		' new column must be added in every one of these loops.
		For Each dr As DataRow In dt.Rows
			Dim dr_diagnosis_push_hist As New Dr_diagnosis_push_hist
			dr_diagnosis_push_hist.Dr_diagnosis_push_hist_id = Utility.NullToZero(dr("Dr_diagnosis_push_hist_id"))
			dr_diagnosis_push_hist.Dr_diagnosis_id = Utility.NullToZero(dr("Dr_diagnosis_id"))
			dr_diagnosis_push_hist.Push_text = Utility.NullToString(dr("Push_text"))
			dr_diagnosis_push_hist.Base_id = Utility.NullToZero(dr("Base_id"))
			dr_diagnosis_push_hist.Create_date = Utility.NullToDate(dr("Create_date"))
			dr_diagnosis_push_hist.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			dr_diagnosis_push_hist.Update_date = Utility.NullToDate(dr("Update_date"))
			dr_diagnosis_push_hist.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			dr_diagnosis_push_hist.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			results.Add(dr_diagnosis_push_hist)
		Next

		Return results
	End Function
#End Region

End Class

End Namespace
