' Reads and writes the visit_history_common table by building SQL text, passing it to
' DataHandlerCommon, and copying each result row into Visit_history_common objects or a typed
' Visit_history_commonTable. Records are hidden logically: most readers add a data_state <>
' Deleted condition and LogicalDeleteByAccountId sets that state, while Delete and DeleteByWhere
' remove rows outright. The Where variants append the caller's text verbatim after WHERE, which
' lets callers add their own conditions or even an ORDER BY. Insert writes the id it is given, so
' a new record takes its id first, for instance from GetNewID.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Every member is Shared and the class declares no fields, so calls share no state here and
    ''' can run in any order, apart from taking an id before Insert.
    ''' </summary>
    Public NotInheritable Class Visit_history_commonManager


#Region " Template Methods "


        ''' <summary>
        ''' DataObjectMethodAttribute exposes the method to design-time data binding such as
        ''' ObjectDataSource; False means it is not the default Select method.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal visit_history_id As Integer) As Visit_history_common

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM visit_history_common WHERE ")
            sql.Append(String.Format("visit_history_id = {0}", Utility.ToSqlValue(visit_history_id)))
            ' Logically deleted rows are excluded, so a record marked by LogicalDeleteByAccountId
            ' yields Nothing here even though its row still exists.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString)
            ' No match returns Nothing rather than throwing, so callers must test for it.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read, since the key condition is expected to match at most one
            ' row.
            Dim row As DataRow = dt.Rows(0)
            Dim biz As New Visit_history_common
            ' Each column passes through a Utility Null helper before assignment, and the same
            ' mapping is repeated in GetByWhere and GetTableByWhere, so a new column has to be
            ' added in all three places.
            biz.Visit_history_id = Utility.NullToZero(row("Visit_history_id"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Visit_date = Utility.NullToDate(row("Visit_date"))
            biz.Visit_time = Utility.NullToString(row("Visit_time"))
            biz.Account_id = Utility.NullToZero(row("Account_id"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' Data_state is read as a number and cast back to the DataState enum.
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            Return biz

        End Function


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Visit_history_common)

            ' GetAll is GetByWhere with the live-rows condition, so its rows come back in whatever
            ' order the database returns them.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Visit_history_common)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM visit_history_common")
            ' An empty whereSQL drops the WHERE clause entirely and returns every row, including
            ' logically deleted ones; callers that want only live rows must include the data_state
            ' condition themselves, as GetAll does.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The text is inserted unchanged, so anything after the condition, such as the
                ' ORDER BY that GetByPatientId appends, reaches the database and controls the list
                ' order.
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString)
            Dim results As New List(Of Visit_history_common)
            ' Rows are copied in the order the query returns them; without an ORDER BY in
            ' whereSQL, that order is left to the database.
            For Each row As DataRow In dt.Rows
                Dim biz As New Visit_history_common
                biz.Visit_history_id = Utility.NullToZero(row("Visit_history_id"))
                biz.Patient_id = Utility.NullToZero(row("Patient_id"))
                biz.Visit_date = Utility.NullToDate(row("Visit_date"))
                biz.Visit_time = Utility.NullToString(row("Visit_time"))
                biz.Account_id = Utility.NullToZero(row("Account_id"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
                results.Add(biz)
            Next

            Return results

        End Function


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Visit_history_commonTable

            ' Works like GetAll but fills the typed table, for binding that expects a DataTable.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Visit_history_commonTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM visit_history_common")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString)
            Dim table As New Visit_history_commonTable
            For Each row As DataRow In dt.Rows
                ' NewVisit_history_commonRow creates a row that follows the table's schema but is
                ' not yet part of it; AddVisit_history_commonRow below is what adds it.
                Dim tableRow As Visit_history_commonRow = table.NewVisit_history_commonRow
                tableRow.Visit_history_id = Utility.NullToZero(row("Visit_history_id"))
                tableRow.Patient_id = Utility.NullToZero(row("Patient_id"))
                tableRow.Visit_date = Utility.NullToDate(row("Visit_date"))
                tableRow.Visit_time = Utility.NullToString(row("Visit_time"))
                tableRow.Account_id = Utility.NullToZero(row("Account_id"))
                tableRow.Base_id = Utility.NullToZero(row("Base_id"))
                tableRow.Create_date = Utility.NullToDate(row("Create_date"))
                tableRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                tableRow.Update_date = Utility.NullToDate(row("Update_date"))
                tableRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                tableRow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
                table.AddVisit_history_commonRow(tableRow)
            Next
            Return table

        End Function


        ''' <summary>
        ''' True marks this as the default Insert method for design-time binding.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Visit_history_common)

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database; the exception message is the text of its broken rules.
            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO visit_history_common (")
            sql.Append("visit_history_id")
            sql.Append(",patient_id")
            sql.Append(",visit_date")
            sql.Append(",visit_time")
            sql.Append(",account_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' visit_history_id is written as supplied rather than generated here, so it has to be
            ' set beforehand, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Visit_history_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Visit_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Visit_time))
            sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandlerCommon.Insert(sql.ToString)

        End Sub


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Visit_history_common)

            If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

            Dim sql As New StringBuilder
            sql.Append("UPDATE visit_history_common SET ")
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so biz must carry the values read earlier or those columns are
            ' replaced.
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", visit_date = {0}", Utility.ToSqlValue(biz.Visit_date)))
            sql.AppendLine(String.Format(", visit_time = {0}", Utility.ToSqlValue(biz.Visit_time)))
            sql.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key only selects the row; an id that matches no row updates nothing.
            sql.Append(String.Format(" WHERE visit_history_id = {0}", Utility.ToSqlValue(biz.Visit_history_id)))

            DataHandlerCommon.Update(sql.ToString)

        End Sub


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal visit_history_id As Integer)

            Dim sql As New StringBuilder
            ' Removes the row physically, unlike LogicalDeleteByAccountId, and ignores data_state,
            ' so logically deleted rows are removed too.
            sql.Append("DELETE FROM visit_history_common WHERE ")
            sql.Append(String.Format("visit_history_id = {0}", Utility.ToSqlValue(visit_history_id)))

            DataHandlerCommon.Delete(sql.ToString)

        End Sub


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM visit_history_common")
            ' Unlike the readers, this method always adds WHERE, so whereSQL must hold a
            ' condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandlerCommon.Delete(sql.ToString)

        End Sub


        Public Shared Function CountAll() As Integer

            ' Counts only live rows, matching what GetAll would return.
            Return Managers.Visit_history_commonManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function


        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' With an empty whereSQL every row is counted, including logically deleted ones.
            sql.Append("SELECT COUNT(*) FROM visit_history_common ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CType(DataHandlerCommon.GetScalar(sql.ToString), Integer)

        End Function


        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            ' NEXTVAL draws the next number from the database sequence, and each call consumes
            ' one, so an id that is taken but never inserted leaves a gap.
            sql.Append("SELECT NEXTVAL('visit_history_common_visit_history_id_seq')")

            Return CType(DataHandlerCommon.GetScalar(sql.ToString), Integer)

        End Function

#End Region

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatientId(ByVal patient_id As Integer) As List(Of Visit_history_common)

            Dim sql As New StringBuilder
            sql.Append(String.Format("patient_id = {0}", patient_id))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' The ORDER BY travels inside the where text and lands after the conditions in
            ' GetByWhere; visits sort by date, then time, then id, so two visits with the same
            ' date and time come back in id order, for example 7 before 9.
            sql.Append(" ORDER BY visit_date, visit_time, visit_history_id")

            Return GetByWhere(sql.ToString)

        End Function


        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByAccountId(ByVal base_id As Integer, ByVal account_id As Integer) As Visit_history_common

            Dim sql As New StringBuilder
            sql.Append(String.Format("account_id = {0}", Utility.ToSqlValue(account_id)))
            sql.AppendLine(String.Format(" AND base_id = {0}", base_id))
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim results As List(Of Visit_history_common) = GetByWhere(sql.ToString)
            ' With no ORDER BY, which row comes first when several live rows share the account and
            ' base is left to the database; no match gives Nothing.
            If results.Count = 0 Then Return Nothing

            Return results(0)

        End Function


        ''' <summary>
        ''' Marks rows as deleted instead of removing them and stamps who changed them and when;
        ''' every live row for the account and base is affected.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByAccountId(ByVal base_id As Integer, ByVal account_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("UPDATE visit_history_common SET ")
            sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE account_id = {0}", Utility.ToSqlValue(account_id)))
            sql.AppendLine(String.Format(" AND base_id = {0}", base_id))
            ' Rows that are already deleted are skipped, so they keep their earlier update_date
            ' and update_user_id.
            sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            DataHandlerCommon.Update(sql.ToString)

        End Sub

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetMaxDateByPatientId(ByVal patient_id As Integer, ByVal [date] As DateTime) As DateTime

            Dim sql As New StringBuilder
            ' MAX yields a single value, or NULL when no live row matches.
            sql.Append("SELECT MAX(visit_date)")
            sql.Append(" FROM visit_history_common")
            sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' DateTime.MinValue means no upper limit; any other date caps the search inclusively,
            ' so visits on 3 and 10 January with a date of 5 January give 3 January.
            If [date] <> DateTime.MinValue Then
                sql.Append(String.Format(" AND visit_date <= {0}", Utility.ToSqlValue([date])))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' The scalar, including the NULL case, goes through Utility.NullToDate, as the row
            ' readers do.
            Return Utility.NullToDate(DataHandlerCommon.GetScalar(sql.ToString))

        End Function
    End Class
End Namespace
