#Region "Imports statements"

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

#End Region

Namespace Managers
	
	''' <summary>
	''' The Manager class for Cg_value_search_view business entity.
	''' </summary>
	Public NotInheritable Class Cg_value_search_viewManager
	
		Implements IDataExtractable
		
		#Region "Public Shared Methods"

		''' <summary>
		''' Returns an instance of Cg_value_search_view class for a specified value_id.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(ByVal value_id As Integer) As Cg_value_search_view
		
			' The key filter is combined with a data_state check, so a row whose data_state equals
			' Enums.DataState.Deleted is treated as absent and this method returns Nothing even
			' though the value_id exists. Both values pass through Utility.ToSqlValue before being
			' placed into the query text.
			Dim wheres As String = string.Format("value_id = {0}", Utility.ToSqlValue(value_id))
			 wheres &= string.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
		
			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("SELECT * FROM cg_value_search_view WHERE ")
			sql.Append(wheres)
			
			' The full result is loaded into a DataTable. If more than one row matched, only the
			' first row is mapped below and the others are ignored.
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			
			' An empty result, whether from a missing key or a deleted row, returns Nothing rather
			' than raising an error, so callers must check for Nothing before use.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If
			
			Dim row As DataRow = dt.Rows(0)
			
			' Each column is read through a Utility NullTo* helper, so database NULLs become
			' default values on the entity instead of DBNull. The same column-to-property mapping
			' is repeated in GetByWhere and GetTableByWhere, so a column added to the view must be
			' mapped in all three places.
			Dim obj As Cg_value_search_view = new Cg_value_search_view()
				obj.Value_id = Utility.NullToZero(row("Value_id"))
				obj.Value = Utility.NullToString(row("Value"))
				obj.Option_id = Utility.NullToZero(row("Option_id"))
				obj.Column_id = Utility.NullToZero(row("Column_id"))
				obj.Layout_id = Utility.NullToZero(row("Layout_id"))
				obj.Patient_id = Utility.NullToZero(row("Patient_id"))
				obj.Medical_no = Utility.NullToString(row("Medical_no"))
				obj.Patient_name = Utility.NullToString(row("Patient_name"))
				obj.Row_no = Utility.NullToZero(row("Row_no"))
				obj.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				obj.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
				obj.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
				obj.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
				obj.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
				obj.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
				obj.Base_id = Utility.NullToZero(row("Base_id"))
				obj.Create_date = Utility.NullToDate(row("Create_date"))
				obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				obj.Update_date = Utility.NullToDate(row("Update_date"))
				obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				obj.Data_state = Utility.NullToZero(row("Data_state"))

			Return obj
		End Function
		
		''' <summary>
		''' Returns a collection of all Cg_value_search_view objects.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Cg_value_search_view)
		
			' Only the not-deleted filter is passed to GetByWhere, so the result is every live row
			' in the view.
			Return Cg_value_search_viewManager.GetByWhere(string.Format("data_state <> {0}", _
				Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Returns a collection of Cg_value_search_view objects for a specified SQL WHERE clause.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Cg_value_search_view)
		
			' whereSQL is appended verbatim after " WHERE ", so the caller supplies only the
			' condition, without the keyword. An empty string selects every row, deleted ones
			' included, because this method adds no data_state filter of its own. A Nothing
			' argument fails at the Length check.
			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("SELECT * FROM cg_value_search_view")
		
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			
			Dim list As List(Of Cg_value_search_view) = new List(Of Cg_value_search_view)()
			
			' One new entity is created per returned row. No ORDER BY is added, so the list
			' follows whatever order the database returns.
			For Each row As DataRow In dt.Rows
				Dim obj As Cg_value_search_view = new Cg_value_search_view()
				obj.Value_id = Utility.NullToZero(row("Value_id"))
				obj.Value = Utility.NullToString(row("Value"))
				obj.Option_id = Utility.NullToZero(row("Option_id"))
				obj.Column_id = Utility.NullToZero(row("Column_id"))
				obj.Layout_id = Utility.NullToZero(row("Layout_id"))
				obj.Patient_id = Utility.NullToZero(row("Patient_id"))
				obj.Medical_no = Utility.NullToString(row("Medical_no"))
				obj.Patient_name = Utility.NullToString(row("Patient_name"))
				obj.Row_no = Utility.NullToZero(row("Row_no"))
				obj.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				obj.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
				obj.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
				obj.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
				obj.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
				obj.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
				obj.Base_id = Utility.NullToZero(row("Base_id"))
				obj.Create_date = Utility.NullToDate(row("Create_date"))
				obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				obj.Update_date = Utility.NullToDate(row("Update_date"))
				obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				obj.Data_state = Utility.NullToZero(row("Data_state"))
				list.Add(obj)
			Next
			
			Return list

		End Function

		''' <summary>
		''' This performs the same selection as GetAll but returns the typed table instead of a
		''' list. The attribute marks it as a Select method for design-time data source tooling.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Cg_value_search_viewTable
		
			Return Cg_value_search_viewManager.GetTableByWhere(string.Format("data_state <> {0}", _
				Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Cg_value_search_viewTable
		
			' The query is built exactly as in GetByWhere, so an empty whereSQL again applies no
			' filter at all.
			Dim sql As StringBuilder = new StringBuilder()
			sql.Append("SELECT * FROM cg_value_search_view")
		
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			
			Dim table As Cg_value_search_viewTable = new Cg_value_search_viewTable()
			
			For Each row As DataRow In dt.Rows
				' Rows come from the table's own factory so that they match its schema. Each row
				' is filled and then added; a row that is never passed to
				' AddCg_value_search_viewRow does not appear in the returned table.
				Dim tableRow as Cg_value_search_viewRow = table.NewCg_value_search_viewRow()
				tableRow.Value_id = Utility.NullToZero(row("Value_id"))
				tableRow.Value = Utility.NullToString(row("Value"))
				tableRow.Option_id = Utility.NullToZero(row("Option_id"))
				tableRow.Column_id = Utility.NullToZero(row("Column_id"))
				tableRow.Layout_id = Utility.NullToZero(row("Layout_id"))
				tableRow.Patient_id = Utility.NullToZero(row("Patient_id"))
				tableRow.Medical_no = Utility.NullToString(row("Medical_no"))
				tableRow.Patient_name = Utility.NullToString(row("Patient_name"))
				tableRow.Row_no = Utility.NullToZero(row("Row_no"))
				tableRow.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
				tableRow.Dm_home_flag = Utility.NullToBool(row("Dm_home_flag"))
				tableRow.Dm_other_flag = Utility.NullToBool(row("Dm_other_flag"))
				tableRow.Mail_personal_allowed_flag = Utility.NullToBool(row("Mail_personal_allowed_flag"))
				tableRow.Mail_mobile_allowed_flag = Utility.NullToBool(row("Mail_mobile_allowed_flag"))
				tableRow.Patient_pconnect_id = Utility.NullToZero(row("Patient_pconnect_id"))
				tableRow.Base_id = Utility.NullToZero(row("Base_id"))
				tableRow.Create_date = Utility.NullToDate(row("Create_date"))
				tableRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				tableRow.Update_date = Utility.NullToDate(row("Update_date"))
				tableRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				tableRow.Data_state = Utility.NullToZero(row("Data_state"))
				table.AddCg_value_search_viewRow(tableRow)
			Next
			
			Return table
		End Function

		''' <summary>
		''' Returns a total number of cg_value_search_view objects.
		''' </summary>
		Public Shared Function CountAll() As Integer
		
			' This uses the same not-deleted filter as GetAll, so CountAll equals GetAll().Count
			' when the data does not change between the two calls.
			Return Cg_value_search_viewManager.CountByWhere(string.Format("data_state <> {0}", _
				Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' Returns a total number of Cg_value_search_view objects for a specified SQL WHERE clause.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		
			Dim sql As StringBuilder = new StringBuilder()
			' The trailing space here combines with the leading space of " WHERE " to produce a
			' double space, which SQL ignores.
			sql.Append("SELECT COUNT(*) FROM cg_value_search_view ")
		
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			' COUNT(*) returns a single value, zero when nothing matches, and CInt converts the
			' object returned by GetScalar into an Integer.
			Return Cint(DataHandler.GetScalar(sql.ToString()))
		End Function
						
		#End Region
		
		#Region "IDataExtractable Implementation"
		
		''' <summary>
		''' This is an instance method because IDataExtractable requires one. It passes e.WhereSQL
		''' straight to GetByWhere, so the same rules apply: an empty condition returns every row,
		''' deleted ones included.
		''' </summary>
		Public Function Extract(ByVal e As DataExtractEventArgs) As List(Of FENDAZA.Common.Model) Implements IDataExtractable.Extract
		
			Dim list As List(Of FENDAZA.Common.Model) = new List(Of FENDAZA.Common.Model)()
			
			For Each obj As Cg_value_search_view In Cg_value_search_viewManager.GetByWhere(e.WhereSQL)
				' Each entity is stored in a list typed as FENDAZA.Common.Model, which matches the
				' return type the interface declares.
				list.Add(obj)
			Next
			
			Return list
		End Function
		
		#End Region
		
	End Class
	
End Namespace
