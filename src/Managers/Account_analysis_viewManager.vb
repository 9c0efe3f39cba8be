Option Explicit On
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports System.Text


Namespace Managers
''' <summary>
''' Reads the account_analysis_view database view and returns its rows either as a list of
''' Account_analysis_view objects or as a typed Account_analysis_viewTable, plus row counts and
''' per-item patient counts. Each no-argument method builds a filter that drops rows whose
''' data_state equals DataState.Deleted, then passes it to the matching ByWhere method, which adds
''' it after WHERE and runs the query through DataHandler. Column values go through Utility's
''' NullToZero, NullToZeroD, NullToString and NullToDate conversions rather than being assigned
''' directly. Every member is Shared and the class keeps no state, so calls need no set-up or order.
''' </summary>
Public NotInheritable Class Account_analysis_viewManager
	Public Sub New()
	End Sub

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Account_analysis_view)
		' The literal for DataState.Deleted comes from Utility.ToSqlValue, so the filter reads
		' "data_state <> " followed by that SQL value.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_analysis_view)
		' whereSQL is added as raw SQL text, so it must be a complete condition in the database's
		' syntax; calling .Length on Nothing throws, so pass an empty string to get no filter.
		Dim strSQL As New System.Text.StringBuilder
		strSQL.Append("SELECT * FROM account_analysis_view")
		' For example, "patient_id = 5" runs "SELECT * FROM account_analysis_view WHERE patient_id
		' = 5", while "" runs the bare SELECT, which also returns rows marked deleted.
		If whereSQL.Length > 0 Then
			strSQL.Append(" WHERE ")
			strSQL.Append(whereSQL)
		End If
		Dim table As DataTable = DataHandler.GetDataTable(strSQL.ToString)
		Dim ret As New List(Of Account_analysis_view)
		For Each row As DataRow In table.Rows
			Dim obj As New Account_analysis_view
			' Columns are looked up by name, so each one must be in the view's result or row.Item
			' throws; a renamed view column has to be changed here and in GetTableByWhere.
			obj.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
			obj.Zip_code_home = Utility.NullToString(row.Item("Zip_code_home"))
			obj.Pay_date = Utility.NullToDate(row.Item("Pay_date"))
			obj.Advertise_id = Utility.NullToZero(row.Item("Advertise_id"))
			obj.Age = Utility.NullToZero(row.Item("Age"))
			obj.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
			obj.Account_line_id = Utility.NullToZero(row.Item("Account_line_id"))
			obj.Account_item_kbn = Utility.NullToZero(row.Item("Account_item_kbn"))
			obj.Treatment_id = Utility.NullToZero(row.Item("Treatment_id"))
			obj.Course_id = Utility.NullToZero(row.Item("Course_id"))
			obj.Goods_id = Utility.NullToZero(row.Item("Goods_id"))
			obj.Position_id = Utility.NullToZero(row.Item("Position_id"))
			obj.Position2_id = Utility.NullToZero(row.Item("Position2_id"))
			obj.Staff_id = Utility.NullToZero(row.Item("Staff_id"))
			obj.Staff2_id = Utility.NullToZero(row.Item("Staff2_id"))
			' Amount, Amount_true, Course_balance and Quantity use the decimal NullToZeroD; the
			' id, kbn and age columns use the integer NullToZero.
			obj.Amount = Utility.NullToZeroD(row.Item("Amount"))
			obj.Amount_true = Utility.NullToZeroD(row.Item("Amount_true"))
			obj.Course_balance = Utility.NullToZeroD(row.Item("Course_balance"))
			obj.Course_account_kbn = Utility.NullToZero(row.Item("Course_account_kbn"))
			obj.Quantity = Utility.NullToZeroD(row.Item("Quantity"))
			obj.Analysis_item_id1 = Utility.NullToZero(row.Item("Analysis_item_id1"))
			obj.Analysis_item_id2 = Utility.NullToZero(row.Item("Analysis_item_id2"))
			obj.Parent_account_item_id = Utility.NullToZero(row.Item("Parent_account_item_id"))
			obj.Code = Utility.NullToString(row.Item("Code"))
			obj.Pref = Utility.NullToString(row.Item("Pref"))
			obj.City = Utility.NullToString(row.Item("City"))
			ret.Add( obj )
		Next
		Return ret
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Account_analysis_viewTable
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_analysis_viewTable
		Dim strSQL As New System.Text.StringBuilder
		strSQL.Append("SELECT * FROM account_analysis_view")
		If whereSQL.Length > 0 Then
			strSQL.Append(" WHERE ")
			strSQL.Append(whereSQL)
		End If
		Dim table As DataTable = DataHandler.GetDataTable(strSQL.ToString)
		Dim ret As New Account_analysis_viewTable
		For Each row As DataRow In table.Rows
			' NewAccount_analysis_viewRow gives a row with the table's schema that is not yet part
			' of the table; only the AddAccount_analysis_viewRow call below puts it into the
			' returned table.
			Dim obj As Account_analysis_viewRow = ret.NewAccount_analysis_viewRow
			obj.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
			obj.Zip_code_home = Utility.NullToString(row.Item("Zip_code_home"))
			obj.Pay_date = Utility.NullToDate(row.Item("Pay_date"))
			obj.Advertise_id = Utility.NullToZero(row.Item("Advertise_id"))
			obj.Age = Utility.NullToZero(row.Item("Age"))
			obj.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
			obj.Account_line_id = Utility.NullToZero(row.Item("Account_line_id"))
			obj.Account_item_kbn = Utility.NullToZero(row.Item("Account_item_kbn"))
			obj.Treatment_id = Utility.NullToZero(row.Item("Treatment_id"))
			obj.Course_id = Utility.NullToZero(row.Item("Course_id"))
			obj.Goods_id = Utility.NullToZero(row.Item("Goods_id"))
			obj.Position_id = Utility.NullToZero(row.Item("Position_id"))
			obj.Position2_id = Utility.NullToZero(row.Item("Position2_id"))
			obj.Staff_id = Utility.NullToZero(row.Item("Staff_id"))
			obj.Staff2_id = Utility.NullToZero(row.Item("Staff2_id"))
			obj.Amount = Utility.NullToZeroD(row.Item("Amount"))
			obj.Amount_true = Utility.NullToZeroD(row.Item("Amount_true"))
			obj.Course_balance = Utility.NullToZeroD(row.Item("Course_balance"))
			obj.Course_account_kbn = Utility.NullToZero(row.Item("Course_account_kbn"))
			obj.Quantity = Utility.NullToZeroD(row.Item("Quantity"))
			obj.Analysis_item_id1 = Utility.NullToZero(row.Item("Analysis_item_id1"))
			obj.Analysis_item_id2 = Utility.NullToZero(row.Item("Analysis_item_id2"))
			obj.Parent_account_item_id = Utility.NullToZero(row.Item("Parent_account_item_id"))
			obj.Code = Utility.NullToString(row.Item("Code"))
			obj.Pref = Utility.NullToString(row.Item("Pref"))
			obj.City = Utility.NullToString(row.Item("City"))
			ret.AddAccount_analysis_viewRow( obj )
		Next
		Return ret
	End Function

	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' Uses the same whereSQL rules as GetByWhere, so the count agrees with the length of
	''' GetByWhere's list for the same filter.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder
		sql.Append("SELECT COUNT(*) FROM account_analysis_view ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Return DataHandler.GetScalar(sql.ToString)
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetPatientCountByWhere(ByVal whereSQL As String) As List(Of PatientCount)
		Dim strSQL As New System.Text.StringBuilder
		strSQL.Append("SELECT treatment_goods_kbn, account_item_id, account_item_code, count(*)")
		strSQL.Append(" FROM ( ")
		strSQL.Append(whereSQL)
		strSQL.Append(" ) AS A")
		strSQL.Append(" GROUP BY treatment_goods_kbn, account_item_id, account_item_code")
		Dim table As DataTable = DataHandler.GetDataTable(strSQL.ToString)
		Dim ret As New List(Of PatientCount)
		For Each row As DataRow In table.Rows
			Dim obj As New PatientCount
			' The integer from NullToZero is converted to the TreatmentGoods enum without a check,
			' so a value that is not a defined member is still stored.
			obj.treatment_goods_kbn = Utility.NullToZero(row.Item("treatment_goods_kbn"))
			obj.account_item_id = Utility.NullToZero(row.Item("account_item_id"))
			obj.account_item_code = Utility.NullToString(row.Item("account_item_code"))
			' count(*) has no alias, so the code reads it under the name "count"; if the database
			' names the column differently, row.Item throws.
			obj.patient_cnt = Utility.NullToZero(row.Item("count"))
			ret.Add(obj)
		Next
		Return ret
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetPatientCountByWhere2(ByVal sql As String) As List(Of PatientCount)
		Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
		Dim ret As New List(Of PatientCount)
		For Each row As DataRow In table.Rows
			Dim obj As New PatientCount
			obj.treatment_goods_kbn = Utility.NullToZero(row.Item("treatment_goods_kbn"))
			obj.account_item_id = Utility.NullToZero(row.Item("account_item_id"))
			obj.account_item_code = Utility.NullToString(row.Item("account_item_code"))
			obj.patient_cnt = 1
			obj.patient_id = Utility.NullToZero(row.Item("patient_id"))
			ret.Add(obj)
		Next
		Return ret
	End Function

	''' <summary>
	''' Result record shared by both count methods; patient_id is set only by
	''' GetPatientCountByWhere2 and stays 0 in GetPatientCountByWhere, where patient_cnt holds the
	''' grouped count.
	''' </summary>
	Public Class PatientCount
		Public treatment_goods_kbn As TreatmentGoods
		Public account_item_id As Integer
		Public account_item_code As String
		Public patient_cnt As Decimal
		Public patient_id As Integer
	End Class

End Class
End Namespace
