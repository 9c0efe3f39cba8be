Imports System.Data
Imports System.ComponentModel
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Reads rows from the inspection_data_seq_view view and returns them as a list of
''' Inspection_data_seq_view objects, as a typed Inspection_data_seq_viewTable, or as a row count.
''' Each parameterless method builds a filter that leaves out rows whose data_state equals
''' DataState.Deleted, then hands it to its matching ByWhere method. Each ByWhere method appends the
''' caller's text after WHERE, runs the query through DataHandler.GetDataTable, and copies the
''' Inspection and Seq columns through Utility.NullToString. The class holds no state, so its
''' methods can be called in any order.
''' </summary>
Public NotInheritable Class Inspection_data_seq_viewManager
	Public Sub New()
	End Sub
	'Gets all Inspection_data_seq_view from the database

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Inspection_data_seq_view)

		' The filter compares data_state with the SQL literal that Utility.ToSqlValue produces for
		' DataState.Deleted, so rows marked deleted never reach the list.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

	'Gets all Inspection_data_seq_view from the database using sql where
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Inspection_data_seq_view)
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM inspection_data_seq_view")

		' An empty whereSQL selects every row in the view, deleted ones included, and a Nothing
		' value throws on .Length.
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim data As DataTable = DataHandler.GetDataTable(sb.ToString())

		Dim Inspection_data_seq_views As New List(Of Inspection_data_seq_view)()

		For Each row As DataRow In data.Rows
			Dim viewItem As New Inspection_data_seq_view()

			' Both columns are read by name, so the view must expose Inspection and Seq, and each
			' value passes through NullToString before it is assigned.
			viewItem.Inspection = Utility.NullToString(row("Inspection"))
			viewItem.Seq = Utility.NullToString(row("Seq"))

			Inspection_data_seq_views.Add(viewItem)
		Next

		Return Inspection_data_seq_views

	End Function


	'Gets all Inspection_data_seq_view from the database
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Inspection_data_seq_viewTable

		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

	End Function

	'Gets all Inspection_data_seq_view from the database using where sql
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Inspection_data_seq_viewTable
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM inspection_data_seq_view")

		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If
		Dim data As DataTable = DataHandler.GetDataTable(sb.ToString())

		Dim RET As New Inspection_data_seq_viewTable()

		For Each row As DataRow In data.Rows
			' Rows are built and added one at a time, so RET keeps the order in which the query
			' returned them.
			Dim viewRow As Inspection_data_seq_viewRow = RET.NewInspection_data_seq_viewRow()


			viewRow.Inspection = Utility.NullToString(row("Inspection"))
			viewRow.Seq = Utility.NullToString(row("Seq"))

			RET.AddInspection_data_seq_viewRow(viewRow)
		Next

		Return RET

	End Function


	'Gets the count of all Inspection_data_seq_view in the database
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	'Gets the count of all Inspection_data_seq_view in the database using where sql
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM inspection_data_seq_view ")

		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		' The count is the number of rows the full SELECT loaded, not the result of a COUNT query.
		Dim data As DataTable = DataHandler.GetDataTable(sb.ToString())
		Return data.Rows.Count
	End Function


End Class
End Namespace
