Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Shared-only data access for the division_set table: each method builds its SQL text as a
    ''' string, passes it to DataHandler, and maps result rows onto Division_set objects or
    ''' Division_setTable rows. The default reads leave out rows whose data_state is
    ''' DataState.Deleted. The Where variants, Update and both deletes do not add that condition.
    ''' </summary>
    Public NotInheritable Class Division_setManager

#Region "Select"

        ''' <summary>
        ''' DBアクセスを行い、テーブルから行データを取得し、ビジネスオブジェクトへ設定します。
        ''' </summary>
        ''' <param name="division_set_id">主キー値</param>
        ''' <returns>行データが存在しない場合はnull、それ以外の場合はデータが設定されたビジネスオブジェクト</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(ByVal division_set_id As Integer) As Division_set

            ' The key is formatted into the SQL text by Utility.ToSqlValue; no command parameters
            ' are used anywhere in this class.
            Dim strSql As New StringBuilder
            strSql.Append("SELECT * FROM division_set WHERE ")
            strSql.Append(String.Format("division_set_id = {0}", Utility.ToSqlValue(division_set_id)))
            ' A row that exists but is marked Deleted is filtered out here, so the caller gets
            ' Nothing for it exactly as for a missing key.
            strSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim t As DataTable = DataHandler.GetDataTable(strSql.ToString())
            If (t.Rows.Count = 0) Then
                Return Nothing
            Else
                ' Only the first row is read; with division_set_id as the primary key at most one
                ' row can match.
                Dim r As DataRow = t.Rows(0)
                Dim obj As New Division_set

                ' Level is fixed at 0 for a single row, since depth is only computed by the
                ' recursive query in GetTreeAll, where roots start at 1.
                obj.Level = 0
                obj.Division_set_id = Utility.NullToZero(r("Division_set_id"))
                obj.Parent_division_set_id = Utility.NullToZero(r("Parent_division_set_id"))
                obj.Division_set_name = Utility.NullToString(r("Division_set_name"))
                obj.Division_set_code = Utility.NullToString(r("Division_set_code"))
                obj.Seq = Utility.NullToZero(r("Seq"))
                obj.Expire_date = Utility.NullToDate(r("Expire_date"))
                obj.Base_id = Utility.NullToZero(r("Base_id"))
                obj.Create_date = Utility.NullToDate(r("Create_date"))
                obj.Create_user_id = Utility.NullToZero(r("Create_user_id"))
                obj.Update_date = Utility.NullToDate(r("Update_date"))
                obj.Update_user_id = Utility.NullToZero(r("Update_user_id"))
                ' The stored integer is cast straight to DataState; CType on an enum does not
                ' check that the value is a defined member.
                obj.Data_state = CType(Utility.NullToZero(r("Data_state")), DataState)

                Return obj
            End If
        End Function

        ''' <summary>
        ''' DBアクセスを行い、テーブルの全行をビジネスオブジェクトとして返します。
        ''' </summary>
        ''' <returns>ビジネスオブジェクトのコレクション</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Division_set)

            ' Delegates with the Deleted filter, so the list holds every other row, in whatever
            ' order the database yields, since no ORDER BY is added.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' DBアクセスを行い、テーブルの該当行をビジネスオブジェクトとして返します。
        ''' </summary>
        ''' <param name="whereSQL">WHERE句以降のSQL文</param>
        ''' <returns>ビジネスオブジェクトのコレクション</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Division_set)

            Dim strSql As New StringBuilder
            strSql.Append("SELECT * FROM division_set")
            ' An empty string selects the whole table with no data_state filter, and whereSQL must
            ' not be Nothing because its Length is read. The text is appended verbatim after
            ' WHERE, so Deleted rows come back unless the caller's condition excludes them.
            If (whereSQL.Length > 0) Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Dim t As DataTable = DataHandler.GetDataTable(strSql.ToString())

            Dim ret As New List(Of Division_set)
            For Each r As DataRow In t.Rows
                Dim obj As New Division_set

                obj.Division_set_id = Utility.NullToZero(r("Division_set_id"))
                obj.Parent_division_set_id = Utility.NullToZero(r("Parent_division_set_id"))
                obj.Division_set_name = Utility.NullToString(r("Division_set_name"))
                obj.Division_set_code = Utility.NullToString(r("Division_set_code"))
                obj.Seq = Utility.NullToZero(r("Seq"))
                obj.Expire_date = Utility.NullToDate(r("Expire_date"))
                obj.Base_id = Utility.NullToZero(r("Base_id"))
                obj.Create_date = Utility.NullToDate(r("Create_date"))
                obj.Create_user_id = Utility.NullToZero(r("Create_user_id"))
                obj.Update_date = Utility.NullToDate(r("Update_date"))
                obj.Update_user_id = Utility.NullToZero(r("Update_user_id"))
                obj.Data_state = CType(Utility.NullToZero(r("Data_state")), DataState)

                ret.Add(obj)
            Next
            Return ret
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As Division_setTable

            ' Same Deleted filter as GetAll, but the result is a typed Division_setTable rather
            ' than a list of objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Division_setTable

            Dim strSql As New StringBuilder
            strSql.Append("SELECT * FROM division_set")
            If (whereSQL.Length > 0) Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Dim t As DataTable = DataHandler.GetDataTable(strSql.ToString())

            ' Each row is created from ret with NewDivision_setRow so it carries the table's
            ' schema, and it only becomes part of the table once AddDivision_setRow is called.
            Dim ret As New Division_setTable
            For Each tr As DataRow In t.Rows
                Dim r As Division_setRow = ret.NewDivision_setRow()
                r.Level = 0
                r.Division_set_id = Utility.NullToZero(tr("Division_set_id"))
                r.Parent_division_set_id = Utility.NullToZero(tr("Parent_division_set_id"))
                r.Division_set_name = Utility.NullToString(tr("Division_set_name"))
                r.Division_set_code = Utility.NullToString(tr("Division_set_code"))
                r.Seq = Utility.NullToZero(tr("Seq"))
                r.Expire_date = Utility.NullToDate(tr("Expire_date"))
                r.Base_id = Utility.NullToZero(tr("Base_id"))
                r.Create_date = Utility.NullToDate(tr("Create_date"))
                r.Create_user_id = Utility.NullToZero(tr("Create_user_id"))
                r.Update_date = Utility.NullToDate(tr("Update_date"))
                r.Update_user_id = Utility.NullToZero(tr("Update_user_id"))
                r.Data_state = CType(Utility.NullToZero(tr("Data_state")), DataState)
                ret.AddDivision_setRow(r)
            Next
            Return ret
        End Function

