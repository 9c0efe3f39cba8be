' Reads the receipt_output_dtl_view view and copies each returned row, column by column, into
' Receipt_output_dtl_view objects or into rows of a Receipt_output_dtl_viewTable. Every query is
' built as SQL text in a StringBuilder and run through DataHandler.GetDataTable, or through
' GetScalar for counts. The parameterless methods GetAll, GetTable and CountAll pass a data_state
' condition that excludes Deleted rows to their ...ByWhere counterparts. The ...ByWhere methods
' apply only the condition the caller passes. GetDivisionReceipt runs a variant query that
' replaces Division_code with a computed sort key, and the class keeps no state, so its methods
' can be called in any order.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' レセプト出力レイアウト明細ビュー　のデータベースにアクセスするクラスです。
    ''' </summary>
    Public NotInheritable Class Receipt_output_dtl_viewManager
        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー を１件取得します。(主キー指定)
        ''' </summary>
        ''' <param name="division_receipt_id">一般的な説明 division_receipt_id</param>
        ''' <param name="insurance_combi_id">一般的な説明 insurance_combi_id</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_receipt_id As Integer, ByVal insurance_combi_id As Integer) As Receipt_output_dtl_view
            ' Builds the key lookup: both keys must match and data_state must not be Deleted, so a
            ' row marked Deleted is treated as absent.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM receipt_output_dtl_view WHERE ")

            ' ToSqlValue turns each value into SQL text, and that text is concatenated into the
            ' statement rather than sent as a parameter.
            sql.Append(String.Format("division_receipt_id = {0}", ToSqlValue(division_receipt_id)))
            sql.Append(String.Format(" AND insurance_combi_id = {0}", ToSqlValue(insurance_combi_id)))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' When no row matches, the method returns Nothing instead of throwing, so callers must
            ' check for Nothing before they use the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is read; if the view held several rows with the same key
                ' pair, the rest are ignored.
                Dim row As DataRow = dt.Rows(0)
                Dim bus As New Receipt_output_dtl_view
                ' Each column is copied by name through the NullTo helper that fits the property's
                ' type: NullToZero for integer fields, NullToZeroD for Suryo and Tensu,
                ' NullToString for text and NullToDate for Examination_date. A column name missing
                ' from the view makes the row indexer throw ArgumentException. The same mapping
                ' appears in three more methods, so a new column must be added to all four.
                bus.Division_receipt_id = NullToZero(row("Division_receipt_id"))
                bus.Division_receipt_sum_id = NullToZero(row("Division_receipt_sum_id"))
                bus.Zainum = NullToZero(row("Zainum"))
                bus.Rennum = NullToZero(row("Rennum"))
                bus.Division_category = NullToZero(row("Division_category"))
                bus.Syoho_kbn = NullToZero(row("Syoho_kbn"))
                bus.Division_code = NullToString(row("Division_code"))
                bus.Master_code = NullToString(row("Master_code"))
                bus.Master_kind = NullToString(row("Master_kind"))
                bus.Suryo = NullToZeroD(row("Suryo"))
                bus.AUTO_KBN = NullToString(row("AUTO_KBN"))
                bus.Tensu_discrimination = NullToString(row("Tensu_discrimination"))
                bus.Tensu = NullToZeroD(row("Tensu"))
                bus.Input_comment = NullToString(row("Input_comment"))
                bus.Input_1 = NullToString(row("Input_1"))
                bus.Input_2 = NullToString(row("Input_2"))
                bus.Input_3 = NullToString(row("Input_3"))
                bus.Input_4 = NullToString(row("Input_4"))
                bus.Disp_unit_code = NullToZero(row("Disp_unit_code"))
                bus.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                bus.Primary_patient_insurance_id = NullToZero(row("Primary_patient_insurance_id"))
                bus.Patient_public_money_id1 = NullToZero(row("Patient_public_money_id1"))
                bus.Patient_public_money_id2 = NullToZero(row("Patient_public_money_id2"))
                bus.Patient_public_money_id3 = NullToZero(row("Patient_public_money_id3"))
                bus.Patient_public_money_id4 = NullToZero(row("Patient_public_money_id4"))
                bus.Fault_kbn = NullToZero(row("Fault_kbn"))
                bus.Fault_examination_month = NullToString(row("Fault_examination_month"))
                bus.Examination_date = NullToDate(row("Examination_date"))

                Return bus
            End If

        End Function

        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー　に一致するレコードを複数件取得します。（全件）
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Receipt_output_dtl_view)
            ' Supplies the Deleted filter to GetByWhere, so GetAll never returns rows whose
            ' data_state is Deleted.
            Return Receipt_output_dtl_viewManager.GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function
        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー　に一致するレコードを複数件取得します。（条件指定）
        ''' </summary>
        ''' <remarks></remarks>
        ''' <param name="whereSQL">条件</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_output_dtl_view)
            ' whereSQL is appended as written after WHERE, and no Deleted filter is added, so
            ' deleted rows come back unless the caller's condition excludes them. whereSQL must
            ' not be Nothing, because its Length is read.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM receipt_output_dtl_view")

            ' An empty string means the query has no WHERE clause and returns every row in the
            ' view, deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' If the query returns no rows, the method returns an empty list, not Nothing.
            Dim list As New List(Of Receipt_output_dtl_view)
            For Each row As DataRow In dt.Rows
                ' Uses the same column mapping as GetByPrimaryKey. The method adds no ORDER BY of
                ' its own, so rows keep the order in which the database returned them.
                Dim bus As New Receipt_output_dtl_view
                bus.Division_receipt_id = NullToZero(row("Division_receipt_id"))
                bus.Division_receipt_sum_id = NullToZero(row("Division_receipt_sum_id"))
                bus.Zainum = NullToZero(row("Zainum"))
                bus.Rennum = NullToZero(row("Rennum"))
                bus.Division_category = NullToZero(row("Division_category"))
                bus.Syoho_kbn = NullToZero(row("Syoho_kbn"))

                bus.Division_code = NullToString(row("Division_code"))
                bus.Master_code = NullToString(row("Master_code"))
                bus.Master_kind = NullToString(row("Master_kind"))
                bus.Suryo = NullToZeroD(row("Suryo"))
                bus.AUTO_KBN = NullToString(row("AUTO_KBN"))
                bus.Tensu_discrimination = NullToString(row("Tensu_discrimination"))
                bus.Tensu = NullToZeroD(row("Tensu"))
                bus.Input_comment = NullToString(row("Input_comment"))
                bus.Input_1 = NullToString(row("Input_1"))
                bus.Input_2 = NullToString(row("Input_2"))
                bus.Input_3 = NullToString(row("Input_3"))
                bus.Input_4 = NullToString(row("Input_4"))
                bus.Disp_unit_code = NullToZero(row("Disp_unit_code"))
                bus.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                bus.Primary_patient_insurance_id = NullToZero(row("Primary_patient_insurance_id"))
                bus.Patient_public_money_id1 = NullToZero(row("Patient_public_money_id1"))
                bus.Patient_public_money_id2 = NullToZero(row("Patient_public_money_id2"))
                bus.Patient_public_money_id3 = NullToZero(row("Patient_public_money_id3"))
                bus.Patient_public_money_id4 = NullToZero(row("Patient_public_money_id4"))
                bus.Fault_kbn = NullToZero(row("Fault_kbn"))
                bus.Fault_examination_month = NullToString(row("Fault_examination_month"))
                bus.Examination_date = NullToDate(row("Examination_date"))

                list.Add(bus)
            Next
            Return list
        End Function

        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー　に一致するレコードを取得します。（全件）
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Receipt_output_dtl_viewTable
            ' The table counterpart of GetAll: it supplies the same Deleted filter to
            ' GetTableByWhere.
            Return Receipt_output_dtl_viewManager.GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー　に一致するレコードを取得します。（条件指定）
        ''' </summary>
        ''' <remarks></remarks>
        ''' <param name="whereSQL">条件</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Receipt_output_dtl_viewTable
            ' Builds the query the same way as GetByWhere, including the empty and Nothing
            ' behaviour of whereSQL, but fills a typed table instead of a list.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM receipt_output_dtl_view")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim table As New Receipt_output_dtl_viewTable
            For Each row As DataRow In dt.Rows
                ' The row is created by the table's own factory, so it carries the table's schema,
                ' but it joins the table only when AddReceipt_output_dtl_viewRow is called below.
                Dim bus As Receipt_output_dtl_viewRow = table.NewReceipt_output_dtl_viewRow
                bus.Division_receipt_id = NullToZero(row("Division_receipt_id"))
                bus.Division_receipt_sum_id = NullToZero(row("Division_receipt_sum_id"))
                bus.Zainum = NullToZero(row("Zainum"))
                bus.Rennum = NullToZero(row("Rennum"))
                bus.Division_category = NullToZero(row("Division_category"))
                bus.Syoho_kbn = NullToZero(row("Syoho_kbn"))
                bus.Division_code = NullToString(row("Division_code"))
                bus.Master_code = NullToString(row("Master_code"))
                bus.Master_kind = NullToString(row("Master_kind"))
                bus.Suryo = NullToZeroD(row("Suryo"))
                bus.AUTO_KBN = NullToString(row("AUTO_KBN"))
                bus.Tensu_discrimination = NullToString(row("Tensu_discrimination"))
                bus.Tensu = NullToZeroD(row("Tensu"))
                bus.Input_comment = NullToString(row("Input_comment"))
                bus.Input_1 = NullToString(row("Input_1"))
                bus.Input_2 = NullToString(row("Input_2"))
                bus.Input_3 = NullToString(row("Input_3"))
                bus.Input_4 = NullToString(row("Input_4"))
                bus.Disp_unit_code = NullToZero(row("Disp_unit_code"))
                bus.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                bus.Primary_patient_insurance_id = NullToZero(row("Primary_patient_insurance_id"))
                bus.Patient_public_money_id1 = NullToZero(row("Patient_public_money_id1"))
                bus.Patient_public_money_id2 = NullToZero(row("Patient_public_money_id2"))
                bus.Patient_public_money_id3 = NullToZero(row("Patient_public_money_id3"))
                bus.Patient_public_money_id4 = NullToZero(row("Patient_public_money_id4"))
                bus.Fault_kbn = NullToZero(row("Fault_kbn"))
                bus.Fault_examination_month = NullToString(row("Fault_examination_month"))
                bus.Examination_date = NullToDate(row("Examination_date"))

                ' The row is added only after all of its fields are set, so the table never holds
                ' a partly filled row.
                table.AddReceipt_output_dtl_viewRow(bus)
            Next
            Return table
        End Function


        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー のレコードの数を取得します。（全件）
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CountAll() As Integer
            ' Counts the same non-deleted rows that GetAll and GetTable would return.
            Return Receipt_output_dtl_viewManager.CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー のレコードの数を取得します。（条件指定）
        ''' </summary>
        ''' <param name="whereSQL">条件</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' COUNT(*) counts the rows that match whereSQL; an empty string counts the whole view,
            ' Deleted rows included.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM receipt_output_dtl_view ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' CType converts GetScalar's boxed result to Integer, so a count returned as a 64-bit
            ' value is narrowed here.
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

        ''' <summary>
        ''' レセプト出力レイアウト明細ビュー　で区分コード順にしたリスト作成　（引数取得)
        ''' </summary>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetDivisionReceipt(ByVal whereSQL As String) As List(Of Receipt_output_dtl_view)
            ' Selects every view column under alias a, plus a computed sortno column.
            Dim sql As New StringBuilder
            ' Only rows whose division_code is '99' and whose rennum is not 1 take the THEN
            ' branch.
            sql.Append(" SELECT a.*, CASE WHEN a.division_code = '99' " & _
                        " AND a.rennum <> 1 ")

            '詳細の連番1に副傷病名があった場合は、連番1の副傷病名を参照
            sql.Append(" THEN (SELECT b.division_code FROM receipt_output_dtl_view b ")
            ' The correlated subquery finds the row with rennum 1 in the same
            ' division_receipt_sum_id and zainum and takes its division_code. Example: rows (sum
            ' 5, zai 2, ren 1, code '30') and (sum 5, zai 2, ren 2, code '99') both get sortno
            ' '30'. If no rennum 1 row exists, sortno is NULL; if more than one exists, the
            ' database rejects the scalar subquery.
            sql.Append("  WHERE a.division_receipt_sum_id = b.division_receipt_sum_id " & _
                        "AND a.zainum = b.zainum AND b.rennum = 1) ")
            ' The unqualified division_code here resolves to alias a, because b exists only inside
            ' the subquery.
            sql.Append("  ELSE division_code END AS sortno ")

            sql.Append(" FROM receipt_output_dtl_view a ")

            ' whereSQL may refer to columns through alias a. The method adds no ORDER BY of its
            ' own.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim list As New List(Of Receipt_output_dtl_view)
            For Each row As DataRow In dt.Rows
                Dim bus As New Receipt_output_dtl_view
                bus.Division_receipt_id = NullToZero(row("Division_receipt_id"))
                bus.Division_receipt_sum_id = NullToZero(row("Division_receipt_sum_id"))
                bus.Zainum = NullToZero(row("Zainum"))
                bus.Rennum = NullToZero(row("Rennum"))
                bus.Division_category = NullToZero(row("Division_category"))
                bus.Syoho_kbn = NullToZero(row("Syoho_kbn"))

                ' Division_code takes sortno rather than the row's own division_code, so for a
                ' '99' row after rennum 1 the returned object carries the rennum 1 row's code, and
                ' the original '99' is not kept in the result.
                bus.Division_code = NullToString(row("sortno"))
                bus.Master_code = NullToString(row("Master_code"))
                bus.Master_kind = NullToString(row("Master_kind"))
                bus.Suryo = NullToZeroD(row("Suryo"))
                bus.AUTO_KBN = NullToString(row("AUTO_KBN"))
                bus.Tensu_discrimination = NullToString(row("Tensu_discrimination"))
                bus.Tensu = NullToZeroD(row("Tensu"))
                bus.Input_comment = NullToString(row("Input_comment"))
                bus.Input_1 = NullToString(row("Input_1"))
                bus.Input_2 = NullToString(row("Input_2"))
                bus.Input_3 = NullToString(row("Input_3"))
                bus.Input_4 = NullToString(row("Input_4"))
                bus.Disp_unit_code = NullToZero(row("Disp_unit_code"))
                bus.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                bus.Primary_patient_insurance_id = NullToZero(row("Primary_patient_insurance_id"))
                bus.Patient_public_money_id1 = NullToZero(row("Patient_public_money_id1"))
                bus.Patient_public_money_id2 = NullToZero(row("Patient_public_money_id2"))
                bus.Patient_public_money_id3 = NullToZero(row("Patient_public_money_id3"))
                bus.Patient_public_money_id4 = NullToZero(row("Patient_public_money_id4"))
                bus.Fault_kbn = NullToZero(row("Fault_kbn"))
                bus.Fault_examination_month = NullToString(row("Fault_examination_month"))
                bus.Examination_date = NullToDate(row("Examination_date"))

                ' The list keeps the order in which the database returned rows, and it is empty,
                ' not Nothing, when nothing matches.
                list.Add(bus)
            Next
            Return list
        End Function
    End Class
End Namespace
