Imports System
Imports System.Text
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps the revolt3 table to and from objects by building SQL text and passing it to DataHandler.
''' Reads turn each result row into either a Business.Revolt3 list item or a row of a Revolt3Table,
''' converting nulls through Utility. Writes take a Models.Revolt3, refuse it when IsValid is false,
''' and then issue INSERT, UPDATE or DELETE statements. A row is identified by master_code1,
''' master_code2 and start_date together. The parameterless reads and counts hide rows whose
''' data_state equals Deleted, while Delete and DeleteByWhere remove rows outright rather than
''' setting that state.
''' </summary>
Public NotInheritable Class Revolt3Manager
    Public Sub New()
    End Sub

#Region " Read "

    ''' <summary>
    ''' Looks up one row by the three key columns, skipping rows marked Deleted. It returns Nothing
    ''' when nothing matches, and otherwise maps only the first row returned, so any further matches
    ''' are ignored.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal master_code1 As String, ByVal master_code2 As String, ByVal start_date As Date) As FENDAZA.Business.Revolt3

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM revolt3 WHERE ")
        ' Key values are written into the SQL text through ToSqlValue rather than passed as
        ' command parameters.
        sql.Append(String.Format("master_code1 = {0}", master_code1.ToSqlValue))
        sql.Append(String.Format(" AND master_code2 = {0}", master_code2.ToSqlValue))
        sql.Append(String.Format(" AND start_date = {0}", start_date.ToSqlValue))
        sql.Append(String.Format(" AND data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        If dt.Rows.Count = 0 Then Return Nothing

        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New FENDAZA.Business.Revolt3
        ' Null columns become empty strings for text, NullToDate results for dates and zero for
        ' user ids. Data_state is cast from that number, so a null state yields the enum value 0.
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
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz

    End Function

    ''' <summary>
    ''' Delegates to GetByWhere with only the not-deleted filter. No ORDER BY is added, so items
    ''' come back in whatever order the database returns them.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Revolt3)

        Return GetByWhere(String.Format("data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))

    End Function

    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE. An empty string selects every row, including
    ''' Deleted ones, and passing Nothing throws on .Length. The field mapping below repeats
    ''' GetByPrimaryKey and GetTableByWhere, so a new column must be added in all three.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Revolt3)

        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM revolt3")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizArr As New List(Of FENDAZA.Business.Revolt3)

        ' Each DataRow produces a fresh object. An empty result yields an empty list, not Nothing.
        For Each dr As DataRow In dt.Rows
            Dim biz As New FENDAZA.Business.Revolt3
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
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            bizArr.Add(biz)
        Next

        Return bizArr

    End Function

    ''' <summary>
    ''' Uses the same not-deleted filter as GetAll but returns a Revolt3Table instead of a list.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Revolt3Table

        Return GetTableByWhere(String.Format("data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))

    End Function

    ''' <summary>
    ''' Runs the same query as GetByWhere, with the same empty-filter behaviour, but builds rows
    ''' with NewRevolt3Row. Callers binding to a table therefore get the same converted values as
    ''' the list methods.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Revolt3Table

        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM revolt3")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizTable As New Revolt3Table

        For Each dr As DataRow In dt.Rows
            Dim biz As Revolt3Row
            biz = bizTable.NewRevolt3Row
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
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            ' Each source row is added to bizTable only here, one per row read, so the table ends
            ' with exactly as many rows as the query returned.
            bizTable.AddRevolt3Row(biz)
        Next

        Return bizTable

    End Function


#End Region

#Region " Write "

    ''' <summary>
    ''' Rejects an invalid object with InvalidBusinessObjectException, carrying the broken-rule
    ''' text, before any SQL is built. The key and audit fields are then written exactly as the
    ''' caller set them; nothing here fills create_date, update_date or the user ids.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Revolt3)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        sql.Append("INSERT INTO revolt3 (")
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

        ' Values must follow the column list above one for one. A column added to one list must be
        ' added to the other at the same position, or values land in the wrong columns.
        sql.Append(" VALUES (")
        sql.Append(biz.Henkou_kbn.ToSqlValue)
        sql.Append(", " & biz.Master_code1.ToSqlValue)
        sql.Append(", " & biz.Master_name1.ToSqlValue)
        sql.Append(", " & biz.Master_code2.ToSqlValue)
        sql.Append(", " & biz.Master_name2.ToSqlValue)
        sql.Append(", " & biz.Revolt_kbn.ToSqlValue)
        sql.Append(", " & biz.Special_case.ToSqlValue)
        sql.Append(", " & biz.Other1.ToSqlValue)
        sql.Append(", " & biz.Henkou_date.ToSqlValue)
        sql.Append(", " & biz.Haishi_date.ToSqlValue)
        sql.Append(", " & biz.Start_date.ToSqlValue)
        sql.Append(", " & biz.End_date.ToSqlValue)
        sql.Append(", " & biz.Create_date.ToSqlValue)
        sql.Append(", " & biz.Create_user_id.ToSqlValue)
        sql.Append(", " & biz.Update_date.ToSqlValue)
        sql.Append(", " & biz.Update_user_id.ToSqlValue)
        sql.Append(", " & biz.Data_state.ToSqlValue)
        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

    ''' <summary>
    ''' Validates like Insert, then overwrites every non-key column of the row matched by the three
    ''' key values. The key columns themselves are never in the SET list, so a row's key cannot be
    ''' changed through this method.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Revolt3)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder

        sql.Append("UPDATE revolt3 SET ")
        ' AppendLine puts a line break after each assignment. The leading commas keep the SET list
        ' valid across those breaks.
        sql.AppendLine(String.Format("henkou_kbn = {0}", biz.Henkou_kbn.ToSqlValue))
        sql.AppendLine(String.Format(", master_name1 = {0}", biz.Master_name1.ToSqlValue))
        sql.AppendLine(String.Format(", master_name2 = {0}", biz.Master_name2.ToSqlValue))
        sql.AppendLine(String.Format(", revolt_kbn = {0}", biz.Revolt_kbn.ToSqlValue))
        sql.AppendLine(String.Format(", special_case = {0}", biz.Special_case.ToSqlValue))
        sql.AppendLine(String.Format(", other1 = {0}", biz.Other1.ToSqlValue))
        sql.AppendLine(String.Format(", henkou_date = {0}", biz.Henkou_date.ToSqlValue))
        sql.AppendLine(String.Format(", haishi_date = {0}", biz.Haishi_date.ToSqlValue))
        sql.AppendLine(String.Format(", end_date = {0}", biz.End_date.ToSqlValue))
        sql.AppendLine(String.Format(", create_date = {0}", biz.Create_date.ToSqlValue))
        sql.AppendLine(String.Format(", create_user_id = {0}", biz.Create_user_id.ToSqlValue))
        sql.AppendLine(String.Format(", update_date = {0}", biz.Update_date.ToSqlValue))
        sql.AppendLine(String.Format(", update_user_id = {0}", biz.Update_user_id.ToSqlValue))
        sql.AppendLine(String.Format(", data_state = {0}", biz.Data_state.ToSqlValue))
        ' There is no data_state condition here, so a row already marked Deleted is still updated
        ' when its key matches.
        sql.Append(String.Format(" WHERE master_code1 = {0}", biz.Master_code1.ToSqlValue))
        sql.Append(String.Format(" AND master_code2 = {0}", biz.Master_code2.ToSqlValue))
        sql.Append(String.Format(" AND start_date = {0}", biz.Start_date.ToSqlValue))

        DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Physically removes the row with the three key values, unlike the reads, which only filter by
    ''' data_state. To hide a row while keeping it, Update it with Data_state set to Deleted
    ''' instead.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal master_code1 As String, ByVal master_code2 As String, ByVal start_date As Date)

        Dim sql As New StringBuilder

        sql.Append("DELETE FROM revolt3 WHERE ")
        sql.Append(String.Format("master_code1 = {0}", master_code1.ToSqlValue))
        sql.Append(String.Format(" AND master_code2 = {0}", master_code2.ToSqlValue))
        sql.Append(String.Format(" AND start_date = {0}", start_date.ToSqlValue))

        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' The condition text is inserted unchanged after WHERE. Unlike GetByWhere, an empty whereSQL
    ''' is not treated as "no filter"; the statement then simply ends at WHERE.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder

        sql.Append("DELETE FROM revolt3")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

    ''' <summary>
    ''' Counts only rows not marked Deleted, the same set GetAll returns.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Enums.DataState.Deleted.ToSqlValue))
    End Function

    ''' <summary>
    ''' Counts by loading every matching row and reading Rows.Count rather than issuing COUNT(*), so
    ''' the work grows with the number of rows matched. The empty-whereSQL rule is the same as in
    ''' GetByWhere.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM revolt3 ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Finds the row for code1 and code2 whose start_date to end_date range contains
    ''' reference_date, with both ends inclusive. For a row with start_date S and end_date E, a
    ''' reference equal to S or E matches, while E plus one day does not.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByValidCode(ByVal code1 As String, ByVal code2 As String, ByVal reference_date As Date) As FENDAZA.Business.Revolt3
        Dim sql As New StringBuilder
        sql.Append(String.Format("master_code1 = {0}", code1.ToSqlValue))
        sql.Append(String.Format(" AND master_code2 = {0}", code2.ToSqlValue))
        sql.Append(String.Format(" AND start_date <= {0}", reference_date.ToSqlValue))
        sql.Append(String.Format(" AND end_date >= {0}", reference_date.ToSqlValue))
        sql.Append(String.Format(" AND data_state <> '{0}'", Enums.DataState.Deleted.ToSqlValue))

        ' Reuses GetByWhere for the mapping. If several ranges cover reference_date, the first row
        ' returned wins, and no match gives Nothing.
        Dim list As List(Of FENDAZA.Business.Revolt3) = GetByWhere(sql.ToString)
        If list.Count > 0 Then
            Return list(0)
        End If

        Return Nothing
    End Function

End Class
End Namespace
