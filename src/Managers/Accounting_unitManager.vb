' Reads and writes the accounting_unit table by building SQL text in a StringBuilder and passing
' it to DataHandler, then copying each result row column by column onto either Accounting_unit
' objects or a typed Accounting_unitTable. Most read and count methods come in pairs: GetTable,
' GetAll, GetValidAll and CountAll build a WHERE fragment that excludes rows whose data_state is
' Deleted, and forward it to a ByWhere method that appends it after the WHERE keyword. Insert and
' Update check the object's validity first and send every column from the object, so the caller
' must fill in the id and seq, for example from GetNewID and GetNewSEQ. Every method is Shared,
' and no state is kept between calls.
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace Managers
    ''' <summary>会計部門テーブル（マスターデータ）を操作するためのマネージャクラス</summary>
    Public NotInheritable Class Accounting_unitManager
        ''' <summary>会計部門を取得します</summary>
        ''' <param name = "accounting_unit_id">会計部門ID</param>
        ''' <returns>取得されたレコード。レコードが存在しない場合は null</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetByPrimaryKey(accounting_unit_id As Integer) As Accounting_unit
            ' The data_state condition makes a soft-deleted id return Nothing, exactly as an id
            ' that is not in the table would.
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM accounting_unit WHERE ")
            sb.Append(String.Format("accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))
            sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt = DataHandler.GetDataTable(sb.ToString())
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is mapped, and any further rows are ignored.
            Dim dr = dt.Rows(0)
            Dim biz As New Accounting_unit()
            ' Column names here differ in case from the SQL names, which works because DataRow
            ' lookup by name falls back to a case-insensitive match. Each value goes through the
            ' Utility helper that matches the property's type.
            biz.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
            biz.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
            biz.Representative_position = Utility.NullToString(dr("Representative_position"))
            biz.Representative_name = Utility.NullToString(dr("Representative_name"))
            biz.Zipcode = Utility.NullToString(dr("Zipcode"))
            biz.Address1 = Utility.NullToString(dr("Address1"))
            biz.Address2 = Utility.NullToString(dr("Address2"))
            biz.Phone = Utility.NullToString(dr("Phone"))
            biz.Bank_name = Utility.NullToString(dr("Bank_name"))
            biz.Branch_name = Utility.NullToString(dr("Branch_name"))
            ' The stored integer is cast straight to AccountKbn, and a value that is not a defined
            ' member is not rejected by this cast.
            biz.Account_kbn = CType(Utility.NullToZero(dr("Account_kbn")), AccountKbn)
            biz.Account_number = Utility.NullToString(dr("Account_number"))
            biz.Account_name = Utility.NullToString(dr("Account_name"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
            biz.Short_name = Utility.NullToString(dr("Short_name"))
            biz.Medical_no_header = Utility.NullToString(dr("Medical_no_header"))
            biz.Sales_target = Utility.NullToZeroD(dr("Sales_target"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state is cast to DataState the same way, so the Deleted filter above and the
            ' value read here share one enum.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            Return biz
        End Function

        ''' <summary>WHERE条件を指定して会計部門を取得します</summary>
        ''' <param name = "whereSQL">WHERE条件</param>
        ''' <returns>取得された会計部門リスト</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Accounting_unit)
            ' No data_state filter is added here, so the caller's fragment decides whether Deleted
            ' rows appear. An empty string returns every row, and Nothing makes the Length check
            ' throw.
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM accounting_unit")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                ' The fragment is appended verbatim after WHERE, so it can carry trailing clauses
                ' such as ORDER BY, which GetAll and GetValidAll rely on.
                sb.Append(whereSQL)
            End If

            Dim dt = DataHandler.GetDataTable(sb.ToString())
            ' The list keeps the order in which the database returns the rows. When nothing
            ' matches, the caller gets an empty list rather than Nothing.
            Dim list As New List(Of Accounting_unit)()

            For Each dr As DataRow In dt.Rows
                ' This mapping mirrors GetByPrimaryKey and GetTableByWhere. A new column has to be
                ' added to all three, and also to the Insert and Update statements.
                Dim biz As New Accounting_unit()
                biz.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
                biz.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
                biz.Representative_position = Utility.NullToString(dr("Representative_position"))
                biz.Representative_name = Utility.NullToString(dr("Representative_name"))
                biz.Zipcode = Utility.NullToString(dr("Zipcode"))
                biz.Address1 = Utility.NullToString(dr("Address1"))
                biz.Address2 = Utility.NullToString(dr("Address2"))
                biz.Phone = Utility.NullToString(dr("Phone"))
                biz.Bank_name = Utility.NullToString(dr("Bank_name"))
                biz.Branch_name = Utility.NullToString(dr("Branch_name"))
                biz.Account_kbn = CType(Utility.NullToZero(dr("Account_kbn")), AccountKbn)
                biz.Account_number = Utility.NullToString(dr("Account_number"))
                biz.Account_name = Utility.NullToString(dr("Account_name"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
                biz.Short_name = Utility.NullToString(dr("Short_name"))
                biz.Medical_no_header = Utility.NullToString(dr("Medical_no_header"))
                biz.Sales_target = Utility.NullToZeroD(dr("Sales_target"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                list.Add(biz)
            Next dr

            Return list
        End Function

        ''' <summary>DataTableオブジェクトを取得します</summary>
        ''' <returns>取得されたレコード</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetTable() As Accounting_unitTable
            ' This returns every row except those marked Deleted, in no stated order, because no
            ' ORDER BY is added.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>WHERE条件を指定してDataTableオブジェクトを取得します</summary>
        ''' <param name = "whereSQL">WHERE条件</param>
        ''' <returns>取得された会計部門リスト</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Accounting_unitTable
            ' The WHERE handling is the same as in GetByWhere: an empty fragment returns all rows,
            ' including those marked Deleted.
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM accounting_unit")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim dt = DataHandler.GetDataTable(sb.ToString())
            Dim table As New Accounting_unitTable()

            For Each dr As DataRow In dt.Rows
                ' NewAccounting_unitRow gives a row with the table's schema, but the row only
                ' becomes part of the table when AddAccounting_unitRow is called below.
                Dim row As Accounting_unitRow = table.NewAccounting_unitRow()
                row.Accounting_unit_id = Utility.NullToZero(dr("Accounting_unit_id"))
                row.Accounting_unit_name = Utility.NullToString(dr("Accounting_unit_name"))
                row.Representative_position = Utility.NullToString(dr("Representative_position"))
                row.Representative_name = Utility.NullToString(dr("Representative_name"))
                row.Zipcode = Utility.NullToString(dr("Zipcode"))
                row.Address1 = Utility.NullToString(dr("Address1"))
                row.Address2 = Utility.NullToString(dr("Address2"))
                row.Phone = Utility.NullToString(dr("Phone"))
                row.Bank_name = Utility.NullToString(dr("Bank_name"))
                row.Branch_name = Utility.NullToString(dr("Branch_name"))
                row.Account_kbn = CType(Utility.NullToZero(dr("Account_kbn")), AccountKbn)
                row.Account_number = Utility.NullToString(dr("Account_number"))
                row.Account_name = Utility.NullToString(dr("Account_name"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Short_name = Utility.NullToString(dr("Short_name"))
                row.Medical_no_header = Utility.NullToString(dr("Medical_no_header"))
                row.Sales_target = Utility.NullToZeroD(dr("Sales_target"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                ' Rows are added in result order, so the table's row order follows whatever order
                ' the query returned.
                table.AddAccounting_unitRow(row)
            Next dr

            Return table
        End Function

        ''' <summary>新しい会計部門を挿入します</summary>
        ''' <param name = "biz">会計部門</param>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Accounting_unit)
            ' Validation runs before any SQL is built, so an invalid object throws with its
            ' broken-rules text and nothing is written.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sb As New StringBuilder()
            sb.Append("INSERT INTO accounting_unit (")
            ' The column list and the VALUES list below are matched by position, with 24 entries
            ' on each side. Adding or reordering a column means changing both lists in the same
            ' way.
            sb.Append("accounting_unit_id")
            sb.Append(",accounting_unit_name")
            sb.Append(",representative_position")
            sb.Append(",representative_name")
            sb.Append(",zipcode")
            sb.Append(",address1")
            sb.Append(",address2")
            sb.Append(",phone")
            sb.Append(",bank_name")
            sb.Append(",branch_name")
            sb.Append(",account_kbn")
            sb.Append(",account_number")
            sb.Append(",account_name")
            sb.Append(",seq")
            sb.Append(",expire_date")
            sb.Append(",short_name")
            sb.Append(",medical_no_header")
            sb.Append(",sales_target")
            sb.Append(",base_id")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")
            sb.Append(" VALUES (")
            ' The id comes from the object and is not generated here, so it must be set
            ' beforehand, for example from GetNewID.
            sb.Append(Utility.ToSqlValue(biz.Accounting_unit_id))
            sb.Append(", " + Utility.ToSqlValue(biz.Accounting_unit_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Representative_position))
            sb.Append(", " + Utility.ToSqlValue(biz.Representative_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Zipcode))
            sb.Append(", " + Utility.ToSqlValue(biz.Address1))
            sb.Append(", " + Utility.ToSqlValue(biz.Address2))
            sb.Append(", " + Utility.ToSqlValue(biz.Phone))
            sb.Append(", " + Utility.ToSqlValue(biz.Bank_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Branch_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Account_kbn))
            sb.Append(", " + Utility.ToSqlValue(biz.Account_number))
            sb.Append(", " + Utility.ToSqlValue(biz.Account_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Seq))
            ' Expire_date is sent as held on the object, and GetValidAll later treats a NULL
            ' expire_date as never expiring.
            sb.Append(", " + Utility.ToSqlValue(biz.Expire_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Short_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Medical_no_header))
            sb.Append(", " + Utility.ToSqlValue(biz.Sales_target))
            sb.Append(", " + Utility.ToSqlValue(biz.Base_id))
            ' The create and update audit fields are taken from the object, not stamped here, so
            ' the caller sets the user ids and dates.
            sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sb.Append(")")

            ' DataHandler.Insert receives the finished statement text.
            DataHandler.Insert(sb.ToString())
        End Sub

        ''' <summary>会計部門を更新します</summary>
        ''' <param name = "biz">会計部門</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Accounting_unit)
            ' The same validity check as Insert runs first, so an invalid object never reaches the
            ' database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sb As New StringBuilder()
            ' SET covers every column except accounting_unit_id. AppendLine puts each clause on
            ' its own line, which SQL treats as ordinary whitespace.
            sb.Append("UPDATE accounting_unit SET ")
            sb.AppendLine(String.Format("accounting_unit_name = {0}", Utility.ToSqlValue(biz.Accounting_unit_name)))
            sb.AppendLine(String.Format(", representative_position = {0}", Utility.ToSqlValue(biz.Representative_position)))
            sb.AppendLine(String.Format(", representative_name = {0}", Utility.ToSqlValue(biz.Representative_name)))
            sb.AppendLine(String.Format(", zipcode = {0}", Utility.ToSqlValue(biz.Zipcode)))
            sb.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
            sb.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
            sb.AppendLine(String.Format(", phone = {0}", Utility.ToSqlValue(biz.Phone)))
            sb.AppendLine(String.Format(", bank_name = {0}", Utility.ToSqlValue(biz.Bank_name)))
            sb.AppendLine(String.Format(", branch_name = {0}", Utility.ToSqlValue(biz.Branch_name)))
            sb.AppendLine(String.Format(", account_kbn = {0}", Utility.ToSqlValue(biz.Account_kbn)))
            sb.AppendLine(String.Format(", account_number = {0}", Utility.ToSqlValue(biz.Account_number)))
            sb.AppendLine(String.Format(", account_name = {0}", Utility.ToSqlValue(biz.Account_name)))
            sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sb.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sb.AppendLine(String.Format(", short_name = {0}", Utility.ToSqlValue(biz.Short_name)))
            sb.AppendLine(String.Format(", medical_no_header = {0}", Utility.ToSqlValue(biz.Medical_no_header)))
            sb.AppendLine(String.Format(", sales_target = {0}", Utility.ToSqlValue(biz.Sales_target)))
            sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are overwritten too, so the object must carry the
            ' original values, for example by loading it with GetByPrimaryKey before changing it.
            sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched on id alone, with no data_state condition, so a row marked
            ' Deleted is updated as well. An id with no row changes nothing.
            sb.Append(String.Format(" WHERE accounting_unit_id = {0}", Utility.ToSqlValue(biz.Accounting_unit_id)))

            DataHandler.Update(sb.ToString())
        End Sub

        ''' <summary>会計部門を削除します</summary>
        ''' <param name = "accounting_unit_id">会計部門ID</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(accounting_unit_id As Integer)
            ' This removes the row outright, whatever its data_state, instead of setting it to
            ' Deleted as the read filters expect.
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM accounting_unit WHERE ")
            sb.Append(String.Format("accounting_unit_id = {0}", Utility.ToSqlValue(accounting_unit_id)))

            DataHandler.Delete(sb.ToString())
        End Sub

        ''' <summary>WHERE条件を指定して会計部門を削除します</summary>
        ''' <param name = "whereSQL">WHERE条件</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM accounting_unit")
            ' Unlike the select and count methods, WHERE is always appended here, so an empty
            ' fragment leaves a bare WHERE and does not produce a valid statement.
            sb.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sb.ToString())
        End Sub

        ''' <summary>全ての会計部門数を取得します</summary>
        ''' <returns>全ての会計部門数</returns>
        Public Shared Function CountAll() As Integer
            ' The count uses the same non-Deleted filter as GetTable, so it equals the number of
            ' rows GetTable returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>WHERE条件を指定して会計部門数を取得します</summary>
        ''' <param name = "whereSQL">WHERE条件</param>
        ''' <returns>WHERE条件を満たす会計部門数</returns>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sb As New StringBuilder()
            sb.Append("SELECT COUNT(*) FROM accounting_unit ")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ' COUNT(*) always returns a single value, which is cast to Integer. An empty fragment
            ' counts every row, including those marked Deleted.
            Return CType(DataHandler.GetScalar(sb.ToString()), Integer)
        End Function

        ''' <summary>会計部門IDの新しい値を取得します</summary>
        ''' <returns>新しい会計部門ID</returns>
        Public Shared Function GetNewID() As Integer
            Dim sb As New StringBuilder()
            ' NEXTVAL advances the PostgreSQL sequence on every call, even if no row is then
            ' inserted, so unused values are consumed and ids can have gaps.
            sb.Append("SELECT NEXTVAL('accounting_unit_accounting_unit_id_seq')")

            Return CType(DataHandler.GetScalar(sb.ToString()), Integer)
        End Function

        ''' <summary>SEQの新しい値を取得します</summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sb As New StringBuilder
            ' The next seq is the highest seq among rows not marked Deleted, plus one. For
            ' example, live seqs 1, 2 and 5 give 6, and with no live rows COALESCE turns the NULL
            ' maximum into 0, giving 1.
            sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM accounting_unit")
            sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            ' Deleted rows are left out of MAX, so their seq values do not raise the result.
            Return CType(DataHandler.GetScalar(sb.ToString), Integer)
        End Function

        ''' <summary>全ての会計部門を取得します</summary>
        ''' <returns>会計部門</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetAll() As List(Of Accounting_unit)
            ' ORDER BY is added to the WHERE fragment itself, which works because GetByWhere
            ' appends the fragment unchanged at the end of the statement.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>指定された有効期限内の全ての会計部門を取得します</summary>
        ''' <param name = "reference_date">基準日</param>
        ''' <returns>全ての会計部門リスト</returns>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetValidAll(reference_date As Date) As List(Of Accounting_unit)
            Dim sb As New StringBuilder()
            ' A row counts as valid when it has no expire_date, or when its expire_date is on or
            ' after the reference date. Because of the >= comparison, a row that expires on the
            ' reference date is still included.
            sb.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sb.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            ' Results are sorted by seq, matching GetAll, so seq values from GetNewSEQ set the
            ' display order.
            sb.Append(String.Format(" ORDER BY seq"))

            Return GetByWhere(sb.ToString())
        End Function

        ''' <summary>
        ''' This method totals sales_target over the same rows GetValidAll would return: not
        ''' Deleted, and either without an expire_date or expiring on or after reference_date.
        ''' </summary>
        Public Shared Function GetSumSalesTarget(reference_date As Date) As Long
            Dim sb As New StringBuilder
            ' SUM over no rows gives NULL, and COALESCE turns that into 0. For example, two valid
            ' rows with targets 100 and 250 give 350, and no valid rows give 0.
            sb.Append("SELECT COALESCE(SUM(sales_target), 0) FROM accounting_unit")
            sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
            sb.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            ' The scalar is cast to Long, while each row's Sales_target is read through
            ' NullToZeroD elsewhere. The total returned here is therefore whatever the Long
            ' conversion makes of the summed value.
            Return CType(DataHandler.GetScalar(sb.ToString), Long)
        End Function
    End Class
End Namespace
