Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Stateless, Shared-only gateway for the inspection_order_set table: reads map rows onto
    ''' Inspection_order_set objects or an Inspection_order_setTable, and each write runs one SQL
    ''' statement through DataHandler and then calls Cache.Invalidate(Domains.Inspection_order_set).
    ''' If DataHandler throws, that invalidation is skipped. The eleven-column mapping is repeated
    ''' in GetByPrimaryKey, GetByWhere, GetTableByWhere and GetTreeByParentId, and the column list
    ''' in Insert and Update, so a schema change must be made in all six places.
    ''' </summary>
    Public NotInheritable Class Inspection_order_setManager

#Region "SELECT"
        ''' <summary>
        ''' Selects a single record from the Inspection_order_set table.
        ''' </summary>		
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(inspection_order_set_id As Integer) As Inspection_order_set
            ' The statement is assembled as text, with each value rendered by Utility.ToSqlValue
            ' rather than bound as a parameter.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM inspection_order_set WHERE ")
            sql.Append(String.Format("inspection_order_set_id = {0}", Utility.ToSqlValue(inspection_order_set_id)))
            ' Rows whose data_state is Deleted are filtered out, so a soft-deleted id returns
            ' Nothing exactly like an id that does not exist.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            'DBから取得
            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString())

            ' Nothing, not an exception, signals "not found", so callers must test the result
            ' before using it.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is mapped; the id condition is expected to match at most one
                ' row.
                Dim dr As DataRow = dt.Rows(0)

                'オブジェクトにマッピング
                Dim biz As New Inspection_order_set()
                ' Every column goes through a Utility Null* helper before assignment; the column
                ' names read here must match the table's columns exactly or the DataRow indexer
                ' throws.
                biz.Inspection_order_set_id = Utility.NullToZero(dr("Inspection_order_set_id"))	'検査オーダーセットID
                biz.Parent_inspection_order_set_id = Utility.NullToZero(dr("Parent_inspection_order_set_id"))	'親検査オーダーセットID
                biz.Inspection_order_set_name = Utility.NullToString(dr("Inspection_order_set_name"))	'検査オーダーセット名
                biz.Seq = Utility.NullToZero(dr("Seq"))	'表示順
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))	'有効期限
                biz.Base_id = Utility.NullToZero(dr("Base_id"))	'拠点ID
                biz.Create_date = Utility.NullToDate(dr("Create_date"))	'作成タイムスタンプ
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))	'作成ユーザーID
                biz.Update_date = Utility.NullToDate(dr("Update_date"))	'更新タイムスタンプ
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))	'更新ユーザーID
                biz.Data_state = Utility.NullToZero(dr("Data_state"))	'データ状態

                Return biz
            End If
        End Function

        ''' <summary>
        ''' Selects records from the Inspection_order_set table.
        ''' </summary>	
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Inspection_order_set)
            ' Unlike GetByPrimaryKey, this adds no data_state filter of its own; callers that want
            ' to hide deleted rows must put that condition into whereSQL, as GetAll and GetParent
            ' do.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM inspection_order_set")
            ' An empty whereSQL selects every row, deleted ones included; a Nothing argument
            ' throws at .Length before any SQL is sent.
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                ' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such
                ' as ORDER BY, which GetAll and GetParent rely on.
                sql.Append(whereSQL)
            End If

            'DBから取得
            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString())

            'オブジェクトにマッピング
            Dim bizList As New List(Of Inspection_order_set)

            ' Objects are added in the order the database returned the rows, and an empty result
            ' yields an empty list rather than Nothing.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Inspection_order_set()
                biz.Inspection_order_set_id = Utility.NullToZero(dr("Inspection_order_set_id"))	'検査オーダーセットID
                biz.Parent_inspection_order_set_id = Utility.NullToZero(dr("Parent_inspection_order_set_id"))	'親検査オーダーセットID
                biz.Inspection_order_set_name = Utility.NullToString(dr("Inspection_order_set_name"))	'検査オーダーセット名
                biz.Seq = Utility.NullToZero(dr("Seq"))	'表示順
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))	'有効期限
                biz.Base_id = Utility.NullToZero(dr("Base_id"))	'拠点ID
                biz.Create_date = Utility.NullToDate(dr("Create_date"))	'作成タイムスタンプ
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))	'作成ユーザーID
                biz.Update_date = Utility.NullToDate(dr("Update_date"))	'更新タイムスタンプ
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))	'更新ユーザーID
                biz.Data_state = Utility.NullToZero(dr("Data_state"))	'データ状態

                bizList.Add(biz)
            Next

            Return bizList
        End Function

        ''' <summary>
        ''' Selects records from the Inspection_order_set table. And returns DataTable
        ''' </summary>	
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Inspection_order_setTable
            ' Delegates with only the "not deleted" condition, so the typed table holds live rows
            ' in database order.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Selects records from the Inspection_order_set table. And returns DataTable
        ''' </summary>	
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Inspection_order_setTable
            ' Same query building and empty-whereSQL behaviour as GetByWhere, but the result is a
            ' typed table instead of a list.
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM inspection_order_set")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            'DBから取得
            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString())

            'オブジェクトにマッピング
            Dim table As New Inspection_order_setTable

            For Each dr As DataRow In dt.Rows
                ' The row is created from the typed table so it has that table's columns; it is
                ' not part of the table until AddInspection_order_setRow is called below.
                Dim row As Inspection_order_setRow = table.NewInspection_order_setRow()
                row.Inspection_order_set_id = Utility.NullToZero(dr("Inspection_order_set_id"))	'検査オーダーセットID
                row.Parent_inspection_order_set_id = Utility.NullToZero(dr("Parent_inspection_order_set_id"))	'親検査オーダーセットID
                row.Inspection_order_set_name = Utility.NullToString(dr("Inspection_order_set_name"))	'検査オーダーセット名
                row.Seq = Utility.NullToZero(dr("Seq"))	'表示順
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))	'有効期限
                row.Base_id = Utility.NullToZero(dr("Base_id"))	'拠点ID
                row.Create_date = Utility.NullToDate(dr("Create_date"))	'作成タイムスタンプ
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))	'作成ユーザーID
                row.Update_date = Utility.NullToDate(dr("Update_date"))	'更新タイムスタンプ
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))	'更新ユーザーID
                row.Data_state = Utility.NullToZero(dr("Data_state"))	'データ状態

                table.AddInspection_order_setRow(row)
            Next

            Return table
        End Function
