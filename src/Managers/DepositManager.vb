' Reads and writes the deposit table and works out how much of each deposit, or of a patient's
' accounts, has not yet been used up. Every operation builds a SQL string with StringBuilder,
' formats each value through Utility.ToSqlValue and sends the text to DataHandler.
' Deposit_balanceManager totals appropriations per deposit: GetByBalance assembles filters and
' passes them to GetByWhere, and GetDepositBalanceByPatent sums balance columns on the account
' table instead. DepositManager provides the plain record operations; GetNewID supplies the key
' that Insert writes. Reads copy each row field by field through the Utility.NullTo helpers, so
' NULL columns come back as zero, empty or default values.
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Models

#Region "FENDAZA.Managers.Deposit_balanceManager"
Namespace Managers
    ''' <summary>
    ''' Balance queries: these report what is left of a deposit once the appropriations drawn from
    ''' it are subtracted.
    ''' </summary>
    Public NotInheritable Class Deposit_balanceManager
        ''' <summary>
        ''' Returns one row per deposit, with its appropriations summed and its remaining balance.
        ''' whereSQL filters deposits and onSQL filters which appropriations count. A nonzero
        ''' accounting_unit_id also limits results to deposits whose account is in that unit.
        ''' isBalance drops deposits with nothing left. For example, a deposit of 10000 with
        ''' appropriations of 3000 and 2500 gives 5500 appropriated and 4500 balance.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetByWhere(whereSQL As String, onSQL As String, accounting_unit_id As Integer, isBalance As Boolean) As List(Of Business.Deposit_balance)
            Dim builder As New StringBuilder()

            builder.Append("SELECT d.deposit_id AS deposit_id")
            builder.Append(", d.deposit_pay_kbn AS deposit_pay_kbn")
            builder.Append(", d.patient_id AS patient_id")
            builder.Append(", d.account_id AS account_id")
            builder.Append(", d.deposit_date AS deposit_date")
            builder.Append(", d.amount_deposit AS amount_deposit")
            ' COALESCE matters for deposits with no appropriations. The left join then yields a
            ' single NULL row, the sum becomes 0, and the balance is the full deposit amount.
            builder.Append(", SUM(COALESCE(da.amount_deposit_appropriation,0)) AS amount_deposit_appropriation")
            ' The balance is worked out in SQL from the same sum, so the returned balance always
            ' equals amount_deposit minus amount_deposit_appropriation.
            builder.Append(", (d.amount_deposit - SUM(COALESCE(da.amount_deposit_appropriation,0))) AS amount_deposit_balance")

            builder.Append(" FROM deposit d")

            builder.Append(" LEFT JOIN deposit_appropriation da")
            builder.Append(" ON da.deposit_id = d.deposit_id")
            ' Appropriation rows with data_state 9 are kept out of the join, so they add nothing
            ' to the sum.
            builder.Append(" AND da.data_state <> 9")

            ' onSQL is joined to the ON clause, not the WHERE. It only removes appropriations from
            ' the sum and never removes the deposit itself. It must be written against alias da.
            If onSQL.Length > 0 Then
                builder.Append(" AND ")
                builder.Append(onSQL)
            End If

            ' An Integer compared with Nothing is compared with 0, so the account table is only
            ' added when a unit id is given.
            If accounting_unit_id <> Nothing AndAlso accounting_unit_id <> Nothing Then
                builder.Append(" ,account a")
            End If

            ' whereSQL must be written against alias d. When accounting_unit_id is nonzero,
            ' whereSQL must not be empty, because the unit conditions that follow begin with AND.
            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            ' These conditions link each deposit to its account row and then restrict on the unit.
            ' They belong in WHERE because account was added to FROM with a comma.
            If accounting_unit_id <> Nothing AndAlso accounting_unit_id <> Nothing Then
                builder.Append(" AND d.account_id = a.account_id")
                builder.Append(String.Format(" AND a.accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
            End If

            ' Every non-aggregated deposit column selected above must appear here for the SUM to
            ' be valid.
            builder.Append(" GROUP BY d.deposit_id")
            builder.Append(", d.deposit_pay_kbn")
            builder.Append(", d.patient_id")
            builder.Append(", d.account_id")
            builder.Append(", d.deposit_date")
            builder.Append(", d.amount_deposit")
            ' HAVING runs after grouping. With isBalance, a deposit of 5000 whose appropriations
            ' total 5000 has balance 0 and is left out.
            If isBalance Then
                builder.Append(" HAVING (d.amount_deposit - SUM(COALESCE(da.amount_deposit_appropriation,0))) > 0")
            End If

            ' The ORDER BY uses the output column aliases, so rows come back grouped by patient
            ' and then in date order.
            builder.Append(" ORDER BY patient_id, deposit_date, deposit_pay_kbn")

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(builder.ToString())

            Dim list As New List(Of Business.Deposit_balance)
            ' DataRow column lookup ignores case when names are unique, so the capitalised names
            ' match the lower-case aliases.
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Business.Deposit_balance()

                biz.Deposit_id = Utility.NullToZero(dr("Deposit_id"))
                biz.Deposit_pay_kbn = Utility.NullToZero(dr("Deposit_pay_kbn"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Account_id = Utility.NullToZero(dr("Account_id"))
                biz.Deposit_date = Utility.NullToDate(dr("Deposit_date"))
                biz.Amount_deposit = Utility.NullToZero(dr("Amount_deposit"))

                ' These two values come from the computed SQL columns, not from a table.
                biz.Amount_deposit_appropriation = Utility.NullToZero(dr("Amount_deposit_appropriation"))
                biz.Amount_deposit_balance = Utility.NullToZero(dr("Amount_deposit_balance"))

                list.Add(biz)
            Next
            Return list
        End Function

        ''' <summary>
        ''' Finds a patient's deposits as they stood before a given account and, optionally, before
        ''' a point in time. The account's own deposits are left out of the rows, and its own
        ''' appropriations are left out of the sums. A deposit_id of 0 or less means all deposits.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetByBalance(patient_id As Integer, account_id As Integer, accounting_unit_id As Integer, deposit_id As Integer, [date] As DateTime, time As String, isBalance As Boolean) As List(Of Business.Deposit_balance)
            Dim whereBuilder As New StringBuilder()

            whereBuilder.Append(String.Format("d.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' Excludes deposits recorded on the given account, for example the account now being
            ' worked on.
            whereBuilder.Append(String.Format(" AND d.account_id <> {0}", Utility.ToSqlValue(account_id)))

            If deposit_id > 0 Then
                whereBuilder.Append(String.Format(" AND d.deposit_id = {0}", Utility.ToSqlValue(deposit_id)))
            End If

            ' A DateTime equal to Nothing is DateTime.MinValue, so passing no date applies no time
            ' cutoff.
            If [date] <> Nothing Then

                ' In VB, "=" treats an empty string and Nothing as equal, so a missing time falls
                ' into this date-only branch.
                If time = "" Then
                    whereBuilder.Append(String.Format(" AND d.deposit_date < {0}", Utility.ToSqlValue([date])))
                Else
                    ' With a time given, a deposit counts if it is on an earlier day, or on the
                    ' same day at an earlier deposit_time. The parentheses keep the OR inside this
                    ' one condition.
                    whereBuilder.Append(String.Format(" AND (d.deposit_date < {0}", Utility.ToSqlValue([date])))
                    whereBuilder.Append(String.Format(" OR (d.deposit_date = {0}", Utility.ToSqlValue([date])))
                    whereBuilder.Append(String.Format(" AND d.deposit_time < {0}))", Utility.ToSqlValue(time)))
                End If

            End If

            ' Logically deleted deposits are excluded here. GetByWhere only excludes deleted
            ' appropriations.
            whereBuilder.Append(String.Format(" AND d.data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

            Dim onBuilder As New StringBuilder()

            ' Passed as onSQL, so appropriations made by this account are not subtracted. A
            ' deposit of 8000 with 3000 used by this account and 2000 by another shows a balance
            ' of 6000.
            onBuilder.Append(String.Format("da.account_id <> {0}", Utility.ToSqlValue(account_id)))

            ' accounting_unit_id and isBalance are passed through unchanged.
            Return GetByWhere(whereBuilder.ToString(), onBuilder.ToString(), accounting_unit_id, isBalance)

        End Function

        ''' <summary>
        ''' Returns one total across a patient's accounts: the sum of amount_deposit minus the sums
        ''' of the cash, bank and card appropriation columns. Deleted accounts and the given account
        ''' are left out. For example, deposits of 5000 with 1000 cash and 500 card appropriated
        ''' give 3500.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetDepositBalanceByPatent(patient_id As Integer, accounting_unit_id As Integer, Optional account_id As Integer = Nothing, Optional [date] As DateTime = Nothing, Optional time As String = "") As Decimal

            Dim builder As New System.Text.StringBuilder()

            ' Each SUM is wrapped in COALESCE, so no matching accounts or all-NULL columns give 0.
            ' The query therefore always returns a number.
            builder.Append("SELECT (COALESCE(SUM(amount_deposit),0) - COALESCE(SUM(amount_deposit_appropriation_cash),0) - COALESCE(SUM(amount_deposit_appropriation_bank),0) - COALESCE(SUM(amount_deposit_appropriation_card),0)) AS amount_deposit_balance")
            builder.Append(" FROM account")
            builder.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' When account_id is omitted, its default of Nothing is 0, so the filter becomes
            ' account_id <> 0.
            builder.Append(String.Format(" AND account_id <> {0}", Utility.ToSqlValue(account_id)))
            builder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
            ' Only a nonzero unit id narrows the total to one accounting unit.
            If accounting_unit_id <> Nothing AndAlso accounting_unit_id <> Nothing Then
                builder.Append(String.Format(" AND accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
            End If

            ' The cutoff works like GetByBalance, but on the account's pay_date and pay_time
            ' columns.
            If [date] <> Nothing Then

                If time = "" Then
                    builder.Append(String.Format(" AND pay_date < {0}", Utility.ToSqlValue([date])))
                Else
                    builder.Append(String.Format(" AND (pay_date < {0}", Utility.ToSqlValue([date])))
                    builder.Append(String.Format(" OR (pay_date = {0}", Utility.ToSqlValue([date])))
                    builder.Append(String.Format(" AND pay_time < {0}))", Utility.ToSqlValue(time)))
                End If

            End If

            ' CDec turns the single scalar value into a Decimal for the caller.
            Return CDec(DataHandler.GetScalar(builder.ToString()))
        End Function

    End Class
End Namespace
#End Region

#Region "FENDAZA.Managers.DepositManager"
Namespace Managers
    ''' <summary>
    ''' Basic record operations on the deposit table. Reads exclude rows whose data_state is Deleted
    ''' unless the caller's filter says otherwise.
    ''' </summary>
    Public NotInheritable Class DepositManager
        ''' <summary>
        ''' Returns Nothing when no matching, non-deleted deposit exists. Otherwise it returns the
        ''' first row with every column copied.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetByPrimaryKey(deposit_id As Integer) As Business.Deposit
            Dim builder As New StringBuilder()
            builder.Append("SELECT * FROM deposit WHERE ")
            builder.Append(String.Format("deposit_id = {0}", Utility.ToSqlValue(deposit_id)))
            builder.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(builder.ToString())
            If dt.Rows.Count = 0 Then Return Nothing
            Dim dr As System.Data.DataRow = dt.Rows(0)
            Dim biz As New Business.Deposit()
            biz.Deposit_id = Utility.NullToZero(dr("Deposit_id"))
            biz.Deposit_pay_kbn = Utility.NullToZero(dr("Deposit_pay_kbn"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Account_id = Utility.NullToZero(dr("Account_id"))
            biz.Deposit_date = Utility.NullToDate(dr("Deposit_date"))
            biz.Deposit_time = Utility.NullToString(dr("Deposit_time"))
            biz.Amount_deposit = Utility.NullToZero(dr("Amount_deposit"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            Return biz
        End Function

        ''' <summary>
        ''' All non-deleted deposits, in the order the database returns them.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetAll() As List(Of Business.Deposit)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is added after WHERE at the very end of the query. It can therefore carry an
        ''' ORDER BY clause. An empty string returns every row, including deleted ones.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Deposit)
            Dim builder As New StringBuilder()

            builder.Append("SELECT * FROM deposit")

            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(builder.ToString())

            Dim list As New List(Of Business.Deposit)
            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Business.Deposit()

                biz.Deposit_id = Utility.NullToZero(dr("Deposit_id"))
                biz.Deposit_pay_kbn = Utility.NullToZero(dr("Deposit_pay_kbn"))
                biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
                biz.Account_id = Utility.NullToZero(dr("Account_id"))
                biz.Deposit_date = Utility.NullToDate(dr("Deposit_date"))
                biz.Deposit_time = Utility.NullToString(dr("Deposit_time"))
                biz.Amount_deposit = Utility.NullToZero(dr("Amount_deposit"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                list.Add(biz)
            Next
            Return list
        End Function

        ''' <summary>
        ''' Typed-table counterpart of GetAll, for callers that bind to Schema.DepositTable.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetTable() As Schema.DepositTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Same query as GetByWhere, but the rows are loaded into a Schema.DepositTable.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetTableByWhere(whereSQL As String) As Schema.DepositTable
            Dim builder As New StringBuilder()

            builder.Append("SELECT * FROM deposit")

            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(builder.ToString())

            Dim table As New Schema.DepositTable()
            For Each dr As System.Data.DataRow In dt.Rows
                ' A row is created from the table, filled in and then added. It is not part of the
                ' table until AddDepositRow runs.
                Dim row As Schema.DepositRow = table.NewDepositRow()
                row.Deposit_id = Utility.NullToZero(dr("Deposit_id"))
                row.Deposit_pay_kbn = Utility.NullToZero(dr("Deposit_pay_kbn"))
                row.Patient_id = Utility.NullToZero(dr("Patient_id"))
                row.Account_id = Utility.NullToZero(dr("Account_id"))
                row.Deposit_date = Utility.NullToDate(dr("Deposit_date"))
                row.Deposit_time = Utility.NullToString(dr("Deposit_time"))
                row.Amount_deposit = Utility.NullToZero(dr("Amount_deposit"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))
                table.AddDepositRow(row)
            Next
            Return table

        End Function
        ''' <summary>
        ''' Writes one deposit, including its deposit_id, so the caller must set the key first, for
        ''' example from GetNewID.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Deposit)
            ' If validation fails, the InvalidBusinessObjectException carries the broken-rule
            ' text, and nothing is sent to the database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim builder As New StringBuilder()
            builder.Append("INSERT INTO deposit (")
            builder.Append("deposit_id")
            builder.Append(",deposit_pay_kbn")
            builder.Append(",patient_id")
            builder.Append(",account_id")
            builder.Append(",deposit_date")
            builder.Append(",deposit_time")
            builder.Append(",amount_deposit")
            builder.Append(",base_id")
            builder.Append(",create_date")
            builder.Append(",create_user_id")
            builder.Append(",update_date")
            builder.Append(",update_user_id")
            builder.Append(",data_state")
            builder.Append(")")
            builder.Append(" VALUES (")
            ' Values are listed in the same order as the column list above; adding a column means
            ' changing both lists.
            builder.Append(Utility.ToSqlValue(biz.Deposit_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Deposit_pay_kbn))
            builder.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Account_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Deposit_date))
            builder.Append(", " & Utility.ToSqlValue(biz.Deposit_time))
            builder.Append(", " & Utility.ToSqlValue(biz.Amount_deposit))
            builder.Append(", " & Utility.ToSqlValue(biz.Base_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Create_date))
            builder.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Update_date))
            builder.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            builder.Append(", " & Utility.ToSqlValue(biz.Data_state))
            builder.Append(")")
            DataHandler.Insert(builder.ToString())

        End Sub

        ''' <summary>
        ''' Overwrites every column of the deposit that matches biz.Deposit_id with the object's
        ''' values. Unchanged fields must therefore be loaded first, or they will be overwritten.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)>
        Public Shared Sub Update(biz As Models.Deposit)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim builder As New StringBuilder()

            builder.Append("UPDATE deposit SET ")
            ' AppendLine puts each assignment on its own line, which SQL treats as whitespace.
            builder.AppendLine(String.Format("deposit_pay_kbn = {0}", Utility.ToSqlValue(biz.Deposit_pay_kbn)))
            builder.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            builder.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
            builder.AppendLine(String.Format(", deposit_date = {0}", Utility.ToSqlValue(biz.Deposit_date)))
            builder.AppendLine(String.Format(", deposit_time = {0}", Utility.ToSqlValue(biz.Deposit_time)))
            builder.AppendLine(String.Format(", amount_deposit = {0}", Utility.ToSqlValue(biz.Amount_deposit)))
            builder.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation stamps are written back too, so an object built from scratch would
            ' replace the stored ones.
            builder.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            builder.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            builder.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' If no deposit has this id, no row changes.
            builder.Append(String.Format(" WHERE deposit_id = {0}", Utility.ToSqlValue(biz.Deposit_id)))

            DataHandler.Update(builder.ToString())

        End Sub

        ''' <summary>
        ''' Removes the row outright. LogicalDeleteByAccountId only marks rows Deleted.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(deposit_id As Integer)
            Dim builder As New StringBuilder()
            builder.Append("DELETE FROM deposit WHERE ")
            builder.Append(String.Format("deposit_id = {0}", Utility.ToSqlValue(deposit_id)))
            DataHandler.Delete(builder.ToString())
        End Sub

        ''' <summary>
        ''' Removes every deposit that matches the caller's filter.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim builder As New StringBuilder()
            builder.Append("DELETE FROM deposit")

            ' WHERE is always added, so whereSQL must not be empty.
            builder.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(builder.ToString())
        End Sub

        ''' <summary>
        ''' Counts non-deleted deposits.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> '{0}'", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Counts by loading the matching rows and taking Rows.Count. The cost grows with the
        ''' number of rows returned.
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim builder As New StringBuilder()

            builder.Append("SELECT * FROM deposit ")

            If whereSQL.Length > 0 Then
                builder.Append(" WHERE ")
                builder.Append(whereSQL)
            End If

            Dim dt As System.Data.DataTable = DataHandler.GetDataTable(builder.ToString())

            Return dt.Rows.Count
        End Function

        ''' <summary>
        ''' Takes the next value from the PostgreSQL sequence behind deposit_id. Each call uses up a
        ''' value even if no row is then inserted.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim builder As New StringBuilder()
            builder.Append("SELECT NEXTVAL('deposit_deposit_id_seq')")

            Return CInt(DataHandler.GetScalar(builder.ToString()))

        End Function

        ''' <summary>
        ''' Non-deleted deposits for one account, ordered by deposit_pay_kbn.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)>
        Public Shared Function GetByAccountId(account_id As Integer) As List(Of Business.Deposit)
            Dim builder As New System.Text.StringBuilder()
            builder.Append(String.Format("account_id = {0}", account_id))
            ' The ORDER BY is placed inside the filter string, which works because GetByWhere adds
            ' the filter at the end of the query.
            builder.Append(String.Format(" AND data_state <> '{0}' ORDER BY deposit_pay_kbn", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Return GetByWhere(builder.ToString())
        End Function

        ''' <summary>
        ''' Marks all of an account's deposits as Deleted and stamps them with the given update date
        ''' and user.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)>
        Public Shared Sub LogicalDeleteByAccountId(account_id As Integer, update_date As DateTime, update_user_id As Integer)

            Dim builder As New StringBuilder()

            builder.Append("UPDATE deposit SET ")
            builder.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            builder.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            builder.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            builder.Append(String.Format(" WHERE account_id = {0}", Utility.ToSqlValue(account_id)))

            ' Rows that are already deleted are skipped, so their existing update stamps are kept.
            builder.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            DataHandler.Update(builder.ToString())

        End Sub

    End Class
End Namespace
#End Region
