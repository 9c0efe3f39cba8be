Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports System.Xml.Serialization

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers
	
	''' <summary>
	''' The <see cref="Business.Facilities_standard_user" /> class is used to manipulate data
	''' of the underlying <em>facilities_standard_user</em> table in the database.
	''' It provides insert, update, delete and select functionality through
	''' the static methods available in this class.
	''' </summary>
	Public NotInheritable Class Facilities_standard_userManager

		Public Sub New()
		End Sub
		
		#Region "Select methods"
		
		''' <summary>
		''' Loads a <see cref="Business.Facilities_standard_user" /> instance from the database 
		''' that matches the specified primary key.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByPrimaryKey(facilities_standard_user_code As Integer) As Business.Facilities_standard_user
		
			Dim sqlBuilder As System.Text.StringBuilder =  New System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_user WHERE ")
			
			sqlBuilder.Append(String.Format("facilities_standard_user_code = {0}", Utility.ToSqlValue(facilities_standard_user_code)))
			
			sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
			If dt.Rows.Count = 0 Then 
				Return Nothing
			End If
			
	        Dim dr As DataRow = dt.Rows(0)
	        Dim biz As New Business.Facilities_standard_user()
		
			biz.Facilities_standard_user_code = Utility.NullToZero(dr("Facilities_standard_user_code"))
			biz.Facilities_standard_user_name = Utility.NullToString(dr("Facilities_standard_user_name"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			Return biz
			
		End Function
		
		''' <summary>
		''' Returns all datas of <see cref="Business.Facilities_standard_user"/> in the database
		''' that are not marked as deleted.
		''' The method does not sort.
		''' </summary>
		''' <returns>A List of <see cref="Business.Facilities_standard_user"/> instances.</returns>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetAll() As List(Of Business.Facilities_standard_user)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function
		
		''' <summary>
		''' Returns all datas of <see cref="Business.Facilities_standard_user"/> in the database that
		''' match the specified WHERE-SQL.
		''' The method does not sort.
		''' </summary>
		''' <param name="whereSQL">The WHERE-SQL.</param>
		''' <returns>A List of <see cref="Business.Facilities_standard_user"/> instances.</returns>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Facilities_standard_user)

			Dim sqlBuilder As System.Text.StringBuilder = New System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_user")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	        Dim bizList As New List(Of Business.Facilities_standard_user)
			
			For Each dr As DataRow in dt.Rows
		        Dim biz As New Business.Facilities_standard_user()
			
				biz.Facilities_standard_user_code = Utility.NullToZero(dr("Facilities_standard_user_code"))
				biz.Facilities_standard_user_name = Utility.NullToString(dr("Facilities_standard_user_name"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
	
				bizList.Add(biz)
			Next

			Return bizList
			
		End Function
		
		''' <summary>
		''' Returns a <see cref="Facilities_standard_userTable"/> object filled with the data
		''' of <see cref="Business.Facilities_standard_user"/> that is not marked as deleted.
		''' </summary>
		''' <returns>A <see cref="Facilities_standard_userTable"/> object filled with all matching data.</returns>
		''' <remarks>This allows the use of typed objects in the Business Logic Layer rather than plain DataTables.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTable() As Facilities_standard_userTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function

		''' <summary>
		''' Returns a <see cref="Facilities_standard_userTable"/> object filled with the data
		''' of <see cref="Business.Facilities_standard_user"/> that matches the
		''' specified WHERE-criteria.
		''' </summary>
		''' <param name="whereSQL">A filter criteria. If equal to String.Empty, the Function returns all rows.</param>
		''' <returns>A <see cref="Facilities_standard_userTable"/> object filled with all matching data.</returns>
		''' <remarks>This allows the use of typed objects in the Business Logic Layer rather than plain DataTables.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Facilities_standard_userTable
			
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_user")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	        Dim table As New Facilities_standard_userTable()
	        
	        For Each dr As DataRow In dt.Rows
        		Dim row As Facilities_standard_userRow = table.NewFacilities_standard_userRow()
		
				row.Facilities_standard_user_code = Utility.NullToZero(dr("Facilities_standard_user_code"))
				row.Facilities_standard_user_name = Utility.NullToString(dr("Facilities_standard_user_name"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        		table.AddFacilities_standard_userRow(row)
        	Next
	        
	        Return table
			
		End Function
		
		#End Region
		
		#Region "Insert method"
		
		''' <summary>
		''' Inserts a <see cref="Models.Facilities_standard_user" /> instance into the database.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, true)> _
		Public Shared Sub Insert(ByVal biz As Models.Facilities_standard_user)

			If not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
				
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("INSERT INTO facilities_standard_user (")
			sqlBuilder.Append("facilities_standard_user_code")
			sqlBuilder.Append(",facilities_standard_user_name")
			sqlBuilder.Append(",base_id")
			sqlBuilder.Append(",create_date")
			sqlBuilder.Append(",create_user_id")
			sqlBuilder.Append(",update_date")
			sqlBuilder.Append(",update_user_id")
			sqlBuilder.Append(",data_state")
			sqlBuilder.Append(")")
			sqlBuilder.Append(" VALUES (")
			sqlBuilder.Append(Utility.ToSqlValue(biz.Facilities_standard_user_code))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Facilities_standard_user_name))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sqlBuilder.Append(")")

			DataHandler.Insert(sqlBuilder.ToString())
            
		End Sub
		
		#End Region
		
		#Region "Update methods"
		
		''' <summary>
		''' Updates a <see cref="Models.Facilities_standard_user" /> instance.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, true)> _
		Public Shared Sub Update(biz As Models.Facilities_standard_user)
			
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
							
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("UPDATE facilities_standard_user SET ")
			sqlBuilder.AppendLine(String.Format("facilities_standard_user_name = {0}", Utility.ToSqlValue(biz.Facilities_standard_user_name)))
			sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sqlBuilder.Append(String.Format(" WHERE facilities_standard_user_code = {0}", Utility.ToSqlValue(biz.Facilities_standard_user_code)))
            
			DataHandler.Update(sqlBuilder.ToString())
            
		End Sub
		
		#End Region
		
		#Region "Delete methods"
		
		''' <summary>
		''' Deletes a single row from the <em>facilities_standard_user</em> table.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
		Public Shared Sub Delete(facilities_standard_user_code As Integer)
		    
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("DELETE FROM facilities_standard_user WHERE ")
			sqlBuilder.Append(String.Format("facilities_standard_user_code = {0}", Utility.ToSqlValue(facilities_standard_user_code)))

			DataHandler.Delete(sqlBuilder.ToString())
			
		End Sub
		
		''' <summary>
		''' Deletes rows from the <em>facilities_standard_user</em> table that match the
		''' specified WHERE-criteria.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)

			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("DELETE FROM facilities_standard_user")
			sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sqlBuilder.ToString())
			
		End Sub
			
		#End Region

		#Region "Count methods"

		''' <summary>
		''' Returns the number of rows in <em>facilities_standard_user</em> table
		''' that are not marked as deleted.
		''' </summary>
		''' <returns>An integer specifying the number of all rows.</returns>
		Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function
		
		''' <summary>
		''' Returns the number of rows from <em>facilities_standard_user</em> table that
		''' matches the specified WHERE-criteria.
		''' </summary>
		''' <returns>An integer specifying the number of matching rows.</returns>
		Public Shared Function CountByWhere(whereSQL As String) As Integer

			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_user ")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	
	        Return dt.Rows.Count
			
		End Function
		
		#End Region
		
	End Class

End Namespace
