Imports System.Collections.Generic
Imports System.Data
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Static data-access helpers for the memo table. Every method builds a SQL string and hands it to
''' DataHandler, and reads copy each result row column by column into a Memo object or a MemoTable
''' row. Reads that take no condition hide rows whose data_state equals DataState.Deleted, while the
''' Where variants and both deletes add no such filter.
''' </summary>
Public NotInheritable Class MemoManager

    ''' <summary>
    ''' The attribute lets designer data sources such as ObjectDataSource list this as a Select
    ''' method, and False means it is not the default one. Returns Nothing both when no row has this
    ''' id and when the only match is in the deleted state.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal memo_id As Int32) As Memo

        Dim oMemo As Memo
        Dim dt As System.Data.DataTable
        Dim row As DataRow

        Dim sqlQuery As New StringBuilder()
        sqlQuery.Append("SELECT ")
        sqlQuery.Append("* ")
        sqlQuery.Append("FROM memo ")
        sqlQuery.Append("WHERE ")
        sqlQuery.Append("memo_id" & " = " & FENDAZA.Common.Utility.ToSqlValue(memo_id))
        ' The deleted state is compared as quoted text, so a row is kept only when its data_state
        ' differs from that literal.
        sqlQuery.Append(" AND data_state <> '" & FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) & "'")

        dt = DataHandler.GetDataTable(sqlQuery.ToString())
        ' memo_id is treated as unique, so only the first returned row is read.
        If dt.Rows.Count = 0 Then Return Nothing
        row = dt.Rows(0)

        oMemo = New Memo()
        ' The same column-to-property copying is repeated in GetByWhere, GetTableByWhere and
        ' GetByPatientId. A new column must be added in all four places and also in Insert and
        ' Update.
        oMemo.Memo_id = Utility.NullToZero(row("Memo_id"))
        oMemo.Patient_id = Utility.NullToZero(row("Patient_id"))
        oMemo.Memo = Utility.NullToString(row("Memo"))
        oMemo.Memo_text = Utility.NullToString(row("Memo_text"))
        oMemo.Base_id = Utility.NullToZero(row("Base_id"))
        oMemo.Create_date = Utility.NullToDate(row("Create_date"))
        oMemo.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        oMemo.Update_date = Utility.NullToDate(row("Update_date"))
        oMemo.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        oMemo.Data_state = Utility.NullToZero(row("Data_state"))
        Return oMemo

    End Function


    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Memo)
        ' Same deleted-state filter as GetByPrimaryKey, passed as a bare condition because
        ' GetByWhere adds the WHERE keyword itself.
        Return GetByWhere("data_state <> '" & FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) & "'")
    End Function

    ''' <summary>
    ''' whereSQL is a condition without the WHERE keyword and is inserted verbatim. An empty string
    ''' returns every row, deleted ones included, and Nothing fails at the Length check. An empty
    ''' result yields an empty list, not Nothing.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Memo)

        Dim dt As System.Data.DataTable
        Dim list As System.Collections.Generic.List(Of Memo)
        Dim oMemo As Memo
        Dim sqlQuery As New StringBuilder()

        sqlQuery.Append("SELECT ")
        sqlQuery.Append("* ")
        sqlQuery.Append("FROM memo")
        If whereSQL.Length > 0 Then
            sqlQuery.Append(" WHERE ")
            sqlQuery.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sqlQuery.ToString())
        list = New System.Collections.Generic.List(Of Memo)

        ' Each DataRow becomes a fresh Memo. With no ORDER BY, list order is whatever order the
        ' database returns.
        For Each row As DataRow In dt.Rows

            oMemo = New Memo()
            oMemo.Memo_id = Utility.NullToZero(row("Memo_id"))
            oMemo.Patient_id = Utility.NullToZero(row("Patient_id"))
            oMemo.Memo = Utility.NullToString(row("Memo"))
            oMemo.Memo_text = Utility.NullToString(row("Memo_text"))
            oMemo.Base_id = Utility.NullToZero(row("Base_id"))
            oMemo.Create_date = Utility.NullToDate(row("Create_date"))
            oMemo.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            oMemo.Update_date = Utility.NullToDate(row("Update_date"))
            oMemo.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            oMemo.Data_state = Utility.NullToZero(row("Data_state"))
            list.Add(oMemo)

        Next

        Return list

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As MemoTable
        ' Table counterpart of GetAll, with the same deleted-state filter.
        Return GetTableByWhere("data_state <> '" & FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) & "'")
    End Function

    ''' <summary>
    ''' Follows the same whereSQL rules as GetByWhere but fills a typed MemoTable for binding. Each
    ''' row is created by NewMemoRow so it carries the table's schema, and it only becomes part of
    ''' the table once AddMemoRow attaches it.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As MemoTable

        Dim dt As System.Data.DataTable
        Dim sqlQuery As New StringBuilder()
        Dim oMemo As MemoRow

        sqlQuery.Append("SELECT ")
        sqlQuery.Append("* ")
        sqlQuery.Append("FROM ")
        sqlQuery.Append("memo")
        If whereSQL.Length > 0 Then
            sqlQuery.Append(" WHERE ")
            sqlQuery.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sqlQuery.ToString())
        Dim table As New MemoTable()

        For Each row As DataRow In dt.Rows

            oMemo = table.NewMemoRow()
            oMemo.Memo_id = Utility.NullToZero(row("Memo_id"))
            oMemo.Patient_id = Utility.NullToZero(row("Patient_id"))
            oMemo.Memo = Utility.NullToString(row("Memo"))
            oMemo.Memo_text = Utility.NullToString(row("Memo_text"))
            oMemo.Base_id = Utility.NullToZero(row("Base_id"))
            oMemo.Create_date = Utility.NullToDate(row("Create_date"))
            oMemo.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            oMemo.Update_date = Utility.NullToDate(row("Update_date"))
            oMemo.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            oMemo.Data_state = Utility.NullToZero(row("Data_state"))
            table.AddMemoRow(oMemo)

        Next

        Return table

    End Function

    ''' <summary>
    ''' True marks this as the default Insert method for designer data sources. The object is
    ''' validated first, and on failure InvalidBusinessObjectException carries the broken-rule text
    ''' and nothing is sent to the database.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Memo)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlInsert As New StringBuilder()
        sqlInsert.Append("INSERT INTO memo (")
        sqlInsert.Append("memo_id")
        sqlInsert.Append(",patient_id")
        sqlInsert.Append(",memo")
        sqlInsert.Append(",memo_text")
        sqlInsert.Append(",base_id")
        sqlInsert.Append(",create_date")
        sqlInsert.Append(",create_user_id")
        sqlInsert.Append(",update_date")
        sqlInsert.Append(",update_user_id")
        sqlInsert.Append(",data_state")
        sqlInsert.Append(")")

        sqlInsert.Append(" VALUES (")
        ' memo_id is written from the object rather than generated by the insert, so the caller
        ' must set it beforehand, for example from GetNewID.
        sqlInsert.Append(Utility.ToSqlValue(biz.Memo_id))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Memo))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Memo_text))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sqlInsert.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sqlInsert.Append(")")

        DataHandler.Insert(sqlInsert.ToString())

    End Sub

    ''' <summary>
    ''' Every column except memo_id is overwritten, including the create fields. The object should
    ''' therefore be loaded and then changed, since building it from scratch would replace the
    ''' stored creation data. Validation failures throw before any SQL runs, as in Insert.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Memo)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sqlUpdate As New StringBuilder()
        sqlUpdate.Append("UPDATE memo SET ")
        ' AppendLine puts each assignment on its own line, and the newlines are only whitespace to
        ' SQL.
        sqlUpdate.AppendLine("patient_id = " & Utility.ToSqlValue(biz.Patient_id))
        sqlUpdate.AppendLine(", memo = " & Utility.ToSqlValue(biz.Memo))
        sqlUpdate.AppendLine(", memo_text = " & Utility.ToSqlValue(biz.Memo_text))
        sqlUpdate.AppendLine(", base_id = " & Utility.ToSqlValue(biz.Base_id))
        sqlUpdate.AppendLine(", create_date = " & Utility.ToSqlValue(biz.Create_date))
        sqlUpdate.AppendLine(", create_user_id = " & Utility.ToSqlValue(biz.Create_user_id))
        sqlUpdate.AppendLine(", update_date = " & Utility.ToSqlValue(biz.Update_date))
        sqlUpdate.AppendLine(", update_user_id = " & Utility.ToSqlValue(biz.Update_user_id))
        sqlUpdate.AppendLine(", data_state = " & Utility.ToSqlValue(biz.Data_state))

        ' The row is matched on memo_id alone, with no data_state check, so a row in the deleted
        ' state can also be updated.
        sqlUpdate.Append(" WHERE memo_id = " & Utility.ToSqlValue(biz.Memo_id))

        DataHandler.Update(sqlUpdate.ToString())
    End Sub

    ''' <summary>
    ''' Removes the row outright instead of setting data_state to Deleted, which is the state the
    ''' read methods filter on.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal memo_id As Int32)

        Dim sqlQuery As New StringBuilder()
        sqlQuery.Append("DELETE FROM memo ")
        sqlQuery.Append("WHERE ")
        sqlQuery.Append("memo_id" & " = " & FENDAZA.Common.Utility.ToSqlValue(memo_id))
        DataHandler.Delete(sqlQuery.ToString())

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sqlQuery As New StringBuilder()
        sqlQuery.Append("DELETE FROM memo")
        ' Unlike the read methods, WHERE is always appended here, so whereSQL must be a non-empty
        ' condition.
        sqlQuery.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sqlQuery.ToString())

    End Sub


    ''' <summary>
    ''' Counts the same rows GetAll would return.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere("data_state <> '" & FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) & "'")
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim dt As System.Data.DataTable
        Dim sqlQuery As New StringBuilder()

        ' The whole matching result set is loaded and its row count returned. For example, 3
        ' stored rows with 1 in the deleted state give CountAll = 2 and CountByWhere("") = 3.
        sqlQuery.Append("SELECT * FROM memo ")
        If whereSQL.Length > 0 Then
            sqlQuery.Append(" WHERE ")
            sqlQuery.Append(whereSQL)
        End If

        dt = DataHandler.GetDataTable(sqlQuery.ToString())
        Return dt.Rows.Count

    End Function

    ''' <summary>
    ''' NEXTVAL is PostgreSQL syntax, and each call advances memo_memo_id_seq even if the number is
    ''' never inserted, so such ids are simply skipped. CInt throws OverflowException if the
    ''' sequence value exceeds the Int32 range.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sqlQuery As New StringBuilder()
        sqlQuery.Append("SELECT NEXTVAL('memo_memo_id_seq')")
        Return CInt(DataHandler.GetScalar(sqlQuery.ToString()))

    End Function


    ''' <summary>
    ''' Returns a single memo for the patient even when several exist. Rows are sorted newest
    ''' update_date first and the first one is taken, or Nothing is returned when the patient has no
    ''' memo outside the deleted state.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPatientId(ByVal patient_id As Int32) As Memo

        Dim oMemo As Memo
        Dim dt As System.Data.DataTable
        Dim row As DataRow

        Dim sqlQuery As New StringBuilder()
        sqlQuery.Append("SELECT ")
        sqlQuery.Append("* ")
        sqlQuery.Append("FROM memo ")
        sqlQuery.Append("WHERE ")
		sqlQuery.Append("patient_id" & " = " & FENDAZA.Common.Utility.ToSqlValue(patient_id))
		sqlQuery.Append(" AND data_state <> '" & FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted) & "'")
		' Without this ordering the chosen row would depend on storage order. Under DESC,
		' PostgreSQL sorts a NULL update_date ahead of dated rows, so such a row would be picked
		' first.
		sqlQuery.Append(" ORDER BY update_date desc")

        dt = DataHandler.GetDataTable(sqlQuery.ToString())
        If dt.Rows.Count = 0 Then Return Nothing
        row = dt.Rows(0)

        oMemo = New Memo()
        oMemo.Memo_id = Utility.NullToZero(row("Memo_id"))
        oMemo.Patient_id = Utility.NullToZero(row("Patient_id"))
        oMemo.Memo = Utility.NullToString(row("Memo"))
        oMemo.Memo_text = Utility.NullToString(row("Memo_text"))
        oMemo.Base_id = Utility.NullToZero(row("Base_id"))
        oMemo.Create_date = Utility.NullToDate(row("Create_date"))
        oMemo.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        oMemo.Update_date = Utility.NullToDate(row("Update_date"))
        oMemo.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        oMemo.Data_state = Utility.NullToZero(row("Data_state"))
        Return oMemo

    End Function


End Class
End Namespace