#End Region

#Region "Insert"

        ''' <summary>
        ''' DBアクセスを行い、テーブルに新規行を追加します。
        ''' </summary>
        ''' <param name="biz">ビジネスオブジェクト</param>
        ''' <remarks>ロジックエラーがある場合は例外InvalidBusinessObjectExceptionがスローされます。</remarks>
        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Division_set)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database; the exception message is the text of BrokenRulesList.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' Column names and the VALUES list below are matched by position, so adding or
            ' reordering a column needs the same change in both lists.
            Dim strSql As New StringBuilder
            strSql.Append("INSERT INTO division_set (")
            strSql.Append("division_set_id")
            strSql.Append(",parent_division_set_id")
            strSql.Append(",division_set_name")
            strSql.Append(",division_set_code")
            strSql.Append(",seq")
            strSql.Append(",expire_date")
            strSql.Append(",base_id")
            strSql.Append(",create_date")
            strSql.Append(",create_user_id")
            strSql.Append(",update_date")
            strSql.Append(",update_user_id")
            strSql.Append(",data_state")
            strSql.Append(")")
            strSql.Append(" VALUES (")
            ' The key is written as given and not drawn from the sequence here, so the caller must
            ' set Division_set_id first, for example from GetNewID.
            strSql.Append(Utility.ToSqlValue(biz.Division_set_id))
            strSql.Append(", " + Utility.ToSqlValue(biz.Parent_division_set_id))
            strSql.Append(", " + Utility.ToSqlValue(biz.Division_set_name))
            strSql.Append(", " + Utility.ToSqlValue(biz.Division_set_code))
            strSql.Append(", " + Utility.ToSqlValue(biz.Seq))
            strSql.Append(", " + Utility.ToSqlValue(biz.Expire_date))
            strSql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            strSql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            strSql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            strSql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            strSql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            strSql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            strSql.Append(")")

            DataHandler.Insert(strSql.ToString())
        End Sub

#End Region

#Region "Update"

        ''' <summary>
        ''' DBアクセスを行い、テーブルの行を更新します。
        ''' </summary>
        ''' <param name="biz">ビジネスオブジェクト</param>
        ''' <remarks>ロジックエラーがある場合は例外InvalidBusinessObjectExceptionがスローされます。</remarks>
        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.Division_set)
            ' Same validation gate as Insert: nothing is sent when IsValid is False.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim strSql As New StringBuilder
            ' Every non-key column is overwritten, including create_date and create_user_id. The
            ' object must carry the creation values loaded from the row, or they are replaced.
            strSql.Append("UPDATE division_set SET ")
            strSql.AppendLine(String.Format("parent_division_set_id = {0}", Utility.ToSqlValue(biz.Parent_division_set_id)))
            strSql.AppendLine(String.Format(", division_set_name = {0}", Utility.ToSqlValue(biz.Division_set_name)))
            strSql.AppendLine(String.Format(", division_set_code = {0}", Utility.ToSqlValue(biz.Division_set_code)))
            strSql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            strSql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            strSql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            strSql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            strSql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            strSql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            strSql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            strSql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' Only the key selects the row, with no data_state condition, so rows marked Deleted
            ' can be updated too. The AppendLine calls leave line breaks between assignments,
            ' which SQL treats as whitespace.
            strSql.Append(String.Format(" WHERE division_set_id = {0}", Utility.ToSqlValue(biz.Division_set_id)))

            DataHandler.Update(strSql.ToString())
        End Sub

