' Maps the yakgrp table to and from application objects using SQL text that is built with
' StringBuilder and run through Common.DataHandler. Reads come in two shapes from the same kind of
' query: a List of Business.Yakgrp objects, or a typed Schema.YakgrpTable. In both cases each
' column is read through a Common.Utility Null-to helper. The parameterless read and count methods
' add a condition that drops rows whose data_state equals DataState.Deleted, then hand off to
' their where-taking counterparts, which apply the caller's condition unchanged. Insert and Update
' reject objects whose IsValid is false before building any SQL. The delete methods issue a real
' DELETE rather than changing data_state.
Namespace Managers

    ''' <summary>
    ''' <para>YakgrpTableへのデータアクセスを提供します。</para>
    ''' </summary>
    ''' <remarks></remarks>
    Public NotInheritable Class YakgrpManager

        ''' <summary>
        ''' Has an empty body: every member is Shared, so an instance carries no state.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "=== GetRecord ==="

        ''' <summary>
        ''' <para>全件取得します。</para>
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Yakgrp)

            ' This soft-delete condition is the only filter applied, so GetByWhere called with an
            ' empty string returns deleted rows as well.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' <para>条件を指定してレコードを取得します。</para>
        ''' </summary>
        ''' <param name="WhereSQL"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of Business.Yakgrp)

            ' whereSQL must not be Nothing because its Length is read. An empty string leaves out
            ' the WHERE keyword, and the query then reads every row of the table.
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM yakgrp")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' The whole result is loaded into memory before any object is built, so the number of
            ' rows returned is the size of the list.
            Dim dt As System.Data.DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim objList As New System.Collections.Generic.List(Of Business.Yakgrp)

            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Business.Yakgrp

                ' Each column goes through the Common.Utility Null-to helper that matches its
                ' property's type, rather than being assigned straight from the DataRow. The
                ' column names must match the table's columns, or the DataRow indexer throws.
                biz.Yak_grp_code = Common.Utility.NullToString(dr("Yak_grp_code"))  '処理区分
                biz.Yak_toroku_code = Common.Utility.NullToString(dr("Yak_toroku_code"))  '薬剤登録コード
                biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))

                objList.Add(biz)
            Next

            Return objList

        End Function

        ''' <summary>
        ''' <para>全体を取得します。</para>
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Schema.YakgrpTable

            ' Works like GetAll but returns the typed table, for callers that bind to DataTable
            ' rows rather than to a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' <para>指定されたSQLをもとにテーブルレコードを取得します。</para>
        ''' </summary>
        ''' <param name="WhereSQL">SQL 文で Where 以降を渡してください。</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.YakgrpTable

            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM yakgrp")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim ft As New Schema.YakgrpTable

            For Each dr As System.Data.DataRow In dt.Rows
                ' NewYakgrpRow gives a row that has the table's schema but does not belong to the
                ' table until AddYakgrpRow is called at the end of the loop.
                Dim rt As Schema.YakgrpRow = ft.NewYakgrpRow
                rt.Yak_grp_code = Common.Utility.NullToString(dr("Yak_grp_code"))  '処理区分
                rt.Yak_toroku_code = Common.Utility.NullToString(dr("Yak_toroku_code"))  '薬剤登録コード
                rt.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                rt.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                rt.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                rt.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                rt.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                rt.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                ft.AddYakgrpRow(rt)
            Next

            Return ft

        End Function

#End Region

#Region "=== InsertRecord ==="

        ''' <summary>
        ''' <para>レコードを追加します。</para>
        ''' </summary>
        ''' <param name="biz">追加するレコードのYakgrpオブジェクトを指定します。</param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Yakgrp)

            ' Validation runs before any SQL is built, so an invalid object writes nothing. The
            ' exception message is the text of its BrokenRulesList.
            If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Dim sql As New System.Text.StringBuilder
            ' The column list must stay in the same order as the values appended after VALUES.
            ' Adding a column means adding it in both places, or values land in the wrong columns.
            sql.Append("INSERT INTO yakgrp (")
            sql.Append("yak_grp_code")
            sql.Append(",yak_toroku_code")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Common.Utility.ToSqlValue(biz.Yak_grp_code))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Yak_toroku_code))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            ' Builds one INSERT for one object and returns nothing about the new row.
            Common.DataHandler.Insert(sql.ToString)

        End Sub

#End Region

#Region "=== UpdateRecord ==="

        ''' <summary>
        ''' <para>レコードを1件更新します。</para>
        ''' </summary>
        ''' <param name="biz">更新するレコードのYakgrpオブジェクトを指定します。</param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Yakgrp)

            ' The same validation as Insert: an invalid object raises before the table is touched.
            If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Dim sql As New System.Text.StringBuilder
            sql.Append("UPDATE yakgrp SET ")
            ' The SET list rewrites both code columns with the same values the WHERE clause
            ' matches on, so they never change. This method cannot move a row to a different code
            ' pair, because the WHERE would then look for the new pair.
            sql.AppendLine(String.Format("yak_grp_code = {0}", Common.Utility.ToSqlValue(biz.Yak_grp_code)))
            sql.AppendLine(String.Format(", yak_toroku_code = {0}", Common.Utility.ToSqlValue(biz.Yak_toroku_code)))
            sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The newline from AppendLine separates each clause, which is why WHERE needs no
            ' leading space. Every row holding this code pair is updated, not just one.
            sql.AppendLine(String.Format("WHERE yak_grp_code = {0}", Common.Utility.ToSqlValue(biz.Yak_grp_code)))
            sql.AppendLine(String.Format(" AND yak_toroku_code = {0}", Common.Utility.ToSqlValue(biz.Yak_toroku_code)))
            Common.DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region "=== DeleteRecord ==="

        ''' <summary>
        ''' <para>全てのレコードを削除します。</para>
        ''' </summary>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete()

            Dim sql As New System.Text.StringBuilder
            ' There is no WHERE clause, so this removes every row of yakgrp, including rows whose
            ' data_state is not Deleted.
            sql.Append("DELETE FROM yakgrp")
            Common.DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' <para>条件を指定してレコードを削除します。</para>
        ''' </summary>
        ''' <param name="WhereSQL"></param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New System.Text.StringBuilder
            sql.Append("DELETE FROM yakgrp")
            ' The WHERE keyword is always added, so whereSQL has to be a non-empty condition. The
            ' condition is inserted as given.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            Common.DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region "=== CountRecord ==="

        ''' <summary>
        ''' <para>全レコードの件数を取得します。</para>
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CountAll() As Integer

            ' Counts only rows that are not flagged Deleted, matching what GetAll and GetTable
            ' return.
            Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' <para>条件を指定してレコードの件数を取得します。</para>
        ''' </summary>
        ''' <param name="WhereSQL"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New System.Text.StringBuilder
            ' The trailing space before " WHERE " only doubles the whitespace. An empty whereSQL
            ' counts every row, deleted ones included.
            sql.Append("SELECT COUNT(*) FROM yakgrp ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) yields a single value, which CInt turns into the Integer result.
            Return CInt(Common.DataHandler.GetScalar(sql.ToString))

        End Function

#End Region

    End Class

End Namespace
