' Maps rows of the comp_item table to Comp_item objects and to a typed Comp_itemTable, and writes
' them back as SQL text built by concatenation, with each value formatted by Utility.ToSqlValue
' and the text run through DataHandler. Rows are soft-deleted by setting data_state to Deleted:
' GetByPrimaryKey, GetAll, GetTable, CountAll and GetNewSEQ skip those rows, while the ByWhere
' methods filter only as the caller's clause says. Delete and DeleteByWhere remove rows
' physically. Insert expects the key to be filled in already, for example from GetNewID.
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema


Namespace Managers
	''' <summary>
	''' business logic object for [comp_item]
	''' </summary>
Public NotInheritable Class Comp_itemManager
	
	#Region " Select/Load Methods "
	
	''' <summary>
	''' Looks up one live row by key. The Deleted filter means a soft-deleted id returns Nothing,
	''' the same as an id that was never stored.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(comp_item_id As Integer) As Comp_item
		' Format SQL String
		Dim strSQL As New StringBuilder
		strSQL.Append("SELECT * FROM comp_item WHERE ") 
		strSQL.Append(String.Format("comp_item_id = {0}", Utility.ToSqlValue(comp_item_id)))
		strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		
		'Execute Query
		Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
		' If several rows matched, only the first would be used. No row gives Nothing rather than
		' an exception, so callers must test for Nothing.
		If (dt.Rows.Count = 0) Then
			Return Nothing
		Else
			Dim dr As DataRow = dt.Rows(0)			
			
			' Load Business Object
			Dim biz As New Comp_item
			' The column names here differ in case from the lowercase SQL names. The DataRow
			' indexer still resolves them because the column lookup falls back to a
			' case-insensitive match.
			biz.Comp_item_id = FENDAZA.Common.Utility.NullToZero(dr("Comp_item_id"))
			biz.Image_comp_id = FENDAZA.Common.Utility.NullToZero(dr("Image_comp_id"))
			biz.Image_id = FENDAZA.Common.Utility.NullToZero(dr("Image_id"))
			biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
			biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
			biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
			' The stored integer is cast straight to the DataState enum, so a stored number with
			' no enum member is kept as an unnamed enum value.
			biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)
			
			Return biz
		End If
	End Function
	
	''' <summary>
	''' Returns every row whose data_state is not Deleted, by passing that condition to GetByWhere.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Comp_item)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Comp_item)
		' Format SQL String
		Dim strSQL As New StringBuilder
		strSQL.Append("SELECT * FROM comp_item")
		' An empty whereSQL adds no WHERE at all, so every row comes back, including soft-deleted
		' ones. A Nothing argument throws at .Length.
		If (whereSQL.Length > 0) Then
			strSQL.Append(" WHERE ")
			strSQL.Append(whereSQL)
		End If

		'Execute Query
		Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

		'Load Business Object
		Dim list As New List(Of Comp_item)
		' The field mapping is the same as in GetByPrimaryKey, so a new column must be added in
		' each of these places and in GetTableByWhere.
		For Each dr As DataRow In dt.Rows
			Dim biz As New Comp_item
			biz.Comp_item_id = FENDAZA.Common.Utility.NullToZero(dr("Comp_item_id"))
			biz.Image_comp_id = FENDAZA.Common.Utility.NullToZero(dr("Image_comp_id"))
			biz.Image_id = FENDAZA.Common.Utility.NullToZero(dr("Image_id"))
			biz.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
			biz.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
			biz.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)
			
			list.Add(biz)
		Next

		Return list
	End Function
	
	' Methods to return typed DataSet
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Comp_itemTable
		' Same filter as GetAll, but the result is a typed table instead of a list of objects.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	<DataObjectMethod(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Comp_itemTable
		' Format SQL String
		Dim strSQL As New StringBuilder
		strSQL.Append("SELECT * FROM comp_item")
		If (whereSQL.Length > 0) Then
			strSQL.Append(" WHERE ")
			strSQL.Append(whereSQL)
		End If
		
		'Execute Query
		Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
		
		' Load Business Object
		Dim tbl As New Comp_itemTable
		For Each dr As DataRow In dt.Rows		
			' NewComp_itemRow creates a row with the table's schema that is not yet attached. It
			' only becomes part of tbl when AddComp_itemRow runs below.
			Dim row As Comp_itemRow = tbl.NewComp_itemRow()
			row.Comp_item_id = FENDAZA.Common.Utility.NullToZero(dr("Comp_item_id"))
			row.Image_comp_id = FENDAZA.Common.Utility.NullToZero(dr("Image_comp_id"))
			row.Image_id = FENDAZA.Common.Utility.NullToZero(dr("Image_id"))
			row.Seq = FENDAZA.Common.Utility.NullToZero(dr("Seq"))
			row.Base_id = FENDAZA.Common.Utility.NullToZero(dr("Base_id"))
			row.Create_date = FENDAZA.Common.Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = FENDAZA.Common.Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = FENDAZA.Common.Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = FENDAZA.Common.Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(FENDAZA.Common.Utility.NullToZero(dr("Data_state")), Enums.DataState)
		
			tbl.AddComp_itemRow(row)
		Next
		
		Return tbl
	End Function
	
	#End Region		

	#Region " Insert/Update/Delete Methods "
	
	''' <summary>
	''' Validation runs before any SQL is built, so an invalid object causes no database call. The
	''' exception message carries the broken-rules text.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As FENDAZA.Models.Comp_item)
		If (Not biz.IsValid) Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim strSQL As New StringBuilder
		strSQL.Append("INSERT INTO comp_item (")
		strSQL.Append("comp_item_id")
		strSQL.Append(",image_comp_id")
		strSQL.Append(",image_id")
		strSQL.Append(",seq")
		strSQL.Append(",base_id")
		strSQL.Append(",create_date")
		strSQL.Append(",create_user_id")
		strSQL.Append(",update_date")
		strSQL.Append(",update_user_id")
		strSQL.Append(",data_state")
		strSQL.Append(")")
		strSQL.Append(" VALUES (")
		' comp_item_id is written exactly as the object holds it, so the caller must set it before
		' Insert, typically from GetNewID.
		strSQL.Append(Utility.ToSqlValue(biz.Comp_item_id))
		strSQL.Append(", " & Utility.ToSqlValue(biz.Image_comp_id))
		strSQL.Append(", " & Utility.ToSqlValue(biz.Image_id))
		strSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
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
	''' Every column except the key is overwritten from biz, including create_date and
	''' create_user_id. The object must therefore still hold the original creation values, or they
	''' are replaced.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Comp_item)
		If (Not biz.IsValid) Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim strSQL As New StringBuilder
		strSQL.Append("UPDATE comp_item SET ")
		' AppendLine only inserts line breaks between the SET assignments, and SQL treats them as
		' whitespace.
		strSQL.AppendLine(String.Format("image_comp_id = {0}", Utility.ToSqlValue(biz.Image_comp_id)))
		strSQL.AppendLine(String.Format(", image_id = {0}", Utility.ToSqlValue(biz.Image_id)))
		strSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key appears only in this WHERE clause, so Update cannot change a row's id. An id
		' with no matching row updates nothing.
		strSQL.Append(String.Format(" WHERE comp_item_id = {0}", Utility.ToSqlValue(biz.Comp_item_id)))

		DataHandler.Update(strSQL.ToString())
	End Sub
	
	''' <summary>
	''' Removes the row physically, unlike LogicalDeleteByImageCompID, which only marks rows
	''' Deleted.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(comp_item_id As Integer)
		Dim strSQL As New StringBuilder
		strSQL.Append("DELETE FROM comp_item WHERE ")
		strSQL.Append(String.Format("comp_item_id = {0}", Utility.ToSqlValue(comp_item_id)))
		DataHandler.Delete(strSQL.ToString())
	End Sub
	
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		Dim strSQL As New StringBuilder
		strSQL.Append("DELETE FROM comp_item")
		' WHERE is always appended, so whereSQL must hold a condition. Whatever rows it matches
		' are removed.
		strSQL.Append(String.Format(" WHERE {0}", whereSQL))
		
		DataHandler.Delete(strSQL.ToString())
	End Sub
	
	#End Region		
	
	#Region " Utility Methods "
	
	''' <summary>
	''' Counts rows that are not soft-deleted.
	''' </summary>
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
	
	Public Shared Function CountByWhere(whereSQL As String) As Integer
		' Format SQL String
		Dim strSQL As New StringBuilder
		strSQL.Append("SELECT * FROM comp_item ")
		If (whereSQL.Length > 0) Then
			strSQL.Append(" WHERE ")
			strSQL.Append(whereSQL)
		End If
		
		'Execute Query
		Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
		' The count is taken from the number of rows loaded into the DataTable. The same
		' empty-clause rule as GetByWhere applies.
		Return dt.Rows.Count
	End Function
	
	Public Shared Function GetNewID() As Integer
		' Format SQL String
		Dim strSQL As New StringBuilder
		' NEXTVAL advances the comp_item_comp_item_id_seq sequence on every call, so each call
		' returns a new value even if the id is never inserted.
		strSQL.Append("SELECT NEXTVAL('comp_item_comp_item_id_seq')")

		'Execute Query
		Return CInt(DataHandler.GetScalar(strSQL.ToString()))
	End Function
	
	Public Shared Function GetNewSEQ() As Integer
		' Format SQL String
		Dim strSQL As New StringBuilder
		' The result is one more than the highest seq among all non-deleted rows in the whole
		' table, not per image_comp_id. For example, seqs 1, 2 and 5 give 6. With no rows, MAX is
		' NULL, COALESCE turns it into 0, and the result is 1.
		strSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM comp_item")
		strSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
		
		'Execute Query
		Return CInt(DataHandler.GetScalar(strSQL.ToString()))
	End Function
	
	Public Shared Sub LogicalDeleteByImageCompID(image_comp_id As Integer)
		Dim strSQL As New StringBuilder
		strSQL.Append("UPDATE comp_item SET ")
		strSQL.AppendLine(String.Format(" data_state = {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		' Every row with this image_comp_id is marked Deleted, whatever its current state, so
		' later filtered reads no longer see them.
		strSQL.Append(String.Format(" WHERE image_comp_id = {0}", Utility.ToSqlValue(image_comp_id)))
		
		DataHandler.Update(strSQL.ToString())
	End Sub
	
	Public Shared Function GetValidData(image_comp_id As Integer) As List(Of Comp_item)
		' Keeps rows of this image_comp_id whose data_state equals 0. ORDER BY seq is placed after
		' the condition so that GetByWhere, which appends the clause after WHERE, returns the list
		' in seq order.
		Dim whereSQL As String = String.Format("image_comp_id = {0} AND data_state = {1} ORDER BY seq", image_comp_id, 0)
		Return GetByWhere(whereSQL.ToString)
	End Function
	
	#End Region
		
End Class
End Namespace
