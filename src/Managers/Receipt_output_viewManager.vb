Option Explicit On
Option Strict On

Imports System
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Reads rows of the receipt_output_view database view and turns them into Receipt_output_view
    ''' objects, a typed Receipt_output_viewTable, or a row count. Each method builds a SELECT as
    ''' text, runs it through DataHandler, and copies every column by hand, using the
    ''' Utility.NullTo* helpers so that database NULLs become 0, empty strings or a default date.
    ''' The parameterless methods (GetAll, GetTable, CountAll) only add a filter that leaves out
    ''' rows whose data_state is Deleted, then hand off to their ByWhere counterpart. The ByWhere
    ''' methods apply only what the caller passes. The class holds no state, so calls can be made in
    ''' any order.
    ''' </summary>
    Public NotInheritable Class Receipt_output_viewManager

        ''' <summary>
        ''' Returns a Receipt_output_view object matching the search criteria.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_receipt_sum_id As Integer, ByVal insurance_combi_id As Integer, ByVal examination_month As String) As Receipt_output_view
            ' All three key parts must match, so one call returns at most the row for that sum id,
            ' insurance combination and examination month.
            Dim where As New StringBuilder()

            ' The key values are passed through Utility.ToSqlValue before being spliced into the
            ' SQL text, so the string argument is never inserted into the statement directly.
            where.Append("SELECT * FROM receipt_output_view WHERE ")

            ' primary key(s)
            where.Append(String.Format("division_receipt_sum_id = {0}", Utility.ToSqlValue(division_receipt_sum_id)))
            where.Append(String.Format(" AND insurance_combi_id = {0}", Utility.ToSqlValue(insurance_combi_id)))
            where.Append(String.Format(" AND examination_month = {0}", Utility.ToSqlValue(examination_month)))

            ' Rows marked Deleted are treated as absent, so a logically deleted record returns
            ' Nothing here even though it is still in the view.
            where.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dtResult As DataTable = DataHandler.GetDataTable(where.ToString)

            ' If nothing matches, the result is Nothing rather than an empty object, so callers
            ' must check for Nothing before reading properties.
            If dtResult.Rows.Count = 0 Then

                Return Nothing
            Else
                ' Only the first row is read. If the view ever produced more than one row for the
                ' key, the rest would be ignored, and which row counts as first depends on the
                ' database because the query has no ORDER BY.
                Dim row As DataRow = dtResult.Rows(0)
                Dim result As New Receipt_output_view

                ' NullToZero turns a NULL column into 0, so a missing id and an id of 0 look the
                ' same to the caller.
                result.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                result.Patient_id = Utility.NullToZero(row("Patient_id"))
                result.Medical_no = Utility.NullToString(row("Medical_no"))
                result.Insurer_first_name = Utility.NullToString(row("Insurer_first_name"))
                result.Insurer_last_name = Utility.NullToString(row("Insurer_last_name"))
                result.Insurer_no = Utility.NullToString(row("Insurer_no"))
                result.Rate = Utility.NullToZero(row("Rate"))
                result.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
                result.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
                result.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
                result.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
                result.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
                result.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
                result.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                result.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                ' The integer column is cast straight to the enum with no range check, so a NULL
                ' becomes the enum's 0 value and an unknown number passes through as an unnamed
                ' enum value.
                result.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), EnumsReceipt.InsuranceKind)
                ' NullToZeroD is used for the score and amount columns, so they keep their
                ' fractional part instead of being read as integers.
                result.Total_score = Utility.NullToZeroD(row("Total_score"))
                result.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
                result.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
                result.Fault_kbn = CType(Utility.NullToZero(row("Fault_kbn")), EnumsReceipt.FaultKbn)
                result.Nissu_count_flg = CType(Utility.NullToZero(row("Nissu_count_flg")), EnumsReceipt.NissuCountflg)
                result.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                result.Examination_month = Utility.NullToString(row("Examination_month"))
                result.Examination_date = Utility.NullToDate(row("Examination_date"))
                Return result
            End If
        End Function

        'Receipt_Search用　-------------------
        ''' <summary>
        ''' Returns all Receipt_output_view objects.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Receipt_output_view)
            ' Delegates to GetByWhere with the same not-deleted filter that GetByPrimaryKey
            ' applies.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns a collection of all Receipt_output_view objects matching the search criteria.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_output_view)
            ' whereSQL must not be Nothing, because its Length is read. An empty string gives the
            ' whole view with no WHERE clause, and that includes Deleted rows.
            Dim sql As New StringBuilder()

            sql.Append("SELECT * FROM receipt_output_view")

            ' The caller's text is appended as is after WHERE, so it must be a complete SQL
            ' condition that uses the view's column names.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' Execute the query
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim results As New List(Of Receipt_output_view)
            ' One object is built for each returned row, in the order the database returns them.
            ' No rows gives an empty list, never Nothing.
            For Each row As DataRow In table.Rows
                Dim result As New Receipt_output_view
                result.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                result.Patient_id = Utility.NullToZero(row("Patient_id"))
                result.Medical_no = Utility.NullToString(row("Medical_no"))
                result.Insurer_first_name = Utility.NullToString(row("Insurer_first_name"))
                result.Insurer_last_name = Utility.NullToString(row("Insurer_last_name"))
                result.Insurer_no = Utility.NullToString(row("Insurer_no"))
                result.Rate = Utility.NullToZero(row("Rate"))
                result.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
                result.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
                result.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
                result.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
                result.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
                result.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
                result.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                result.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                result.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), EnumsReceipt.InsuranceKind)
                result.Total_score = Utility.NullToZeroD(row("Total_score"))
                result.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
                result.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
                result.Fault_kbn = CType(Utility.NullToZero(row("Fault_kbn")), EnumsReceipt.FaultKbn)
                result.Nissu_count_flg = CType(Utility.NullToZero(row("Nissu_count_flg")), EnumsReceipt.NissuCountflg)
                result.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                result.Examination_month = Utility.NullToString(row("Examination_month"))
                result.Examination_date = Utility.NullToDate(row("Examination_date"))
                results.Add(result)
            Next
            Return results
        End Function

        ''' <summary>
        ''' Returns a Receipt_output_viewTable of all rows that are not deleted.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Receipt_output_viewTable
            ' Same not-deleted filter as GetAll, but the result is the typed table instead of a
            ' list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns a Receipt_output_viewTable matching the search criteria.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Receipt_output_viewTable
            ' Builds the same query as GetByWhere, so an empty whereSQL again returns every row
            ' including Deleted ones.
            Dim sql As New StringBuilder()

            sql.Append("SELECT * FROM receipt_output_view")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' Execute the query
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim results As New Receipt_output_viewTable
            For Each row As DataRow In table.Rows
                ' NewReceipt_output_viewRow only creates a row that matches the table's schema.
                ' The row is not part of the table until AddReceipt_output_viewRow is called
                ' below.
                Dim result As Receipt_output_viewRow = results.NewReceipt_output_viewRow()
                result.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                result.Patient_id = Utility.NullToZero(row("Patient_id"))
                result.Medical_no = Utility.NullToString(row("Medical_no"))
                result.Insurer_first_name = Utility.NullToString(row("Insurer_first_name"))
                result.Insurer_last_name = Utility.NullToString(row("Insurer_last_name"))
                result.Insurer_no = Utility.NullToString(row("Insurer_no"))
                result.Rate = Utility.NullToZero(row("Rate"))
                result.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
                result.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
                result.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
                result.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
                result.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
                result.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
                result.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                result.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                result.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), EnumsReceipt.InsuranceKind)
                result.Total_score = Utility.NullToZeroD(row("Total_score"))
                result.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
                result.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
                result.Fault_kbn = CType(Utility.NullToZero(row("Fault_kbn")), EnumsReceipt.FaultKbn)
                result.Nissu_count_flg = CType(Utility.NullToZero(row("Nissu_count_flg")), EnumsReceipt.NissuCountflg)
                result.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                result.Examination_month = Utility.NullToString(row("Examination_month"))
                result.Examination_date = Utility.NullToDate(row("Examination_date"))
                ' Without this call the filled row would stay detached and the returned table
                ' would be empty.
                results.AddReceipt_output_viewRow(result)
            Next
            Return results
        End Function

        ''' <summary>
        ''' Returns the total number of Receipt_output_view objects.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts with the not-deleted filter, so the number matches the length of the list
            ' GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns the number of all Receipt_output_view objects matching the search criteria.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()

            ' The trailing space here plus the leading space of " WHERE " gives a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM receipt_output_view ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' CInt converts the single scalar the COUNT query returns. An empty whereSQL counts
            ' every row, Deleted ones included.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#Region "保険者合計作成"
        ''' <summary>
        ''' Builds the per-insurer summary query. It selects an explicit column list instead of *,
        ''' adds a normalised insurer number, and applies only the caller's whereSQL, so Deleted
        ''' rows are included unless the caller filters them out.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetInsuranceSummary(ByVal whereSQL As String) As List(Of Receipt_output_view)
            Dim sql As New StringBuilder()
            sql.Append("SELECT ")
            sql.Append("Division_receipt_sum_id, ")
            sql.Append("Patient_id, ")
            sql.Append("Medical_no, ")
            sql.Append("Insurer_first_name, ")
            sql.Append("Insurer_last_name, ")
            sql.Append("Insurer_no, ")
            sql.Append("Insurance_combi_id, ")
            sql.Append("Primary_patient_insurance_id, ")
            sql.Append("Patient_public_money_id1, ")
            sql.Append("Patient_public_money_id2, ")
            sql.Append("Patient_public_money_id3, ")
            sql.Append("Patient_public_money_id4, ")
            sql.Append("Treatment_user_id, ")
            sql.Append("Treatment_user_name, ")
            sql.Append("Insurance_kind, ")
            sql.Append("Total_score, ")
            sql.Append("Burden_amount, ")
            sql.Append("Limit_amount_flg, ")
            sql.Append("Fault_kbn, ")
            sql.Append("Fault_examination_month, ")
            sql.Append("Examination_month, ")
            sql.Append("Examination_date, ")
            ' Insurer_no_six_figure reduces insurer numbers to six characters. A 6-character
            ' number is kept. An 8-character number keeps characters 3 to 8 (SUBSTR is 1-based),
            ' so "12345678" becomes "345678". Any other length is returned unchanged.
            sql.Append("CASE LENGTH(Insurer_no) ")
            sql.Append("WHEN 6 THEN Insurer_no ")
            sql.Append("WHEN 8 THEN SUBSTR(Insurer_no, 3, 6) ")
            sql.Append("ELSE Insurer_no ")
            sql.Append(" END ")
            sql.Append("AS Insurer_no_six_figure ")
            sql.Append("FROM receipt_output_view")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The mapping below may only read columns named in the select list above, because
            ' indexing a DataRow by a column that is not in the result throws.
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim results As New List(Of Receipt_output_view)
            For Each row As DataRow In table.Rows
                Dim result As New Receipt_output_view
                ' Rate and Nissu_count_flg are neither selected nor assigned here, so those
                ' properties keep whatever value a new Receipt_output_view starts with.
                result.Division_receipt_sum_id = Utility.NullToZero(row("Division_receipt_sum_id"))
                result.Patient_id = Utility.NullToZero(row("Patient_id"))
                result.Medical_no = Utility.NullToString(row("Medical_no"))
                result.Insurer_first_name = Utility.NullToString(row("Insurer_first_name"))
                result.Insurer_last_name = Utility.NullToString(row("Insurer_last_name"))
                result.Insurer_no = Utility.NullToString(row("Insurer_no"))
                result.Insurance_combi_id = Utility.NullToZero(row("Insurance_combi_id"))
                result.Primary_patient_insurance_id = Utility.NullToZero(row("Primary_patient_insurance_id"))
                result.Patient_public_money_id1 = Utility.NullToZero(row("Patient_public_money_id1"))
                result.Patient_public_money_id2 = Utility.NullToZero(row("Patient_public_money_id2"))
                result.Patient_public_money_id3 = Utility.NullToZero(row("Patient_public_money_id3"))
                result.Patient_public_money_id4 = Utility.NullToZero(row("Patient_public_money_id4"))
                result.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                result.Treatment_user_name = Utility.NullToString(row("Treatment_user_name"))
                result.Insurance_kind = CType(Utility.NullToZero(row("Insurance_kind")), EnumsReceipt.InsuranceKind)
                result.Total_score = Utility.NullToZeroD(row("Total_score"))
                result.Burden_amount = Utility.NullToZeroD(row("Burden_amount"))
                result.Limit_amount_flg = Utility.NullToZero(row("Limit_amount_flg"))
                result.Fault_kbn = CType(Utility.NullToZero(row("Fault_kbn")), EnumsReceipt.FaultKbn)
                result.Fault_examination_month = Utility.NullToString(row("Fault_examination_month"))
                result.Examination_month = Utility.NullToString(row("Examination_month"))
                result.Examination_date = Utility.NullToDate(row("Examination_date"))
                results.Add(result)
            Next
            ' Returns an empty list when no row matches.
            Return results
        End Function

#End Region

    End Class
End Namespace
