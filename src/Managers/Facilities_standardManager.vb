Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
Public NotInheritable Class Facilities_standardManager

	Public Sub New()

	End Sub

	#Region "GetByPrimaryKey methods"

	''' <summary>
	''' This method returns an instance of Facilities_standard from the database by its PK.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal facilities_standard_code As Integer) As Facilities_standard

		Dim builder As StringBuilder = New StringBuilder
		builder.Append("SELECT * FROM facilities_standard WHERE ")
		builder.Append(String.Format("facilities_standard_code = {0}", Utility.ToSqlValue(facilities_standard_code)))
		builder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))  ' Do not return deleted logical rows
		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())

		' If no rows found return a null instance of Facilities_standard
		If table.Rows.Count = 0 Then
			Return Nothing
		End If

		' Bind the row into a Facilities_standard instance object and return to caller.
		Dim row As DataRow = table.Rows(0)
		Dim retObj As Facilities_standard = New Facilities_standard()
		retObj.Facilities_standard_code = Utility.NullToZero(row("Facilities_standard_code"))
		retObj.Facilities_standard_name = Utility.NullToString(row("Facilities_standard_name"))
		retObj.Create_date = Utility.NullToDate(row("Create_date"))
		retObj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		retObj.Update_date = Utility.NullToDate(row("Update_date"))
		retObj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		retObj.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

		' returns the bound object.
		Return retObj
	End Function

	#End Region

	#Region "GetAll method"

	''' <summary>
	''' This returns all rows from the facilities_standard table as a List(Of Facilities_standard)
	''' </summary>
	''' <remarks>
	''' This only returns rows where the data_state field IS NOT equal to the deleted tinyint value.  Each database table should
	''' have the data_state field in our Sequoia1 templates using the tinyint field.  The value 3 or literal Enums.DataState.Deleted means
	''' the record is "logically deleted" from the database. 
	''' 
	''' This also simplifies database development in that you normally always have to use a where clause of "data_state not equal to 3", so
	''' why not make it easier on ourselves?
	''' 
	''' If you want a method to return absolutely every row in a table, then just write one yourself or use the existing query builder tool 
	''' to return all without the data_state field or you can always simply change your where clause to just be a blank String.Empty
	''' 
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Facilities_standard)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	#End Region

	#Region "GetByWhere method"

	''' <summary>
	''' This methods returns a collection of Facilities_standard instances using your sql where clause.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Facilities_standard)

		Dim builder As StringBuilder = New StringBuilder
		builder.Append("SELECT * FROM facilities_standard")
		If whereSQL.Length > 0 Then
			builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If

		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())
		Dim returnList As List(Of Facilities_standard) = New List(Of Facilities_standard)

		Dim myVar As Facilities_standard
		For Each row As DataRow In table.Rows
			myVar = New Facilities_standard()
			myVar.Facilities_standard_code = Utility.NullToZero(row("Facilities_standard_code"))
			myVar.Facilities_standard_name = Utility.NullToString(row("Facilities_standard_name"))
			myVar.Create_date = Utility.NullToDate(row("Create_date"))
			myVar.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			myVar.Update_date = Utility.NullToDate(row("Update_date"))
			myVar.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			myVar.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			returnList.Add(myVar)
		Next

		' return list to caller
		Return returnList

	End Function

	#End Region

	#Region "GetTable methods"

	''' <summary>
	''' This returns all rows from the facilities_standard table as a Facilities_standardTable
	''' </summary>
	''' <remarks>
	''' This only returns rows where the data_state field IS NOT equal to the deleted tinyint value.  Each database table should
	''' have the data_state field in our Sequoia1 templates using the tinyint field.  The value 3 or literal Enums.DataState.Deleted means
	''' the record is "logically deleted" from the database. 
	''' 
	''' This also simplifies database development in that you normally always have to use a where clause of "data_state not equal to 3", so
	''' why not make it easier on ourselves?
	''' 
	''' If you want a method to return absolutely every row in a table, then just write one yourself or use the existing query builder tool 
	''' to return all without the data_state field.
	''' 
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As FENDAZA.Schema.Facilities_standardTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' This returns all rows from the facilities_standard table as a Facilities_standardTable using the parameter whereSQL
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Facilities_standardTable
	
		Dim builder As StringBuilder = New StringBuilder()
		builder.Append("SELECT * FROM facilities_standard")
		If whereSQL.Length > 0 Then
		    builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If
		
		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())
		Dim returnTable As FENDAZA.Schema.Facilities_standardTable = New FENDAZA.Schema.Facilities_standardTable

		Dim newRow As FENDAZA.Schema.Facilities_standardRow
		For Each row As DataRow In table.Rows
			newRow = returnTable.NewFacilities_standardRow()
			newRow.Facilities_standard_code = Utility.NullToZero(row("Facilities_standard_code"))
			newRow.Facilities_standard_name = Utility.NullToString(row("Facilities_standard_name"))
			newRow.Create_date = Utility.NullToDate(row("Create_date"))
			newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			newRow.Update_date = Utility.NullToDate(row("Update_date"))
			newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			newRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			returnTable.AddFacilities_standardRow(newRow)
		Next
		
		' Return strongly typed datatable to caller.
		Return returnTable
	End Function

	#End Region

	#Region "Insert method"

	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Facilities_standard)
		If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		
		Dim builder As StringBuilder = New StringBuilder()
		builder.Append("INSERT INTO facilities_standard (")
		builder.Append("facilities_standard_code")
		builder.Append(",facilities_standard_name")
		builder.Append(",create_date")
		builder.Append(",create_user_id")
		builder.Append(",update_date")
		builder.Append(",update_user_id")
		builder.Append(",data_state")
		builder.Append(")")
		builder.Append(" VALUES (")
		builder.Append(Utility.ToSqlValue(biz.Facilities_standard_code))
		builder.Append(", " + Utility.ToSqlValue(biz.Facilities_standard_name))
		builder.Append(", " + Utility.ToSqlValue(biz.Create_date))
		builder.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		builder.Append(", " + Utility.ToSqlValue(biz.Update_date))
		builder.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		builder.Append(", " + Utility.ToSqlValue(biz.Data_state))
		builder.Append(")")
		
		' run the insert 
		DataHandler.Insert(builder.ToString())
	End Sub

	#End Region

	#Region "Update method"

	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Facilities_standard)
		If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		
		Dim builder As StringBuilder = New StringBuilder()
		builder.Append("UPDATE facilities_standard SET ")
		builder.AppendLine(String.Format("facilities_standard_name = {0}", Utility.ToSqlValue(biz.Facilities_standard_name)))
		builder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		builder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		builder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		builder.Append(String.Format(" WHERE facilities_standard_code = {0}", Utility.ToSqlValue(biz.Facilities_standard_code)))
		
		' run the update 
		DataHandler.Update(builder.ToString())
	End Sub

	#End Region

	#Region "Delete method"

	' This does a "hard delete" of the record from the database. It is not recoverable.
	' You can add a logical type delete using sql update statement where you update the
	' data_state field to equal the Deleted enumeration = 3
	' that can be recovered later by setting the data_state to 1 or 2.  You can do this
	' using "UPDATE facilities_standard SET data_state = 3 WHERE facilities_standard_code = 'something here'"
	
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal facilities_standard_code As Integer)
		Dim builder As StringBuilder = New StringBuilder
		builder.Append("DELETE FROM facilities_standard WHERE ")
		builder.Append(String.Format("facilities_standard_code = {0}", Utility.ToSqlValue(facilities_standard_code)))
		
		' run the sql
		DataHandler.Delete(builder.ToString())
	End Sub

	' This does a "hard delete" of the record from the database using your where statement.
	' This type of method is generally not used and is provided instead for convenience.
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim builder As StringBuilder = New StringBuilder
		builder.Append("DELETE FROM facilities_standard")
		builder.Append(String.Format(" WHERE {0}", whereSQL))
		
		' run the sql
		DataHandler.Delete(builder.ToString())
	End Sub

	#End Region

	#Region "Count methods"

	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim builder As StringBuilder = New StringBuilder
		builder.Append("SELECT * FROM facilities_standard ")
		If whereSQL.Length > 0 Then
			builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If
		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())
		Return table.Rows.Count
	End Function


	#End Region
End Class
End Namespace
