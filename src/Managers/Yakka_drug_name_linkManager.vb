' Reads and writes the yakka_drug_name_link table, whose rows are keyed by yakkakizyun_code
' together with start_date and carry an end_date. The table links a drug price code to a name code
' for a date range. The SQL text is assembled with StringBuilder and executed by
' Common.DataHandler. Lookups by key, by caller condition, or for a reference date all come back
' either as Business.Yakka_drug_name_link objects or as a typed Schema.Yakka_drug_name_linkTable.
' The parameterless reads and counts hide rows whose data_state equals DataState.Deleted, and
' GetByValidCode builds its date-range condition and passes it to GetByWhere. Writes validate the
' object first; deletes remove rows physically.
Namespace Managers

    ''' <summary>
    ''' <para>Yakka_drug_name_linkTableへのデータアクセスを提供します。</para>
    ''' </summary>
    ''' <remarks></remarks>
    Public NotInheritable Class Yakka_drug_name_linkManager

        ''' <summary>
        ''' Has an empty body: every member is Shared, so an instance holds no state.
        ''' </summary>
        Public Sub New()

        End Sub

#Region "=== GetRecord ==="

        ''' <summary>
        ''' <para>ORMapping キーをもとにレコードを取得します。</para>
        ''' </summary>
        ''' <param name="yakkakizyun_code"></param>
        ''' <param name="start_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey( _
                        ByVal yakkakizyun_code As String _
                        , ByVal start_date As Date _
                        ) As Business.Yakka_drug_name_link

            ' Looks up a row by both key columns and skips rows flagged Deleted, so a deleted row
            ' returns Nothing just as a missing one does.
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM yakka_drug_name_link WHERE ")
            sql.Append(String.Format("yakkakizyun_code = {0}", Common.Utility.ToSqlValue(yakkakizyun_code)))
            sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(start_date)))
            sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            Dim dt As System.Data.DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            ' Returns Nothing when no row matches. If several rows match, only the first one read
            ' is used and the rest are ignored.
            If dt.Rows.Count = 0 Then Return Nothing
            Dim dr As System.Data.DataRow = dt.Rows(0)
            Dim biz As New Business.Yakka_drug_name_link

            ' Each column goes through the Common.Utility Null-to helper that matches its
            ' property's type. End_date is read in the same way even though it is not part of the
            ' key.
            biz.Yakkakizyun_code = Common.Utility.NullToString(dr("Yakkakizyun_code"))  '薬価基準コード
            biz.Drug_name_code = Common.Utility.NullToString(dr("Drug_name_code"))  '一般名コード
            biz.Start_date = Common.Utility.NullToDate(dr("Start_date"))  '適用日分類
            biz.End_date = Common.Utility.NullToDate(dr("End_date"))
            biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))

            Return biz

        End Function


        ''' <summary>
        ''' <para>全件取得します。</para>
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Yakka_drug_name_link)

            ' The soft-delete condition is the only filter, so GetByWhere with an empty string
            ' also returns deleted rows.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' <para>条件を指定してレコードを取得します。</para>
        ''' </summary>
        ''' <param name="WhereSQL"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of Business.Yakka_drug_name_link)

            ' whereSQL must not be Nothing, since its Length is read. An empty string omits the
            ' WHERE keyword and the query reads the whole table.
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM yakka_drug_name_link")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' The full result set is loaded into a DataTable first. Rows come back in whatever
            ' order the database returns, because no ORDER BY is added.
            Dim dt As System.Data.DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim objList As New System.Collections.Generic.List(Of Business.Yakka_drug_name_link)

            For Each dr As System.Data.DataRow In dt.Rows
                Dim biz As New Business.Yakka_drug_name_link

                ' This column mapping is repeated in GetByPrimaryKey and GetTableByWhere, so a new
                ' column must be added in all three places.
                biz.Yakkakizyun_code = Common.Utility.NullToString(dr("Yakkakizyun_code"))  '薬価基準コード
                biz.Drug_name_code = Common.Utility.NullToString(dr("Drug_name_code"))  '一般名コード
                biz.Start_date = Common.Utility.NullToDate(dr("Start_date"))  '適用日分類
                biz.End_date = Common.Utility.NullToDate(dr("End_date"))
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
        Public Shared Function GetTable() As Schema.Yakka_drug_name_linkTable

            ' Works like GetAll but returns the typed table, for callers that bind to DataTable
            ' rows.
            Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' <para>指定されたSQLをもとにテーブルレコードを取得します。</para>
        ''' </summary>
        ''' <param name="WhereSQL">SQL 文で Where 以降を渡してください。</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Yakka_drug_name_linkTable

            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM yakka_drug_name_link")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As System.Data.DataTable = Common.DataHandler.GetDataTable(sql.ToString)
            Dim ft As New Schema.Yakka_drug_name_linkTable

            For Each dr As System.Data.DataRow In dt.Rows
                ' The new row takes the table's schema from NewYakka_drug_name_linkRow but only
                ' becomes part of the table when AddYakka_drug_name_linkRow runs at the end of
                ' each pass.
                Dim rt As Schema.Yakka_drug_name_linkRow = ft.NewYakka_drug_name_linkRow
                rt.Yakkakizyun_code = Common.Utility.NullToString(dr("Yakkakizyun_code"))  '薬価基準コード
                rt.Drug_name_code = Common.Utility.NullToString(dr("Drug_name_code"))  '一般名コード
                rt.Start_date = Common.Utility.NullToDate(dr("Start_date"))  '適用日分類
                rt.End_date = Common.Utility.NullToDate(dr("End_date"))
                rt.Base_id = Common.Utility.NullToZero(dr("Base_id"))
                rt.Create_date = Common.Utility.NullToDate(dr("Create_date"))
                rt.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                rt.Update_date = Common.Utility.NullToDate(dr("Update_date"))
                rt.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                rt.Data_state = Common.Utility.NullToZero(dr("Data_state"))
                ft.AddYakka_drug_name_linkRow(rt)
            Next

            Return ft

        End Function

