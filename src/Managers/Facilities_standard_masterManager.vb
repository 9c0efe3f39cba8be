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
	''' The <see cref="Business.Facilities_standard_master" /> class is used to manipulate data
	''' of the underlying <em>facilities_standard_master</em> table in the database.
	''' It provides insert, update, delete and select functionality through
	''' the static methods available in this class.
	''' </summary>
	Public NotInheritable Class Facilities_standard_masterManager

		Public Sub New()
		End Sub
		
		#Region "Select methods"
		
		''' <summary>
		''' Loads a <see cref="Business.Facilities_standard_master" /> instance from the database 
		''' that matches the specified primary key.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByPrimaryKey(shisetu_kind As Integer) As Business.Facilities_standard_master
		
			Dim sqlBuilder As System.Text.StringBuilder =  New System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_master WHERE ")
			
			sqlBuilder.Append(String.Format("shisetu_kind = {0}", Utility.ToSqlValue(shisetu_kind)))
			
			sqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
			If dt.Rows.Count = 0 Then 
				Return Nothing
			End If
			
	        Dim dr As DataRow = dt.Rows(0)
	        Dim biz As New Business.Facilities_standard_master()
		
			biz.Shisetu_kind = Utility.NullToZero(dr("Shisetu_kind"))
			biz.Shisetu_name = Utility.NullToString(dr("Shisetu_name"))
			biz.Flag = Utility.NullToBool(dr("Flag"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			Return biz
			
		End Function
		
		''' <summary>
		''' Returns all datas of <see cref="Business.Facilities_standard_master"/> in the database
		''' that are not marked as deleted.
		''' The method does not sort.
		''' </summary>
		''' <returns>A List of <see cref="Business.Facilities_standard_master"/> instances.</returns>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetAll() As List(Of Business.Facilities_standard_master)

        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function
		
		''' <summary>
		''' Returns all datas of <see cref="Business.Facilities_standard_master"/> in the database that
		''' match the specified WHERE-SQL.
		''' The method does not sort.
		''' </summary>
		''' <param name="whereSQL">The WHERE-SQL.</param>
		''' <returns>A List of <see cref="Business.Facilities_standard_master"/> instances.</returns>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Facilities_standard_master)

			Dim sqlBuilder As System.Text.StringBuilder = New System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_master")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	        Dim bizList As New List(Of Business.Facilities_standard_master)
			
			For Each dr As DataRow in dt.Rows
		        Dim biz As New Business.Facilities_standard_master()
			
				biz.Shisetu_kind = Utility.NullToZero(dr("Shisetu_kind"))
				biz.Shisetu_name = Utility.NullToString(dr("Shisetu_name"))
				biz.Flag = Utility.NullToBool(dr("Flag"))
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
		''' Returns a <see cref="Facilities_standard_masterTable"/> object filled with the data
		''' of <see cref="Business.Facilities_standard_master"/> that is not marked as deleted.
		''' </summary>
		''' <returns>A <see cref="Facilities_standard_masterTable"/> object filled with all matching data.</returns>
		''' <remarks>This allows the use of typed objects in the Business Logic Layer rather than plain DataTables.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTable() As Facilities_standard_masterTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function

		''' <summary>
		''' Returns a <see cref="Facilities_standard_masterTable"/> object filled with the data
		''' of <see cref="Business.Facilities_standard_master"/> that matches the
		''' specified WHERE-criteria.
		''' </summary>
		''' <param name="whereSQL">A filter criteria. If equal to String.Empty, the Function returns all rows.</param>
		''' <returns>A <see cref="Facilities_standard_masterTable"/> object filled with all matching data.</returns>
		''' <remarks>This allows the use of typed objects in the Business Logic Layer rather than plain DataTables.</remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, false)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Facilities_standard_masterTable
			
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_master")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	        Dim table As New Facilities_standard_masterTable()
	        
	        For Each dr As DataRow In dt.Rows
        		Dim row As Facilities_standard_masterRow = table.NewFacilities_standard_masterRow()
		
				row.Shisetu_kind = Utility.NullToZero(dr("Shisetu_kind"))
				row.Shisetu_name = Utility.NullToString(dr("Shisetu_name"))
				row.Flag = Utility.NullToBool(dr("Flag"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        		table.AddFacilities_standard_masterRow(row)
        	Next
	        
	        Return table
			
		End Function
		
		#End Region
		
		#Region "Insert method"
		
		''' <summary>
		''' Inserts a <see cref="Models.Facilities_standard_master" /> instance into the database.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, true)> _
		Public Shared Sub Insert(ByVal biz As Models.Facilities_standard_master)

			If not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
				
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("INSERT INTO facilities_standard_master (")
			sqlBuilder.Append("shisetu_kind")
			sqlBuilder.Append(",shisetu_name")
			sqlBuilder.Append(",flag")
			sqlBuilder.Append(",base_id")
			sqlBuilder.Append(",create_date")
			sqlBuilder.Append(",create_user_id")
			sqlBuilder.Append(",update_date")
			sqlBuilder.Append(",update_user_id")
			sqlBuilder.Append(",data_state")
			sqlBuilder.Append(")")
			sqlBuilder.Append(" VALUES (")
			sqlBuilder.Append(Utility.ToSqlValue(biz.Shisetu_kind))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Shisetu_name))
			sqlBuilder.Append(", " & Utility.ToSqlValue(biz.Flag))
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
		''' Updates a <see cref="Models.Facilities_standard_master" /> instance.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, true)> _
		Public Shared Sub Update(biz As Models.Facilities_standard_master)
			
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
							
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("UPDATE facilities_standard_master SET ")
			sqlBuilder.AppendLine(String.Format("shisetu_name = {0}", Utility.ToSqlValue(biz.Shisetu_name)))
			sqlBuilder.AppendLine(String.Format(", flag = {0}", Utility.ToSqlValue(biz.Flag)))
			sqlBuilder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sqlBuilder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sqlBuilder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sqlBuilder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sqlBuilder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sqlBuilder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sqlBuilder.Append(String.Format(" WHERE shisetu_kind = {0}", Utility.ToSqlValue(biz.Shisetu_kind)))
            
			DataHandler.Update(sqlBuilder.ToString())
            
		End Sub
		
		#End Region
		
		#Region "Delete methods"
		
		''' <summary>
		''' Deletes a single row from the <em>facilities_standard_master</em> table.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
		Public Shared Sub Delete(shisetu_kind As Integer)
		    
			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("DELETE FROM facilities_standard_master WHERE ")
			sqlBuilder.Append(String.Format("shisetu_kind = {0}", Utility.ToSqlValue(shisetu_kind)))

			DataHandler.Delete(sqlBuilder.ToString())
			
		End Sub
		
		''' <summary>
		''' Deletes rows from the <em>facilities_standard_master</em> table that match the
		''' specified WHERE-criteria.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, true)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)

			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("DELETE FROM facilities_standard_master")
			sqlBuilder.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sqlBuilder.ToString())
			
		End Sub
			
		#End Region

		#Region "Count methods"

		''' <summary>
		''' Returns the number of rows in <em>facilities_standard_master</em> table
		''' that are not marked as deleted.
		''' </summary>
		''' <returns>An integer specifying the number of all rows.</returns>
		Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		End Function
		
		''' <summary>
		''' Returns the number of rows from <em>facilities_standard_master</em> table that
		''' matches the specified WHERE-criteria.
		''' </summary>
		''' <returns>An integer specifying the number of matching rows.</returns>
		Public Shared Function CountByWhere(whereSQL As String) As Integer

			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder
			
			sqlBuilder.Append("SELECT * FROM facilities_standard_master ")
			
			If whereSQL.Length > 0 Then
				sqlBuilder.Append(" WHERE ")
				sqlBuilder.Append(whereSQL)
			End If
			
	        Dim dt As DataTable = DataHandler.GetDataTable(sqlBuilder.ToString())
	
	        Return dt.Rows.Count
			
		End Function
		
		#End Region
		
		#Region "NewID methods"
		
		''' <summary>
		''' Returns the next value of the sequence behind the <em>shisetu_kind</em>
		''' primary key of the <em>facilities_standard_master</em> table.
		''' </summary>
		''' <returns>An integer specifying the new ID.</returns>
		Public Shared Function GetNewID() As Integer

			Dim sqlBuilder As System.Text.StringBuilder = new System.Text.StringBuilder

			sqlBuilder.Append("SELECT NEXTVAL('facilities_standard_master_shisetu_kind_seq')")

			Return CInt(DataHandler.GetScalar(sqlBuilder.ToString()))

		End Function
		
		#End Region
		
	End Class

End Namespace