#End Region

#Region "INSERT"
        ''' <summary>
        ''' Insert a record into the Inspection_order_set table.
        ''' </summary>	
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Inspection_order_set)
            'Validation
            If (biz.IsValid = False) Then
                ' Validation runs before any SQL is built, so an invalid object never reaches the
                ' database; the exception message is the text of its broken-rules list.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            sql.Append("INSERT INTO inspection_order_set (")
            ' The order of this column list must match the order of the VALUES list below, one
            ' value per column.
            sql.Append("inspection_order_set_id")	'検査オーダーセットID
            sql.Append(",parent_inspection_order_set_id")	'親検査オーダーセットID
            sql.Append(",inspection_order_set_name")	'検査オーダーセット名
            sql.Append(",seq")	'表示順
            sql.Append(",expire_date")	'有効期限
            sql.Append(",base_id")	'拠点ID
            sql.Append(",create_date")	'作成タイムスタンプ
            sql.Append(",create_user_id")	'作成ユーザーID
            sql.Append(",update_date")	'更新タイムスタンプ
            sql.Append(",update_user_id")	'更新ユーザーID
            sql.Append(",data_state")	'データ状態
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The primary key is written explicitly from biz and no sequence is consulted here, so
            ' the id must already be set, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Inspection_order_set_id))	'検査オーダーセットID
            sql.Append(", " & Utility.ToSqlValue(biz.Parent_inspection_order_set_id))	'親検査オーダーセットID
            sql.Append(", " & Utility.ToSqlValue(biz.Inspection_order_set_name))	'検査オーダーセット名
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))	'表示順
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))	'有効期限
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))	'拠点ID
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))	'作成タイムスタンプ
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))	'作成ユーザーID
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))	'更新タイムスタンプ
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))	'更新ユーザーID
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))	'データ状態
            sql.Append(")")

            'DBへ保存
            DataHandler.Insert(sql.ToString())

            'キャッシュを削除
            Cache.Invalidate(Domains.Inspection_order_set)
        End Sub
#End Region

#Region "UPDATE"
        ''' <summary>
        ''' Updates a record in the Inspection_order_set table.
        ''' </summary>	
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Inspection_order_set)
            'Validation
            If (biz.IsValid = False) Then
                ' Same validation guard as Insert: a failing object throws before the UPDATE is
                ' built.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            sql.Append("UPDATE inspection_order_set SET ")
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so biz must still carry the original creation values, typically by
            ' loading it through GetByPrimaryKey first.
            sql.AppendLine(String.Format("parent_inspection_order_set_id = {0}", Utility.ToSqlValue(biz.Parent_inspection_order_set_id)))	'親検査オーダーセットID
            sql.AppendLine(String.Format(", inspection_order_set_name = {0}", Utility.ToSqlValue(biz.Inspection_order_set_name)))	'検査オーダーセット名
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))	'表示順
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))	'有効期限
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))	'拠点ID
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))	'作成タイムスタンプ
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))	'作成ユーザーID
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))	'更新タイムスタンプ
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))	'更新ユーザーID
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))	'データ状態
            ' The row is matched on id alone with no data_state condition, so this also updates a
            ' row already flagged Deleted.
            sql.Append(String.Format(" WHERE inspection_order_set_id = {0}", Utility.ToSqlValue(biz.Inspection_order_set_id)))

            'DBへ保存
            DataHandler.Update(sql.ToString())

            'キャッシュを削除
            Cache.Invalidate(Domains.Inspection_order_set)
        End Sub
