' Reads the account_view database view into Account_view objects or an Account_viewTable, and
' counts its rows, by building SQL text and handing it to DataHandler. Every query goes through a
' few core methods. GetByWhere and GetTableByWhere turn a condition string into a SELECT and map
' each column onto a typed property. CountByWhere wraps the same kind of condition in SELECT
' COUNT(*). Each custom method only assembles a condition string, always limited to self-pay rows
' whose data_state is not Deleted, and then delegates to a core method; no state is kept between
' calls.
Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' The class is NotInheritable and holds only Shared functions, so callers use it without an
    ''' instance; the DataObjectMethod attributes let design-time data-source tools list the Select
    ''' methods.
    ''' </summary>
    Public NotInheritable Class Account_viewManager

#Region "Select All"

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <returns></returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Account_view)
            ' The default listing skips rows marked Deleted and applies no other filter, so unlike
            ' the custom methods it returns rows of every insurance_kbn.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' データ取得（条件指定）
        ''' </summary>
        ''' <param name="whereSQL">WHERE条件(WHEREは不要)</param>
        ''' <returns></returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account_view)
            ' The caller's text is appended as it stands after WHERE, so it may also carry a
            ' trailing ORDER BY clause, as GetByPatient and others do; it must not begin with the
            ' WHERE keyword itself.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM account_view")

            ' An empty string yields an unfiltered SELECT that also returns Deleted rows; a
            ' Nothing argument fails here, because Length is read on a null reference.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The column names read below must all exist in the returned DataTable, since the
            ' DataRow indexer throws for any missing column.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim beans As New List(Of Account_view)

            Dim bean As Account_view
            ' Each DataRow becomes a fresh Account_view, and every column goes through the Utility
            ' helper that matches the property's type (integer, decimal, string, date, Boolean),
            ' so handling of database nulls is left to those helpers.
            For Each row As DataRow In dt.Rows
                bean = New Account_view
                bean.Account_id = Utility.NullToZero(row("Account_id"))
                bean.Patient_id = Utility.NullToZero(row("Patient_id"))
                bean.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
                bean.Pay_date = Utility.NullToDate(row("Pay_date"))
                bean.Pay_time = Utility.NullToString(row("Pay_time"))
                bean.Advertise_id = Utility.NullToZero(row("Advertise_id"))
                bean.Advertise_name = Utility.NullToString(row("Advertise_name"))
                bean.Amount_total_at = Utility.NullToZeroD(row("Amount_total_at"))
                bean.Amount_total_tax = Utility.NullToZeroD(row("Amount_total_tax"))
                bean.Amount_total = Utility.NullToZeroD(row("Amount_total"))
                bean.Amount_total_at_true = Utility.NullToZeroD(row("Amount_total_at_true"))
                bean.Amount_total_tax_true = Utility.NullToZeroD(row("Amount_total_tax_true"))
                bean.Amount_total_true = Utility.NullToZeroD(row("Amount_total_true"))
                bean.Course_balance_total = Utility.NullToZeroD(row("Course_balance_total"))
                bean.Amount_deposit = Utility.NullToZeroD(row("Amount_deposit"))
                bean.Amount_receipt_uncollect = Utility.NullToZeroD(row("Amount_receipt_uncollect"))
                bean.Amount_receipt_all = Utility.NullToZeroD(row("Amount_receipt_all"))
                bean.Amount_cash = Utility.NullToZeroD(row("Amount_cash"))
                bean.Amount_point_appropriation = Utility.NullToZeroD(row("Amount_point_appropriation"))
                bean.Amount_bank = Utility.NullToZeroD(row("Amount_bank"))
                bean.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row("Amount_deposit_appropriation_cash"))
                bean.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row("Amount_deposit_appropriation_bank"))
                bean.Amount_deposit_appropriation_card = Utility.NullToZeroD(row("Amount_deposit_appropriation_card"))
                bean.Amount_card_total = Utility.NullToZeroD(row("Amount_card_total"))
                bean.Uncollect_payment_date = Utility.NullToDate(row("Uncollect_payment_date"))
                bean.Amount_uncollect = Utility.NullToZeroD(row("Amount_uncollect"))
                bean.Amount_pay_all = Utility.NullToZeroD(row("Amount_pay_all"))
                bean.Point_add_flag = Utility.NullToBool(row("Point_add_flag"))
                bean.Introduce_point_flag = Utility.NullToBool(row("Introduce_point_flag"))
                ' CType from an integer to an enum does not check the value, so a stored code with
                ' no matching Enums.InsuranceKbn member is kept as its raw number; the same holds
                ' for the other kbn casts and for Data_state.
                bean.Insurance_kbn = CType(Utility.NullToZero(row("Insurance_kbn")), Enums.InsuranceKbn)
                bean.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
                bean.Remarks = Utility.NullToString(row("Remarks"))
                bean.Age = Utility.NullToZero(row("Age"))
                bean.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
                bean.Birthmonth_point_flag = Utility.NullToBool(row("Birthmonth_point_flag"))
                bean.Amount_add_tax = Utility.NullToZeroD(row("Amount_add_tax"))
                bean.Amount_cash_register = Utility.NullToZeroD(row("Amount_cash_register"))
                bean.Amount_receipt_register = Utility.NullToZeroD(row("Amount_receipt_register"))
                bean.Change_register = Utility.NullToZeroD(row("Change_register"))
                bean.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                bean.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                bean.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                bean.Treatment_name = Utility.NullToString(row("Treatment_name"))
                bean.Course_id = Utility.NullToZero(row("Course_id"))
                bean.Goods_id = Utility.NullToZero(row("Goods_id"))
                bean.Goods_name = Utility.NullToString(row("Goods_name"))
                bean.Actions_id = Utility.NullToZero(row("Actions_id"))
                bean.Actions_name = Utility.NullToString(row("Actions_name"))
                bean.Quantity = Utility.NullToZeroD(row("Quantity"))
                bean.Position_id = Utility.NullToZero(row("Position_id"))
                bean.Position2_id = Utility.NullToZero(row("Position2_id"))
                bean.Staff_id = Utility.NullToZero(row("Staff_id"))
                bean.Staff2_id = Utility.NullToZero(row("Staff2_id"))
                bean.Staff_name = Utility.NullToString(row("Staff_name"))
                bean.Amount = Utility.NullToZeroD(row("Amount"))
                bean.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                bean.Amount_true = Utility.NullToZeroD(row("Amount_true"))
                bean.Course_balance = Utility.NullToZeroD(row("Course_balance"))
                bean.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
                bean.Point_flag = Utility.NullToBool(row("Point_flag"))
                bean.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
                bean.Amount_before = Utility.NullToZeroD(row("Amount_before"))
                bean.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
                bean.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
                bean.Discount_id = Utility.NullToZero(row("Discount_id"))
                bean.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
                bean.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
                bean.Receipt_remarks = Utility.NullToString(row("Receipt_remarks"))
                bean.Base_id = Utility.NullToZero(row("Base_id"))
                bean.Create_date = Utility.NullToDate(row("Create_date"))
                bean.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                bean.Update_date = Utility.NullToDate(row("Update_date"))
                bean.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                bean.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                ' Rows are added in the order the database returns them, so any ORDER BY carried
                ' in whereSQL reaches the list; with no rows the list is empty, never Nothing.
                beans.Add(bean)
            Next

            Return beans
        End Function

