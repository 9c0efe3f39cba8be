#Region "Using directives"
Imports System
Imports System.Text
Imports System.ComponentModel
Imports System.Data
Imports System.Collections.Generic
Imports FENDAZA.Schema
Imports FENDAZA.Business

Imports FENDAZA.Common

#End Region

Namespace Managers
''' <summary>
''' Manager class for <see cref='FENDAZA.Business.Web_interview_answer_header'/>.
''' </summary>
Public NotInheritable Class Web_interview_answer_headerManager

#Region "Constructors"

	#End Region 'Constructors

#Region "Methods"

		''' <summary>
		''' Retrieve a single Web_interview_answer_header object by answer_header_id.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(answer_header_id As Integer) As Web_interview_answer_header

		' Looks up one header by primary key. A row whose data_state marks it deleted is treated
		' as absent.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_interview_answer_header WHERE ")
		_sql.Append(String.Format("answer_header_id = {0}", Utility.ToSqlValue(answer_header_id)))
		' data_state is used in this filter, but it is not copied into the returned object and is
		' never written by Insert or Update here.
		_sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		' The query is sent as plain SQL text through DataHandler, with values rendered by
		' Utility.ToSqlValue.
		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		' If nothing matches, Nothing is returned, so callers must test for it.
		If (_dataTable.Rows.Count) = 0 Then Return Nothing
		Dim _dataRow As DataRow = _dataTable.Rows(0)

		Dim _biz As Web_interview_answer_header = New Web_interview_answer_header()
		' Each of the nine columns is converted with the Utility Null-to helper for its type. This
		' mapping also appears in GetByWhere and GetTableByWhere and must be kept the same in all
		' three.
		_biz.Answer_header_id = Utility.NullToZero(_dataRow("Answer_header_id"))
		_biz.Question_header_id = Utility.NullToZero(_dataRow("Question_header_id"))
		_biz.Version_id = Utility.NullToZero(_dataRow("Version_id"))
		_biz.Patient_id = Utility.NullToZero(_dataRow("Patient_id"))
		_biz.Base_id = Utility.NullToZero(_dataRow("Base_id"))
		_biz.Create_date = Utility.NullToDate(_dataRow("Create_date"))
		_biz.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
		_biz.Update_date = Utility.NullToDate(_dataRow("Update_date"))
		_biz.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))

		Return _biz
	End Function

	''' <summary>
	''' Retrieve all Web_interview_answer_header objects.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Web_interview_answer_header)
		' The not-deleted filter lives only in this wrapper; GetByWhere does not add it on its
		' own.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Retrieve a list of Web_interview_answer_header by where clause.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Web_interview_answer_header)

		' whereSQL is SQL text without the keyword. For example, "patient_id = 12 AND version_id =
		' 2" gives "SELECT * FROM web_interview_answer_header WHERE patient_id = 12 AND version_id
		' = 2".
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_interview_answer_header")

		' An empty clause returns the whole table, deleted rows included. Nothing throws when
		' .Length is read.
		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If

		' The full result is held in a DataTable before it is mapped.
		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		Dim listCol As List(Of Web_interview_answer_header) = New List(Of Web_interview_answer_header)()

		' One header object is made per row, in the order the query returned them. Zero rows gives
		' an empty list.
		For Each _dataRow As DataRow In _dataTable.Rows
			Dim _biz As Web_interview_answer_header = New Web_interview_answer_header()
			_biz.Answer_header_id = Utility.NullToZero(_dataRow("Answer_header_id"))
			_biz.Question_header_id = Utility.NullToZero(_dataRow("Question_header_id"))
			_biz.Version_id = Utility.NullToZero(_dataRow("Version_id"))
			_biz.Patient_id = Utility.NullToZero(_dataRow("Patient_id"))
			_biz.Base_id = Utility.NullToZero(_dataRow("Base_id"))
			_biz.Create_date = Utility.NullToDate(_dataRow("Create_date"))
			_biz.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
			_biz.Update_date = Utility.NullToDate(_dataRow("Update_date"))
			_biz.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))
			listCol.Add(_biz)
		Next

		Return listCol
	End Function

	''' <summary>
	''' Retrieve all Web_interview_answer_header objects.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Web_interview_answer_headerTable
		' This applies the same filter as GetAll but returns the typed schema table, for callers
		' that want DataTable binding.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Retrieve a DataTable by Web_interview_answer_header by where clause.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Web_interview_answer_headerTable

		' The clause is assembled exactly as in GetByWhere.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_interview_answer_header")

		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If

		' A new typed table is made on each call and filled from the untyped result.
		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		Dim _schemaTable As Web_interview_answer_headerTable = New Web_interview_answer_headerTable()

		For Each _dataRow As DataRow In _dataTable.Rows
			' A row has to come from NewWeb_interview_answer_headerRow on this table before
			' AddWeb_interview_answer_headerRow will take it.
			Dim _row As Web_interview_answer_headerRow = _schemaTable.NewWeb_interview_answer_headerRow()
			_row.Answer_header_id = Utility.NullToZero(_dataRow("Answer_header_id"))
			_row.Question_header_id = Utility.NullToZero(_dataRow("Question_header_id"))
			_row.Version_id = Utility.NullToZero(_dataRow("Version_id"))
			_row.Patient_id = Utility.NullToZero(_dataRow("Patient_id"))
			_row.Base_id = Utility.NullToZero(_dataRow("Base_id"))
			_row.Create_date = Utility.NullToDate(_dataRow("Create_date"))
			_row.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
			_row.Update_date = Utility.NullToDate(_dataRow("Update_date"))
			_row.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))
			_schemaTable.AddWeb_interview_answer_headerRow(_row)
		Next

		Return _schemaTable
	End Function

		''' <summary>
		''' Insert a Web_interview_answer_header object to the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As FENDAZA.Models.Web_interview_answer_header)
			' Validation comes first; an invalid object throws with its broken-rules text, and no
			' SQL runs.
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

		' The column names and the values below are matched by position, so the two lists must
		' keep the same order.
		Dim _sql As New StringBuilder
		_sql.Append("INSERT INTO web_interview_answer_header (")
		' The primary key is written from the object, so the caller chooses the id.
		_sql.Append("answer_header_id")
		_sql.Append(",question_header_id")
		_sql.Append(",version_id")
		_sql.Append(",patient_id")
		_sql.Append(",base_id")
		_sql.Append(",create_date")
		_sql.Append(",create_user_id")
		_sql.Append(",update_date")
		_sql.Append(",update_user_id")
		_sql.Append(")")
		_sql.Append(" VALUES (")
			' answer_header_id - Primary Key
		_sql.Append(Utility.ToSqlValue(biz.Answer_header_id))
			' question_header_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Question_header_id))
			' version_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Version_id))
			' patient_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
			' base_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
			' create_date - datetime
		_sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
			' create_user_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			' update_date - datetime
		_sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
			' update_user_id - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		' data_state is not in the column list, so its value on insert is left to the table
		' definition.
		_sql.Append(")")

		' No id or row count is returned to the caller.
		DataHandler.Insert(_sql.ToString())
	End Sub

	''' <summary>
	''' Update a Web_interview_answer_header object to the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Web_interview_answer_header)

		' This is the same validity check as Insert.
		If (Not biz.IsValid) Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim _sql As new StringBuilder()


		' All non-key columns are replaced, including the create fields, so the object must still
		' hold the original creation values.
		_sql.Append("UPDATE web_interview_answer_header SET ")

			' question_header_id - int
		_sql.AppendLine(String.Format("question_header_id = {0}", Utility.ToSqlValue(biz.Question_header_id)))
			' version_id - int
		_sql.AppendLine(String.Format(", version_id = {0}", Utility.ToSqlValue(biz.Version_id)))
			' patient_id - int
		_sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			' base_id - int
		_sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			' create_date - datetime
		_sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			' create_user_id - int
		_sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			' update_date - datetime
		_sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			' update_user_id - int
		_sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
	 	' The key is only used to match the row and is never changed. An unknown id matches no
	 	' row.
	 	_sql.Append(String.Format(" WHERE answer_header_id = {0}", Utility.ToSqlValue(biz.Answer_header_id)))

		' Because data_state is not in the SET list, this update cannot change a header's deleted
		' state.
		DataHandler.Update(_sql.ToString())

	End Sub

	''' <summary>
	''' Delete a Web_interview_answer_header object from the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(answer_header_id As Integer)
		' This is a hard delete of one row by key, regardless of its data_state.
		Dim _sql As New StringBuilder
		_sql.Append("DELETE FROM web_interview_answer_header WHERE ")
 		_sql.Append(String.Format("answer_header_id = {0}", Utility.ToSqlValue(answer_header_id)))

		' If the id does not exist, no row is removed.
		DataHandler.Delete(_sql.ToString())
	End Sub

	''' <summary>
	''' Delete a list of Web_interview_answer_header objects from the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		' The caller's clause decides exactly which rows are deleted.
		Dim _sql As New StringBuilder

		_sql.Append("DELETE FROM web_interview_answer_header")
		' WHERE is always emitted here; there is no empty-clause branch as in the read methods.
		_sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(_sql.ToString())
	End Sub

	''' <summary>
	''' Count the number of Web_interview_answer_header objects.
	''' </summary>
	Public Shared Function CountAll() As Integer
		' CountAll uses the same not-deleted filter as GetAll, so the two agree on which rows
		' exist.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Count the number of Web_interview_answer_header objects by where clause.
	''' </summary>
	Public Shared Function CountByWhere(whereSQL As String) As Integer
		' Without a filter of its own, the count includes rows in every data_state.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT COUNT(*) FROM web_interview_answer_header ")

		' The empty and Nothing handling is the same as in GetByWhere.
		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If
		' The COUNT(*) scalar is converted to an Integer with CInt.
		Return CInt(DataHandler.GetScalar(_sql.ToString()))
	End Function

	#End Region 'Methods
End Class
End Namespace
