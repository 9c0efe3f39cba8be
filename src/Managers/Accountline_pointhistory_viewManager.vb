' Reads rows of the accountline_pointhistory_view database view and returns them in one of three
' shapes: a generic list of Accountline_pointhistory_view objects, a typed
' Accountline_pointhistory_viewTable, or a row count. Each shape has a pair of methods. The
' parameterless one filters out rows whose data_state equals DataState.Deleted, and the ByWhere
' one appends the caller's SQL condition after WHERE. All queries go through DataHandler. The two
' row-reading methods copy the same columns with the same Utility conversions, so a column added
' to the view must be mapped in both loops to appear in both shapes.
Option Explicit On

Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Holds no state because every member is Shared, and NotInheritable stops the query helpers from
''' being extended by subclassing.
''' </summary>
Public NotInheritable Class Accountline_pointhistory_viewManager

	''' <summary>
	''' Has an empty body, so callers use the Shared methods without ever creating an instance.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Accountline_pointhistory_viewの全データを取得します。
	''' </summary>
	''' <returns>Generic List(Of Accountline_pointhistory_view)</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Accountline_pointhistory_view)
		' Builds the condition data_state <> value, with DataState.Deleted formatted by
		' Utility.ToSqlValue, so soft-deleted rows are left out. GetTable and CountAll build the
		' same text, so the three stay consistent only while they are changed together.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' 指定された条件に当てはまるAccountline_pointhistory_viewのデータを取得します。
	''' </summary>
	''' <param name="whereSQL">条件(SQL)</param>
	''' <returns>Generic List(Of Accountline_pointhistory_view)</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Accountline_pointhistory_view)
		' The caller's condition text is appended verbatim, so it must be a complete SQL condition
		' for this view, with real column names and without the WHERE keyword.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM accountline_pointhistory_view")
		' An empty string skips the WHERE clause and returns every row, deleted ones included.
		' Nothing is not handled and fails on the Length call with a NullReferenceException.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' One call loads the whole result into a DataTable before any mapping starts, so a large
		' unfiltered result is held in memory twice: once in the table and once in the list.
		Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

		Dim list As New List(Of Accountline_pointhistory_view)
		' Objects are added in the order the rows arrive, and with no ORDER BY in the query that
		' order is whatever the database returns. A result with no rows gives an empty list, never
		' Nothing.
		For Each row As DataRow In table.Rows
			Dim obj As Accountline_pointhistory_view = New Accountline_pointhistory_view

			' Each column is read by name, so the view must expose every name used below. A
			' missing one makes the DataRow indexer throw ArgumentException and the whole call
			' fails. The number is cast straight to the enum, so a stored value with no matching
			' member still comes through as that number.
			obj.Data_kbn = CType(Utility.NullToZero(row("Data_kbn")), AccountPointhistoryKbn)
			obj.Data_id = Utility.NullToZero(row("Data_id"))
			obj.Patient_id = Utility.NullToZero(row("Patient_id"))
			' Date and text columns go through their own Utility helpers, so their null handling
			' is decided there rather than by the zero default used for the numeric columns.
			obj.Pay_date = Utility.NullToDate(row("Pay_date"))
			obj.Pay_time = Utility.NullToString(row("Pay_time"))
			obj.Advertise_id = Utility.NullToZero(row("Advertise_id"))
			obj.Advertise_name = Utility.NullToString(row("Advertise_name"))
			' Amount, quantity, rate, discount and point columns use NullToZeroD, while id and
			' kind columns use NullToZero. A new column should use the same helper as the existing
			' columns of its kind.
			obj.Amount_total_at = Utility.NullToZeroD(row("Amount_total_at"))
			obj.Amount_total_tax = Utility.NullToZeroD(row("Amount_total_tax"))
			obj.Amount_total = Utility.NullToZeroD(row("Amount_total"))
			obj.Amount_total_at_true = Utility.NullToZeroD(row("Amount_total_at_true"))
			obj.Amount_total_tax_true = Utility.NullToZeroD(row("Amount_total_tax_true"))
			obj.Amount_total_true = Utility.NullToZeroD(row("Amount_total_true"))
			obj.Amount_deposit = Utility.NullToZeroD(row("Amount_deposit"))
			obj.Amount_receipt_uncollect = Utility.NullToZeroD(row("Amount_receipt_uncollect"))
			obj.Amount_receipt_all = Utility.NullToZeroD(row("Amount_receipt_all"))
			obj.Amount_cash = Utility.NullToZeroD(row("Amount_cash"))
			obj.Amount_point_appropriation = Utility.NullToZeroD(row("Amount_point_appropriation"))
			obj.Amount_bank = Utility.NullToZeroD(row("Amount_bank"))
			obj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row("Amount_deposit_appropriation_cash"))
			obj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row("Amount_deposit_appropriation_bank"))
			obj.Amount_deposit_appropriation_card = Utility.NullToZeroD(row("Amount_deposit_appropriation_card"))
			obj.Amount_card_total = Utility.NullToZeroD(row("Amount_card_total"))
			obj.Amount_uncollect = Utility.NullToZeroD(row("Amount_uncollect"))
			obj.Amount_pay_all = Utility.NullToZeroD(row("Amount_pay_all"))
			' Tempreg_flag is the only column converted with NullToBool.
			obj.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
			obj.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
			obj.Amount_add_tax = Utility.NullToZeroD(row("Amount_add_tax"))
			obj.Account_line_id = Utility.NullToZero(row("Account_line_id"))
			obj.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), AccountItemKbn)
			obj.Treatment_id = Utility.NullToZero(row("Treatment_id"))
			obj.Course_id = Utility.NullToZero(row("Course_id"))
			obj.Goods_id = Utility.NullToZero(row("Goods_id"))
			obj.Actions_id = Utility.NullToZero(row("Actions_id"))
			obj.Actions_name = Utility.NullToString(row("Actions_name"))
			obj.Quantity = Utility.NullToZeroD(row("Quantity"))
			obj.Staff_id = Utility.NullToZero(row("Staff_id"))
			obj.Amount = Utility.NullToZeroD(row("Amount"))
			obj.Amount_true = Utility.NullToZeroD(row("Amount_true"))
			obj.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), CourseAccountKbn)
			obj.Amount_before = Utility.NullToZeroD(row("Amount_before"))
			obj.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
			obj.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
			obj.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
			obj.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
			obj.Point_kbn = CType(Utility.NullToZero(row("Point_kbn")), PointKbn)
			obj.Point_cash = Utility.NullToZeroD(row("Point_cash"))
			obj.Point_bank = Utility.NullToZeroD(row("Point_bank"))
			obj.Point_card = Utility.NullToZeroD(row("Point_card"))
			obj.Point_introduce = Utility.NullToZeroD(row("Point_introduce"))
			obj.Point_birthmonth = Utility.NullToZeroD(row("Point_birthmonth"))
			obj.Point_appropriation = Utility.NullToZeroD(row("Point_appropriation"))
			obj.Point_regulation = Utility.NullToZeroD(row("Point_regulation"))
			obj.Point_all = Utility.NullToZeroD(row("Point_all"))

			list.Add(obj)
		Next

		Return list
	End Function

	''' <summary>
	''' Accountline_pointhistory_viewの全データを取得します。
	''' </summary>
	''' <returns>Accountline_pointhistory_viewTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Accountline_pointhistory_viewTable
		' Applies the same soft-delete filter as GetAll, but returns the rows in a typed table
		' instead of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	''' <summary>
	''' 指定された条件に当てはまるAccountline_pointhistory_viewのデータを取得します。
	''' </summary>
	''' <param name="whereSQL">条件(SQL)</param>
	''' <returns>Accountline_pointhistory_viewTable</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Accountline_pointhistory_viewTable
		' Builds the same SELECT as GetByWhere, so an empty string and Nothing behave the same way
		' here.
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM accountline_pointhistory_view")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' The typed table starts empty, so a query with no rows returns it empty rather than
        ' Nothing.
        Dim tableObj As Accountline_pointhistory_viewTable = New Accountline_pointhistory_viewTable
		For Each row As DataRow In table.Rows
			' The new row has the typed table's schema but is not yet part of the table. It joins
			' the table's Rows only at the Add call, after every column is set.
			Dim rowObj As Accountline_pointhistory_viewRow = tableObj.NewAccountline_pointhistory_viewRow

			' This column-to-field mapping repeats the list loop in GetByWhere line for line.
			' Change both together or the two shapes will drift apart.
			rowObj.Data_kbn = CType(Utility.NullToZero(row("Data_kbn")), AccountPointhistoryKbn)
			rowObj.Data_id = Utility.NullToZero(row("Data_id"))
			rowObj.Patient_id = Utility.NullToZero(row("Patient_id"))
			rowObj.Pay_date = Utility.NullToDate(row("Pay_date"))
			rowObj.Pay_time = Utility.NullToString(row("Pay_time"))
			rowObj.Advertise_id = Utility.NullToZero(row("Advertise_id"))
			rowObj.Advertise_name = Utility.NullToString(row("Advertise_name"))
			rowObj.Amount_total_at = Utility.NullToZeroD(row("Amount_total_at"))
			rowObj.Amount_total_tax = Utility.NullToZeroD(row("Amount_total_tax"))
			rowObj.Amount_total = Utility.NullToZeroD(row("Amount_total"))
			rowObj.Amount_total_at_true = Utility.NullToZeroD(row("Amount_total_at_true"))
			rowObj.Amount_total_tax_true = Utility.NullToZeroD(row("Amount_total_tax_true"))
			rowObj.Amount_total_true = Utility.NullToZeroD(row("Amount_total_true"))
			rowObj.Amount_deposit = Utility.NullToZeroD(row("Amount_deposit"))
			rowObj.Amount_receipt_uncollect = Utility.NullToZeroD(row("Amount_receipt_uncollect"))
			rowObj.Amount_receipt_all = Utility.NullToZeroD(row("Amount_receipt_all"))
			rowObj.Amount_cash = Utility.NullToZeroD(row("Amount_cash"))
			rowObj.Amount_point_appropriation = Utility.NullToZeroD(row("Amount_point_appropriation"))
			rowObj.Amount_bank = Utility.NullToZeroD(row("Amount_bank"))
			rowObj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row("Amount_deposit_appropriation_cash"))
			rowObj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row("Amount_deposit_appropriation_bank"))
			rowObj.Amount_deposit_appropriation_card = Utility.NullToZeroD(row("Amount_deposit_appropriation_card"))
			rowObj.Amount_card_total = Utility.NullToZeroD(row("Amount_card_total"))
			rowObj.Amount_uncollect = Utility.NullToZeroD(row("Amount_uncollect"))
			rowObj.Amount_pay_all = Utility.NullToZeroD(row("Amount_pay_all"))
			rowObj.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
			rowObj.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
			rowObj.Amount_add_tax = Utility.NullToZeroD(row("Amount_add_tax"))
			rowObj.Account_line_id = Utility.NullToZero(row("Account_line_id"))
			rowObj.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), AccountItemKbn)
			rowObj.Treatment_id = Utility.NullToZero(row("Treatment_id"))
			rowObj.Course_id = Utility.NullToZero(row("Course_id"))
			rowObj.Goods_id = Utility.NullToZero(row("Goods_id"))
			rowObj.Actions_id = Utility.NullToZero(row("Actions_id"))
			rowObj.Actions_name = Utility.NullToString(row("Actions_name"))
			rowObj.Quantity = Utility.NullToZeroD(row("Quantity"))
			rowObj.Staff_id = Utility.NullToZero(row("Staff_id"))
			rowObj.Amount = Utility.NullToZeroD(row("Amount"))
			rowObj.Amount_true = Utility.NullToZeroD(row("Amount_true"))
			rowObj.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), CourseAccountKbn)
			rowObj.Amount_before = Utility.NullToZeroD(row("Amount_before"))
			rowObj.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
			rowObj.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
			rowObj.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
			rowObj.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
			rowObj.Point_kbn = CType(Utility.NullToZero(row("Point_kbn")), PointKbn)
			rowObj.Point_cash = Utility.NullToZeroD(row("Point_cash"))
			rowObj.Point_bank = Utility.NullToZeroD(row("Point_bank"))
			rowObj.Point_card = Utility.NullToZeroD(row("Point_card"))
			rowObj.Point_introduce = Utility.NullToZeroD(row("Point_introduce"))
			rowObj.Point_birthmonth = Utility.NullToZeroD(row("Point_birthmonth"))
			rowObj.Point_appropriation = Utility.NullToZeroD(row("Point_appropriation"))
			rowObj.Point_regulation = Utility.NullToZeroD(row("Point_regulation"))
			rowObj.Point_all = Utility.NullToZeroD(row("Point_all"))

			tableObj.AddAccountline_pointhistory_viewRow(rowObj)
		Next

		Return tableObj
	End Function

	''' <summary>
	''' Counts the same non-deleted rows that GetAll and GetTable return, without fetching any row
	''' data.
	''' </summary>
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder
		sql.Append("SELECT COUNT(*) FROM accountline_pointhistory_view ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' CInt converts GetScalar's result and throws if the value cannot become an Integer.
		' COUNT(*) always yields a single number, so for a valid condition the result is zero or
		' more.
		Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function

End Class
End Namespace
