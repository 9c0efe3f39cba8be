Imports FENDAZA.Common
Imports FENDAZA.Common.Utility

Namespace Managers
'*******************************************************************************
' Calculate_mstManager
'    データベース操作マネージャークラス
'*******************************************************************************
Public NotInheritable Class Calculate_mstManager

    '**************************************************************************
    ' 主キープロパティによる１件検索
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
    ByVal calculate_id As Integer, _
    ByVal start_date As Date) _
    As FENDAZA.Business.Calculate_mst

        ' Builds a lookup on the composite key calculate_id plus start_date, so one calculate_id
        ' can have several rows that differ only by start date.
        Dim sql As New System.Text.StringBuilder()
        sql.Append("SELECT * FROM calculate_mst WHERE ")
        sql.Append(String.Format("calculate_id = {0}", ToSqlValue(calculate_id)))
        sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(start_date)))
        ' Rows whose data_state equals Deleted are skipped, so a row that is only marked deleted
        ' gives Nothing here even though it still exists in the table.
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' No matching row is reported as Nothing rather than an exception, so callers must check
        ' the result before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; the key condition above is meant to match at most one row.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As New FENDAZA.Business.Calculate_mst()

        ' Each column goes through a helper from Common.Utility before being set, and this same
        ' fourteen-column mapping is repeated in GetByWhere and GetTableByWhere, so a new column
        ' must be added in all three places.
        biz.Henkou_kbn = NullToString(row("Henkou_kbn"))
        biz.Calculate_id = NullToZero(row("Calculate_id"))
        biz.Low_count = NullToZeroD(row("Low_count"))
        biz.High_count = NullToZeroD(row("High_count"))
        biz.Houkatu_kbn = NullToString(row("Houkatu_kbn"))
        biz.Tensu = NullToZeroD(row("Tensu"))
        biz.Start_date = NullToDate(row("Start_date"))
        biz.End_date = NullToDate(row("End_date"))
        biz.Base_id = NullToZero(row("Base_id"))
        biz.Create_date = NullToDate(row("Create_date"))
        biz.Create_user_id = NullToZero(row("Create_user_id"))
        biz.Update_date = NullToDate(row("Update_date"))
        biz.Update_user_id = NullToZero(row("Update_user_id"))
        ' The stored number is cast straight to the DataState enum, so the table's values must
        ' match that enum's numeric values.
        biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)

        Return biz

    End Function

    '**************************************************************************
    ' 全データを取得
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Calculate_mst)

        ' The default filter for the full listing drops rows marked Deleted; call GetByWhere with
        ' an empty string to include them.
        Dim whereSQL As String
        whereSQL = String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))

        Return GetByWhere(whereSQL)

    End Function

    '**************************************************************************
    ' Where句に応じたデータを取得
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Calculate_mst)

        'SQL作成
        Dim sql As New System.Text.StringBuilder()
        sql.Append("SELECT * FROM calculate_mst")

        ' An empty whereSQL skips the WHERE keyword and returns every row, including deleted ones;
        ' a Nothing argument throws on Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        'DB操作
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim biz As Business.Calculate_mst
        ' The list starts empty, so a query with no matches returns an empty list, never Nothing.
        Dim resultList As New List(Of Business.Calculate_mst)

        ' Rows are added in the order the database returns them; no ORDER BY is added here.
        For Each row As DataRow In dt.Rows
            ' A new object is made on each pass so each list entry is a separate instance.
            biz = New Business.Calculate_mst()

            biz.Henkou_kbn = NullToString(row("Henkou_kbn"))
            biz.Calculate_id = NullToZero(row("Calculate_id"))
            biz.Low_count = NullToZeroD(row("Low_count"))
            biz.High_count = NullToZeroD(row("High_count"))
            biz.Houkatu_kbn = NullToString(row("Houkatu_kbn"))
            biz.Tensu = NullToZeroD(row("Tensu"))
            biz.Start_date = NullToDate(row("Start_date"))
            biz.End_date = NullToDate(row("End_date"))
            biz.Base_id = NullToZero(row("Base_id"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)

            'リスト新規追加
            resultList.Add(biz)

        Next

        Return resultList
    End Function


    '**************************************************************************
    ' 全データをDataTableで取得
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Calculate_mstTable

        Dim whereSQL As String
        ' Uses the same not-Deleted filter as GetAll, but the result is a typed table instead of a
        ' list, for binding through the DataObjectMethod attributes.
        whereSQL = String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))

        Return GetTableByWhere(whereSQL)
    End Function


    '**************************************************************************
    ' Where句を指定してDataTableで取得
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Calculate_mstTable

        'SQL作成
        Dim sql As New System.Text.StringBuilder()
        sql.Append("SELECT * FROM calculate_mst")

        ' Same empty-string rule as GetByWhere: no condition means all rows.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        'DB操作
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim table As New Schema.Calculate_mstTable()
        Dim row As Schema.Calculate_mstRow

        For Each sourceRow As DataRow In dt.Rows
            ' NewCalculate_mstRow creates a row with the table's schema but does not add it; the
            ' row joins the table only at AddCalculate_mstRow below.
            row = table.NewCalculate_mstRow()
            row.Henkou_kbn = NullToString(sourceRow("Henkou_kbn"))
            row.Calculate_id = NullToZero(sourceRow("Calculate_id"))
            row.Low_count = NullToZeroD(sourceRow("Low_count"))
            row.High_count = NullToZeroD(sourceRow("High_count"))
            row.Houkatu_kbn = NullToString(sourceRow("Houkatu_kbn"))
            row.Tensu = NullToZeroD(sourceRow("Tensu"))
            row.Start_date = NullToDate(sourceRow("Start_date"))
            row.End_date = NullToDate(sourceRow("End_date"))
            row.Base_id = NullToZero(sourceRow("Base_id"))
            row.Create_date = NullToDate(sourceRow("Create_date"))
            row.Create_user_id = NullToZero(sourceRow("Create_user_id"))
            row.Update_date = NullToDate(sourceRow("Update_date"))
            row.Update_user_id = NullToZero(sourceRow("Update_user_id"))
            row.Data_state = CType(NullToZero(sourceRow("Data_state")), Enums.DataState)

            ' Adding after all fields are set means the row is in the table only once it is fully
            ' filled in.
            table.AddCalculate_mstRow(row)

        Next

        Return table

    End Function

    '**************************************************************************
    ' データの新規挿入
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As FENDAZA.Models.Calculate_mst)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception message is the object's list of broken rules.
        If Not biz.IsValid() Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        'SQL作成
        Dim sql As New Text.StringBuilder()

        ' The column list and the VALUES list below must stay in the same order, since values are
        ' matched to columns by position.
        sql.Append("INSERT INTO calculate_mst (")
        sql.Append("henkou_kbn")
        sql.Append(",calculate_id")
        sql.Append(",low_count")
        sql.Append(",high_count")
        sql.Append(",houkatu_kbn")
        sql.Append(",tensu")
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
        ' ToSqlValue turns each property into SQL text written straight into the statement; no
        ' command parameters are used.
        sql.Append(ToSqlValue(biz.Henkou_kbn))
        sql.Append(", " & ToSqlValue(biz.Calculate_id))
        sql.Append(", " & ToSqlValue(biz.Low_count))
        sql.Append(", " & ToSqlValue(biz.High_count))
        sql.Append(", " & ToSqlValue(biz.Houkatu_kbn))
        sql.Append(", " & ToSqlValue(biz.Tensu))
        sql.Append(", " & ToSqlValue(biz.Start_date))
        sql.Append(", " & ToSqlValue(biz.End_date))
        sql.Append(", " & ToSqlValue(biz.Base_id))
        sql.Append(", " & ToSqlValue(biz.Create_date))
        sql.Append(", " & ToSqlValue(biz.Create_user_id))
        sql.Append(", " & ToSqlValue(biz.Update_date))
        sql.Append(", " & ToSqlValue(biz.Update_user_id))
        sql.Append(", " & ToSqlValue(biz.Data_state))
        sql.Append(")")

        'DB操作
        DataHandler.Insert(sql.ToString)

    End Sub


    '**************************************************************************
    ' データの更新
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As FENDAZA.Models.Calculate_mst)

        ' Same validation gate as Insert, checked before the UPDATE text is built.
        If Not biz.IsValid() Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        'SQL作成
        Dim sql As New Text.StringBuilder()

        ' calculate_id and start_date are not in the SET list because they form the key in the
        ' WHERE clause; changing either means deleting the row and inserting a new one.
        sql.Append("UPDATE calculate_mst SET ")
        ' AppendLine adds a line break after each assignment, which SQL treats as whitespace, so
        ' the multi-line text is still one statement.
        sql.AppendLine(String.Format("henkou_kbn = {0}", ToSqlValue(biz.Henkou_kbn)))
        sql.AppendLine(String.Format(", low_count = {0}", ToSqlValue(biz.Low_count)))
        sql.AppendLine(String.Format(", high_count = {0}", ToSqlValue(biz.High_count)))
        sql.AppendLine(String.Format(", houkatu_kbn = {0}", ToSqlValue(biz.Houkatu_kbn)))
        sql.AppendLine(String.Format(", tensu = {0}", ToSqlValue(biz.Tensu)))
        sql.AppendLine(String.Format(", end_date = {0}", ToSqlValue(biz.End_date)))
        sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        ' create_date and create_user_id are overwritten from the object too, so the caller must
        ' carry the original creation values to keep them.
        sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
        ' The row to change is found by the object's own key values; if no row has that key,
        ' nothing is updated.
        sql.Append(String.Format(" WHERE calculate_id = {0}", ToSqlValue(biz.Calculate_id)))
        sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(biz.Start_date)))

        'DB操作
        DataHandler.Update(sql.ToString)
    End Sub


    '**************************************************************************
    ' 主キープロパティを指定してデータを削除
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete( _
    ByVal calculate_id As Integer, _
    ByVal start_date As Date)

        'SQL作成
        Dim sql As New System.Text.StringBuilder()
        ' This removes the row itself regardless of data_state, unlike the reads, which only skip
        ' rows marked Deleted.
        sql.Append("DELETE FROM calculate_mst WHERE ")
        sql.Append(String.Format("calculate_id = {0}", ToSqlValue(calculate_id)))
        sql.Append(String.Format(" AND start_date = {0}", ToSqlValue(start_date)))

        'DB操作
        DataHandler.Delete(sql.ToString)

    End Sub


    '**************************************************************************
    ' ユーザー指定Where句に応じたデータの物理削除
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        'SQL作成
        Dim sql As New System.Text.StringBuilder()
        sql.Append("DELETE FROM calculate_mst")
        ' WHERE is always added, so whereSQL must hold a condition; unlike GetByWhere there is no
        ' empty-string branch that would select the whole table.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        'DB操作
        DataHandler.Delete(sql.ToString)

    End Sub


    '**************************************************************************
    ' テーブルのレコード件数をカウントして返す
    '**************************************************************************
    Public Shared Function CountAll() As Integer
        ' Counts only rows not marked Deleted, matching what GetAll returns, so CountAll equals
        ' GetAll().Count.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    '**************************************************************************
    ' テーブルのレコード件数をカウントして返す
    '**************************************************************************
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sql As New Text.StringBuilder()
        ' The count is found by loading every matching row and reading Rows.Count, so each row is
        ' fetched from the database.
        sql.Append("SELECT * FROM calculate_mst ")

        ' With an empty whereSQL every row counts, deleted ones included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count

    End Function

    '**************************************************************************
    ' 算定基準マスタ一覧表再作成
    ' 引数として有効性コードを持ち
    ' 一致する有効性コードを持っている項目を返す
    '**************************************************************************
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByValidCode( _
    ByVal code1 As String, _
    ByVal reference_date As Date) _
    As FENDAZA.Business.Calculate_mst

        ' Finds the row for one calculate_id whose date range covers reference_date: for example,
        ' a row with start_date on the first of a month and end_date on the last of that month
        ' matches any reference date within that month.
        Dim whereSql As New System.Text.StringBuilder()

        ' code1 is a string but is compared against calculate_id, the same column the Integer key
        ' uses elsewhere.
        whereSql.Append(String.Format("calculate_id = {0}", ToSqlValue(code1)))
        ' Both range ends are inclusive, so a reference date equal to start_date or to end_date
        ' still matches.
        whereSql.Append(String.Format(" AND start_date <= {0}", ToSqlValue(reference_date)))
        whereSql.Append(String.Format(" AND end_date >= {0}", ToSqlValue(reference_date)))
        whereSql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))

        ' The conditions go through GetByWhere, so the mapping to business objects is the same as
        ' in the other reads.
        Dim List = GetByWhere(whereSql.ToString())

        ' If several rows cover the date, the first one returned is used; GetByWhere adds no
        ' ordering, so which row that is is left to the database.
        If List.Count > 0 Then
            Return List(0)
        End If

        ' No row valid on that date gives Nothing, as in GetByPrimaryKey.
        Return Nothing

    End Function
End Class
End Namespace
