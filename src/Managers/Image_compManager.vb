Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Maps the image_comp table to objects, data rows and SQL text, with each method building one
''' statement, handing it to DataHandler and copying every result column into a new object or row.
''' The three read paths each copy the same eleven columns with the Utility Null helpers, so a new
''' column has to be added in each of them and in Insert and Update. Only the no-argument reads, the
''' count and GetByPrimaryKey skip rows marked Deleted, while the ByWhere methods return exactly
''' what the caller's clause selects. Deletes remove rows physically instead of changing data_state.
''' GetNewID takes the next value from a sequence, and Insert writes the key it is given.
''' </summary>
Public NotInheritable Class Image_compManager

	''' <summary>
	''' Gets a populated business object given the primary key.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal image_comp_id As Int32) As FENDAZA.Business.Image_comp
		Dim dt As DataTable
		Dim dr As DataRow
		Dim biz As Image_comp
		Dim sql As New StringBuilder()

		' The key and the state are both turned into SQL text by ToSqlValue, so the whole
		' statement is a single string with no parameters.
		sql.Append("SELECT * FROM image_comp WHERE ")
		sql.Append(String.Format("image_comp_id = {0}", Utility.ToSqlValue(image_comp_id)))

		' Exclude rows marked for deletion.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		dt = DataHandler.GetDataTable(sql.ToString())
		' A missing key and a row marked Deleted both come back as Nothing, so callers cannot tell
		' the two apart.
		If dt.Rows.Count = 0 Then Return Nothing

		dr = dt.Rows(0)
		biz = New Image_comp()
		' NullToZero and NullToDate replace database nulls with defaults, so a null Base_id reads
		' back as 0, the same as a stored 0.
		biz.Image_comp_id = Utility.NullToZero(dr("Image_comp_id"))
		biz.Title = Utility.NullToString(dr("Title"))
		biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
		biz.Cols = Utility.NullToZero(dr("Cols"))
		biz.Rows = Utility.NullToZero(dr("Rows"))
		biz.Base_id = Utility.NullToZero(dr("Base_id"))
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' The stored integer is cast straight to the enum, so a null state becomes value 0 of
		' DataState.
		biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

		Return biz
	End Function

	''' <summary>
	''' Gets all populated business objects.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Image_comp)
        ' The same deleted-row filter is used by GetTable and CountAll, so all three agree on
        ' which rows exist.
        Return Image_compManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Gets a list of populated business objects when given a WHERE clause.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Image_comp)
		Dim sql As New StringBuilder("SELECT * FROM image_comp")
		' An empty clause returns every row, including those marked Deleted; a clause of Nothing
		' throws NullReferenceException on Length before any query runs.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			' The clause is appended as given, so it may also carry ORDER BY or other trailing
			' SQL, as GetValidData relies on.
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim bizObjects As New List(Of Image_comp)()
		For Each dr As DataRow In dt.Rows
			Dim biz As New Image_comp()
			biz.Image_comp_id = Utility.NullToZero(dr("Image_comp_id"))
			biz.Title = Utility.NullToString(dr("Title"))
			biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
			biz.Cols = Utility.NullToZero(dr("Cols"))
			biz.Rows = Utility.NullToZero(dr("Rows"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			bizObjects.Add(biz)
		Next

		Return bizObjects
	End Function

	''' <summary>
	''' Gets a DataTable of all records.
	''' <remarks>
	''' All rows marked for deletion will be excluded.
	''' </remarks>
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Image_compTable
        Return Image_compManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Gets a DataTable of records given a WHERE clause.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Image_compTable
		Dim sql As New StringBuilder("SELECT * FROM image_comp")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim bizTable As New Image_compTable()

		For Each dr As DataRow In dt.Rows
            ' NewImage_compRow only creates a row that follows the table's schema; it does not
            ' appear in bizTable until AddImage_compRow is called below.
            Dim biz As Image_compRow = bizTable.NewImage_compRow()
			biz.Image_comp_id = Utility.NullToZero(dr("Image_comp_id"))
			biz.Title = Utility.NullToString(dr("Title"))
			biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
			biz.Cols = Utility.NullToZero(dr("Cols"))
			biz.Rows = Utility.NullToZero(dr("Rows"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			bizTable.AddImage_compRow(biz)
		Next

		Return bizTable
	End Function

	''' <summary>
	''' Inserts the specified business object into the database.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Image_comp)
		' Validation runs before any SQL is built, so an invalid object never reaches the
		' database, and the exception text is the broken-rules list.
		If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

		Dim insertSQL As New StringBuilder()
		insertSQL.Append("INSERT INTO image_comp (")
		' The key column is written explicitly, so biz.Image_comp_id must already hold a value,
		' for example one from GetNewID.
		insertSQL.Append("image_comp_id")
		insertSQL.Append(",title")
		insertSQL.Append(",patient_id")
		insertSQL.Append(",cols")
		insertSQL.Append(",rows")
		insertSQL.Append(",base_id")
		insertSQL.Append(",create_date")
		insertSQL.Append(",create_user_id")
		insertSQL.Append(",update_date")
		insertSQL.Append(",update_user_id")
		insertSQL.Append(",data_state")
		insertSQL.Append(")")

		insertSQL.Append(" VALUES (")
		' Each value follows the same order as the column list above; inserting a column means
		' adding it at the same position in both lists.
		insertSQL.Append(Utility.ToSqlValue(biz.Image_comp_id))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Title))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Cols))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Rows))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		insertSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
		insertSQL.Append(")")

		DataHandler.Insert(insertSQL.ToString())
	End Sub

	''' <summary>
	''' Updates the specified business object in the database.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Image_comp)
        If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

		Dim sql As New StringBuilder()
		sql.Append("UPDATE image_comp SET ")
		' AppendLine puts a line break after each assignment, and SQL treats it as whitespace, so
		' the leading commas still separate the fields.
		sql.AppendLine(String.Format("title = {0}", Utility.ToSqlValue(biz.Title)))
		sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sql.AppendLine(String.Format(", cols = {0}", Utility.ToSqlValue(biz.Cols)))
		sql.AppendLine(String.Format(", rows = {0}", Utility.ToSqlValue(biz.Rows)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' Every column is overwritten from biz, including the create fields, so the object must
		' carry the originally loaded values to keep them.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key is used only to pick the row and is never changed; if no row has that id, the
		' statement simply changes nothing.
		sql.Append(String.Format(" WHERE image_comp_id = {0}", Utility.ToSqlValue(biz.Image_comp_id)))

		DataHandler.Update(sql.ToString())
	End Sub


	''' <summary>
	''' Deletes an image_comp object from the database.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal image_comp_id As Int32)
		Dim sql As New StringBuilder()

		' This removes the row itself instead of setting data_state to Deleted, so it ignores the
		' soft-delete filter used by the reads.
		sql.Append("DELETE FROM image_comp WHERE ")
		sql.Append(String.Format("image_comp_id = {0}", Utility.ToSqlValue(image_comp_id)))
		DataHandler.Delete(sql.ToString())
	End Sub

	''' <summary>
	''' Deletes business object(s) given a WHERE clause.
	''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM image_comp")
		' Unlike the other ByWhere methods, WHERE is always added here, so whereSQL must hold a
		' condition.
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString())
	End Sub

	''' <summary>
	''' Returns the number of records in the image_comp table that are not marked for deletion.
	''' </summary>
	Public Shared Function CountAll() As Integer
        Return Image_compManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Returns the number of records in the image_comp table given a WHERE clause.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder()
		' The matching rows are fetched in full and counted on the client, so the cost grows with
		' the number of rows selected.
		sql.Append("SELECT * FROM image_comp ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Return dt.Rows.Count
	End Function

	''' <summary>
	''' Returns a new primary key based on the next value in the sequence.
	''' </summary>
	Public Shared Function GetNewID() As Integer
		Dim sql As New StringBuilder()
		' NEXTVAL advances the sequence on every call, so a value fetched but never inserted is
		' skipped, not reused.
		sql.Append("SELECT " & "NEXTVAL(" & "'image_comp_image_comp_id_seq'" & ")")
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	''' <summary>
	''' Returns a list of populated business objects given a specific patient.
	''' </summary>
	Public Shared Function GetValidData(ByVal patient_id As Integer) As List(Of Image_comp)
		' State is matched exactly against 0, not through the <> Deleted filter, and ORDER BY
		' rides inside the clause because GetByWhere appends it after WHERE unchanged.
		Dim whereSQLAc As String = String.Format("patient_id = {0} AND data_state = {1} ORDER BY image_comp_id", patient_id, 0)
		Return Image_compManager.GetByWhere(whereSQLAc.ToString())
	End Function
End Class
End Namespace