#End Region

#Region "Delete"

        ''' <summary>
        ''' DBアクセスを行い、テーブルの該当行を削除します。
        ''' </summary>
        ''' <param name="division_set_id">主キー値</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(ByVal division_set_id As Integer)

            ' This is a physical DELETE regardless of data_state, whereas the default reads only
            ' leave Deleted rows out.
            Dim strSql As New StringBuilder
            strSql.Append("DELETE FROM division_set WHERE ")
            strSql.Append(String.Format("division_set_id = {0}", Utility.ToSqlValue(division_set_id)))

            DataHandler.Delete(strSql.ToString())
        End Sub

        ''' <summary>
        ''' DBアクセスを行い、テーブルの該当行を削除します。
        ''' </summary>
        ''' <param name="whereSQL">WHERE句以降のSQL文</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim strSql As New StringBuilder
            strSql.Append("DELETE FROM division_set")
            ' WHERE is always added here, so whereSQL must hold a condition; the empty-string
            ' shortcut of the select and count methods does not apply.
            strSql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(strSql.ToString())
        End Sub

#End Region

#Region "GetCount"

        ''' <summary>
        ''' テーブルの全行数をカウントします。
        ''' </summary>
        ''' <returns>カウント数</returns>
        Public Shared Function CountAll() As Integer
            ' Counts rows not in the Deleted state, using the same filter as GetAll.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' テーブルの該当行数をカウントします。
        ''' </summary>
        ''' <param name="whereSQL">WHERE句以降のSQL文</param>
        ''' <returns>カウント数</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim strSql As New StringBuilder
            ' The count comes from fetching every matching row and reading Rows.Count on the
            ' client, not from a SQL COUNT. With an empty whereSQL, every row is counted, Deleted
            ' ones included.
            strSql.Append("SELECT * FROM division_set ")
            If (whereSQL.Length > 0) Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Dim t As DataTable = DataHandler.GetDataTable(strSql.ToString())
            Return t.Rows.Count
        End Function

        ''' <summary>
        ''' テーブルの主キーの新規採番を行います。
        ''' </summary>
        ''' <returns>新しい主キー値</returns>
        Public Shared Function GetNewID() As Integer
            Dim strSQL As New StringBuilder()
            ' NEXTVAL advances the PostgreSQL sequence on every call, so each call returns a new
            ' value, and a value taken but never inserted is not handed out again.
            strSQL.Append("SELECT NEXTVAL('division_set_division_set_id_seq')")
            ' NEXTVAL yields a bigint; CInt converts it and throws OverflowException once the
            ' sequence passes Integer.MaxValue.
            Return CInt(DataHandler.GetScalar(strSQL.ToString()))
        End Function

        Public Shared Function GetNewSEQ() As Integer
            Dim strSQL As New StringBuilder()
            ' The next sort position is one past the highest seq among non-Deleted rows across the
            ' whole table, not per parent, and COALESCE turns the empty case into 1. Example: live
            ' seqs 3 and 7 give 8; no live rows give 0 + 1 = 1.
            strSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM division_set")
            strSQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

            Return CInt(DataHandler.GetScalar(strSQL.ToString()))
        End Function

#End Region


        ''' <summary>
        ''' DBアクセスを行い、部署マスタについて、ツリー状（階層状）に展開したビジネスオブジェクトを取得します。
        ''' </summary>
        ''' <param name="reference_date">基準日</param>
        ''' <returns>ビジネスオブジェクトのコレクション</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTreeAll(Optional ByVal reference_date As Date? = Nothing) As List(Of Division_set)

            ' PostgreSQL recursive CTE: the anchor part selects the top-level rows, and the
            ' recursive part repeatedly joins children onto rows already found. The outer query
            ' then filters and sorts the combined rows by their seq path.
            Dim strSql As New StringBuilder
            strSql.Append("WITH RECURSIVE t1 AS (")
            ' Roots get Level 1 and each recursion step adds 1, so a grandchild of a root has
            ' Level 3.
            strSql.Append(String.Format(" SELECT 1 AS {0}", "Level"))
            ' to_char with this pattern yields a fixed-width, right-aligned number padded with
            ' spaces. Comparing these strings as text therefore orders them like the numbers, so
            ' seq 9 sorts before seq 10 rather than after it as plain "9" and "10" would.
            strSql.Append(String.Format(", to_char(seq, '9999999999') AS w_seq"))
            strSql.Append(", *")
            strSql.Append(" FROM division_set")
            ' A parent_division_set_id of 0 marks a top-level row.
            strSql.Append(" WHERE parent_division_set_id = 0")
            ' With a reference date, a row counts only if it has no expire_date or expires on or
            ' after that date; without one, expired rows are included.
            If reference_date.HasValue Then
                strSql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            strSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            strSql.Append(" UNION ALL")
            strSql.Append(String.Format(" SELECT t1.{0} + 1 AS {0}", "Level"))
            ' Each child appends its own padded seq to its parent's path, so w_seq is the chain of
            ' seq values from the root down to that row.
            strSql.Append(String.Format(", t1.w_seq || to_char(t2.seq, '9999999999') AS w_seq"))
            strSql.Append(", t2.*")
            strSql.Append(" FROM division_set t2, t1")
            ' Children join only onto rows already in t1, so a row whose parent was dropped by the
            ' date or Deleted filter is dropped with its whole subtree, even if it passes the
            ' filters itself.
            strSql.Append(" WHERE t2.parent_division_set_id = t1.division_set_id")
            If reference_date.HasValue Then
                strSql.Append(String.Format(" AND (t2.expire_date IS NULL OR t2.expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            strSql.Append(String.Format(" AND t2.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            strSql.Append(" )")
            strSql.Append(" SELECT t1.*")
            strSql.Append(" FROM t1")
            ' The outer query applies the same Deleted and date conditions again, this time to the
            ' combined anchor and recursive rows.
            strSql.Append(String.Format(" WHERE t1.data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            If reference_date.HasValue Then
                strSql.Append(String.Format(" AND (t1.expire_date IS NULL OR t1.expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            End If
            ' Sorting by the path keeps each subtree under its root in seq order. For example,
            ' roots with seq 1 and 2 and a child of the first with seq 5 have paths starting 1, 1
            ' then 5, and 2, so the child sorts between the two roots. Siblings with equal seq
            ' have no defined order between them.
            strSql.Append(" ORDER BY w_seq")

            Dim t As DataTable = DataHandler.GetDataTable(strSql.ToString())

            Dim ret As New List(Of Division_set)
            For Each r As DataRow In t.Rows
                Dim obj As New Division_set

                ' Level is read here from the column the CTE computes; this is the only read in
                ' the class that fills it with a real depth.
                obj.Level = Utility.NullToZero(r("Level"))
                obj.Division_set_id = Utility.NullToZero(r("Division_set_id"))
                obj.Parent_division_set_id = Utility.NullToZero(r("Parent_division_set_id"))
                obj.Division_set_name = Utility.NullToString(r("Division_set_name"))
                obj.Division_set_code = Utility.NullToString(r("Division_set_code"))
                obj.Seq = Utility.NullToZero(r("Seq"))
                obj.Expire_date = Utility.NullToDate(r("Expire_date"))
                obj.Base_id = Utility.NullToZero(r("Base_id"))
                obj.Create_date = Utility.NullToDate(r("Create_date"))
                obj.Create_user_id = Utility.NullToZero(r("Create_user_id"))
                obj.Update_date = Utility.NullToDate(r("Update_date"))
                obj.Update_user_id = Utility.NullToZero(r("Update_user_id"))
                obj.Data_state = CType(Utility.NullToZero(r("Data_state")), DataState)

                ret.Add(obj)
            Next
            Return ret
        End Function

    End Class
End Namespace
