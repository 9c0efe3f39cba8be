Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
Public NotInheritable Class Food_arerugi_viewManager

	Public Sub New()

	End Sub


	#Region "GetAll method"

	''' <summary>
	''' This returns all rows from the food_arerugi_view table as a List(Of Food_arerugi_view)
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
	Public Shared Function GetAll() As List(Of Food_arerugi_view)
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	#End Region

	#Region "GetByWhere method"

	''' <summary>
	''' This methods returns a collection of Food_arerugi_view instances using your sql where clause.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Food_arerugi_view)

		Dim builder As StringBuilder = New StringBuilder
		builder.Append("SELECT * FROM food_arerugi_view")
		If whereSQL.Length > 0 Then
			builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If

		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())
		Dim returnList As List(Of Food_arerugi_view) = New List(Of Food_arerugi_view)

		Dim myVar As Food_arerugi_view
		For Each row As DataRow In table.Rows
			myVar = New Food_arerugi_view()
			myVar.Patient_id = Utility.NullToZero(row("Patient_id"))
			myVar.Food_code = Utility.NullToString(row("Food_code"))
			myVar.Name = Utility.NullToString(row("Name"))
			myVar.FoodName = Utility.NullToString(row("FoodName"))
			myVar.Drug_code = Utility.NullToString(row("Drug_code"))
			myVar.Drug_name = Utility.NullToString(row("Drug_name"))
			myVar.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))
			returnList.Add(myVar)
		Next

		' return list to caller
		Return returnList

	End Function

	#End Region

	#Region "GetTable methods"

	''' <summary>
	''' This returns all rows from the food_arerugi_view table as a Food_arerugi_viewTable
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
	Public Shared Function GetTable() As FENDAZA.Schema.Food_arerugi_viewTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' This returns all rows from the food_arerugi_view table as a Food_arerugi_viewTable using the parameter whereSQL
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Food_arerugi_viewTable
	
		Dim builder As StringBuilder = New StringBuilder()
		builder.Append("SELECT * FROM food_arerugi_view")
		If whereSQL.Length > 0 Then
		    builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If
		
		Dim table As DataTable = DataHandler.GetDataTable(builder.ToString())
		Dim returnTable As FENDAZA.Schema.Food_arerugi_viewTable = New FENDAZA.Schema.Food_arerugi_viewTable

		Dim newRow As FENDAZA.Schema.Food_arerugi_viewRow
		For Each row As DataRow In table.Rows
			newRow = returnTable.NewFood_arerugi_viewRow()
			newRow.Patient_id = Utility.NullToZero(row("Patient_id"))
			newRow.Food_code = Utility.NullToString(row("Food_code"))
			newRow.Name = Utility.NullToString(row("Name"))
			newRow.FoodName = Utility.NullToString(row("FoodName"))
			newRow.Drug_code = Utility.NullToString(row("Drug_code"))
			newRow.Drug_name = Utility.NullToString(row("Drug_name"))
			newRow.Kwd_prm_code = Utility.NullToString(row("Kwd_prm_code"))
			returnTable.AddFood_arerugi_viewRow(newRow)
		Next
		
		' Return strongly typed datatable to caller.
		Return returnTable
	End Function

	#End Region

	#Region "Count methods"

	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim builder As StringBuilder = New StringBuilder
		builder.Append("SELECT COUNT(*) FROM food_arerugi_view ")
		If whereSQL.Length > 0 Then
			builder.Append(" WHERE ")
			builder.Append(whereSQL)
		End If
		
		Return DataHandler.GetScalar(builder.ToString())
	End Function

	#End Region
End Class
End Namespace
