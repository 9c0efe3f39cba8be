Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Class that contains methods to interact with the kwdidx_j1_123 table.
    ''' </summary>
    Public NotInheritable Class Kwdidx_j1_123Manager
        '*****************************************************************************
        'GetAll
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Kwdidx_j1_123)
            ' Passes GetByWhere a condition excluding rows whose data_state is the Deleted state,
            ' so soft-deleted rows remain stored but are not listed.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'GetByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.Kwdidx_j1_123)
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM kwdidx_j1_123")
            ' The caller's text becomes the whole WHERE condition unchanged. An empty string skips
            ' the clause and returns all rows regardless of data_state, and Nothing throws on
            ' .Length.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' The query runs through DataHandler, and the returned DataTable is the only source
            ' for the objects built below.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim lst As New List(Of FENDAZA.Business.Kwdidx_j1_123)()
            ' Produces one object per returned row in database order, and an empty list when
            ' nothing matches.
            For Each row As DataRow In dt.Rows
                Dim kwdidx_j1_123Biz As New FENDAZA.Business.Kwdidx_j1_123()
                ' Column names are looked up case-insensitively by DataRow, so they match the
                ' lowercase names in the INSERT and UPDATE text. Each value is passed through the
                ' Utility helper suited to its property type.
                kwdidx_j1_123Biz.Kwd_wrd_code = Utility.NullToString(row("Kwd_wrd_code"))
                kwdidx_j1_123Biz.Bun_no = Utility.NullToString(row("Bun_no"))
                kwdidx_j1_123Biz.Base_id = Utility.NullToZero(row("Base_id"))
                kwdidx_j1_123Biz.Create_date = Utility.NullToDate(row("Create_date"))
                kwdidx_j1_123Biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                kwdidx_j1_123Biz.Update_date = Utility.NullToDate(row("Update_date"))
                kwdidx_j1_123Biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                ' The integer state is cast to Enums.DataState without checking that it is a
                ' defined member.
                kwdidx_j1_123Biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                lst.Add(kwdidx_j1_123Biz)
            Next
            Return lst
        End Function

        '*****************************************************************************
        'GetTable
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Kwdidx_j1_123Table
            ' Same deleted-state filter as GetAll, returned as a typed Kwdidx_j1_123Table instead
            ' of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'GetTableByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Kwdidx_j1_123Table
            Dim sql As New System.Text.StringBuilder()
            sql.Append("SELECT * FROM kwdidx_j1_123")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' Each row is created by the table and only becomes part of it when
            ' AddKwdidx_j1_123Row is called at the end of the loop body.
            Dim tbl As New Kwdidx_j1_123Table()
            For Each row As DataRow In dt.Rows
                Dim r As Kwdidx_j1_123Row = tbl.NewKwdidx_j1_123Row()
                r.Kwd_wrd_code = Utility.NullToString(row("Kwd_wrd_code"))
                r.Bun_no = Utility.NullToString(row("Bun_no"))
                r.Base_id = Utility.NullToZero(row("Base_id"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                tbl.AddKwdidx_j1_123Row(r)
            Next
            Return tbl
        End Function

        '*****************************************************************************
        'Insert
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Kwdidx_j1_123)
            'Validation
            If Not biz.IsValid Then
                ' An object that fails IsValid stops the insert with
                ' InvalidBusinessObjectException holding the BrokenRulesList text, before any
                ' statement is sent.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()

            ' Column names and VALUES entries pair up by position, so both lists must keep the
            ' same order of the eight columns.
            sql.Append("INSERT INTO kwdidx_j1_123 (")
            sql.Append("kwd_wrd_code")
            sql.Append(",bun_no")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Values are rendered by Utility.ToSqlValue and joined with ", " separators, none
            ' before the first.
            sql.Append(Utility.ToSqlValue(biz.Kwd_wrd_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Bun_no))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' Audit columns and data_state are inserted as set on the object; this method supplies
            ' no defaults.
            DataHandler.Insert(sql.ToString())
        End Sub

        '*****************************************************************************
        'Update
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.Kwdidx_j1_123)
            'Validation
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()

            ' Every column is overwritten, the creation fields too, so the caller must keep the
            ' original create_date and create_user_id on the object.
            sql.Append("UPDATE kwdidx_j1_123 SET ")
            sql.AppendLine(String.Format("kwd_wrd_code = {0}", Utility.ToSqlValue(biz.Kwd_wrd_code)))
            sql.AppendLine(String.Format(", bun_no = {0}", Utility.ToSqlValue(biz.Bun_no)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is identified by the pair kwd_wrd_code and bun_no together, and both are
            ' also written back unchanged in SET. Update therefore cannot change either key, and a
            ' pair matching no row updates nothing.
            sql.AppendLine(String.Format(" WHERE kwd_wrd_code = {0}", Utility.ToSqlValue(biz.Kwd_wrd_code)))
            sql.AppendLine(String.Format(" AND bun_no = {0}", Utility.ToSqlValue(biz.Bun_no)))

            DataHandler.Update(sql.ToString())
        End Sub

        '*****************************************************************************
        'Delete
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()
            Dim sql As New StringBuilder()
            ' Without a WHERE clause this removes every row in the table, soft-deleted or not.
            sql.Append("DELETE FROM kwdidx_j1_123")
            DataHandler.Delete(sql.ToString())
        End Sub

        '*****************************************************************************
        'DeleteByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM kwdidx_j1_123")
            ' WHERE is always appended here, so an empty whereSQL leaves a statement with no
            ' condition after WHERE; callers must pass a real predicate.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString())
        End Sub

        '*****************************************************************************
        'CountAll
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        Public Shared Function CountAll() As Integer
            ' Same deleted-state filter as GetAll, so the count matches the number of objects
            ' GetAll would return for the same data.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        '*****************************************************************************
        'CountByWhere
        '
        '
        'WriteDate: 2013.05.08
        '*****************************************************************************
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            ' The space after the table name plus the one before WHERE gives a harmless double
            ' space.
            sql.Append("SELECT COUNT(*) FROM kwdidx_j1_123 ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single number, zero for no matches, and CType converts it to
            ' Integer.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

    End Class

End Namespace
