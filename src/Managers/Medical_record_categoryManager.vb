Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Shared helpers only. Every write here invalidates the Medical_record_category cache domain,
    ''' so cached category lists are reloaded after any change.
    ''' </summary>
    Public NotInheritable Class Medical_record_categoryManager


#Region "Selects"

#Region "GetByPrimaryKey"

        ''' <summary>
        ''' Looks up one category by id. Soft-deleted rows are left out, and only the first returned
        ''' row is mapped, so the result is Nothing or a single object built from fresh database
        ''' values.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal medical_record_category_id As Integer) As Medical_record_category
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_record_category WHERE ")
            sql.Append(String.Format("medical_record_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            ' With this filter a soft-deleted row looks the same as a missing one.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The statement holds the id and the data_state condition as literal text produced by
            ' ToSqlValue. The same text shape is used by the other builders in this class.
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' Callers must check for Nothing: a missing id and a soft-deleted id both end here.
            If table.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only row 0 is read. Any further rows the query might return are ignored.
                Dim row As DataRow = table.Rows(0)
                ' A new object is built on every call, so changing it does not affect other
                ' callers or the database until Update is called.
                Dim biz As New Medical_record_category
                ' This column mapping is repeated in GetByWhere and GetTableByWhere. A new column
                ' must be added there and in both SQL builders too.
                biz.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
                ' Column names are looked up by name on the DataRow. ADO.NET matches names without
                ' regard to case, which lets these mixed-case names find the lowercase table
                ' columns.
                biz.Medical_record_category_name = Utility.NullToString(row("Medical_record_category_name"))
                biz.Insurance_flag = Utility.NullToBool(row("Insurance_flag"))
                biz.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                biz.Default_template = Utility.NullToZero(row("Default_template"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.Expire_date = Utility.NullToDate(row("Expire_date"))
                biz.Overlay = Utility.NullToZero(row("Overlay"))
                biz.Account_to_title = Utility.NullToBool(row("Account_to_title"))
                biz.Back_color = Utility.NullToZero(row("Back_color"))
                biz.Fore_color = Utility.NullToZero(row("Fore_color"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))
                Return biz
            End If
        End Function

#End Region

#Region "GetByWhere"

        ''' <summary>
        ''' Runs the caller's filter with no soft-delete condition added. Deleted rows come back
        ''' unless the filter excludes them. A query with no matching rows gives an empty list, not
        ''' Nothing.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medical_record_category)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_record_category")
            ' whereSQL must not be Nothing, because its Length is read. An empty string drops the
            ' WHERE clause and returns every row.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The filter is appended verbatim, so it can carry a trailing ORDER BY, as GetAll,
                ' GetValidAll and GetByName do.
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Medical_record_category)
            ' The list keeps the order in which the database returns rows. That order is defined
            ' only when the filter ends with ORDER BY.
            For Each row As DataRow In table.Rows
                Dim biz As New Medical_record_category
                biz.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
                biz.Medical_record_category_name = Utility.NullToString(row("Medical_record_category_name"))
                biz.Insurance_flag = Utility.NullToBool(row("Insurance_flag"))
                biz.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                biz.Default_template = Utility.NullToZero(row("Default_template"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.Expire_date = Utility.NullToDate(row("Expire_date"))
                biz.Overlay = Utility.NullToZero(row("Overlay"))
                biz.Account_to_title = Utility.NullToBool(row("Account_to_title"))
                biz.Back_color = Utility.NullToZero(row("Back_color"))
                biz.Fore_color = Utility.NullToZero(row("Fore_color"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))
                list.Add(biz)
            Next
            Return list
        End Function

#End Region

#Region "GetTable"

        ''' <summary>
        ''' Returns the non-deleted rows as a typed table rather than a list, through the same
        ''' filter path as GetTableByWhere.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Medical_record_categoryTable
            ' Leaves out soft-deleted rows. No order is applied.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

#End Region

#Region "GetTableByWhere"

        ''' <summary>
        ''' Works like GetByWhere, with the same rules for empty and Nothing filters, but copies
        ''' each row into a Medical_record_categoryTable.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medical_record_categoryTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_record_category")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Medical_record_categoryTable
            For Each row As DataRow In dt.Rows
                ' The new row takes the table's schema but does not belong to the table until
                ' AddMedical_record_categoryRow is called at the end of the loop.
                Dim tableRow As Medical_record_categoryRow = table.NewMedical_record_categoryRow()
                tableRow.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
                tableRow.Medical_record_category_name = Utility.NullToString(row("Medical_record_category_name"))
                tableRow.Insurance_flag = Utility.NullToBool(row("Insurance_flag"))
                tableRow.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                tableRow.Default_template = Utility.NullToZero(row("Default_template"))
                tableRow.Seq = Utility.NullToZero(row("Seq"))
                tableRow.Expire_date = Utility.NullToDate(row("Expire_date"))
                tableRow.Overlay = Utility.NullToZero(row("Overlay"))
                tableRow.Account_to_title = Utility.NullToBool(row("Account_to_title"))
                tableRow.Back_color = Utility.NullToZero(row("Back_color"))
                tableRow.Fore_color = Utility.NullToZero(row("Fore_color"))
                tableRow.Base_id = Utility.NullToZero(row("Base_id"))
                tableRow.Create_date = Utility.NullToDate(row("Create_date"))
                tableRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                tableRow.Update_date = Utility.NullToDate(row("Update_date"))
                tableRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                tableRow.Data_state = Utility.NullToZero(row("Data_state"))
                table.AddMedical_record_categoryRow(tableRow)
            Next
            Return table
        End Function

#End Region

#End Region

#Region "Deletes"

#Region "Delete"

        ''' <summary>
        ''' Physically removes the row whatever its data_state is. The reads in this class treat
        ''' soft-deleted rows as absent, but the row itself is still stored.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal medical_record_category_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM medical_record_category WHERE ")
            sql.Append(String.Format("medical_record_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            ' The id is rendered as a literal, the same way as in GetByPrimaryKey, so the delete
            ' affects at most the rows that carry that id.
            DataHandler.Delete(sql.ToString)
            ' Runs only after the statement succeeds. If the delete throws, the cache is left
            ' untouched.
            Cache.Invalidate(Domains.Medical_record_category)
        End Sub

#End Region

#Region "DeleteByWhere"

        ''' <summary>
        ''' Unlike the select helpers, this one adds WHERE unconditionally. The caller must pass a
        ''' non-empty condition for the statement to be valid.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM medical_record_category")
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString)
            ' Invalidation follows the delete, so a failed delete leaves the cache as it was, the
            ' same as in Delete.
            Cache.Invalidate(Domains.Medical_record_category)
        End Sub

#End Region

#End Region

#Region "Level 2"

#Region "CountAll"

        ''' <summary>
        ''' Use this count when it must match what GetTable returns, since both apply the same
        ''' filter.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows that are not marked deleted.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

#End Region

#Region "CountByWhere"

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            ' An empty filter counts every row, including deleted ones.
            Dim sql As New StringBuilder
            ' The trailing space plus " WHERE " gives a double space, which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM medical_record_category ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' PostgreSQL returns COUNT(*) as a 64-bit value. CInt narrows it to Integer and throws
            ' OverflowException if the count does not fit.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

#Region "GetNewID"

        ''' <summary>
        ''' Takes the next value of the PostgreSQL sequence. Each call consumes a value even if no
        ''' insert follows, so ids can have gaps, but concurrent callers never get the same one.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' The sequence name is given as a literal string, so renaming the sequence in the
            ' database requires changing this text.
            sql.Append("SELECT NEXTVAL('medical_record_category_medical_record_category_id_seq')")
            ' NEXTVAL returns a 64-bit value. CInt narrows it and would throw once the sequence
            ' passes the Integer range.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

#Region "GetNewSEQ"

        ''' <summary>
        ''' The next display position is the highest seq among rows passing the filter, plus one.
        ''' For example, seqs 1, 2 and 5 give 6. Nothing reserves the value, so two callers running
        ''' at once can receive the same number.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder
            ' COALESCE turns the NULL that MAX gives over zero rows into 0. An empty table, or one
            ' holding only deleted rows, therefore yields 1.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM medical_record_category")
            ' Deleted rows are ignored. With a deleted row at seq 9 and live rows up to 5, the
            ' result is 6, and a deleted row can share a seq with a live one.
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

#End Region

#Region "GetAll"

        ''' <summary>
        ''' Returns the non-deleted categories in ascending seq order. Rows with equal seq come back
        ''' in no defined order.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Medical_record_category)
            ' The ORDER BY travels inside the filter text and is appended after the condition by
            ' GetByWhere.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

#End Region

#Region "GetValidAll"

        ''' <summary>
        ''' Returns the non-deleted categories that are still valid on reference_date, ordered by
        ''' seq. A category whose expire_date equals reference_date counts as valid, and one with no
        ''' expire_date never expires.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Medical_record_category)
            Dim sql As New StringBuilder

            ' The parentheses keep the OR apart from the AND that follows. Without them, a deleted
            ' row with a NULL expire_date would match through the first branch alone.
            sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' String.Format with no arguments returns its text unchanged.
            sql.Append(String.Format(" ORDER BY seq"))

            Return GetByWhere(sql.ToString)
        End Function

#End Region

#Region "GetByName"

        ''' <summary>
        ''' Finds other non-deleted categories whose name equals the given name. Passing the id of
        ''' the row being edited keeps that row from matching itself, so an empty list means no
        ''' other live category uses the name.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByName(ByVal id As Integer, ByVal name As String) As List(Of Medical_record_category)
            Dim sql As New StringBuilder
            sql.Append(String.Format("medical_record_category_id <> {0}", Utility.ToSqlValue(id)))
            ' Only the argument is trimmed. Stored names are compared as they are, so a stored
            ' name with trailing spaces does not match. name must not be Nothing, because Trim is
            ' called on it.
            sql.Append(String.Format(" AND medical_record_category_name = {0}", Utility.ToSqlValue(name.Trim)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            sql.Append(String.Format(" ORDER BY seq"))
            Return GetByWhere(sql.ToString)
        End Function

#End Region

#End Region

#Region "New Insert, Update"

#Region "Insert"

        ''' <summary>
        ''' Validation and SQL building both happen in CreateSqlForInsert. The cache is invalidated
        ''' only after DataHandler.Insert returns without throwing.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Medical_record_category)
            DataHandler.Insert(CreateSqlForInsert(biz))
            Cache.Invalidate(Domains.Medical_record_category)
        End Sub

        ''' <summary>
        ''' Builds the INSERT text without running it. The id is written explicitly from biz, so the
        ''' caller supplies it, for example from GetNewID, and no value is drawn from the sequence
        ''' here.
        ''' </summary>
        Public Shared Function CreateSqlForInsert(ByVal biz As FENDAZA.Models.Medical_record_category) As String
            ' Validation throws with the broken rules before any SQL is built, so an invalid
            ' object never reaches the database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder()
            ' The column list and the VALUES list are matched by position. Adding or reordering a
            ' column means changing both in the same way.
            sql.Append("INSERT INTO medical_record_category (")
            sql.Append("medical_record_category_id")
            sql.Append(",medical_record_category_name")
            sql.Append(",insurance_flag")
            sql.Append(",treatment_user_id")
            sql.Append(",default_template")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",overlay")
            sql.Append(",account_to_title")
            sql.Append(",back_color")
            sql.Append(",fore_color")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Each property goes through ToSqlValue, the same helper used for every literal in
            ' this class, so all values are rendered in one consistent form.
            sql.Append(Utility.ToSqlValue(biz.Medical_record_category_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Medical_record_category_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Insurance_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Default_template))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Overlay))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_to_title))
            sql.Append(", " & Utility.ToSqlValue(biz.Back_color))
            sql.Append(", " & Utility.ToSqlValue(biz.Fore_color))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            Return sql.ToString
        End Function

#End Region

#Region "Update"

        ''' <summary>
        ''' Writes every column of the row identified by biz's id, then invalidates the cache.
        ''' Validation failures throw before any database call.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Medical_record_category)
            DataHandler.Update(CreateSqlForUpdate(biz))
            Cache.Invalidate(Domains.Medical_record_category)
        End Sub

        ''' <summary>
        ''' Builds the UPDATE text without running it, and throws InvalidBusinessObjectException for
        ''' an invalid object, as CreateSqlForInsert does.
        ''' </summary>
        Public Shared Function CreateSqlForUpdate(ByVal biz As FENDAZA.Models.Medical_record_category) As String
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder
            sql.Append("UPDATE medical_record_category SET ")
            ' AppendLine puts a line break between assignments, and SQL treats it as whitespace.
            sql.AppendLine(String.Format("medical_record_category_name = {0}", Utility.ToSqlValue(biz.Medical_record_category_name)))
            sql.AppendLine(String.Format(", insurance_flag = {0}", Utility.ToSqlValue(biz.Insurance_flag)))
            sql.AppendLine(String.Format(", treatment_user_id = {0}", Utility.ToSqlValue(biz.Treatment_user_id)))
            sql.AppendLine(String.Format(", default_template = {0}", Utility.ToSqlValue(biz.Default_template)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", overlay = {0}", Utility.ToSqlValue(biz.Overlay)))
            sql.AppendLine(String.Format(", account_to_title = {0}", Utility.ToSqlValue(biz.Account_to_title)))
            sql.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
            sql.AppendLine(String.Format(", fore_color = {0}", Utility.ToSqlValue(biz.Fore_color)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The creation fields are rewritten from biz as well, so an object loaded through
            ' GetByPrimaryKey keeps its original values, while one built from scratch would
            ' replace them.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Setting Data_state to the deleted state here hides the row from the filtered reads
            ' (GetByPrimaryKey, GetTable, GetAll, CountAll) without removing it.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Matches on the id alone, regardless of data_state, so a deleted row can be updated
            ' and its data_state changed. An id with no row matches nothing.
            sql.Append(String.Format(" WHERE medical_record_category_id = {0}", Utility.ToSqlValue(biz.Medical_record_category_id)))
            ' Returns the statement as a single string with a line break after each assignment.
            Return sql.ToString
        End Function

#End Region

#End Region

    End Class

End Namespace
