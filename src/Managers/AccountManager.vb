Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema

Namespace Managers
Partial Public NotInheritable Class AccountManager

#Region "private method"
    ''' <summary>
    ''' Rows whose data_state is Deleted are treated as missing. A soft-deleted id returns Nothing,
    ''' the same as an id that does not exist.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal account_id As Integer) As Account

        ' Every member here is Shared and keeps no state between calls, so each call builds its
        ' own SQL text and reads or writes the database once. table receives the raw query result.
        ' row is assigned only after the count check confirms a first row exists.
        Dim table As DataTable
        Dim row As DataRow
        ' The statement is built as one string, with each value rendered by ToSqlValue before it
        ' is placed in the text. For account_id 42, the text is "SELECT * FROM account WHERE
        ' account_id = " followed by ToSqlValue's rendering of 42, then the data_state condition.
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append("SELECT * FROM account WHERE ")
        sqlSelect.Append(String.Format("account_id = {0}", ToSqlValue(account_id)))
        ' The leading space before AND is needed because the previous Append ends right after the
        ' rendered id. Without it the two conditions would run together into one token and the
        ' statement would not parse.
        sqlSelect.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        ' GetDataTable runs the finished statement in a single call. Everything after this works
        ' only on the returned in-memory table; no further database access happens in this method.
        table = GetDataTable(sqlSelect.ToString())

        ' Callers must test the result for Nothing before reading any property, because both the
        ' missing-id case and the filtered-out case end here.
        If table.Rows.Count = 0 Then
            Return Nothing

        Else
            ' Only the first row is read. Any further rows with the same account_id are ignored.
            row = table.Rows(0)
            ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A new
            ' column must be added in all three, plus Insert and Update.
            Dim businessObject As New Account()
            ' Each column is read by name, so a column missing from the result set makes the
            ' DataRow indexer throw at that line instead of defaulting. The helper matches the
            ' property type: NullToZero for ids and counts, NullToZeroD for amounts and balances,
            ' NullToDate, NullToString and NullToBool for the rest.
            businessObject.Account_id = NullToZero(row("Account_id"))
            businessObject.Patient_id = NullToZero(row("Patient_id"))
            ' The payment date and payment time come from two separate columns. The time is kept
            ' as a string through NullToString, not combined into the date value.
            businessObject.Pay_date = NullToDate(row("Pay_date"))
            businessObject.Pay_time = NullToString(row("Pay_time"))
            businessObject.Advertise_id = NullToZero(row("Advertise_id"))
            ' Every amount and balance column, from here through Amount_pay_all and the register
            ' amounts further down, goes through NullToZeroD rather than the integer helper.
            businessObject.Amount_total_at = NullToZeroD(row("Amount_total_at"))
            businessObject.Amount_total_tax = NullToZeroD(row("Amount_total_tax"))
            businessObject.Amount_total = NullToZeroD(row("Amount_total"))
            businessObject.Amount_total_at_true = NullToZeroD(row("Amount_total_at_true"))
            businessObject.Amount_total_tax_true = NullToZeroD(row("Amount_total_tax_true"))
            businessObject.Amount_total_true = NullToZeroD(row("Amount_total_true"))
            businessObject.Course_balance_total = NullToZeroD(row("Course_balance_total"))
            businessObject.Amount_deposit = NullToZeroD(row("Amount_deposit"))
            businessObject.Amount_receipt_uncollect = NullToZeroD(row("Amount_receipt_uncollect"))
            businessObject.Amount_receipt_all = NullToZeroD(row("Amount_receipt_all"))
            businessObject.Amount_cash = NullToZeroD(row("Amount_cash"))
            businessObject.Amount_point_appropriation = NullToZeroD(row("Amount_point_appropriation"))
            businessObject.Amount_bank = NullToZeroD(row("Amount_bank"))
            businessObject.Amount_deposit_appropriation_cash = NullToZeroD(row("Amount_deposit_appropriation_cash"))
            businessObject.Amount_deposit_appropriation_bank = NullToZeroD(row("Amount_deposit_appropriation_bank"))
            businessObject.Amount_deposit_appropriation_card = NullToZeroD(row("Amount_deposit_appropriation_card"))
            businessObject.Amount_card_total = NullToZeroD(row("Amount_card_total"))
            ' This is the only date among the money fields. It is read with the same NullToDate
            ' helper as Pay_date and the audit dates.
            businessObject.Uncollect_payment_date = NullToDate(row("Uncollect_payment_date"))
            businessObject.Amount_uncollect = NullToZeroD(row("Amount_uncollect"))
            businessObject.Amount_pay_all = NullToZeroD(row("Amount_pay_all"))
            ' The point flags and the other boolean columns all pass through NullToBool. A stored
            ' null therefore yields whatever that helper returns, never Nothing.
            businessObject.Point_add_flag = NullToBool(row("Point_add_flag"))
            businessObject.Introduce_point_flag = NullToBool(row("Introduce_point_flag"))
            ' CType to an enum does not check that the number is a defined member. Any stored
            ' integer is accepted as an InsuranceKbn.
            businessObject.Insurance_kbn = CType(NullToZero(row("Insurance_kbn")), InsuranceKbn)
            businessObject.Tempreg_flag = NullToBool(row("Tempreg_flag"))
            businessObject.Remarks = NullToString(row("Remarks"))
            businessObject.Age = NullToZero(row("Age"))
            businessObject.Accounting_unit_id = NullToZero(row("Accounting_unit_id"))
            businessObject.Birthmonth_point_flag = NullToBool(row("Birthmonth_point_flag"))
            businessObject.Discount_id = NullToZero(row("Discount_id"))
            businessObject.Print_receipt_flag = NullToBool(row("Print_receipt_flag"))
            ' Online_payment_state is kept as a plain number via NullToZero. Unlike Insurance_kbn
            ' and Data_state, it is not cast to an enum.
            businessObject.Online_payment_state = NullToZero(row("Online_payment_state"))
            businessObject.Process_id = NullToString(row("Process_id"))
            businessObject.Process_pass = NullToString(row("Process_pass"))
            businessObject.Amount_add_tax = NullToZeroD(row("Amount_add_tax"))
            businessObject.Amount_cash_register = NullToZeroD(row("Amount_cash_register"))
            businessObject.Amount_receipt_register = NullToZeroD(row("Amount_receipt_register"))
            businessObject.Change_register = NullToZeroD(row("Change_register"))
            businessObject.Receipt_remarks = NullToString(row("Receipt_remarks"))
            ' Base_id is the last business column. The audit block that follows is the same in all
            ' three readers and in both writers.
            businessObject.Base_id = NullToZero(row("Base_id"))

            ' The audit columns are read back exactly as stored. Their values depend on what
            ' Insert and Update were given, because neither one fills them in.
            businessObject.Create_date = NullToDate(row("Create_date"))
            businessObject.Create_user_id = NullToZero(row("Create_user_id"))
            businessObject.Update_date = NullToDate(row("Update_date"))
            businessObject.Update_user_id = NullToZero(row("Update_user_id"))
            ' Like Insurance_kbn, any stored integer is accepted as a DataState without a range
            ' check.
            businessObject.Data_state = CType(NullToZero(row("Data_state")), DataState)
            ' Because the query excludes the Deleted state, the Data_state on a returned object is
            ' never Deleted.
            Return businessObject

        End If

    End Function

    ''' <summary>
    ''' Returns only rows not marked Deleted. No ORDER BY is given, so the list order is whatever
    ''' the database returns.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Account)

        ' GetAll passes only the condition text, and GetByWhere adds the WHERE keyword. The final
        ' statement is therefore "SELECT * FROM account WHERE data_state <> " followed by the
        ' rendered Deleted value, with no ordering clause.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL is placed after WHERE exactly as given, and no data_state filter is added. Callers
    ''' must add "data_state &lt;&gt; Deleted" themselves when soft-deleted rows should be hidden.
    ''' They may also append ORDER BY, as the custom queries do. An empty string returns every row,
    ''' deleted ones included. Nothing throws on .Length.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Account)

        ' For whereSQL "patient_id = 5 ORDER BY pay_date", the built text is "SELECT * FROM
        ' account WHERE patient_id = 5 ORDER BY pay_date". For an empty string, the WHERE keyword
        ' is left out entirely.
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append("SELECT * FROM account")
        ' The keyword is added only when there is text to follow it. This prevents a dangling
        ' "WHERE" that the database would reject.
        If whereSQL.Length > 0 Then
            sqlSelect.Append(" WHERE ")
            sqlSelect.Append(whereSQL)
        End If

        ' The whole result set is loaded into memory in one call before any mapping starts. A
        ' broad filter therefore holds every matching row at once.
        Dim table As DataTable = GetDataTable(sqlSelect.ToString())

        ' When no rows match, an empty list is returned rather than Nothing. Callers can loop over
        ' the result without a null check, unlike GetByPrimaryKey.
        Dim list As New List(Of Account)()
        ' Rows are added in query order. Without an ORDER BY in whereSQL, that order is not fixed.
        For Each row As DataRow In table.Rows
            ' A new Account is created for every row. Objects in the list share no state, and
            ' changing one does not affect another.
            Dim businessObject As New Account()
            businessObject.Account_id = NullToZero(row("Account_id"))
            businessObject.Patient_id = NullToZero(row("Patient_id"))
            businessObject.Pay_date = NullToDate(row("Pay_date"))
            businessObject.Pay_time = NullToString(row("Pay_time"))
            businessObject.Advertise_id = NullToZero(row("Advertise_id"))
            businessObject.Amount_total_at = NullToZeroD(row("Amount_total_at"))
            businessObject.Amount_total_tax = NullToZeroD(row("Amount_total_tax"))
            businessObject.Amount_total = NullToZeroD(row("Amount_total"))
            businessObject.Amount_total_at_true = NullToZeroD(row("Amount_total_at_true"))
            businessObject.Amount_total_tax_true = NullToZeroD(row("Amount_total_tax_true"))
            businessObject.Amount_total_true = NullToZeroD(row("Amount_total_true"))
            businessObject.Course_balance_total = NullToZeroD(row("Course_balance_total"))
            businessObject.Amount_deposit = NullToZeroD(row("Amount_deposit"))
            businessObject.Amount_receipt_uncollect = NullToZeroD(row("Amount_receipt_uncollect"))
            businessObject.Amount_receipt_all = NullToZeroD(row("Amount_receipt_all"))
            businessObject.Amount_cash = NullToZeroD(row("Amount_cash"))
            businessObject.Amount_point_appropriation = NullToZeroD(row("Amount_point_appropriation"))
            businessObject.Amount_bank = NullToZeroD(row("Amount_bank"))
            businessObject.Amount_deposit_appropriation_cash = NullToZeroD(row("Amount_deposit_appropriation_cash"))
            businessObject.Amount_deposit_appropriation_bank = NullToZeroD(row("Amount_deposit_appropriation_bank"))
            businessObject.Amount_deposit_appropriation_card = NullToZeroD(row("Amount_deposit_appropriation_card"))
            businessObject.Amount_card_total = NullToZeroD(row("Amount_card_total"))
            businessObject.Uncollect_payment_date = NullToDate(row("Uncollect_payment_date"))
            businessObject.Amount_uncollect = NullToZeroD(row("Amount_uncollect"))
            businessObject.Amount_pay_all = NullToZeroD(row("Amount_pay_all"))
            businessObject.Point_add_flag = NullToBool(row("Point_add_flag"))
            businessObject.Introduce_point_flag = NullToBool(row("Introduce_point_flag"))
            businessObject.Insurance_kbn = CType(NullToZero(row("Insurance_kbn")), InsuranceKbn)
            businessObject.Tempreg_flag = NullToBool(row("Tempreg_flag"))
            businessObject.Remarks = NullToString(row("Remarks"))
            businessObject.Age = NullToZero(row("Age"))
            businessObject.Accounting_unit_id = NullToZero(row("Accounting_unit_id"))
            businessObject.Birthmonth_point_flag = NullToBool(row("Birthmonth_point_flag"))
            businessObject.Discount_id = NullToZero(row("Discount_id"))
            businessObject.Print_receipt_flag = NullToBool(row("Print_receipt_flag"))
            businessObject.Online_payment_state = NullToZero(row("Online_payment_state"))
            businessObject.Process_id = NullToString(row("Process_id"))
            businessObject.Process_pass = NullToString(row("Process_pass"))
            businessObject.Amount_add_tax = NullToZeroD(row("Amount_add_tax"))
            businessObject.Amount_cash_register = NullToZeroD(row("Amount_cash_register"))
            businessObject.Amount_receipt_register = NullToZeroD(row("Amount_receipt_register"))
            businessObject.Change_register = NullToZeroD(row("Change_register"))
            businessObject.Receipt_remarks = NullToString(row("Receipt_remarks"))
            businessObject.Base_id = NullToZero(row("Base_id"))

            businessObject.Create_date = NullToDate(row("Create_date"))
            businessObject.Create_user_id = NullToZero(row("Create_user_id"))
            businessObject.Update_date = NullToDate(row("Update_date"))
            businessObject.Update_user_id = NullToZero(row("Update_user_id"))
            businessObject.Data_state = CType(NullToZero(row("Data_state")), DataState)
            ' The object is added only after all fields are set, so the list never holds a
            ' half-filled Account.
            list.Add(businessObject)
        Next

        ' The list holds every matched row, including ones marked Deleted if whereSQL did not
        ' exclude them.
        Return list

    End Function

    ''' <summary>
    ''' Same filter as GetAll, but the result is a typed AccountTable instead of a list.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As AccountTable

        ' GetTable delegates to GetTableByWhere in the same way that GetAll delegates to
        ' GetByWhere, so both return the same set of rows in different shapes.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' This mirrors GetByWhere, with the same whereSQL rules. Keep both mappings in step.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As AccountTable

        ' The statement is built exactly as in GetByWhere. An empty whereSQL gives "SELECT * FROM
        ' account" with no WHERE.
        Dim sqlSelect As New StringBuilder()
        sqlSelect.Append("SELECT * FROM account")
        If whereSQL.Length > 0 Then
            sqlSelect.Append(" WHERE ")
            sqlSelect.Append(whereSQL)
        End If

        Dim table As DataTable = GetDataTable(sqlSelect.ToString())

        ' A fresh AccountTable is made on every call. With zero matching rows it is returned
        ' empty, not Nothing.
        Dim businessTable As New AccountTable()
        For Each row As DataRow In table.Rows
            ' NewAccountRow only creates a row with the table's schema. It becomes part of the
            ' table only after AddAccountRow.
            Dim businessRow As AccountRow = businessTable.NewAccountRow()
            ' The typed row setters get the same converted values as the Account properties in
            ' GetByWhere, including the unchecked enum casts.
            businessRow.Account_id = NullToZero(row("Account_id"))
            businessRow.Patient_id = NullToZero(row("Patient_id"))
            businessRow.Pay_date = NullToDate(row("Pay_date"))
            businessRow.Pay_time = NullToString(row("Pay_time"))
            businessRow.Advertise_id = NullToZero(row("Advertise_id"))
            businessRow.Amount_total_at = NullToZeroD(row("Amount_total_at"))
            businessRow.Amount_total_tax = NullToZeroD(row("Amount_total_tax"))
            businessRow.Amount_total = NullToZeroD(row("Amount_total"))
            businessRow.Amount_total_at_true = NullToZeroD(row("Amount_total_at_true"))
            businessRow.Amount_total_tax_true = NullToZeroD(row("Amount_total_tax_true"))
            businessRow.Amount_total_true = NullToZeroD(row("Amount_total_true"))
            businessRow.Course_balance_total = NullToZeroD(row("Course_balance_total"))
            businessRow.Amount_deposit = NullToZeroD(row("Amount_deposit"))
            businessRow.Amount_receipt_uncollect = NullToZeroD(row("Amount_receipt_uncollect"))
            businessRow.Amount_receipt_all = NullToZeroD(row("Amount_receipt_all"))
            businessRow.Amount_cash = NullToZeroD(row("Amount_cash"))
            businessRow.Amount_point_appropriation = NullToZeroD(row("Amount_point_appropriation"))
            businessRow.Amount_bank = NullToZeroD(row("Amount_bank"))
            businessRow.Amount_deposit_appropriation_cash = NullToZeroD(row("Amount_deposit_appropriation_cash"))
            businessRow.Amount_deposit_appropriation_bank = NullToZeroD(row("Amount_deposit_appropriation_bank"))
            businessRow.Amount_deposit_appropriation_card = NullToZeroD(row("Amount_deposit_appropriation_card"))
            businessRow.Amount_card_total = NullToZeroD(row("Amount_card_total"))
            businessRow.Uncollect_payment_date = NullToDate(row("Uncollect_payment_date"))
            businessRow.Amount_uncollect = NullToZeroD(row("Amount_uncollect"))
            businessRow.Amount_pay_all = NullToZeroD(row("Amount_pay_all"))
            businessRow.Point_add_flag = NullToBool(row("Point_add_flag"))
            businessRow.Introduce_point_flag = NullToBool(row("Introduce_point_flag"))
            businessRow.Insurance_kbn = CType(NullToZero(row("Insurance_kbn")), InsuranceKbn)
            businessRow.Tempreg_flag = NullToBool(row("Tempreg_flag"))
            businessRow.Remarks = NullToString(row("Remarks"))
            businessRow.Age = NullToZero(row("Age"))
            businessRow.Accounting_unit_id = NullToZero(row("Accounting_unit_id"))
            businessRow.Birthmonth_point_flag = NullToBool(row("Birthmonth_point_flag"))
            businessRow.Discount_id = NullToZero(row("Discount_id"))
            businessRow.Print_receipt_flag = NullToBool(row("Print_receipt_flag"))
            businessRow.Online_payment_state = NullToZero(row("Online_payment_state"))
            businessRow.Process_id = NullToString(row("Process_id"))
            businessRow.Process_pass = NullToString(row("Process_pass"))
            businessRow.Amount_add_tax = NullToZeroD(row("Amount_add_tax"))
            businessRow.Amount_cash_register = NullToZeroD(row("Amount_cash_register"))
            businessRow.Amount_receipt_register = NullToZeroD(row("Amount_receipt_register"))
            businessRow.Change_register = NullToZeroD(row("Change_register"))
            businessRow.Receipt_remarks = NullToString(row("Receipt_remarks"))
            businessRow.Base_id = NullToZero(row("Base_id"))

            businessRow.Create_date = NullToDate(row("Create_date"))
            businessRow.Create_user_id = NullToZero(row("Create_user_id"))
            businessRow.Update_date = NullToDate(row("Update_date"))
            businessRow.Update_user_id = NullToZero(row("Update_user_id"))
            businessRow.Data_state = CType(NullToZero(row("Data_state")), DataState)
            ' Only rows added here appear in the returned table. A row built but not added would
            ' be dropped without notice.
            businessTable.AddAccountRow(businessRow)
        Next

        ' Rows appear in the table in the order they were added, which is the order the query
        ' returned.
        Return businessTable

    End Function

    ''' <summary>
    ''' account_id is written from biz and is not assigned here. Take it from GetNewID before
    ''' calling. Validation runs first, so an invalid object throws InvalidBusinessObjectException
    ''' with its broken rules and no SQL is sent.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Account)

        ' IsValid is checked before the StringBuilder is created, so a rejected object costs no
        ' SQL work and sends nothing to the database.
        If Not biz.IsValid Then
            ' The exception message is the text that BrokenRulesList.ToString produces. That text
            ' is how callers see which rules failed.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlInsert As New StringBuilder()
        sqlInsert.Append("INSERT INTO account (")
        ' This column list and the VALUES list below are matched by position. Add, remove or
        ' reorder a column in both lists together, and in Update and the three readers as well.
        sqlInsert.Append("account_id")
        ' Every column after the first begins with a comma, so account_id, the first column, has
        ' none. A new column appended at the end keeps this pattern.
        sqlInsert.Append(",patient_id")
        sqlInsert.Append(",pay_date")
        sqlInsert.Append(",pay_time")
        sqlInsert.Append(",advertise_id")
        sqlInsert.Append(",amount_total_at")
        sqlInsert.Append(",amount_total_tax")
        sqlInsert.Append(",amount_total")
        sqlInsert.Append(",amount_total_at_true")
        sqlInsert.Append(",amount_total_tax_true")
        sqlInsert.Append(",amount_total_true")
        sqlInsert.Append(",course_balance_total")
        sqlInsert.Append(",amount_deposit")
        sqlInsert.Append(",amount_receipt_uncollect")
        sqlInsert.Append(",amount_receipt_all")
        sqlInsert.Append(",amount_cash")
        sqlInsert.Append(",amount_point_appropriation")
        sqlInsert.Append(",amount_bank")
        sqlInsert.Append(",amount_deposit_appropriation_cash")
        sqlInsert.Append(",amount_deposit_appropriation_bank")
        sqlInsert.Append(",amount_deposit_appropriation_card")
        sqlInsert.Append(",amount_card_total")
        sqlInsert.Append(",uncollect_payment_date")
        sqlInsert.Append(",amount_uncollect")
        sqlInsert.Append(",amount_pay_all")
        sqlInsert.Append(",point_add_flag")
        sqlInsert.Append(",introduce_point_flag")
        sqlInsert.Append(",insurance_kbn")
        sqlInsert.Append(",tempreg_flag")
        sqlInsert.Append(",remarks")
        sqlInsert.Append(",age")
        sqlInsert.Append(",accounting_unit_id")
        sqlInsert.Append(",birthmonth_point_flag")
        sqlInsert.Append(",discount_id")
        sqlInsert.Append(",print_receipt_flag")
        sqlInsert.Append(",online_payment_state")
        sqlInsert.Append(",process_id")
        sqlInsert.Append(",process_pass")
        sqlInsert.Append(",amount_add_tax")
        sqlInsert.Append(",amount_cash_register")
        sqlInsert.Append(",amount_receipt_register")
        sqlInsert.Append(",change_register")
        sqlInsert.Append(",receipt_remarks")
        sqlInsert.Append(",base_id")
        sqlInsert.Append(",create_date")
        sqlInsert.Append(",create_user_id")
        sqlInsert.Append(",update_date")
        sqlInsert.Append(",update_user_id")
        sqlInsert.Append(",data_state")
        sqlInsert.Append(")")
        ' The VALUES list follows the same first-without-comma pattern. The two lists must have
        ' the same count, or the database rejects the statement.
        sqlInsert.Append(" VALUES (")
        ' The id is written as given. If it is zero or already used, the outcome depends on the
        ' database's key constraint, not on this code.
        sqlInsert.Append(ToSqlValue(biz.Account_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Patient_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Pay_date))
        sqlInsert.Append(", " & ToSqlValue(biz.Pay_time))
        sqlInsert.Append(", " & ToSqlValue(biz.Advertise_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total_at))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total_tax))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total_at_true))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total_tax_true))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_total_true))
        sqlInsert.Append(", " & ToSqlValue(biz.Course_balance_total))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_deposit))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_receipt_uncollect))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_receipt_all))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_cash))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_point_appropriation))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_bank))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_deposit_appropriation_cash))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_deposit_appropriation_bank))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_deposit_appropriation_card))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_card_total))
        sqlInsert.Append(", " & ToSqlValue(biz.Uncollect_payment_date))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_uncollect))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_pay_all))
        sqlInsert.Append(", " & ToSqlValue(biz.Point_add_flag))
        sqlInsert.Append(", " & ToSqlValue(biz.Introduce_point_flag))
        ' The readers turn this column back with NullToZero and an enum cast. Whatever ToSqlValue
        ' writes for the enum must therefore read back as an integer to round-trip.
        sqlInsert.Append(", " & ToSqlValue(biz.Insurance_kbn))
        sqlInsert.Append(", " & ToSqlValue(biz.Tempreg_flag))
        sqlInsert.Append(", " & ToSqlValue(biz.Remarks))
        sqlInsert.Append(", " & ToSqlValue(biz.Age))
        sqlInsert.Append(", " & ToSqlValue(biz.Accounting_unit_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Birthmonth_point_flag))
        sqlInsert.Append(", " & ToSqlValue(biz.Discount_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Print_receipt_flag))
        sqlInsert.Append(", " & ToSqlValue(biz.Online_payment_state))
        sqlInsert.Append(", " & ToSqlValue(biz.Process_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Process_pass))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_add_tax))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_cash_register))
        sqlInsert.Append(", " & ToSqlValue(biz.Amount_receipt_register))
        sqlInsert.Append(", " & ToSqlValue(biz.Change_register))
        sqlInsert.Append(", " & ToSqlValue(biz.Receipt_remarks))
        sqlInsert.Append(", " & ToSqlValue(biz.Base_id))
        ' Audit fields are stored as the caller set them. Nothing here stamps the current time or
        ' user.
        sqlInsert.Append(", " & ToSqlValue(biz.Create_date))
        sqlInsert.Append(", " & ToSqlValue(biz.Create_user_id))
        sqlInsert.Append(", " & ToSqlValue(biz.Update_date))
        sqlInsert.Append(", " & ToSqlValue(biz.Update_user_id))
        ' An object inserted with Data_state set to Deleted is stored. It then stays invisible to
        ' GetByPrimaryKey, GetAll, GetTable and CountAll, but GetByWhere("") still returns it.
        sqlInsert.Append(", " & ToSqlValue(biz.Data_state))
        sqlInsert.Append(")")

        ' No id or row count is returned. The caller already knows the key from biz.Account_id.
        DataHandler.Insert(sqlInsert.ToString())

    End Sub

    ''' <summary>
    ''' Every column except account_id is overwritten from biz, including create_date,
    ''' create_user_id and data_state. Load the row first, for example with GetByPrimaryKey, and
    ''' change only what is needed, or unset fields replace stored values. There is no data_state
    ''' filter, so a row marked Deleted is updated too.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Account)

        ' This is the same validation gate as Insert: an invalid object throws before any SQL is
        ' built.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlUpdate As New StringBuilder()
        ' The first assignment has no leading comma and every later one starts with ", ". A column
        ' added in the middle must follow that pattern.
        sqlUpdate.Append("UPDATE account SET ")
        ' AppendLine puts each assignment on its own line. The line breaks are whitespace to SQL
        ' and do not change the statement.
        sqlUpdate.AppendLine(String.Format("patient_id = {0}", ToSqlValue(biz.Patient_id)))
        sqlUpdate.AppendLine(String.Format(", pay_date = {0}", ToSqlValue(biz.Pay_date)))
        sqlUpdate.AppendLine(String.Format(", pay_time = {0}", ToSqlValue(biz.Pay_time)))
        sqlUpdate.AppendLine(String.Format(", advertise_id = {0}", ToSqlValue(biz.Advertise_id)))
        sqlUpdate.AppendLine(String.Format(", amount_total_at = {0}", ToSqlValue(biz.Amount_total_at)))
        sqlUpdate.AppendLine(String.Format(", amount_total_tax = {0}", ToSqlValue(biz.Amount_total_tax)))
        sqlUpdate.AppendLine(String.Format(", amount_total = {0}", ToSqlValue(biz.Amount_total)))
        sqlUpdate.AppendLine(String.Format(", amount_total_at_true = {0}", ToSqlValue(biz.Amount_total_at_true)))
        sqlUpdate.AppendLine(String.Format(", amount_total_tax_true = {0}", ToSqlValue(biz.Amount_total_tax_true)))
        sqlUpdate.AppendLine(String.Format(", amount_total_true = {0}", ToSqlValue(biz.Amount_total_true)))
        sqlUpdate.AppendLine(String.Format(", course_balance_total = {0}", ToSqlValue(biz.Course_balance_total)))
        sqlUpdate.AppendLine(String.Format(", amount_deposit = {0}", ToSqlValue(biz.Amount_deposit)))
        sqlUpdate.AppendLine(String.Format(", amount_receipt_uncollect = {0}", ToSqlValue(biz.Amount_receipt_uncollect)))
        sqlUpdate.AppendLine(String.Format(", amount_receipt_all = {0}", ToSqlValue(biz.Amount_receipt_all)))
        sqlUpdate.AppendLine(String.Format(", amount_cash = {0}", ToSqlValue(biz.Amount_cash)))
        sqlUpdate.AppendLine(String.Format(", amount_point_appropriation = {0}", ToSqlValue(biz.Amount_point_appropriation)))
        sqlUpdate.AppendLine(String.Format(", amount_bank = {0}", ToSqlValue(biz.Amount_bank)))
        sqlUpdate.AppendLine(String.Format(", amount_deposit_appropriation_cash = {0}", ToSqlValue(biz.Amount_deposit_appropriation_cash)))
        sqlUpdate.AppendLine(String.Format(", amount_deposit_appropriation_bank = {0}", ToSqlValue(biz.Amount_deposit_appropriation_bank)))
        sqlUpdate.AppendLine(String.Format(", amount_deposit_appropriation_card = {0}", ToSqlValue(biz.Amount_deposit_appropriation_card)))
        sqlUpdate.AppendLine(String.Format(", amount_card_total = {0}", ToSqlValue(biz.Amount_card_total)))
        sqlUpdate.AppendLine(String.Format(", uncollect_payment_date = {0}", ToSqlValue(biz.Uncollect_payment_date)))
        sqlUpdate.AppendLine(String.Format(", amount_uncollect = {0}", ToSqlValue(biz.Amount_uncollect)))
        sqlUpdate.AppendLine(String.Format(", amount_pay_all = {0}", ToSqlValue(biz.Amount_pay_all)))
        sqlUpdate.AppendLine(String.Format(", point_add_flag = {0}", ToSqlValue(biz.Point_add_flag)))
        sqlUpdate.AppendLine(String.Format(", introduce_point_flag = {0}", ToSqlValue(biz.Introduce_point_flag)))
        sqlUpdate.AppendLine(String.Format(", insurance_kbn = {0}", ToSqlValue(biz.Insurance_kbn)))
        sqlUpdate.AppendLine(String.Format(", tempreg_flag = {0}", ToSqlValue(biz.Tempreg_flag)))
        sqlUpdate.AppendLine(String.Format(", remarks = {0}", ToSqlValue(biz.Remarks)))
        sqlUpdate.AppendLine(String.Format(", age = {0}", ToSqlValue(biz.Age)))
        sqlUpdate.AppendLine(String.Format(", accounting_unit_id = {0}", ToSqlValue(biz.Accounting_unit_id)))
        sqlUpdate.AppendLine(String.Format(", birthmonth_point_flag = {0}", ToSqlValue(biz.Birthmonth_point_flag)))
        sqlUpdate.AppendLine(String.Format(", discount_id = {0}", ToSqlValue(biz.Discount_id)))
        sqlUpdate.AppendLine(String.Format(", print_receipt_flag = {0}", ToSqlValue(biz.Print_receipt_flag)))
        sqlUpdate.AppendLine(String.Format(", online_payment_state = {0}", ToSqlValue(biz.Online_payment_state)))
        sqlUpdate.AppendLine(String.Format(", process_id = {0}", ToSqlValue(biz.Process_id)))
        sqlUpdate.AppendLine(String.Format(", process_pass = {0}", ToSqlValue(biz.Process_pass)))
        sqlUpdate.AppendLine(String.Format(", amount_add_tax = {0}", ToSqlValue(biz.Amount_add_tax)))
        sqlUpdate.AppendLine(String.Format(", amount_cash_register = {0}", ToSqlValue(biz.Amount_cash_register)))
        sqlUpdate.AppendLine(String.Format(", amount_receipt_register = {0}", ToSqlValue(biz.Amount_receipt_register)))
        sqlUpdate.AppendLine(String.Format(", change_register = {0}", ToSqlValue(biz.Change_register)))
        sqlUpdate.AppendLine(String.Format(", receipt_remarks = {0}", ToSqlValue(biz.Receipt_remarks)))
        sqlUpdate.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sqlUpdate.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sqlUpdate.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sqlUpdate.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sqlUpdate.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        ' Setting Data_state to Deleted and calling this method is how the readers come to hide a
        ' row. GetByPrimaryKey, GetAll, GetTable and CountAll then skip it, while the row itself
        ' stays in the table.
        sqlUpdate.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' account_id is used only to find the row. It is never in the SET list, so the key cannot
        ' change through this method.
        sqlUpdate.Append(String.Format(" WHERE account_id = {0}", ToSqlValue(biz.Account_id)))

        ' The whole statement, every SET line plus the WHERE, goes to DataHandler.Update as one
        ' string.
        DataHandler.Update(sqlUpdate.ToString())

    End Sub

    ''' <summary>
    ''' This removes the row physically. The readers hide rows by data_state instead, so a row
    ''' removed here is gone for every query, not just filtered out.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal account_id As Integer)

        Dim sqlDelete As New StringBuilder()
        sqlDelete.Append("DELETE FROM account WHERE ")
        ' For account_id 7, the statement is "DELETE FROM account WHERE account_id = " followed by
        ' ToSqlValue's rendering of 7. No data_state condition is added, so a row already marked
        ' Deleted is removed too.
        sqlDelete.Append(String.Format("account_id = {0}", ToSqlValue(account_id)))

        ' Delete and DeleteByWhere both end in DataHandler.Delete with a finished statement.
        DataHandler.Delete(sqlDelete.ToString())

    End Sub

    ''' <summary>
    ''' whereSQL is required. Unlike GetByWhere, there is no branch for an empty filter, so the
    ''' string always follows WHERE.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sqlDelete As New StringBuilder()
        sqlDelete.Append("DELETE FROM account")
        ' For whereSQL "patient_id = 5", the statement is "DELETE FROM account WHERE patient_id =
        ' 5". No data_state condition is added, so matching rows marked Deleted are removed along
        ' with the rest.
        sqlDelete.Append(String.Format(" WHERE {0}", whereSQL))

        ' Every row the condition matches is removed in one statement.
        DataHandler.Delete(sqlDelete.ToString())

    End Sub

    ''' <summary>
    ''' Counts only rows not marked Deleted.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' CountAll counts the same rows that GetAll returns, so the two agree when nothing changes
        ' between calls.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL follows the same rules as in GetByWhere. An empty string counts every row, deleted
    ''' ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sqlSelect As New StringBuilder()
        ' The trailing space here plus the leading space of " WHERE " gives two spaces. SQL treats
        ' that as plain whitespace.
        sqlSelect.Append("SELECT COUNT(*) FROM account ")
        If whereSQL.Length > 0 Then
            sqlSelect.Append(" WHERE ")
            sqlSelect.Append(whereSQL)
        End If

        ' GetScalar returns the single COUNT value, and CInt converts it to Integer. An empty
        ' table or a filter that matches nothing gives 0.
        Return CInt(GetScalar(sqlSelect.ToString()))

    End Function

    ''' <summary>
    ''' NEXTVAL draws from the PostgreSQL sequence and the value is consumed even if no insert
    ''' follows or the transaction rolls back. Ids can therefore have gaps. Concurrent callers never
    ''' receive the same value.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sqlSelect As New StringBuilder()
        ' The sequence name is fixed in the text. If the sequence is renamed in the database, this
        ' call fails.
        sqlSelect.Append("SELECT NEXTVAL('account_account_id_seq')")
        ' CInt narrows the sequence value to Integer. A value above Integer.MaxValue (2147483647)
        ' makes CInt throw OverflowException.
        Return CInt(GetScalar(sqlSelect.ToString()))

    End Function

    ''' <summary>
    ''' Runs the given statement unchanged. Any filtering, including on data_state, is up to the
    ''' caller.
    ''' </summary>
    Public Shared Sub Update(ByVal sql As String)
        ' This overload is chosen when the argument is a String, and the other Update when it is a
        ' Models.Account. This one skips the IsValid check because no object is involved.
        DataHandler.Update(sql)
    End Sub
#End Region

End Class
End Namespace