#End Region

#Region "DELETE"
        ''' <summary>
        ''' Deletes a single record from the Inspection_order_set table.
        ''' </summary>		
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(inspection_order_set_id As Integer)
            Dim sql As New StringBuilder

            ' This is a physical DELETE, not a data_state change, so the row is gone even for
            ' readers that would have seen soft-deleted rows.
            sql.Append("DELETE FROM inspection_order_set WHERE ")
            sql.Append(String.Format("inspection_order_set_id = {0}", Utility.ToSqlValue(inspection_order_set_id)))

            'DBへ保存
            DataHandler.Delete(sql.ToString())

            'キャッシュを削除
            Cache.Invalidate(Domains.Inspection_order_set)
        End Sub

        ''' <summary>
        ''' Deletes record from the Inspection_order_set table.
        ''' </summary>	
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM inspection_order_set")
            ' WHERE is always emitted here, unlike in the select helpers, so whereSQL must contain
            ' a condition; it is inserted verbatim.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            'DBへ保存
            DataHandler.Delete(sql.ToString())

            'キャッシュを削除
            Cache.Invalidate(Domains.Inspection_order_set)
        End Sub
#End Region

#Region "COUNT"
        ''' <summary>
        ''' Count all record of the Inspection_order_set table.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows that are not soft-deleted, matching what GetTable returns.
            Return Inspection_order_setManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count record of the Inspection_order_set table by specified condition.
        ''' </summary>	
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sql As New StringBuilder
            ' With an empty whereSQL, the count covers every row, deleted ones included.
            sql.Append("SELECT COUNT(*) FROM inspection_order_set ")
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' COUNT(*) comes back as a 64-bit value and CInt narrows it to Integer, throwing
            ' OverflowException if it ever exceeds Integer.MaxValue.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

#Region "GET NEW ID"
        ''' <summary>
        ''' Gets new id value of the Inspection_order_set table.
        ''' </summary>
        ''' <returns>Integer</returns>	
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder

            ' NEXTVAL advances the PostgreSQL sequence on every call, whether or not the id is
            ' later inserted, so unused calls leave gaps in the ids.
            sql.Append("SELECT NEXTVAL('inspection_order_set_inspection_order_set_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

#Region "GET MAX SEQ"
        ''' <summary>
        ''' Gets new seq value of the Inspection_order_set table.
        ''' </summary>
        ''' <returns>Integer</returns>	
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder

            ' The next seq is one past the highest live seq across the whole table, not per
            ' parent. Live seqs 3 and 7 give 8, and no live rows gives COALESCE(NULL, 0) + 1 = 1.
            ' The value is not reserved, so two callers can receive the same number.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM inspection_order_set")
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted))

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region

#Region "Shortcut Function"
        ''' <summary>
        ''' Get All Master Data
        ''' </summary>
        ''' <returns>List</returns>		
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Inspection_order_set)
            ' ORDER BY seq rides inside the whereSQL string, after the condition, because
            ' GetByWhere appends it verbatim.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' get tree structure record
        ''' </summary>
        ''' <param name="parent_id">inspection_order_set_id</param>
        ''' <param name="reference_date">specify the date to be made available</param>
        ''' <returns>list of Inspection_order_set</returns>	
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTreeByParentId(Optional ByVal parent_id As Integer = 0, Optional ByVal reference_date As DateTime? = Nothing) As List(Of Inspection_order_set)
            ' Builds a recursive query that walks down from the children of parent_id; the default
            ' 0 starts at the top-level rows, the same parent value GetParent uses.
            Dim sql As New StringBuilder

            sql.Append("WITH RECURSIVE t1 AS (")
            ' Anchor rows, the direct children of parent_id, get Level 1.
            sql.Append(String.Format(" SELECT 1 AS Level"))
            ' to_char with a ten-digit mask renders seq at a fixed width with leading padding, so
            ' text comparison of these pieces follows numeric order.
            sql.Append(", to_char(seq, '9999999999') AS w_seq")
            sql.Append(", *")
            sql.Append(" FROM inspection_order_set")
            sql.Append(String.Format(" WHERE parent_inspection_order_set_id = {0}", Utility.ToSqlValue(parent_id)))
            ' Applied only when a reference date is given: a row stays if expire_date is NULL,
            ' meaning no expiry, or falls on or after that date; otherwise expiry is ignored
            ' entirely.
            If (reference_date.HasValue) Then
                sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            sql.Append(" UNION ALL")
            ' Each recursive step adds 1 to the parent's Level, so a grandchild of parent_id has
            ' Level 3.
            sql.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
            ' Appending the child's padded seq to its parent's path makes w_seq a path string.
            ' Parent seq 2 with child seq 10 gives the padded "2" followed by the padded "10". A
            ' sibling with seq 3 starts with the padded "3" and therefore sorts after every
            ' descendant of seq 2.
            sql.Append(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq")
            sql.Append(", t2.*")
            sql.Append(" FROM inspection_order_set t2, t1")
            ' Children are joined to rows already in t1, so a row excluded as expired or deleted
            ' also hides its whole subtree.
            sql.Append(" WHERE t2.parent_inspection_order_set_id = t1.inspection_order_set_id")
            If (reference_date.HasValue) Then
                sql.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            ' Applying the deleted-state check inside the recursion, not just at the end, keeps
            ' descendants of a deleted node out of the tree.
            sql.Append(String.Format(" AND t2.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            sql.Append(" )")
            sql.Append(" SELECT t1.*")
            sql.Append(" FROM t1")
            sql.Append(String.Format(" WHERE t1.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            If (reference_date.HasValue) Then
                sql.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            ' Ordering by the path string lists each node immediately before its descendants, with
            ' siblings in seq order, which is a depth-first listing.
            sql.Append(" ORDER BY w_seq")


            'DBから取得
            Dim dt As DataTable
            dt = DataHandler.GetDataTable(sql.ToString())

            'オブジェクトにマッピング
            Dim bizList As New List(Of Inspection_order_set)

            For Each dr As DataRow In dt.Rows
                Dim biz As New Inspection_order_set()
                ' Level is mapped only by this method, since only this query produces the column;
                ' other readers leave it at its default.
                biz.Level = Utility.NullToZero(dr("Level"))	'階層
                biz.Inspection_order_set_id = Utility.NullToZero(dr("Inspection_order_set_id"))	'検査オーダーセットID
                biz.Parent_inspection_order_set_id = Utility.NullToZero(dr("Parent_inspection_order_set_id"))	'親検査オーダーセットID
                biz.Inspection_order_set_name = Utility.NullToString(dr("Inspection_order_set_name"))	'検査オーダーセット名
                biz.Seq = Utility.NullToZero(dr("Seq"))	'表示順
                biz.Expire_date = Utility.NullToDate(dr("Expire_date"))	'有効期限
                biz.Base_id = Utility.NullToZero(dr("Base_id"))	'拠点ID
                biz.Create_date = Utility.NullToDate(dr("Create_date"))	'作成タイムスタンプ
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))	'作成ユーザーID
                biz.Update_date = Utility.NullToDate(dr("Update_date"))	'更新タイムスタンプ
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))	'更新ユーザーID
                biz.Data_state = Utility.NullToZero(dr("Data_state"))	'データ状態

                bizList.Add(biz)
            Next

            Return bizList
        End Function

        ''' <summary>
        ''' Get top-level records
        ''' </summary>
        ''' <returns>List</returns>		
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetParent() As List(Of Business.Inspection_order_set)
            Dim sb As New StringBuilder()
            ' Top-level rows are those whose parent id is 0; the newlines from AppendLine act as
            ' whitespace between the clauses.
            sb.AppendLine("parent_inspection_order_set_id = 0")
            sb.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            sb.AppendLine("ORDER BY seq")

            ' The combined text is passed as whereSQL, so the condition and ORDER BY seq follow
            ' GetByWhere's WHERE keyword.
            Return GetByWhere(sb.ToString())
        End Function
#End Region


    End Class
End Namespace