#End Region

#Region "=== InsertRecord ==="

        ''' <summary>
        ''' <para>レコードを追加します。</para>
        ''' </summary>
        ''' <param name="biz">追加するレコードのYakka_drug_name_linkオブジェクトを指定します。</param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Yakka_drug_name_link)

            ' Validation happens before the SQL is built, so an invalid object raises with its
            ' BrokenRulesList text and nothing is inserted.
            If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Dim sql As New System.Text.StringBuilder
            ' The ten column names and the ten values below must stay in the same order. A
            ' mismatch would store each value in a neighbouring column.
            sql.Append("INSERT INTO yakka_drug_name_link (")
            sql.Append("yakkakizyun_code")
            sql.Append(",drug_name_code")
            sql.Append(",start_date")
            sql.Append(",end_date")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Common.Utility.ToSqlValue(biz.Yakkakizyun_code))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Drug_name_code))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Start_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.End_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            Common.DataHandler.Insert(sql.ToString)

        End Sub

#End Region

#Region "=== UpdateRecord ==="

        ''' <summary>
        ''' <para>レコードを1件更新します。</para>
        ''' </summary>
        ''' <param name="biz">更新するレコードのYakka_drug_name_linkオブジェクトを指定します。</param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Yakka_drug_name_link)

            ' Rejects an invalid object before the table is touched, as Insert does.
            If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Dim sql As New System.Text.StringBuilder
            sql.Append("UPDATE yakka_drug_name_link SET ")
            ' The key columns yakkakizyun_code and start_date are left out of SET. Changing a
            ' row's start date therefore takes a Delete followed by an Insert.
            sql.AppendLine(String.Format("drug_name_code = {0}", Common.Utility.ToSqlValue(biz.Drug_name_code)))
            sql.AppendLine(String.Format(", end_date = {0}", Common.Utility.ToSqlValue(biz.End_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' This clause uses Append with a leading space, because the last SET line already ends
            ' in a newline from AppendLine. The key pair selects the row.
            sql.Append(String.Format(" WHERE yakkakizyun_code = {0}", Common.Utility.ToSqlValue(biz.Yakkakizyun_code)))
            sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(biz.Start_date)))
            Common.DataHandler.Update(sql.ToString)

        End Sub

#End Region

#Region "=== DeleteRecord ==="

        ''' <summary>
        ''' <para>指定されたキーをもとにレコードを削除します。</para>
        ''' </summary>
        ''' <param name="yakkakizyun_code"></param>
        ''' <param name="start_date"></param>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete( _
                                ByVal yakkakizyun_code As String _
                                , ByVal start_date As Date _
                                )

            ' Removes the row regardless of data_state. A row that GetByPrimaryKey hides as
            ' Deleted can still be erased here.
            Dim sql As New System.Text.StringBuilder
            sql.Append("DELETE FROM yakka_drug_name_link WHERE ")
            sql.Append(String.Format("yakkakizyun_code = {0}", Common.Utility.ToSqlValue(yakkakizyun_code)))
            sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(start_date)))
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
            sql.Append("DELETE FROM yakka_drug_name_link")
            ' WHERE is always added, so whereSQL must be a non-empty condition. It is placed into
            ' the statement verbatim.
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

            ' Counts only rows not flagged Deleted, the same set that GetAll and GetTable return.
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
            ' An empty whereSQL counts every row, deleted ones included. The doubled space before
            ' WHERE has no effect.
            sql.Append("SELECT COUNT(*) FROM yakka_drug_name_link ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns one value, which CInt converts to the Integer result.
            Return CInt(Common.DataHandler.GetScalar(sql.ToString))

        End Function

#End Region

        ''' <summary>
        ''' 有効データを１件取得する
        ''' </summary>
        ''' <param name="code"></param>
        ''' <param name="reference_date"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidCode( _
                    ByVal code As String _
                    , ByVal reference_date As Date _
                    ) As Business.Yakka_drug_name_link

            ' 引数が日付の場合 単純には比較できなくなる
            ' 20120501 と 20130501 の場合 4月末日を含む時期の期間を網羅できないから
            ' 不能の項目なし 適応の項目あり
            Dim sql As New System.Text.StringBuilder
            ' The condition leaves out the WHERE keyword because GetByWhere adds it when the text
            ' is not empty.
            sql.Append(String.Format("yakkakizyun_code = {0}", Common.Utility.ToSqlValue(code)))
            ' Both bounds are inclusive. A row running from day A to day B matches a reference
            ' date of A, of B, or of any day in between, but not the day before A or the day after
            ' B.
            sql.Append(String.Format(" AND start_date <= {0}", Common.Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND end_date >= {0}", Common.Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            ' GetByWhere adds no ORDER BY. If the date ranges of two rows with the same code
            ' overlap, which row comes first depends on the database's row order.
            Dim objList As List(Of Business.Yakka_drug_name_link) = GetByWhere(sql.ToString)
            ' Only the first matching row is returned. When none match, the method returns
            ' Nothing.
            If objList.Count > 0 Then
                Return objList(0)
            End If
            Return Nothing

        End Function

    End Class

End Namespace
