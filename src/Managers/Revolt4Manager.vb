Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports System.Text
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' Static data-access routines for the revolt4 table. Each method builds a SQL string by
    ''' concatenating values formatted by Utility.ToSqlValue and passes it to DataHandler, so
    ''' caller-supplied WHERE text is inserted verbatim. Rows are identified by master_code1,
    ''' master_code2 and start_date together. Logically removed rows carry DataState.Deleted;
    ''' GetByPrimaryKey, GetAll, GetTable, CountAll and GetByValidCode filter those out, while the
    ''' ByWhere methods add no such filter.
    ''' </summary>
    Public NotInheritable Class Revolt4Manager
        ''' <summary>
        ''' Selects a single record from the revolt4 table.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(master_code1 As String, master_code2 As String, start_date As Date) As FENDAZA.Business.Revolt4
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM revolt4 WHERE ")
            sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(master_code1)))
            sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(master_code2)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            ' Soft-deleted rows are excluded, so a key whose only row is marked Deleted returns
            ' Nothing, just as a missing key does.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            ' Only the first row is read, because the three key columns together are expected to
            ' match a single row.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As FENDAZA.Business.Revolt4 = New FENDAZA.Business.Revolt4()
            ' Each column passes through a NullTo helper so that database nulls become a string,
            ' date or number instead of DBNull. Henkou_date and Haishi_date are read as strings,
            ' unlike the Date-typed start, end and audit columns. The same mapping is repeated in
            ' GetByWhere and GetTableByWhere, so a new column must be added in all three.
            biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            biz.Master_code1 = Utility.NullToString(dr("Master_code1"))
            biz.Master_name1 = Utility.NullToString(dr("Master_name1"))
            biz.Master_code2 = Utility.NullToString(dr("Master_code2"))
            biz.Master_name2 = Utility.NullToString(dr("Master_name2"))
            biz.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
            biz.Special_case = Utility.NullToString(dr("Special_case"))
            biz.Other1 = Utility.NullToString(dr("Other1"))
            biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The stored number is cast directly to the DataState enum, with a null first turned
            ' into zero.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            Return biz
        End Function

        ''' <summary>
        ''' Selects all records from the revolt4 table.
        ''' </summary>        
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Revolt4)
            ' Delegates to GetByWhere with only the not-deleted condition, so the result is every
            ' live row in no guaranteed order.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Selects all records from the revolt4 table with a WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.Revolt4)
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM revolt4")
            ' An empty string gives an unfiltered SELECT that also returns Deleted rows. whereSQL
            ' must not be Nothing, because Length is read on it directly.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizColl As List(Of FENDAZA.Business.Revolt4) = New List(Of FENDAZA.Business.Revolt4)
            Dim dr As DataRow
            ' One business object is created per row and appended in the order the database
            ' returns them. No rows yields an empty list, not Nothing.
            For Each dr In dt.Rows
                Dim biz As FENDAZA.Business.Revolt4 = New FENDAZA.Business.Revolt4()
                biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                biz.Master_code1 = Utility.NullToString(dr("Master_code1"))
                biz.Master_name1 = Utility.NullToString(dr("Master_name1"))
                biz.Master_code2 = Utility.NullToString(dr("Master_code2"))
                biz.Master_name2 = Utility.NullToString(dr("Master_name2"))
                biz.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
                biz.Special_case = Utility.NullToString(dr("Special_case"))
                biz.Other1 = Utility.NullToString(dr("Other1"))
                biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                biz.Start_date = Utility.NullToDate(dr("Start_date"))
                biz.End_date = Utility.NullToDate(dr("End_date"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                bizColl.Add(biz)
            Next
            Return bizColl
        End Function

        ''' <summary>
        ''' Selects all records from the revolt4 table, and wraps the resultset into a strongly-typed DataTable.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Revolt4Table
            ' Uses the same not-deleted filter as GetAll, but the rows are placed in a typed
            ' Revolt4Table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Selects records from the revolt4 table with a WHERE clause, and wraps the resultset into a strongly-typed DataTable.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Revolt4Table
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM revolt4")
            ' As in GetByWhere, an empty whereSQL reads every row, including Deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim bizTable As Revolt4Table = New Revolt4Table()

            Dim dr As DataRow
            For Each dr In dt.Rows
                ' NewRevolt4Row creates a detached row with the table's schema; it becomes part of
                ' bizTable only through AddRevolt4Row below.
                Dim biz As Revolt4Row = bizTable.NewRevolt4Row()
                biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                biz.Master_code1 = Utility.NullToString(dr("Master_code1"))
                biz.Master_name1 = Utility.NullToString(dr("Master_name1"))
                biz.Master_code2 = Utility.NullToString(dr("Master_code2"))
                biz.Master_name2 = Utility.NullToString(dr("Master_name2"))
                biz.Revolt_kbn = Utility.NullToString(dr("Revolt_kbn"))
                biz.Special_case = Utility.NullToString(dr("Special_case"))
                biz.Other1 = Utility.NullToString(dr("Other1"))
                biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                biz.Start_date = Utility.NullToDate(dr("Start_date"))
                biz.End_date = Utility.NullToDate(dr("End_date"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                bizTable.AddRevolt4Row(biz)
            Next
            Return bizTable
        End Function

        ''' <summary>
        ''' Inserts a record into the revolt4 table.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Revolt4)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database. The exception message carries the broken-rules text.
            If (biz.IsValid = False) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As StringBuilder = New StringBuilder()

            ' The column list here and the VALUES list below must stay in the same order, because
            ' values are matched to columns by position.
            sql.Append("INSERT INTO revolt4 (")
            sql.Append("henkou_kbn")
            sql.Append(",master_code1")
            sql.Append(",master_name1")
            sql.Append(",master_code2")
            sql.Append(",master_name2")
            sql.Append(",revolt_kbn")
            sql.Append(",special_case")
            sql.Append(",other1")
            sql.Append(",henkou_date")
            sql.Append(",haishi_date")
            sql.Append(",start_date")
            sql.Append(",end_date")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            ' The caller supplies every value, including the audit fields and data_state; nothing
            ' here fills in dates or user ids.
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Henkou_kbn))
            sql.Append(", " + Utility.ToSqlValue(biz.Master_code1))
            sql.Append(", " + Utility.ToSqlValue(biz.Master_name1))
            sql.Append(", " + Utility.ToSqlValue(biz.Master_code2))
            sql.Append(", " + Utility.ToSqlValue(biz.Master_name2))
            sql.Append(", " + Utility.ToSqlValue(biz.Revolt_kbn))
            sql.Append(", " + Utility.ToSqlValue(biz.Special_case))
            sql.Append(", " + Utility.ToSqlValue(biz.Other1))
            sql.Append(", " + Utility.ToSqlValue(biz.Henkou_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Haishi_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Start_date))
            sql.Append(", " + Utility.ToSqlValue(biz.End_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())
        End Sub

        ''' <summary>
        ''' Updates a record in the revolt4 table.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.Revolt4)
            If (biz.IsValid = False) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim sql As StringBuilder = New StringBuilder()
            ' The key columns master_code1, master_code2 and start_date appear only in the WHERE
            ' clause, so an update can never change a row's key. Moving a record to another key
            ' needs Delete followed by Insert. AppendLine puts a line break after each assignment,
            ' which SQL treats as whitespace.
            sql.Append("UPDATE revolt4 SET ")
            sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
            sql.AppendLine(String.Format(", master_name1 = {0}", Utility.ToSqlValue(biz.Master_name1)))
            sql.AppendLine(String.Format(", master_name2 = {0}", Utility.ToSqlValue(biz.Master_name2)))
            sql.AppendLine(String.Format(", revolt_kbn = {0}", Utility.ToSqlValue(biz.Revolt_kbn)))
            sql.AppendLine(String.Format(", special_case = {0}", Utility.ToSqlValue(biz.Special_case)))
            sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
            sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
            sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
            sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Unlike GetByPrimaryKey, this condition does not exclude Deleted rows. A soft-deleted
            ' row with this key is therefore overwritten too, and setting Data_state to another
            ' value brings it back into the filtered queries.
            sql.Append(String.Format(" WHERE master_code1 = {0}", Utility.ToSqlValue(biz.Master_code1)))
            sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(biz.Master_code2)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' Deletes a record from the revolt4 table by a composite primary key.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(master_code1 As String, master_code2 As String, start_date As Date)
            ' Physically removes the row rather than setting data_state to Deleted, and matches it
            ' whatever its current state.
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("DELETE FROM revolt4 WHERE ")
            sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(master_code1)))
            sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(master_code2)))
            sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Deletes records from the revolt4 table with a WHERE clause.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("DELETE FROM revolt4")
            ' WHERE is always added and whereSQL is inserted as is, with no Deleted filter.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Counts all records from the revolt4 table.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts live rows using the same filter that GetAll applies.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Counts records from the revolt4 table with a WHERE clause.
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            ' Like GetByWhere, an empty whereSQL counts every row, including Deleted ones.
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM revolt4 ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' The count is obtained by fetching every matching row and reading Rows.Count, not by
            ' a SQL COUNT, so the cost grows with the number of rows.
            Dim rtnDT As DataTable = DataHandler.GetDataTable(sql.ToString())
            Return rtnDT.Rows.Count
        End Function

        ''' <summary>
        ''' キーで有効期間中のレコードを取得
        ''' </summary>
        ''' <param name="code1">revolt4テーブルのコード1</param>
        ''' <param name="code2">revolt4テーブルのコード2</param>
        ''' <param name="reference_date">基準日</param>
        ''' <returns>標榜科オブジェクト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidCode(code1 As String, code2 As String, reference_date As Date) As FENDAZA.Business.Revolt4
            Dim sql As New StringBuilder

            ' The conditions are assembled without a leading WHERE because GetByWhere adds it.
            sql.Append(String.Format("master_code1 = {0}", Utility.ToSqlValue(code1)))
            sql.Append(String.Format(" AND master_code2 = {0}", Utility.ToSqlValue(code2)))
            ' Both bounds are inclusive, so a row whose start_date or end_date equals
            ' reference_date still matches.
            sql.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' There is no ORDER BY. If several validity periods for the same codes cover
            ' reference_date, which one comes first depends on the database.
            Dim list As List(Of FENDAZA.Business.Revolt4) = GetByWhere(sql.ToString())
            If list.Count > 0 Then
                ' Nothing is returned when no matching row covers the date.
                Return list(0)
            Else
                Return Nothing
            End If
        End Function
    End Class
End Namespace