#End Region

#Region "Get Table"

        ''' <summary>
        ''' テーブル取得
        ''' </summary>
        ''' <returns></returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Account_viewTable
            ' Same Deleted-only filter as GetAll, but the result is the typed Account_viewTable,
            ' for callers that bind to a table rather than a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' テーブル取得
        ''' </summary>
        ''' <param name="whereSQL">WHERE条件(WHEREは不要)</param>
        ''' <returns></returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Account_viewTable
            ' Builds the same query as GetByWhere, so the two column mappings must be kept in step
            ' whenever the view gains, loses or renames a column.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM account_view")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Dim table As New Account_viewTable

            Dim table_row As Account_viewRow
            For Each row As DataRow In dt.Rows
                ' NewAccount_viewRow only creates a row shaped for this table; the row joins the
                ' table only when AddAccount_viewRow runs at the end of the loop body.
                table_row = table.NewAccount_viewRow
                table_row.Account_id = Utility.NullToZero(row("Account_id"))
                table_row.Patient_id = Utility.NullToZero(row("Patient_id"))
                table_row.Zip_code_home = Utility.NullToString(row("Zip_code_home"))
                table_row.Pay_date = Utility.NullToDate(row("Pay_date"))
                table_row.Pay_time = Utility.NullToString(row("Pay_time"))
                table_row.Advertise_id = Utility.NullToZero(row("Advertise_id"))
                table_row.Advertise_name = Utility.NullToString(row("Advertise_name"))
                table_row.Amount_total_at = Utility.NullToZeroD(row("Amount_total_at"))
                table_row.Amount_total_tax = Utility.NullToZeroD(row("Amount_total_tax"))
                table_row.Amount_total = Utility.NullToZeroD(row("Amount_total"))
                table_row.Amount_total_at_true = Utility.NullToZeroD(row("Amount_total_at_true"))
                table_row.Amount_total_tax_true = Utility.NullToZeroD(row("Amount_total_tax_true"))
                table_row.Amount_total_true = Utility.NullToZeroD(row("Amount_total_true"))
                table_row.Course_balance_total = Utility.NullToZeroD(row("Course_balance_total"))
                table_row.Amount_deposit = Utility.NullToZeroD(row("Amount_deposit"))
                table_row.Amount_receipt_uncollect = Utility.NullToZeroD(row("Amount_receipt_uncollect"))
                table_row.Amount_receipt_all = Utility.NullToZeroD(row("Amount_receipt_all"))
                table_row.Amount_cash = Utility.NullToZeroD(row("Amount_cash"))
                table_row.Amount_point_appropriation = Utility.NullToZeroD(row("Amount_point_appropriation"))
                table_row.Amount_bank = Utility.NullToZeroD(row("Amount_bank"))
                table_row.Amount_deposit_appropriation_cash = Utility.NullToZeroD(row("Amount_deposit_appropriation_cash"))
                table_row.Amount_deposit_appropriation_bank = Utility.NullToZeroD(row("Amount_deposit_appropriation_bank"))
                table_row.Amount_deposit_appropriation_card = Utility.NullToZeroD(row("Amount_deposit_appropriation_card"))
                table_row.Amount_card_total = Utility.NullToZeroD(row("Amount_card_total"))
                table_row.Uncollect_payment_date = Utility.NullToDate(row("Uncollect_payment_date"))
                table_row.Amount_uncollect = Utility.NullToZeroD(row("Amount_uncollect"))
                table_row.Amount_pay_all = Utility.NullToZeroD(row("Amount_pay_all"))
                table_row.Point_add_flag = Utility.NullToBool(row("Point_add_flag"))
                table_row.Introduce_point_flag = Utility.NullToBool(row("Introduce_point_flag"))
                table_row.Insurance_kbn = CType(Utility.NullToZero(row("Insurance_kbn")), Enums.InsuranceKbn)
                table_row.Tempreg_flag = Utility.NullToBool(row("Tempreg_flag"))
                table_row.Remarks = Utility.NullToString(row("Remarks"))
                table_row.Age = Utility.NullToZero(row("Age"))
                table_row.Accounting_unit_id = Utility.NullToZero(row("Accounting_unit_id"))
                table_row.Birthmonth_point_flag = Utility.NullToBool(row("Birthmonth_point_flag"))
                table_row.Amount_add_tax = Utility.NullToZeroD(row("Amount_add_tax"))
                table_row.Amount_cash_register = Utility.NullToZeroD(row("Amount_cash_register"))
                table_row.Amount_receipt_register = Utility.NullToZeroD(row("Amount_receipt_register"))
                table_row.Change_register = Utility.NullToZeroD(row("Change_register"))
                table_row.Account_line_id = Utility.NullToZero(row("Account_line_id"))
                table_row.Account_item_kbn = CType(Utility.NullToZero(row("Account_item_kbn")), Enums.AccountItemKbn)
                table_row.Treatment_id = Utility.NullToZero(row("Treatment_id"))
                table_row.Treatment_name = Utility.NullToString(row("Treatment_name"))
                table_row.Course_id = Utility.NullToZero(row("Course_id"))
                table_row.Goods_id = Utility.NullToZero(row("Goods_id"))
                table_row.Goods_name = Utility.NullToString(row("Goods_name"))
                table_row.Actions_id = Utility.NullToZero(row("Actions_id"))
                table_row.Actions_name = Utility.NullToString(row("Actions_name"))
                table_row.Quantity = Utility.NullToZeroD(row("Quantity"))
                table_row.Position_id = Utility.NullToZero(row("Position_id"))
                table_row.Position2_id = Utility.NullToZero(row("Position2_id"))
                table_row.Staff_id = Utility.NullToZero(row("Staff_id"))
                table_row.Staff2_id = Utility.NullToZero(row("Staff2_id"))
                table_row.Staff_name = Utility.NullToString(row("Staff_name"))
                table_row.Amount = Utility.NullToZeroD(row("Amount"))
                table_row.No_tax_flag = Utility.NullToBool(row("No_tax_flag"))
                table_row.Amount_true = Utility.NullToZeroD(row("Amount_true"))
                table_row.Course_balance = Utility.NullToZeroD(row("Course_balance"))
                table_row.Course_account_kbn = CType(Utility.NullToZero(row("Course_account_kbn")), Enums.CourseAccountKbn)
                table_row.Point_flag = Utility.NullToBool(row("Point_flag"))
                table_row.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
                table_row.Amount_before = Utility.NullToZeroD(row("Amount_before"))
                table_row.Discount_rate = Utility.NullToZeroD(row("Discount_rate"))
                table_row.Discount_amount = Utility.NullToZeroD(row("Discount_amount"))
                table_row.Discount_id = Utility.NullToZero(row("Discount_id"))
                table_row.Analysis_item_id1 = Utility.NullToZero(row("Analysis_item_id1"))
                table_row.Analysis_item_id2 = Utility.NullToZero(row("Analysis_item_id2"))
                table_row.Receipt_remarks = Utility.NullToString(row("Receipt_remarks"))
                table_row.Base_id = Utility.NullToZero(row("Base_id"))
                table_row.Create_date = Utility.NullToDate(row("Create_date"))
                table_row.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                table_row.Update_date = Utility.NullToDate(row("Update_date"))
                table_row.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                table_row.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

                table.AddAccount_viewRow(table_row)
            Next

            ' An empty result gives an empty table, and rows keep the order the query returned.
            Return table
        End Function

#End Region

#Region "Count All"

        ''' <summary>
        ''' 全件数取得
        ''' </summary>
        ''' <returns></returns>
        Public Shared Function CountAll() As Integer
            ' Uses the same Deleted-only filter as GetAll, so for unchanged data the count equals
            ' the number of items GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 件数取得（条件指定）
        ''' </summary>
        ''' <param name="whereSQL">WHERE条件(WHEREは不要)</param>
        ''' <returns></returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            ' Takes the same condition text as GetByWhere and returns how many rows that query
            ' would produce.
            sql.Append("SELECT COUNT(*) FROM account_view ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns zero, not an empty result, when nothing matches, so the value
            ' converted by CInt is 0 or more.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

#Region "Custom Method"

        ''' <summary>
        ''' 患者毎収入リスト取得
        ''' </summary>
        ''' <param name="patient_id">患者ID</param>
        ''' <param name="accounting_unit_id">会計コース ID</param>
        ''' <returns></returns>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer, ByVal accounting_unit_id As Integer) As List(Of Account_view)
            ' Lists one patient's self-pay, non-Deleted lines, optionally narrowed to one
            ' accounting unit, sorted by payment date and time, then item kind, then line id.
            Dim whereSQL As New StringBuilder

            ' patient_id is an Integer formatted straight into the text, so only its digits and
            ' any minus sign enter the SQL here.
            whereSQL.Append(String.Format("patient_id = {0}", patient_id))
            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            ' 会計コースIDがある場合は、条件として追加 
            If Not accounting_unit_id = 0 AndAlso Not accounting_unit_id = Nothing Then
                ' A zero accounting_unit_id adds no unit filter, so the patient's rows from all
                ' accounting units are returned; for an Integer, comparing with Nothing is the
                ' same test as comparing with 0.
                whereSQL.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
            End If
            whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' The ORDER BY rides at the end of the condition string, and GetByWhere appends it
            ' after WHERE, so it must stay the last thing added.
            whereSQL.Append(" ORDER BY pay_date, pay_time, account_item_kbn, account_line_id")

            Return GetByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' コース数チェック付きカウント
        ''' </summary>
        ''' <param name="course_id">コースID</param>
        ''' <param name="account_id">会計ID</param>
        ''' <param name="course_account_kbn">コース用法区分</param>
        ''' <param name="date">予約日</param>
        ''' <returns></returns>
        Public Shared Function CountByCourseCount(ByVal course_id As Integer, ByVal account_id As Integer, ByVal course_account_kbn As Enums.CourseAccountKbn, Optional ByVal [date] As Date = Nothing, Optional ByVal time As String = "") As Integer
            ' Counts self-pay, non-Deleted rows of one course that belong to accounts other than
            ' account_id, optionally limited to one usage kind and to rows paid no later than a
            ' given moment; leaving out the given account keeps its own lines out of the count.
            Dim whereSQL As New StringBuilder

            whereSQL.Append("course_id = " & Utility.ToSqlValue(course_id))
            whereSQL.Append(" AND account_id <> " & Utility.ToSqlValue(account_id))
            ' Passing CourseAccountKbn.Nothing drops the kind filter, so rows of every usage kind
            ' are counted.
            If Not course_account_kbn = Enums.CourseAccountKbn.Nothing Then
                whereSQL.Append(" AND course_account_kbn = " & Utility.ToSqlValue(course_account_kbn))
            End If
            ' With the default Date value no date bound is added at all; with a date and an empty
            ' time, the bound covers that whole day (pay_date <= date).
            If [date] <> Nothing Then
                If time = "" Then
                    whereSQL.Append(" AND pay_date <= " & Utility.ToSqlValue([date]))
                Else
                    ' With a time, the bound becomes "an earlier day, or the same day at or before
                    ' the time". For time "10:00", rows on that day at "09:30" or "10:00" count,
                    ' one at "11:00" does not, and every earlier day counts.
                    whereSQL.Append(" AND (pay_date < " & Utility.ToSqlValue([date]))
                    whereSQL.Append(" OR (pay_date = " & Utility.ToSqlValue([date]))
                    ' The closing "))" ends both the inner same-day group and the outer OR group,
                    ' so the whole date test joins the following AND terms as a single term.
                    whereSQL.Append(" AND pay_time <= " & Utility.ToSqlValue(time) & "))")
                End If
            End If
            whereSQL.Append(" AND insurance_kbn = " & Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay))
            whereSQL.Append(" AND data_state <> '" & Utility.ToSqlValue(Enums.DataState.Deleted) & "'")

            Return CountByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' コース数チェック付きカウント
        ''' </summary>
        ''' <param name="course_id"></param>
        ''' <param name="account_id"></param>
        ''' <param name="date"></param>
        ''' <param name="time"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CountByCourseCountFuture(ByVal course_id As Integer, ByVal account_id As Integer, ByVal [date] As Date, ByVal time As String) As Integer
            ' Counts the opposite side of the moment from CountByCourseCount: other accounts'
            ' self-pay, non-Deleted rows of the course paid strictly after the given date and
            ' time, with no usage-kind filter.
            Dim whereSQL As New StringBuilder

            whereSQL.Append("course_id = " & Utility.ToSqlValue(course_id))
            whereSQL.Append(" AND account_id <> " & Utility.ToSqlValue(account_id))
            ' 予約日が未来の日付のデータまでを取得する
            If [date] <> Nothing Then
                If time = "" Then
                    ' The date-only form counts rows from the next day onward; a row on the given
                    ' day is excluded, even if it is later that day.
                    whereSQL.Append(" AND pay_date > " & Utility.ToSqlValue([date]))
                Else
                    ' With a time, same-day rows count only when pay_time is later: for "10:00", a
                    ' row at "10:00" is excluded and one at "10:30" is included. With
                    ' CourseAccountKbn.Nothing and a real date passed to CountByCourseCount, the
                    ' two counts split the course's rows at that moment without overlap.
                    whereSQL.Append(" AND (pay_date > " & Utility.ToSqlValue([date]))
                    whereSQL.Append(" OR (pay_date = " & Utility.ToSqlValue([date]))
                    whereSQL.Append(" AND pay_time > " & Utility.ToSqlValue(time) & "))")
                End If
            End If

            whereSQL.Append(" AND insurance_kbn = " & Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay))
            whereSQL.Append(" AND data_state <> '" & Utility.ToSqlValue(Enums.DataState.Deleted) & "'")

            Return CountByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' コース数チェック付きリストカウント（トリートメント）
        ''' </summary>
        ''' <param name="course_id">コースID</param>
        ''' <param name="account_id">会計ID</param>
        ''' <param name="date">予約日</param>
        ''' <returns></returns>
        Public Shared Function CountByCourseTreatmentCount(ByVal course_id As Integer, ByVal account_id As Integer, Optional ByVal [date] As Date = Nothing, Optional ByVal time As String = "") As Integer
            ' Fixes the usage kind to CourseAccountKbn.Treatment and forwards the optional date
            ' and time unchanged, so the same default-date and empty-time rules apply.
            Return CountByCourseCount(course_id, account_id, Enums.CourseAccountKbn.Treatment, [date], time)
        End Function

        ''' <summary>
        ''' コース数がある場合にtrueを返す
        ''' </summary>
        ''' <param name="course_id">コースID</param>
        ''' <param name="account_id">会計ID</param>
        ''' <param name="date">予約日</param>
        ''' <returns></returns>
        ''' <remarks>終了時間は入れない</remarks>
        Public Shared Function IsCourseData(ByVal course_id As Integer, ByVal account_id As Integer, ByVal course_account_kbn As Enums.CourseAccountKbn, Optional ByVal [date] As Date = Nothing, Optional ByVal time As String = "") As Boolean
            ' Returns True when at least one other account's row for the course matches; COUNT
            ' never returns a negative number, so Case Else is reached only for zero.
            Dim count As Integer = CountByCourseCount(course_id, account_id, course_account_kbn, [date], time)
            Select Case count
                Case Is > 0
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' Lists a patient's self-pay, non-Deleted rows that carry a course (course_id above zero
        ''' leaves out lines without one). Sorting first by treatment and course groups each
        ''' course's history together in payment order.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatientCourse(ByVal patient_id As Integer, ByVal [date] As Date) As List(Of Account_view)
            Dim whereSQL As New StringBuilder

            whereSQL.Append(String.Format("patient_id = {0}", patient_id))
            whereSQL.Append(" AND course_id > 0")
            ' With the default Date value no bound is added, so every course row of the patient is
            ' returned whatever its date.
            If Not [date] = Nothing Then
                whereSQL.Append(String.Format(" AND pay_date <= {0}", Utility.ToSqlValue([date]))) '来店日前コース情報全て取得のため
            End If

            ' The self-pay and not-Deleted terms follow the optional date bound; their position
            ' does not change the result, because every term is joined by AND.
            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            whereSQL.Append(" ORDER BY treatment_id, course_id, pay_date, pay_time, account_line_id, course_account_kbn")

            Return GetByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' トリートメント毎収入リスト取得
        ''' </summary>
        ''' <param name="patient_id"></param>
        ''' <param name="pay_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatientTreatmentDate(ByVal patient_id As Integer, ByVal pay_date As Date) As List(Of Account_view)
            ' Returns one patient's self-pay, non-Deleted lines for a single payment day that are
            ' either treatment items or course items used as treatment.
            Dim whereSQL As New StringBuilder

            whereSQL.Append(String.Format("patient_id = {0}", patient_id))
            whereSQL.Append(String.Format(" AND pay_date = {0}", Utility.ToSqlValue(pay_date)))

            ' The opening parenthesis here and the "))" two lines down keep the OR inside one
            ' group; without them, the insurance and Deleted terms added afterwards would bind
            ' only to the course branch.
            whereSQL.Append(String.Format(" AND (account_item_kbn = {0}", Utility.ToSqlValue(Enums.AccountItemKbn.Treatment)))
            whereSQL.Append(String.Format(" OR (account_item_kbn = {0}", Utility.ToSqlValue(Enums.AccountItemKbn.Course)))
            whereSQL.Append(String.Format(" AND course_account_kbn = {0}))", Utility.ToSqlValue(Enums.CourseAccountKbn.Treatment)))

            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            ' The ORDER BY goes out in the same string as the last condition, so it still lands at
            ' the very end of the WHERE text.
            whereSQL.Append(String.Format(" AND data_state <> '{0}' ORDER BY pay_date, pay_time, account_item_kbn, account_line_id", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Return GetByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' コースの仮予約があるかを返す
        ''' </summary>
        ''' <param name="course_id">コースID</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function IsCourseEarmarked(ByVal course_id As Integer) As Boolean
            ' Checks whether any self-pay, non-Deleted course item for this course has the
            ' Earmarked usage kind, across all patients and accounts.
            Dim whereSQL As New StringBuilder

            whereSQL.Append(String.Format("account_item_kbn = {0}", Utility.ToSqlValue(Enums.AccountItemKbn.Course)))
            whereSQL.Append(String.Format(" AND course_id = {0}", Utility.ToSqlValue(course_id)))
            whereSQL.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(Enums.CourseAccountKbn.Earmarked)))
            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' For an Integer, Nothing is 0, so this test reads "the count is not zero"; any
            ' positive count returns True.
            If Not CountByWhere(whereSQL.ToString) = Nothing Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' 伝票リスト取得
        ''' </summary>
        ''' <param name="account_id">会計ID</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountId(ByVal account_id As Integer) As List(Of Account_view)
            ' Returns every self-pay, non-Deleted line of one account, sorted by item kind and
            ' then by line id.
            Dim whereSQL As New StringBuilder

            whereSQL.Append(String.Format("account_id = {0}", account_id))

            ' Lines of the account with any other insurance_kbn are left out, so the list can be
            ' shorter than the account's full set of lines.
            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            whereSQL.Append(" ORDER BY account_item_kbn, account_line_id")

            Return GetByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' 伝票詳細取得
        ''' </summary>
        ''' <param name="account_line_id">会計行ID</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByAccountLineId(ByVal account_line_id As Integer) As Account_view
            ' Looks up a single account line by its id through the general list query, applying
            ' the same self-pay and not-Deleted filters.
            Dim whereSQL As New StringBuilder

            whereSQL.Append(String.Format("account_line_id = {0}", account_line_id))

            whereSQL.Append(String.Format(" AND insurance_kbn = {0}", Utility.ToSqlValue(Enums.InsuranceKbn.SelfPay)))
            whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' IDは1件だけなのでリストで戻す
            Dim list As List(Of Account_view) = GetByWhere(whereSQL.ToString)

            ' GetByWhere returns an empty list rather than Nothing when no row matches, and this
            ' check turns that case into a Nothing result, which callers must test for.
            If list Is Nothing OrElse list.Count = 0 Then
                Return Nothing
            End If

            ' No ORDER BY is added, so if several rows shared the line id, the database would
            ' decide which one comes first.
            Return list(0)
        End Function
#End Region

    End Class

End Namespace
