Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Read-only access to account_pointhistory_view: each query runs through DataHandler and copies
''' the result into business objects or a typed table, and all members are Shared, so no state
''' carries over between calls.
''' </summary>
Public NotInheritable Class Account_pointhistory_viewManager

    Public Sub New()
    End Sub

#Region "Custom Methods"
    ''' <summary>
    ''' The attribute lets ObjectDataSource-style designers list this as a select method; False
    ''' means it is not the default select.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Account_pointhistory_view)
        ' Hides soft-deleted rows by filtering on data_state, giving SELECT * FROM
        ' account_pointhistory_view WHERE data_state <> followed by the SQL literal that
        ' Utility.ToSqlValue renders for DataState.Deleted.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns one Account_pointhistory_view per row of the view, in the order the database returns
    ''' them; the list is empty, not Nothing, when nothing matches.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal [whereSQL] As String) As List(Of Account_pointhistory_view)
        ' whereSQL is appended verbatim as the condition, so it must be valid SQL for this view,
        ' with values already quoted by the caller, as GetAll does with Utility.ToSqlValue.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM account_pointhistory_view")
        ' Calling .Length means whereSQL must not be Nothing; an empty string adds no WHERE clause
        ' and returns every row, including those with the deleted data_state.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The whole result is loaded into a DataTable before mapping, so memory grows with the
        ' number of rows matched.
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim ds As New List(Of Account_pointhistory_view)
        'データテーブルからビジネスオブジェクトへ入れ込む
        For Each row As DataRow In dt.Rows
            ' Columns are read by name, so the property list must match the view's column names;
            ' DataRow.Item throws ArgumentException when a named column is missing from the
            ' result.
            Dim obj As New Account_pointhistory_view
            ' CType to an enum does not check the value, so a code with no matching
            ' AccountPointhistoryKbn member is kept as a bare number.
            obj.Data_kbn = CType(Utility.NullToZero(row.Item("Data_kbn")), AccountPointhistoryKbn)
            obj.Data_id = Utility.NullToZero(row.Item("Data_id"))
            obj.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
            ' Dates, strings, decimals, booleans and integers each go through the Utility
            ' converter for that target type before assignment; keep the converter matched to the
            ' property type when adding columns.
            obj.Pay_date = Utility.NullToDate(row.Item("Pay_date"))
            obj.Pay_time = Utility.NullToString(row.Item("Pay_time"))
            obj.Advertise_id = Utility.NullToZero(row.Item("Advertise_id"))
            obj.Amount_total_at = Utility.NullToZeroD(row.Item("Amount_total_at"))
            obj.Amount_total_tax = Utility.NullToZeroD(row.Item("Amount_total_tax"))
            obj.Amount_total = Utility.NullToZeroD(row.Item("Amount_total"))
            obj.Amount_total_at_true = Utility.NullToZeroD(row.Item("Amount_total_at_true"))
            obj.Amount_total_tax_true = Utility.NullToZeroD(row.Item("Amount_total_tax_true"))
            obj.Amount_total_true = Utility.NullToZeroD(row.Item("Amount_total_true"))
            obj.Course_balance_total = Utility.NullToZeroD(row.Item("Course_balance_total"))
            obj.Amount_deposit = Utility.NullToZeroD(row.Item("Amount_deposit"))
            obj.Amount_receipt_uncollect = Utility.NullToZeroD(row.Item("Amount_receipt_uncollect"))
            obj.Amount_receipt_all = Utility.NullToZeroD(row.Item("Amount_receipt_all"))
            obj.Amount_cash = Utility.NullToZeroD(row.Item("Amount_cash"))
            obj.Amount_point_appropriation = Utility.NullToZeroD(row.Item("Amount_point_appropriation"))
            obj.Amount_bank = Utility.NullToZeroD(row.Item("Amount_bank"))
            obj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_cash"))
            obj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_bank"))
            obj.Amount_deposit_appropriation_card = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_card"))
            obj.Amount_card_total = Utility.NullToZeroD(row.Item("Amount_card_total"))
            obj.Uncollect_payment_date = Utility.NullToDate(row.Item("Uncollect_payment_date"))
            obj.Amount_uncollect = Utility.NullToZeroD(row.Item("Amount_uncollect"))
            obj.Amount_pay_all = Utility.NullToZeroD(row.Item("Amount_pay_all"))
            ' Tempreg_flag is the only column read through NullToBool; a column whose database
            ' type is not boolean-compatible would need a different converter.
            obj.Tempreg_flag = Utility.NullToBool(row.Item("Tempreg_flag"))
            obj.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
            obj.Amount_add_tax = Utility.NullToZeroD(row.Item("Amount_add_tax"))
            ' As with Data_kbn, out-of-range Point_kbn codes pass through the enum cast unchanged.
            obj.Point_kbn = CType(Utility.NullToZero(row.Item("Point_kbn")), PointKbn)
            obj.Point_cash = Utility.NullToZeroD(row.Item("Point_cash"))
            obj.Point_bank = Utility.NullToZeroD(row.Item("Point_bank"))
            obj.Point_card = Utility.NullToZeroD(row.Item("Point_card"))
            obj.Point_introduce = Utility.NullToZeroD(row.Item("Point_introduce"))
            obj.Point_birthmonth = Utility.NullToZeroD(row.Item("Point_birthmonth"))
            obj.Point_appropriation = Utility.NullToZeroD(row.Item("Point_appropriation"))
            obj.Point_regulation = Utility.NullToZeroD(row.Item("Point_regulation"))
            obj.Point_all = Utility.NullToZeroD(row.Item("Point_all"))
            obj.Account_remarks = Utility.NullToString(row.Item("Account_remarks"))
            obj.Point_remarks = Utility.NullToString(row.Item("Point_remarks"))
            ' Rows are added in the order read, so any ORDER BY put in whereSQL carries through to
            ' the list.
            ds.Add(obj)
        Next
        ' The caller owns the returned list; nothing is cached here, so each call queries the
        ' database again.
        Return ds
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Account_pointhistory_viewTable
        ' Uses the same data_state filter as GetAll, so GetAll and GetTable return the same rows
        ' in two different shapes.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Same query and mapping as GetByWhere, but rows go into the typed
    ''' Account_pointhistory_viewTable, which suits DataTable-based binding; column changes must be
    ''' made in both methods.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal [whereSQL] As String) As Account_pointhistory_viewTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM account_pointhistory_view")
        ' Same rules as GetByWhere: whereSQL must not be Nothing, and an empty string removes the
        ' filter completely.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim ds As New Account_pointhistory_viewTable
        'データテーブルからビジネスオブジェクトへ入れ込む
        For Each row As DataRow In dt.Rows
            ' NewAccount_pointhistory_viewRow builds a row with the table's schema but leaves it
            ' out of Rows until it is added at the end of the loop body.
            Dim obj As Account_pointhistory_viewRow = ds.NewAccount_pointhistory_viewRow
            obj.Data_kbn = CType(Utility.NullToZero(row.Item("Data_kbn")), AccountPointhistoryKbn)
            obj.Data_id = Utility.NullToZero(row.Item("Data_id"))
            obj.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
            obj.Pay_date = Utility.NullToDate(row.Item("Pay_date"))
            obj.Pay_time = Utility.NullToString(row.Item("Pay_time"))
            obj.Advertise_id = Utility.NullToZero(row.Item("Advertise_id"))
            obj.Amount_total_at = Utility.NullToZeroD(row.Item("Amount_total_at"))
            obj.Amount_total_tax = Utility.NullToZeroD(row.Item("Amount_total_tax"))
            obj.Amount_total = Utility.NullToZeroD(row.Item("Amount_total"))
            obj.Amount_total_at_true = Utility.NullToZeroD(row.Item("Amount_total_at_true"))
            obj.Amount_total_tax_true = Utility.NullToZeroD(row.Item("Amount_total_tax_true"))
            obj.Amount_total_true = Utility.NullToZeroD(row.Item("Amount_total_true"))
            obj.Course_balance_total = Utility.NullToZeroD(row.Item("Course_balance_total"))
            obj.Amount_deposit = Utility.NullToZeroD(row.Item("Amount_deposit"))
            obj.Amount_receipt_uncollect = Utility.NullToZeroD(row.Item("Amount_receipt_uncollect"))
            obj.Amount_receipt_all = Utility.NullToZeroD(row.Item("Amount_receipt_all"))
            obj.Amount_cash = Utility.NullToZeroD(row.Item("Amount_cash"))
            obj.Amount_point_appropriation = Utility.NullToZeroD(row.Item("Amount_point_appropriation"))
            obj.Amount_bank = Utility.NullToZeroD(row.Item("Amount_bank"))
            obj.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_cash"))
            obj.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_bank"))
            obj.Amount_deposit_appropriation_card = Utility.NullToZeroD(row.Item("Amount_deposit_appropriation_card"))
            obj.Amount_card_total = Utility.NullToZeroD(row.Item("Amount_card_total"))
            obj.Uncollect_payment_date = Utility.NullToDate(row.Item("Uncollect_payment_date"))
            obj.Amount_uncollect = Utility.NullToZeroD(row.Item("Amount_uncollect"))
            obj.Amount_pay_all = Utility.NullToZeroD(row.Item("Amount_pay_all"))
            obj.Tempreg_flag = Utility.NullToBool(row.Item("Tempreg_flag"))
            obj.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
            obj.Amount_add_tax = Utility.NullToZeroD(row.Item("Amount_add_tax"))
            ' Column order here mirrors GetByWhere so the two mappings can be compared line by
            ' line.
            obj.Point_kbn = CType(Utility.NullToZero(row.Item("Point_kbn")), PointKbn)
            obj.Point_cash = Utility.NullToZeroD(row.Item("Point_cash"))
            obj.Point_bank = Utility.NullToZeroD(row.Item("Point_bank"))
            obj.Point_card = Utility.NullToZeroD(row.Item("Point_card"))
            obj.Point_introduce = Utility.NullToZeroD(row.Item("Point_introduce"))
            obj.Point_birthmonth = Utility.NullToZeroD(row.Item("Point_birthmonth"))
            obj.Point_appropriation = Utility.NullToZeroD(row.Item("Point_appropriation"))
            obj.Point_regulation = Utility.NullToZeroD(row.Item("Point_regulation"))
            obj.Point_all = Utility.NullToZeroD(row.Item("Point_all"))
            obj.Account_remarks = Utility.NullToString(row.Item("Account_remarks"))
            obj.Point_remarks = Utility.NullToString(row.Item("Point_remarks"))
            ' Adding after all fields are set puts each row into the table fully filled; a
            ' converter exception earlier in the body leaves that row out and stops the load.
            ds.AddAccount_pointhistory_viewRow(obj)
        Next
        Return ds
    End Function

    Public Shared Function CountAll() As Integer
        ' Counts the rows GetAll would return, using the same data_state filter without loading
        ' them.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Takes the same whereSQL rules as GetByWhere; for example, CountByWhere("patient_id = 5")
    ''' runs SELECT COUNT(*) FROM account_pointhistory_view  WHERE patient_id = 5.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal [whereSQL] As String) As Integer
        Dim sql As New StringBuilder
        ' The trailing space here plus the leading space of " WHERE " produce a double space,
        ' which SQL ignores.
        sql.Append("SELECT COUNT(*) FROM account_pointhistory_view ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' COUNT(*) always returns one value, 0 when no rows match, and CInt converts the scalar
        ' object to Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region

End Class
End Namespace
