Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Reads and writes rows of the drug_name table by building SQL text in a StringBuilder, turning
''' every value into a SQL literal with Utility.ToSqlValue and passing the finished statement to
''' DataHandler. Rows are identified by the pair drug_name_code and start_date, so one code can have
''' several rows that differ by start date. The read methods copy each column into either a
''' Business.Drug_name object or a typed Drug_nameTable row. GetByPrimaryKey, GetAll, GetTable,
''' CountAll and GetByValidCode leave out rows whose data_state is Deleted, while Delete and
''' DeleteByWhere remove rows from the table. Insert and Update check Models.Drug_name.IsValid
''' before any SQL is sent.
''' </summary>
Public NotInheritable Class Drug_nameManager

#Region " Select "

    ''' <summary>
    ''' 単一のレコードを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(drug_name_code As String, start_date As DateTime) As Business.Drug_name
        ' Looks up the composite key and also leaves out rows marked Deleted, so a row that exists
        ' but is logically deleted returns Nothing, just like a missing row.
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM drug_name WHERE ")
        sql.Append(String.Format("drug_name_code = {0}", Utility.ToSqlValue(drug_name_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' No matching row gives Nothing rather than an exception, so callers must check the result
        ' before using it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is read; if the table ever holds more than one live row for the
            ' same code and start date, the others are silently ignored.
            Dim row As DataRow = dt.Rows(0)
            Dim biz As New Business.Drug_name()

            ' Each column is read by name and passed through the Utility conversion that matches
            ' the property's type. The same mapping is repeated in GetByWhere and GetTableByWhere,
            ' so a new or renamed column must be changed in all three places.
            biz.Zaikei = Utility.NullToString(row("Zaikei"))
            biz.Drug_name_code = Utility.NullToString(row("Drug_name_code"))
            biz.Drug_name_name = Utility.NullToString(row("Drug_name_name"))
            biz.Ingredient_name = Utility.NullToString(row("Ingredient_name"))
            biz.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
            biz.Low_amount = Utility.NullToZeroD(row("Low_amount"))
            biz.Remark = Utility.NullToString(row("Remark"))
            biz.Kasan_kb = Utility.NullToZero(row("Kasan_kb"))
            biz.Reigai_code = Utility.NullToString(row("Reigai_code"))
            biz.Start_date = Utility.NullToDate(row("Start_date"))
            biz.End_date = Utility.NullToDate(row("End_date"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' CType from Integer to an Enum does not check the value, so a stored number that
            ' matches no DataState member still converts without error.
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            Return biz
        End If
    End Function

    ''' <summary>
    ''' すべてのデータを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Business.Drug_name)
        ' Same filter as GetTable and CountAll, so the list, the table and the count agree on
        ' which rows exist.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where句を指定してデータを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Drug_name)
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM drug_name")
        ' An empty whereSQL returns every row, Deleted ones included. A Nothing argument throws on
        ' .Length before any query is run.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' The condition is used as given, so the caller must supply finished SQL with values
            ' already formatted, as GetAll does with Utility.ToSqlValue.
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        '検索結果をListに格納します
        Dim drug_nameList As New List(Of Business.Drug_name)
        ' The query has no ORDER BY, so the order of the list is whatever the database returns.
        For Each row As DataRow In dt.Rows
            Dim biz As New Business.Drug_name()

            biz.Zaikei = Utility.NullToString(row("Zaikei"))
            biz.Drug_name_code = Utility.NullToString(row("Drug_name_code"))
            biz.Drug_name_name = Utility.NullToString(row("Drug_name_name"))
            biz.Ingredient_name = Utility.NullToString(row("Ingredient_name"))
            biz.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
            biz.Low_amount = Utility.NullToZeroD(row("Low_amount"))
            biz.Remark = Utility.NullToString(row("Remark"))
            biz.Kasan_kb = Utility.NullToZero(row("Kasan_kb"))
            biz.Reigai_code = Utility.NullToString(row("Reigai_code"))
            biz.Start_date = Utility.NullToDate(row("Start_date"))
            biz.End_date = Utility.NullToDate(row("End_date"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            drug_nameList.Add(biz)
        Next
        Return drug_nameList
    End Function

    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Drug_nameTable
        ' Returns the same rows as GetAll, but as a typed DataTable. This suits data binding
        ' through the DataObjectMethod Select attribute.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where句を指定してデータを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Drug_nameTable
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM drug_name")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        'データテーブルを作成して格納します(型付きテーブルの詳細はMSDNを参照してください)
        Dim tbl As New Drug_nameTable()
        For Each row As DataRow In dt.Rows
            ' NewDrug_nameRow only creates a row with the table's schema. The row is not part of
            ' tbl until AddDrug_nameRow is called after all fields are filled.
            Dim record As Drug_nameRow = tbl.NewDrug_nameRow()

            record.Zaikei = Utility.NullToString(row("Zaikei"))
            record.Drug_name_code = Utility.NullToString(row("Drug_name_code"))
            record.Drug_name_name = Utility.NullToString(row("Drug_name_name"))
            record.Ingredient_name = Utility.NullToString(row("Ingredient_name"))
            record.Kikaku_name = Utility.NullToString(row("Kikaku_name"))
            record.Low_amount = Utility.NullToZeroD(row("Low_amount"))
            record.Remark = Utility.NullToString(row("Remark"))
            record.Kasan_kb = Utility.NullToZero(row("Kasan_kb"))
            record.Reigai_code = Utility.NullToString(row("Reigai_code"))
            record.Start_date = Utility.NullToDate(row("Start_date"))
            record.End_date = Utility.NullToDate(row("End_date"))
            record.Create_date = Utility.NullToDate(row("Create_date"))
            record.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            record.Update_date = Utility.NullToDate(row("Update_date"))
            record.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            record.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            tbl.AddDrug_nameRow(record)
        Next
        Return tbl
    End Function

#End Region

#Region " Insert "

    ''' <summary>
    ''' Insert
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Drug_name)
        ' Validation runs first, so an invalid object sends no SQL. The exception text is the
        ' broken-rules list.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()
        ' The values in the VALUES list below are matched to these columns by position, so both
        ' lists must keep the same order and the same count, which is sixteen.
        sql.Append("INSERT INTO drug_name (")
        sql.Append("zaikei")
        sql.Append(",drug_name_code")
        sql.Append(",drug_name_name")
        sql.Append(",ingredient_name")
        sql.Append(",kikaku_name")
        sql.Append(",low_amount")
        sql.Append(",remark")
        sql.Append(",kasan_kb")
        sql.Append(",reigai_code")
        sql.Append(",start_date")
        sql.Append(",end_date")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")

        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Zaikei))
        sql.Append(", " & Utility.ToSqlValue(biz.Drug_name_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Drug_name_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Ingredient_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Kikaku_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Low_amount))
        sql.Append(", " & Utility.ToSqlValue(biz.Remark))
        sql.Append(", " & Utility.ToSqlValue(biz.Kasan_kb))
        sql.Append(", " & Utility.ToSqlValue(biz.Reigai_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
        sql.Append(", " & Utility.ToSqlValue(biz.End_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The audit fields (create and update date and user) are written exactly as they are on
        ' biz. Insert does not fill them in, so the caller must set them.
        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region " Update "

    ''' <summary>
    ''' Update
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Drug_name)
        ' Same rule as Insert: an invalid object throws before any SQL is built.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()
        sql.Append("UPDATE drug_name SET ")
        ' drug_name_code and start_date are not in the SET list because they pick the row in the
        ' WHERE clause. Changing either on biz makes Update target a different row, or none at
        ' all, instead of changing the key. AppendLine only adds line breaks, which the SQL
        ' ignores.
        sql.AppendLine(String.Format("zaikei = {0}", Utility.ToSqlValue(biz.Zaikei)))
        sql.AppendLine(String.Format(", drug_name_name = {0}", Utility.ToSqlValue(biz.Drug_name_name)))
        sql.AppendLine(String.Format(", ingredient_name = {0}", Utility.ToSqlValue(biz.Ingredient_name)))
        sql.AppendLine(String.Format(", kikaku_name = {0}", Utility.ToSqlValue(biz.Kikaku_name)))
        sql.AppendLine(String.Format(", low_amount = {0}", Utility.ToSqlValue(biz.Low_amount)))
        sql.AppendLine(String.Format(", remark = {0}", Utility.ToSqlValue(biz.Remark)))
        sql.AppendLine(String.Format(", kasan_kb = {0}", Utility.ToSqlValue(biz.Kasan_kb)))
        sql.AppendLine(String.Format(", reigai_code = {0}", Utility.ToSqlValue(biz.Reigai_code)))
        sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
        ' create_date and create_user_id are overwritten with whatever biz holds, so an object
        ' that was not loaded from the database first can replace the original creation audit
        ' values.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

        ' The row is matched on the full composite key. Unlike GetByPrimaryKey, this condition
        ' does not exclude Deleted rows, so a logically deleted row can still be updated.
        sql.Append(String.Format(" WHERE drug_name_code = {0}", Utility.ToSqlValue(biz.Drug_name_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region " Delete "

    ''' <summary>
    ''' Delete
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(drug_name_code As String, start_date As DateTime)
        Dim sql As New StringBuilder()
        ' This removes the row from the table. The read methods only hide rows whose data_state is
        ' Deleted, so rows marked that way stay in the table until a delete like this runs.
        sql.Append("DELETE FROM drug_name WHERE ")
        sql.Append(String.Format("drug_name_code = {0}", Utility.ToSqlValue(drug_name_code)))
        sql.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

        DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' Where句を指定して削除する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sql As New StringBuilder()
        sql.Append("DELETE FROM drug_name")
        ' WHERE is always added and the condition is used as given, with no empty check as in
        ' GetByWhere, so the caller must always pass a condition.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub

#End Region

#Region " Count "

    ''' <summary>
    ''' データ数を取得する
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts the same rows that GetAll and GetTable return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Where句で指定されたデータ数を取得する
    ''' </summary>
    Public Shared Function CountByWhere(whereSQL As String) As Integer
        Dim sql As New StringBuilder()
        ' The trailing space here plus the leading space of " WHERE " gives a double space, which
        ' the SQL ignores.
        sql.Append("SELECT COUNT(*) FROM drug_name ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' COUNT(*) returns a single value, which is converted with CInt. A whereSQL of Nothing
        ' throws at .Length, as in GetByWhere.
        Return CInt(DataHandler.GetScalar(sql.ToString()))
    End Function

#End Region

    ''' <summary>
    ''' コードを元に有効なデータを取り出す
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByValidCode(code As String, reference_date As DateTime) As Business.Drug_name
        ' Finds the row for a code that is in effect on reference_date. Both ends of the range are
        ' inclusive: a row whose start_date and end_date both equal the reference date still
        ' matches, and a row whose end_date is the day before does not.
        Dim where As New StringBuilder
        Dim ym As String = reference_date.ToString("yyyyMMdd")

        where.Append(String.Format("drug_name_code = {0}", Utility.ToSqlValue(code)))
        where.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
        where.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
        where.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

        ' The search goes through GetByWhere, so the same column mapping applies. If date ranges
        ' for one code overlap, several rows can match, and the first one returned is taken. The
        ' query has no ORDER BY, so which row comes first is not fixed.
        Dim list As List(Of Business.Drug_name) = GetByWhere(where.ToString)

        ' An empty result gives Nothing, matching how GetByPrimaryKey reports a missing row.
        If list.Count > 0 Then
            Return list(0)
        Else
            Return Nothing
        End If
    End Function


End Class
End Namespace
