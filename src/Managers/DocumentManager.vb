Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Manager class for document table
''' </summary>
''' <remarks>
''' </remarks>
Public NotInheritable Class DocumentManager
	''' <summary>
	''' Used to retrieve a single entry by it's primary key
	''' </summary>
	''' <param name="document_id">Identity_document_id column value.</param>
	''' <remarks>GetByPrimaryKey</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(document_id As Integer) As Business.Document
		Dim query As New StringBuilder
		Query.Append("SELECT * FROM document WHERE ")
		query.Append(String.Format("document_id = {0}", Utility.ToSqlValue(document_id)))
		' Deleted rows count as missing, so a deleted id also returns Nothing.
		query.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)
		' Callers get Nothing, not an empty object, when no row matches, and must check for it.
		If dt.Rows.Count = 0 Then Return Nothing

		Dim r As DataRow = dt.Rows(0)
		Dim biz As New Business.Document
		biz.Document_id = Utility.NullToZero(r("Document_id"))
		biz.File_name = Utility.NullToString(r("File_name"))
		biz.Patient_id = Utility.NullToZero(r("Patient_id"))
		biz.Tag = Utility.NullToString(r("Tag"))
		biz.Memo = Utility.NullToString(r("Memo"))
		biz.Seq = Utility.NullToZero(r("Seq"))
		biz.Import_date = Utility.NullToDate(r("Import_date"))
		biz.Document_tag_id = Utility.NullToZero(r("Document_tag_id"))
		biz.Extra_path = Utility.NullToString(r("Extra_path"))
		biz.Base_id = Utility.NullToZero(r("Base_id"))

		biz.Create_date = Utility.NullToDate(r("Create_date"))
		biz.Create_user_id = Utility.NullToZero(r("Create_user_id"))
		biz.Update_date = Utility.NullToDate(r("Update_date"))
		biz.Update_user_id = Utility.NullToZero(r("Update_user_id"))
		biz.Data_state = Utility.NullToZero(r("Data_state"))

		Return biz

	End Function

	''' <summary>
	''' Used to get a collection of Document objects.
	''' </summary>
	''' <remarks>GetAll</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Business.Document)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' Used to get a collection of Document objects.
	''' </summary>
	''' <remarks>GetByWhere</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Document)

		Dim query As New StringBuilder
		Query.Append("SELECT * FROM document")
		' An empty whereSQL returns every row, deleted ones included, and Nothing throws on
		' Length. The text is inserted as is, so values in it must already be formatted for SQL,
		' as Utility.ToSqlValue does elsewhere.
		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

		Dim list As New List(Of Business.Document)
		For Each r As DataRow In dt.Rows
			Dim biz As New Business.Document
			biz.Document_id = Utility.NullToZero(r("Document_id"))
			biz.File_name = Utility.NullToString(r("File_name"))
			biz.Patient_id = Utility.NullToZero(r("Patient_id"))
			biz.Tag = Utility.NullToString(r("Tag"))
			biz.Memo = Utility.NullToString(r("Memo"))
			biz.Seq = Utility.NullToZero(r("Seq"))
			biz.Import_date = Utility.NullToDate(r("Import_date"))
			biz.Document_tag_id = Utility.NullToZero(r("Document_tag_id"))
			biz.Extra_path = Utility.NullToString(r("Extra_path"))
			biz.Base_id = Utility.NullToZero(r("Base_id"))
			biz.Create_date = Utility.NullToDate(r("Create_date"))
			biz.Create_user_id = Utility.NullToZero(r("Create_user_id"))
			biz.Update_date = Utility.NullToDate(r("Update_date"))
			biz.Update_user_id = Utility.NullToZero(r("Update_user_id"))
			biz.Data_state = Utility.NullToZero(r("Data_state"))
			list.Add(biz)
		Next
		Return list
	End Function
	''' <summary>
	''' Used to retrieve a collection of Document objects.
	''' </summary>
	''' <remarks>GetTable</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As DocumentTable

		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' Used to get a collection of Document objects.
	''' </summary>
	''' <remarks>GetTableByWhere</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As DocumentTable

		Dim query As New StringBuilder
		query.Append("SELECT * FROM document")
		' As in GetByWhere, an empty whereSQL includes deleted rows.
		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

		'We don't want to just return a datatable here, because our user does not have any control
		'over naming the columns, etc... instead lets return a typed table so that all of the control
		'is within the business layer.

		'create a new typed table to hold our data
		Dim bizTable As New DocumentTable
		For Each r As DataRow In dt.Rows
			'add a row to the typed table for each row in the datatable.
			Dim bizRow As DocumentRow = bizTable.NewDocumentRow
			bizRow.Document_id = Utility.NullToZero(r("Document_id"))
			bizRow.File_name = Utility.NullToString(r("File_name"))
			bizRow.Patient_id = Utility.NullToZero(r("Patient_id"))
			bizRow.Tag = Utility.NullToString(r("Tag"))
			bizRow.Memo = Utility.NullToString(r("Memo"))
			bizRow.Seq = Utility.NullToZero(r("Seq"))
			bizRow.Import_date = Utility.NullToDate(r("Import_date"))
			bizRow.Document_tag_id = Utility.NullToZero(r("Document_tag_id"))
			bizRow.Extra_path = Utility.NullToString(r("Extra_path"))
			bizRow.Base_id = Utility.NullToZero(r("Base_id"))
			bizRow.Create_date = Utility.NullToDate(r("Create_date"))
			bizRow.Create_user_id = Utility.NullToZero(r("Create_user_id"))
			bizRow.Update_date = Utility.NullToDate(r("Update_date"))
			bizRow.Update_user_id = Utility.NullToZero(r("Update_user_id"))
			bizRow.Data_state = Utility.NullToZero(r("Data_state"))
			'add the row.
			bizTable.AddDocumentRow(bizRow)
		Next

		'return the typed table.
		Return bizTable
	End Function

	''' <summary>
	''' Used to insert a row in the document table.
	''' </summary>
	''' <remarks>Insert</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As Models.Document)

		'enforce business object layer validation
		If Not biz.IsValid Then
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database.
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim query As New StringBuilder

		Query.Append("INSERT INTO document (")
		' document_id is written from the object, not generated here. The column list and the
		' VALUES list must stay in the same order.
		Query.Append("document_id")
		Query.Append(",file_name")
		Query.Append(",patient_id")
		Query.Append(",tag")
		query.Append(",memo")
		query.Append(",seq")
		query.Append(",import_date")
		query.Append(",document_tag_id")
		query.Append(",extra_path")
		query.Append(",base_id")
		query.Append(",create_date")
		query.Append(",create_user_id")
		query.Append(",update_date")
		query.Append(",update_user_id")
		query.Append(",data_state")
		query.Append(")")
		query.Append(" VALUES (")
		query.Append(Utility.ToSqlValue(biz.Document_id))
		query.Append(", " & Utility.ToSqlValue(biz.File_name))
		query.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		query.Append(", " & Utility.ToSqlValue(biz.Tag))
		query.Append(", " & Utility.ToSqlValue(biz.Memo))
		query.Append(", " & Utility.ToSqlValue(biz.Seq))
		query.Append(", " & Utility.ToSqlValue(biz.Import_date))
		query.Append(", " & Utility.ToSqlValue(biz.Document_tag_id))
		query.Append(", " & Utility.ToSqlValue(biz.Extra_path))
		query.Append(", " & Utility.ToSqlValue(biz.Base_id))
		query.Append(", " & Utility.ToSqlValue(biz.Create_date))
		query.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		query.Append(", " & Utility.ToSqlValue(biz.Update_date))
		query.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		query.Append(", " & Utility.ToSqlValue(biz.Data_state))
		query.Append(")")

		DataHandler.Insert(query.ToString)

	End Sub

	''' <summary>
	''' Used to update an entry at the document table.
	''' </summary>
	''' <remarks>Update</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As Models.Document)

		'enforce business object layer validation
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		'document_id is an Identity column, so this field would not be updated

		Dim query As New StringBuilder

		query.Append("UPDATE document SET ")
		query.AppendLine(String.Format("file_name = {0}", Utility.ToSqlValue(biz.File_name)))
		query.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		query.AppendLine(String.Format(", tag = {0}", Utility.ToSqlValue(biz.Tag)))
		query.AppendLine(String.Format(", memo = {0}", Utility.ToSqlValue(biz.Memo)))
		query.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		query.AppendLine(String.Format(", import_date = {0}", Utility.ToSqlValue(biz.Import_date)))
		query.AppendLine(String.Format(", document_tag_id = {0}", Utility.ToSqlValue(biz.Document_tag_id)))
		query.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
		query.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' Every column is overwritten, the create fields included, so the object must carry the
		' values first read from the row.
		query.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		query.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		query.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		query.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		query.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

		' There is no data_state filter here, so rows marked deleted are updated too.
		query.Append(String.Format(" WHERE document_id = {0}", Utility.ToSqlValue(biz.Document_id)))

		DataHandler.Update(query.ToString)

	End Sub

	''' <summary>
	''' Used to delete an entry at the document table.
	''' </summary>
	''' <remarks>Delete</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(document_id As Integer)

		Dim query As New StringBuilder

		' This removes the row outright, while the reads only hide rows by data_state.
		query.Append("DELETE FROM document WHERE ")
		query.Append(String.Format("document_id = {0}", Utility.ToSqlValue(document_id)))

		DataHandler.Delete(query.ToString)

	End Sub
	''' <summary>
	''' Used to delete entries from the document table.
	''' </summary>
	''' <remarks>Delete</remarks>
	<System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)

		Dim query As New StringBuilder

		query.Append("DELETE FROM document")
		' WHERE is always added, so whereSQL must hold a condition; an empty one leaves invalid
		' SQL.
		query.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(query.ToString)

	End Sub

	''' <summary>
	''' Used to get a count of document table. Not deleted.
	''' </summary>
	''' <remarks>CountAll</remarks>
	Public Shared Function CountAll() As Integer

		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

	''' <summary>
	''' Used to get a count of document table.
	''' </summary>
	''' <remarks>CountByWhere</remarks>
	Public Shared Function CountByWhere(whereSQL As String) As Integer

		Dim query As New StringBuilder

		query.Append("SELECT COUNT(*) FROM document ")

		' An empty whereSQL counts deleted rows too; CountAll passes the filter for you.
		If whereSQL.Length > 0 Then
			query.Append(" WHERE ")
			query.Append(whereSQL)
		End If

		' The scalar is converted to Integer implicitly, which Option Strict Off allows.
		Return DataHandler.GetScalar(query.ToString)

	End Function
    '増えたやつ
    Public Shared Function GetNewID() As Integer

        Dim query As New StringBuilder
        ' Each call advances the sequence even if the id is never inserted. Insert writes
        ' document_id as given, so take the id from here before calling it.
        query.Append("SELECT NEXTVAL('document_document_id_seq')")

        Return DataHandler.GetScalar(query.ToString)

    End Function
    Public Shared Function GetNewSEQ() As Integer

        Dim query As New StringBuilder
        ' MAX spans every patient's rows, not just one patient's. The number is not reserved, so
        ' it holds only until the next seq is inserted.
        query.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM document")
        query.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return DataHandler.GetScalar(query.ToString)
    End Function
    Public Shared Function GetValidData(ByVal patient_id As Integer, Optional ByVal orderBy As String = "ASC") As List(Of Business.Document)
        ' Any value other than DESC, in any letter case, becomes ASC, so only those two words ever
        ' reach the ORDER BY text.
        If Not String.Equals(orderBy, "DESC", StringComparison.OrdinalIgnoreCase) Then orderBy = "ASC"
        ' Only rows with data_state 0 are returned. The ORDER BY travels inside the where text,
        ' which works because GetByWhere appends that text last. Sorting on the date formatted as
        ' text drops the time of day, so imports made on the same day fall back to file_name
        ' order.
        Return GetByWhere(
            String.Format("patient_id = {0} AND data_state = {1} ORDER BY to_char(import_date,'YYYY/MM/DD') {2}, file_name",
            patient_id, 0, orderBy))
    End Function
End Class
End Namespace
