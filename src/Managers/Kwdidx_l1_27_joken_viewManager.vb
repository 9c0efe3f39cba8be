Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports System.ComponentModel
Imports System.Text

Namespace Managers
	''' <summary>
	''' This class is responsible to perform database access for Kwdidx_l1_27_joken_view entity.
	''' </summary>
	Public NotInheritable Class Kwdidx_l1_27_joken_viewManager

		#Region "Public Shared methods"

		''' <summary>
		''' Selects all records.
		''' </summary>
		''' <returns>A generic list of Kwdidx_l1_27_joken_view object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Kwdidx_l1_27_joken_view)
			' where to get all is to exclude all deleted records.
			Return Kwdidx_l1_27_joken_viewManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Selects records based on specified where clause.
		''' </summary>
		''' <param name="whereSQL">A string containts the filter.</param>
		''' <returns>A generic list of Kwdidx_l1_27_joken_view object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Kwdidx_l1_27_joken_view)
			' Command to retrieve records.
			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("SELECT * FROM kwdidx_l1_27_joken_view")

			' Append the where clause.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If


			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim bizList As List(Of Kwdidx_l1_27_joken_view) = New List(Of Kwdidx_l1_27_joken_view)()

			For Each dr As DataRow In dt.Rows
				Dim biz As Kwdidx_l1_27_joken_view = New Kwdidx_l1_27_joken_view()
				biz.Drug_code = Utility.NullToString(dr("Drug_code"))
				biz.Drug_name = Utility.NullToString(dr("Drug_name"))
				biz.Kwd_prm_code1 = Utility.NullToString(dr("Kwd_prm_code1"))
				biz.Kwd_prm_code2 = Utility.NullToString(dr("Kwd_prm_code2"))
				biz.Kwd_bunsho_no = Utility.NullToString(dr("Kwd_bunsho_no"))
				biz.Jokenflag = Utility.NullToZero(dr("Jokenflag"))
				biz.Bunsho = Utility.NullToString(dr("Bunsho"))
				bizList.Add(biz)
			Next

			Return bizList
		End Function

		''' <summary>
		''' Selects all records.
		''' </summary>
		''' <returns>A table of Kwdidx_l1_27_joken_view object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Kwdidx_l1_27_joken_viewTable
			' where to get all is to exclude all deleted records.
			Return Kwdidx_l1_27_joken_viewManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Selects records based on specified where clause.
		''' </summary>
		''' <param name="whereSQL">A string containts the filter.</param>
		''' <returns>A table of Kwdidx_l1_27_joken_view object.</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Kwdidx_l1_27_joken_viewTable
			' Command to retrieve records.
			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("SELECT * FROM kwdidx_l1_27_joken_view")

			' Append the where clause.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If


			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim dtTable As Schema.Kwdidx_l1_27_joken_viewTable = New Schema.Kwdidx_l1_27_joken_viewTable()

			For Each dr As DataRow In dt.Rows
				Dim drRow As Schema.Kwdidx_l1_27_joken_viewRow = dtTable.NewKwdidx_l1_27_joken_viewRow()
				drRow.Drug_code = Utility.NullToString(dr("Drug_code"))
				drRow.Drug_name = Utility.NullToString(dr("Drug_name"))
				drRow.Kwd_prm_code1 = Utility.NullToString(dr("Kwd_prm_code1"))
				drRow.Kwd_prm_code2 = Utility.NullToString(dr("Kwd_prm_code2"))
				drRow.Kwd_bunsho_no = Utility.NullToString(dr("Kwd_bunsho_no"))
				drRow.Jokenflag = Utility.NullToZero(dr("Jokenflag"))
				drRow.Bunsho = Utility.NullToString(dr("Bunsho"))
				dtTable.AddKwdidx_l1_27_joken_viewRow(drRow)
			Next

			Return dtTable
		End Function

		''' <summary>
		''' Counts all rows.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Counts rows in the table.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As StringBuilder = New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM kwdidx_l1_27_joken_view ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		#End Region


	End Class
End Namespace
