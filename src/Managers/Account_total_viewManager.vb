Imports Microsoft.VisualBasic
Imports System
Imports System.Text
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlTypes
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports System.Collections.Generic

Namespace Managers
	''' <summary>
	''' Quản lý thao tác dữ liệu với bảng/view 
	''' </summary>
	Public NotInheritable Class Account_total_viewManager

#Region "GetObject"
		''' <summary>
		''' Lấy mọi bản ghi
		''' </summary>
		''' <returns> Kiểu List - List(of Account_total_view)</returns>
		''' <remarks></remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select)> _
		Public Shared Function GetAll() As List(Of Account_total_view)
			' Only rows whose data_state differs from Deleted are returned. GetTable and CountAll
			' use the same filter, so lists, tables and counts stay consistent.
			Return Account_total_viewManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Lấy giá trị theo điều kiện lọc
		''' </summary>
		''' <param name="whereSQL">Mệnh đề WHERE của lệnh SELECT ko bao gồm từ WHERE</param>
		''' <returns> Kiểu List - List(of Account_total_view)</returns>
		''' <remarks></remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_total_view)
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM account_total_view")
			' whereSQL must not be Nothing, because Length is read on it. An empty string adds no
			' WHERE clause, so every row comes back, deleted ones included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New List(Of Account_total_view)
			For Each r As DataRow In dt.Rows
				Dim obj As New Account_total_view
				' These column mappings are repeated in GetTableByWhere. A column added or renamed
				' in the view must be changed in both places.
				obj.Pay_date = Utility.NullToDate(r.Item("Pay_date"))
				obj.Accounting_unit_id = Utility.NullToString(r.Item("Accounting_unit_id"))
				obj.Amount_total_at_true = Utility.NullToZeroD(r.Item("Amount_total_at_true"))
				obj.Amount_total_true = Utility.NullToZeroD(r.Item("Amount_total_true"))
				obj.Reservation_price_at_true = Utility.NullToZeroD(r.Item("Reservation_price_at_true"))
				obj.Reservation_price_true = Utility.NullToZeroD(r.Item("Reservation_price_true"))
				result.Add(obj)
			Next
			Return result
		End Function

		''' <summary>
		''' Return DataTable
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select)> _
		Public Shared Function GetTable() As Account_total_viewTable
			Return GetTableByWhere(String.Format("data_state <> {0}", _
				Utility.ToSqlValue(DataState.Deleted)))
		End Function


		''' <summary>
		''' Same query and mapping as GetByWhere, but the rows go into a typed
		''' Account_total_viewTable. whereSQL follows the same rules: it must not be Nothing, and an
		''' empty string means no filter.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_total_viewTable
			'Build SQL Statement
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM account_total_view")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			'Fill data to DataTable
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim result As New Account_total_viewTable
			For Each r As DataRow In dt.Rows
				Dim row As Account_total_viewRow = result.NewAccount_total_viewRow()
				row.Pay_date = Utility.NullToDate(r.Item("Pay_date"))
				row.Accounting_unit_id = Utility.NullToString(r.Item("Accounting_unit_id"))
				row.Amount_total_at_true = Utility.NullToZeroD(r.Item("Amount_total_at_true"))
				row.Amount_total_true = Utility.NullToZeroD(r.Item("Amount_total_true"))
				row.Reservation_price_at_true = Utility.NullToZeroD(r.Item("Reservation_price_at_true"))
				row.Reservation_price_true = Utility.NullToZeroD(r.Item("Reservation_price_true"))
				result.AddAccount_total_viewRow(row)
			Next
			'Return final result
			Return result
		End Function

#End Region

#Region "GetCount"
		''' <summary>
		''' Lấy số lượng kết quả trả về với điều kiện tất cả
		''' </summary>
		''' <returns>Kiểu số nguyên (Int32)</returns>
		''' <remarks></remarks>
		Public Shared Function CountAll() As Int32
			Return Account_total_viewManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Lấy số lượng kết quả trả về với điều kiện lọc
		''' </summary>
		''' <param name="whereSQL">Mệnh đề WHERE của lệnh SQL ko bao gồm từ WHERE</param>
		''' <returns>Kiểu số nguyên (Int32)</returns>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32
			Dim sql As New StringBuilder
			sql.Append("SELECT COUNT(*) FROM account_total_view ")
			' As in GetByWhere, an empty whereSQL counts every row, deleted ones included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' COUNT(*) always yields one number, even when no rows match, so the scalar is
			' converted directly.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function
#End Region



	End Class
End Namespace
