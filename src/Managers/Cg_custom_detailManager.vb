' Reads and writes rows of the cg_custom_detail table by building SQL text and passing it to
' DataHandler, then mapping each result row onto a business object or a typed table row. Rows are
' keyed by the pair custom_detail_id and custom_layout_id. Deletion is usually soft: data_state is
' set to Deleted. The fixed-filter readers (GetByPrimaryKey, GetAll, GetTable, CountAll,
' GetNewSEQ, GetByCustomLayoutID) skip such rows, while the *ByWhere methods apply only the
' caller's filter. Reads return FENDAZA.Business.Cg_custom_detail, whereas Insert and Update take
' FENDAZA.Models.Cg_custom_detail and validate it before any SQL is built.
Imports System
Imports System.Data
Imports System.Text
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Managers

    ''' <summary>
    ''' Handles CRUD for Cg_custom_detail
    ''' </summary>
  Public NotInheritable Class Cg_custom_detailManager

#Region "GetByPrimaryKey"
		''' <summary>
		''' DataObjectMethod marks this as a select method for design-time data binding such as
		''' ObjectDataSource. False means it is not the default select method.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal custom_detail_id As Integer, ByVal custom_layout_id As Integer) As FENDAZA.Business.Cg_custom_detail
			
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_custom_detail WHERE ")
			sql.Append(String.Format("custom_detail_id = {0}", Utility.ToSqlValue(custom_detail_id)))
			sql.Append(String.Format(" AND custom_layout_id = {0}", Utility.ToSqlValue(custom_layout_id)))
			' Both key columns must match and the row must not be soft-deleted, so a deleted row
			' yields Nothing just as a missing key does.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			' Only the first row is mapped, and any further rows in the result are ignored.
			Dim row As DataRow = dt.Rows(0)
			Dim biz As New FENDAZA.Business.Cg_custom_detail
			biz.Custom_detail_id = Utility.NullToZero(row("Custom_detail_id"))
			biz.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
			biz.Detail_sheet_id = Utility.NullToZero(row("Detail_sheet_id"))
			biz.Seq = Utility.NullToZero(row("Seq"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' The stored number is cast straight to the DataState enum. The same column mapping is
			' repeated in GetByWhere and GetTableByWhere, so a new column must be added in all
			' three places.
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
			Return biz
		End Function
#End Region

#Region "GetAll"
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Cg_custom_detail)
			' Delegates to GetByWhere with only the soft-delete filter, so rows of every layout
			' are returned. No ORDER BY is added, so row order is whatever the database returns.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
#End Region

#Region "Generic GetByWhere"
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Cg_custom_detail)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_custom_detail")
			' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such as
			' ORDER BY. An empty string returns every row, soft-deleted ones included, and Nothing
			' fails when .Length is read.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim collection As New List(Of FENDAZA.Business.Cg_custom_detail)
			For Each row As DataRow In dt.Rows
				Dim biz As New FENDAZA.Business.Cg_custom_detail
				biz.Custom_detail_id = Utility.NullToZero(row("Custom_detail_id"))
				biz.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
				biz.Detail_sheet_id = Utility.NullToZero(row("Detail_sheet_id"))
				biz.Seq = Utility.NullToZero(row("Seq"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
				collection.Add(biz)
			Next
			Return collection
		End Function
#End Region

#Region "GetTable"
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Cg_custom_detailTable
		  ' Uses the same filter as GetAll, but the result is a typed table, which suits binding
		  ' or DataSet work.
		  Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
#End Region

#Region "Generic GetTableByWhere"		
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Cg_custom_detailTable
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_custom_detail")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Dim dataTable As Cg_custom_detailTable = New Cg_custom_detailTable()
			For Each row As DataRow In dt.Rows
        ' NewCg_custom_detailRow only creates a row with the table's schema. The row joins the
        ' table when AddCg_custom_detailRow runs after its fields are set.
        Dim dataRow As Cg_custom_detailRow = dataTable.NewCg_custom_detailRow()
				dataRow.Custom_detail_id = Utility.NullToZero(row("Custom_detail_id"))
				dataRow.Custom_layout_id = Utility.NullToZero(row("Custom_layout_id"))
				dataRow.Detail_sheet_id = Utility.NullToZero(row("Detail_sheet_id"))
				dataRow.Seq = Utility.NullToZero(row("Seq"))
				dataRow.Base_id = Utility.NullToZero(row("Base_id"))
				dataRow.Create_date = Utility.NullToDate(row("Create_date"))
				dataRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				dataRow.Update_date = Utility.NullToDate(row("Update_date"))
				dataRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				dataRow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
        dataTable.AddCg_custom_detailRow(dataRow)
			Next
      Return dataTable
		End Function
#End Region

#Region "Insert"
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Cg_custom_detail)
			' Validation runs before any SQL is built, so an invalid object leaves the table
			' untouched, and the exception text carries the broken rules.
			If biz.IsValid = False Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sql As New StringBuilder
			sql.Append("INSERT INTO cg_custom_detail (")
			sql.Append("custom_detail_id")
			sql.Append(",custom_layout_id")
			sql.Append(",detail_sheet_id")
			sql.Append(",seq")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' custom_detail_id is written as supplied and is not generated here. GetNewID is the
			' method that draws a value from the id sequence.
			sql.Append(Utility.ToSqlValue(biz.Custom_detail_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Custom_layout_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Detail_sheet_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Seq))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")
			DataHandler.Insert(sql.ToString)
		End Sub
#End Region

#Region "Update"
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Cg_custom_detail)
			If biz.IsValid = False Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sql As New StringBuilder
			sql.Append("UPDATE cg_custom_detail SET ")
			' The key columns are left out of SET and used only in WHERE, so Update cannot move a
			' row to another key. Data_state is written as given, so updating a soft-deleted row
			' with a live state makes it visible again.
			sql.AppendLine(String.Format("detail_sheet_id = {0}", Utility.ToSqlValue(biz.Detail_sheet_id)))
			sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' There is no data_state filter here, unlike GetByPrimaryKey, so soft-deleted rows are
			' matched too.
			sql.Append(String.Format(" WHERE custom_detail_id = {0}", Utility.ToSqlValue(biz.Custom_detail_id)))
			sql.Append(String.Format(" AND custom_layout_id = {0}", Utility.ToSqlValue(biz.Custom_layout_id)))
			DataHandler.Update(sql.ToString)
		End Sub
