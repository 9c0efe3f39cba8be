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
''' Manager class for <see cref='FENDAZA.Business.Web_input_type_master'/>.
''' </summary>
Public NotInheritable Class Web_input_type_masterManager

#Region "Constructors"

	#End Region 'Constructors

#Region "Methods"

		''' <summary>
		''' Retrieve a single Web_input_type_master object by input_type_id.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(input_type_id As Integer) As Web_input_type_master

		' Reads one row by primary key; the deleted-state condition means a soft-deleted row comes
		' back as Nothing, the same as a missing one.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_input_type_master WHERE ")
		_sql.Append(String.Format("input_type_id = {0}", Utility.ToSqlValue(input_type_id)))
		_sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		' The SQL text is sent as a single string through DataHandler, with each value already
		' rendered by Utility.ToSqlValue.
		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		' No matching row gives Nothing rather than an exception, so callers must check for
		' Nothing before using the result.
		If (_dataTable.Rows.Count) = 0 Then Return Nothing
		Dim _dataRow As DataRow = _dataTable.Rows(0)

		Dim _biz As Web_input_type_master = New Web_input_type_master()
		' Each column goes through the Utility Null-to helper that matches the property's type
		' before it is assigned. The same nine-column mapping is repeated in GetByWhere and
		' GetTableByWhere, so a new column has to be added in all three places.
		_biz.Input_type_id = Utility.NullToZero(_dataRow("Input_type_id"))
		_biz.Input_type_code = Utility.NullToString(_dataRow("Input_type_code"))
		_biz.Input_type_name = Utility.NullToString(_dataRow("Input_type_name"))
		_biz.Base_id = Utility.NullToZero(_dataRow("Base_id"))
		_biz.Create_date = Utility.NullToDate(_dataRow("Create_date"))
		_biz.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
		_biz.Update_date = Utility.NullToDate(_dataRow("Update_date"))
		_biz.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))
		_biz.Data_state = Utility.NullToZero(_dataRow("Data_state"))

		Return _biz
	End Function

	''' <summary>
	''' Retrieve all Web_input_type_master objects.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Web_input_type_master)
		' Only this wrapper adds the not-deleted filter; GetByWhere itself returns every row,
		' deleted ones included, unless the caller's clause excludes them.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Retrieve a list of Web_input_type_master by where clause.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Web_input_type_master)

		' whereSQL is raw SQL text without the WHERE keyword. For example, "base_id = 3" becomes
		' "SELECT * FROM web_input_type_master WHERE base_id = 3".
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_input_type_master")

		' An empty string selects the whole table. Passing Nothing throws on .Length before any
		' query runs.
		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If

		' All rows are loaded into memory at once, and then one business object is built per row,
		' in the order the query returned them.
		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		Dim listCol As List(Of Web_input_type_master) = New List(Of Web_input_type_master)()

		' No rows yields an empty list, never Nothing.
		For Each _dataRow As DataRow In _dataTable.Rows
			Dim _biz As Web_input_type_master = New Web_input_type_master()
			_biz.Input_type_id = Utility.NullToZero(_dataRow("Input_type_id"))
			_biz.Input_type_code = Utility.NullToString(_dataRow("Input_type_code"))
			_biz.Input_type_name = Utility.NullToString(_dataRow("Input_type_name"))
			_biz.Base_id = Utility.NullToZero(_dataRow("Base_id"))
			_biz.Create_date = Utility.NullToDate(_dataRow("Create_date"))
			_biz.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
			_biz.Update_date = Utility.NullToDate(_dataRow("Update_date"))
			_biz.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))
			_biz.Data_state = Utility.NullToZero(_dataRow("Data_state"))
			listCol.Add(_biz)
		Next

		Return listCol
	End Function

	''' <summary>
	''' Retrieve all Web_input_type_master objects.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Web_input_type_masterTable
		' This is the same not-deleted filter as GetAll, but the rows come back as typed schema
		' rows instead of business objects.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Retrieve a DataTable by Web_input_type_master by where clause.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Web_input_type_masterTable

		' This builds the WHERE clause the same way as GetByWhere, so the same rules apply to
		' empty and Nothing input.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT * FROM web_input_type_master")

		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If

		Dim _dataTable As DataTable = DataHandler.GetDataTable(_sql.ToString())
		' A fresh typed table is created on each call, so rows from earlier calls are never mixed
		' in.
		Dim _schemaTable As Web_input_type_masterTable = New Web_input_type_masterTable()

		For Each _dataRow As DataRow In _dataTable.Rows
			' Rows must be created by the table's own factory before they can be added to it.
			Dim _row As Web_input_type_masterRow = _schemaTable.NewWeb_input_type_masterRow()
			_row.Input_type_id = Utility.NullToZero(_dataRow("Input_type_id"))
			_row.Input_type_code = Utility.NullToString(_dataRow("Input_type_code"))
			_row.Input_type_name = Utility.NullToString(_dataRow("Input_type_name"))
			_row.Base_id = Utility.NullToZero(_dataRow("Base_id"))
			_row.Create_date = Utility.NullToDate(_dataRow("Create_date"))
			_row.Create_user_id = Utility.NullToZero(_dataRow("Create_user_id"))
			_row.Update_date = Utility.NullToDate(_dataRow("Update_date"))
			_row.Update_user_id = Utility.NullToZero(_dataRow("Update_user_id"))
			_row.Data_state = Utility.NullToZero(_dataRow("Data_state"))
			_schemaTable.AddWeb_input_type_masterRow(_row)
		Next

		Return _schemaTable
	End Function

		''' <summary>
		''' Insert a Web_input_type_master object to the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As FENDAZA.Models.Web_input_type_master)
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database. The exception carries the broken-rules text.
			If (Not biz.IsValid) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

		' The column list and the VALUES list must stay in the same order; adding a column means
		' editing both.
		Dim _sql As New StringBuilder
		_sql.Append("INSERT INTO web_input_type_master (")
		_sql.Append("input_type_id")
		_sql.Append(",input_type_code")
		_sql.Append(",input_type_name")
		_sql.Append(",base_id")
		_sql.Append(",create_date")
		_sql.Append(",create_user_id")
		_sql.Append(",update_date")
		_sql.Append(",update_user_id")
		_sql.Append(",data_state")
		_sql.Append(")")
		_sql.Append(" VALUES (")
			' input_type_id - Primary Key
		_sql.Append(Utility.ToSqlValue(biz.Input_type_id))
			' input_type_code - varchar
		_sql.Append(", " + Utility.ToSqlValue(biz.Input_type_code))
			' input_type_name - varchar
		_sql.Append(", " + Utility.ToSqlValue(biz.Input_type_name))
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
			' data_state - int
		_sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
		' input_type_id is written from the object, so the caller supplies the key value rather
		' than reading it back after the insert.
		_sql.Append(")")

		' Nothing is returned; success is known only from the absence of an exception.
		DataHandler.Insert(_sql.ToString())
	End Sub

	''' <summary>
	''' Update a Web_input_type_master object to the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Web_input_type_master)

		' This applies the same validity gate as Insert.
		If (Not biz.IsValid) Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		' Every column except the key is overwritten, including create_date and create_user_id, so
		' the caller must carry the original creation values forward. AppendLine puts each
		' assignment on its own line, which SQL treats as whitespace.
		Dim _sql As new StringBuilder()


		_sql.Append("UPDATE web_input_type_master SET ")

			' input_type_code - varchar
		_sql.AppendLine(String.Format("input_type_code = {0}", Utility.ToSqlValue(biz.Input_type_code)))
			' input_type_name - varchar
		_sql.AppendLine(String.Format(", input_type_name = {0}", Utility.ToSqlValue(biz.Input_type_name)))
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
			' data_state - int
		_sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
	 	' The key selects the row and is never itself changed. If no row has this id, nothing is
	 	' updated.
	 	_sql.Append(String.Format(" WHERE input_type_id = {0}", Utility.ToSqlValue(biz.Input_type_id)))

		' data_state is written here like any other column, which is how the row can be marked as
		' deleted through an update.
		DataHandler.Update(_sql.ToString())

	End Sub

	''' <summary>
	''' Delete a Web_input_type_master object from the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(input_type_id As Integer)
		' This removes the row outright, unlike the reads, which only skip rows whose data_state
		' marks them deleted.
		Dim _sql As New StringBuilder
		_sql.Append("DELETE FROM web_input_type_master WHERE ")
 		_sql.Append(String.Format("input_type_id = {0}", Utility.ToSqlValue(input_type_id)))

		' It does not check whether the row is already soft-deleted.
		DataHandler.Delete(_sql.ToString())
	End Sub

	''' <summary>
	''' Delete a list of Web_input_type_master objects from the database.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		' whereSQL is appended after WHERE unchanged, so its text alone decides which rows go.
		Dim _sql As New StringBuilder

		_sql.Append("DELETE FROM web_input_type_master")
		' Unlike the read methods, this never checks for an empty clause and always emits WHERE.
		_sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(_sql.ToString())
	End Sub

	''' <summary>
	''' Count the number of Web_input_type_master objects.
	''' </summary>
	Public Shared Function CountAll() As Integer
		' The count uses the same not-deleted filter as GetAll, so CountAll matches the number of
		' items GetAll returns.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Count the number of Web_input_type_master objects by where clause.
	''' </summary>
	Public Shared Function CountByWhere(whereSQL As String) As Integer
		' CountByWhere("") counts every row, deleted ones included.
		Dim _sql As New StringBuilder
		_sql.Append("SELECT COUNT(*) FROM web_input_type_master ")

		' This follows the same empty and Nothing rules as GetByWhere.
		If (whereSQL.Length > 0) Then
			_sql.Append(" WHERE ")
			_sql.Append(whereSQL)
		End If
		' CInt converts the scalar object returned by DataHandler to an Integer.
		Return CInt(DataHandler.GetScalar(_sql.ToString()))
	End Function

	#End Region 'Methods
End Class
End Namespace
