Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models
Imports FENDAZA.Common


Namespace Managers
	''' <summary>
	''' Maps rows of the medicalrecord_page table to and from objects through SQL text built with
	''' StringBuilder and run by DataHandler, with each value formatted by Utility.ToSqlValue. Every
	''' member is Shared and the class keeps no state. Reads come in two shapes: business-object
	''' lists (GetByWhere, which GetAll and GetByValidData call) and a Medicalrecord_pageTable
	''' (GetTableByWhere, which GetTable calls). The no-argument readers and CountAll skip rows
	''' whose data_state equals Enums.DataState.Deleted, while the *ByWhere methods apply only the
	''' condition they are given. Insert writes the id it is handed, which GetNewID can supply from
	''' the table's sequence.
	''' </summary>
	Public NotInheritable Class Medicalrecord_pageManager

		''' <summary>
		''' All members are Shared, so an instance created here has nothing to hold.
		''' </summary>
		Public Sub New()
		End Sub

		#Region "GetByPrimaryKey"

		''' <summary>
		''' The DataObjectMethod attributes let data-source designers list these methods by kind;
		''' the True on Insert, Update and the deletes marks each as the default for its kind.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal medicalrecord_page_id As Integer) As Business.Medicalrecord_page

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("SELECT * FROM medicalrecord_page WHERE ")
			sqlBuilder.Append(String.Format("medicalrecord_page_id = {0}", Utility.ToSqlValue(medicalrecord_page_id)))
			' A row that exists but is marked Deleted is treated the same as a missing row, so
			' this method returns Nothing for it.
			sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable

			dt = DataHandler.GetDataTable(sqlBuilder.ToString)

			' Callers must check for Nothing, because no exception is raised when the id matches
			' no live row.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			Dim row As DataRow
			' Only the first row is read, since the id condition is expected to match at most one
			' row.
			row = dt.Rows(0)

			Dim biz As New Business.Medicalrecord_page

			' DataRow looks up column names case-insensitively when no exact match exists, so
			' "Medicalrecord_page_id" finds the lower-case medicalrecord_page_id column; each
			' value then passes through the Utility converters.
			biz.Medicalrecord_page_id = Utility.NullToZero(row("Medicalrecord_page_id"))
			biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
			biz.Page = Utility.NullToZero(row("Page"))
			biz.Object_id = Utility.NullToZero(row("Object_id"))
			biz.Thumbnail_id = Utility.NullToZero(row("Thumbnail_id"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = Utility.NullToZero(row("Data_state"))

			Return biz

		End Function

		#End Region

		#Region "GetAll"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Business.Medicalrecord_page)

			' Only the Deleted state is excluded, so rows in every other data_state are returned.
			Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
			Return GetByWhere(sqlWhere)

		End Function

		#End Region

		#Region "GetByWhere"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Medicalrecord_page)

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("SELECT * FROM medicalrecord_page")

			' whereSQL must not be Nothing, because .Length would throw. An empty string adds no
			' WHERE clause and returns every row, including Deleted ones.
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				' The text is appended as given, so it may also carry a trailing clause such as
				' ORDER BY, which GetByValidData relies on.
				sqlBuilder.Append(whereSQL)
			End If

			Dim dt As DataTable

			dt = DataHandler.GetDataTable(sqlBuilder.ToString)

			Dim list As New List(Of Business.Medicalrecord_page)

			' The list follows the row order of the query result, and an empty result gives an
			' empty list rather than Nothing.
			For Each row As DataRow In dt.Rows

				Dim biz As New Business.Medicalrecord_page

				biz.Medicalrecord_page_id = Utility.NullToZero(row("Medicalrecord_page_id"))
				biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				biz.Page = Utility.NullToZero(row("Page"))
				biz.Object_id = Utility.NullToZero(row("Object_id"))
				biz.Thumbnail_id = Utility.NullToZero(row("Thumbnail_id"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = Utility.NullToZero(row("Data_state"))

				list.Add(biz)
			Next

			Return list

		End Function

		#End Region

		#Region "GetTable"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Medicalrecord_pageTable

			' Uses the same filter as GetAll, so the two differ only in the shape of the result.
			Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
			Return GetTableByWhere(sqlWhere)

		End Function

		#End Region

		#Region "GetTableByWhere"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalrecord_pageTable

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("SELECT * FROM medicalrecord_page")

			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If

			Dim dt As DataTable

			dt = DataHandler.GetDataTable(sqlBuilder.ToString)

			Dim objTable As New Medicalrecord_pageTable

			For Each row As DataRow In dt.Rows

				Dim objRow As Medicalrecord_pageRow
				' NewMedicalrecord_pageRow builds a row with the typed table's schema; it joins
				' the table only when AddMedicalrecord_pageRow is called below.
				objRow = objTable.NewMedicalrecord_pageRow

				objRow.Medicalrecord_page_id = Utility.NullToZero(row("Medicalrecord_page_id"))
				objRow.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				objRow.Page = Utility.NullToZero(row("Page"))
				objRow.Object_id = Utility.NullToZero(row("Object_id"))
				objRow.Thumbnail_id = Utility.NullToZero(row("Thumbnail_id"))
				objRow.Base_id = Utility.NullToZero(row("Base_id"))
				objRow.Create_date = Utility.NullToDate(row("Create_date"))
				objRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				objRow.Update_date = Utility.NullToDate(row("Update_date"))
				objRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				objRow.Data_state = Utility.NullToZero(row("Data_state"))

				objTable.AddMedicalrecord_pageRow(objRow)
			Next

			Return objTable

		End Function

		#End Region

		#Region "Insert"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Medicalrecord_page)

			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database, and the broken rules become the exception message.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("INSERT INTO medicalrecord_page (")
			' The id column is written explicitly with the caller's value rather than left to the
			' database; GetNewID is one source for that value.
			sqlBuilder.Append("medicalrecord_page_id")
			sqlBuilder.Append(",medicalrecord_id")
			sqlBuilder.Append(",page")
			sqlBuilder.Append(",object_id")
			sqlBuilder.Append(",thumbnail_id")
			sqlBuilder.Append(",base_id")
			sqlBuilder.Append(",create_date")
			sqlBuilder.Append(",create_user_id")
			sqlBuilder.Append(",update_date")
			sqlBuilder.Append(",update_user_id")
			sqlBuilder.Append(",data_state")
			sqlBuilder.Append(")")
			sqlBuilder.Append(" VALUES (")

			' The VALUES entries must stay in the same order as the column list above, since they
			' are matched by position.
			sqlBuilder.Append(Utility.ToSqlValue(biz.Medicalrecord_page_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Page))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Object_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Thumbnail_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sqlBuilder.Append(")")

			DataHandler.Insert(sqlBuilder.ToString)

		End Sub

		#End Region

		#Region "Update"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Medicalrecord_page)

			' Update applies the same validation as Insert.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("UPDATE medicalrecord_page SET ")
			' AppendLine puts each assignment on its own line; SQL treats the line breaks as
			' whitespace, so they do not change the statement.
			sqlBuilder.AppendLine(String.Format("medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
			sqlBuilder.AppendLine(String.Format(", page = {0}", Utility.ToSqlValue(biz.Page)))
			sqlBuilder.AppendLine(String.Format(", object_id = {0}", Utility.ToSqlValue(biz.Object_id)))
			sqlBuilder.AppendLine(String.Format(", thumbnail_id = {0}", Utility.ToSqlValue(biz.Thumbnail_id)))
			sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			' Every column is overwritten, including create_date and create_user_id, so the object
			' must still carry the original creation values or they will be replaced.
			sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' Rows are matched by id only, with no data_state condition, so rows marked Deleted
			' can also be updated.
			sqlBuilder.Append(String.Format(" WHERE medicalrecord_page_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_page_id)))

			DataHandler.Update(sqlBuilder.ToString)

		End Sub

		#End Region

		#Region "Delete"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal medicalrecord_page_id As Integer)

			Dim sqlBuilder As New StringBuilder
			' Removes the row outright instead of setting data_state to Deleted, so the row
			' disappears from the *ByWhere methods as well.
			sqlBuilder.Append("DELETE FROM medicalrecord_page WHERE ")
			sqlBuilder.Append(String.Format("medicalrecord_page_id = {0}", Utility.ToSqlValue(medicalrecord_page_id)))

			DataHandler.Delete(sqlBuilder.ToString)

		End Sub
		#End Region

		#Region "DeleteByWhere"

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("DELETE FROM medicalrecord_page")
			' The WHERE keyword is always added here, unlike in GetByWhere, so whereSQL must be a
			' complete condition.
			sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sqlBuilder.ToString)

		End Sub
		#End Region

		#Region "CountAll"

		Public Shared Function CountAll() As Integer

			Dim sqlWhere As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
			Return CountByWhere(sqlWhere)

		End Function

		#End Region

		#Region "CountByWhere"

		''' <summary>
		''' The count is found by fetching the matching rows and counting them. An empty whereSQL
		''' counts every row, Deleted ones included.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sqlBuilder As New StringBuilder
			sqlBuilder.Append("SELECT * FROM medicalrecord_page ")

			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If

			Dim dt As DataTable
			dt = DataHandler.GetDataTable(sqlBuilder.ToString)

			Return dt.Rows.Count

		End Function

		#End Region

		#Region "GetNewID"

		Public Shared Function GetNewID() As Integer

			Dim sqlBuilder As New StringBuilder
			' NEXTVAL advances the PostgreSQL sequence on each call, so an id that is fetched but
			' never inserted is not handed out again.
			sqlBuilder.Append("SELECT NEXTVAL('medicalrecord_page_medicalrecord_page_id_seq')")

			Dim newID As Integer
			newID = DataHandler.GetScalar(sqlBuilder.ToString)

			Return newID

		End Function

		#End Region

		#Region "Helper Methods"

		Public Shared Function GetByValidData(ByVal medicalrecord_id As Integer) As List(Of Business.Medicalrecord_page)
			' For example, GetByValidData(5) makes GetByWhere run SELECT * FROM medicalrecord_page
			' WHERE medicalrecord_id = (5 as formatted) AND data_state <> (Deleted as formatted)
			' ORDER BY page, which returns that record's live pages in page order.
			Return GetByWhere(String.Format("medicalrecord_id = {0} AND data_state <> {1} ORDER BY page", Utility.ToSqlValue(medicalrecord_id), Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		#End Region

	End Class
End Namespace