#End Region

#Region "Delete"
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal custom_detail_id As Integer, ByVal custom_layout_id As Integer)
			Dim sql As New StringBuilder
			' This is a physical delete, unlike SoftDeleteByCgCustomLayoutID, and it removes the
			' row whatever its data_state.
			sql.Append("DELETE FROM cg_custom_detail WHERE ")
			sql.Append(String.Format("custom_detail_id = {0}", Utility.ToSqlValue(custom_detail_id)))
			sql.Append(String.Format(" AND custom_layout_id = {0}", Utility.ToSqlValue(custom_layout_id)))
			DataHandler.Delete(sql.ToString)
		End Sub
#End Region

#Region "DeleteByWhere"
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
	  	Dim sql As New StringBuilder
			sql.Append("DELETE FROM cg_custom_detail")
			' WHERE is always written here, unlike in the readers, and whereSQL is inserted after
			' it verbatim.
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sql.ToString)
		End Sub
#End Region

#Region "CountAll"		
		Public Shared Function CountAll() As Integer
			' Counts only rows that are not soft-deleted, matching the rows GetAll returns.
			Return Cg_custom_detailManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function
#End Region

#Region "Generic CountByWhere"		
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder
			sql.Append("SELECT COUNT(*) FROM cg_custom_detail ")
			' The same verbatim filter rule applies as in GetByWhere, and an empty filter counts
			' every row, deleted ones included. The extra space before WHERE is harmless, and the
			' scalar result is converted with CInt.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
		  Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function
#End Region

#Region "GetNewID"		
		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder
			' NEXTVAL advances a PostgreSQL sequence, so each call consumes a value even if the id
			' is never inserted, and concurrent callers receive distinct numbers.
			sql.Append("SELECT NEXTVAL('cg_custom_detail_custom_detail_id_seq')")
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function
#End Region


#Region "GetNewSEQ"		
		Public Shared Function GetNewSEQ() As Integer
			Dim sql As New StringBuilder
      ' Takes the highest live seq across the whole table, not per layout, and adds one. COALESCE
      ' turns an empty result into 0, so the method returns 1. For example, live seqs 1, 2 and 4
      ' give 5, and a table holding only deleted rows gives 1.
      sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM cg_custom_detail")
      sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function
#End Region
#Region "SoftDelete"
    ''' <summary>
    ''' Marks every row of the given layout as Deleted in one statement, including rows already
    ''' deleted. The rows stay in the table and can still be read through the *ByWhere methods.
    ''' </summary>
    Public Shared Sub SoftDeleteByCgCustomLayoutID(ByVal id As Integer)
      Dim sql As New StringBuilder
      sql.Append("UPDATE cg_custom_detail SET ")
      sql.AppendLine(String.Format("data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
      sql.Append(String.Format(" WHERE custom_layout_id = {0}", Utility.ToSqlValue(id)))
      DataHandler.Update(sql.ToString)
    End Sub

    Public Shared Function GetByCustomLayoutID(ByVal id As Integer) As List(Of FENDAZA.Business.Cg_custom_detail)
      ' ORDER BY seq is carried inside the where text, which works only because GetByWhere appends
      ' that text verbatim after WHERE. Rows come back in seq order with deleted rows excluded.
      Return GetByWhere(String.Format("custom_layout_id = {0} AND data_state <> {1} ORDER BY seq", Utility.ToSqlValue(id), Utility.ToSqlValue(DataState.Deleted)))
    End Function

#End Region

  End Class
End Namespace
