Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' 広告費用マネージャー
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Advertise_costManager

#Region "Select"

    ''' <summary>
    ''' PK指定で取得
    ''' </summary>
    ''' <param name="advertise_cost_id">広告費用ID</param>
    ''' <returns>広告費用エンティティ</returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal advertise_cost_id As Integer) As Advertise_cost

        ' Returns Nothing when no row matches, including when the only matching row is logically
        ' deleted, so callers must check for Nothing before using the result.
        Dim sql As New StringBuilder
        ' 広告費用
        sql.Append("SELECT * FROM advertise_cost WHERE ")
        sql.Append(String.Format("advertise_cost_id = {0}", Utility.ToSqlValue(advertise_cost_id)))
        ' Rows whose data_state is Deleted are treated as absent, so a logically deleted record
        ' cannot be fetched by its id here.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        ' advertise_cost_id is the key used by Update and Delete, so at most one row is expected
        ' and only the first row is read.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Advertise_cost()
            ' DataRow column lookup in ADO.NET is case-insensitive, so these capitalised names
            ' match the lower-case column names used in the SQL statements.
            biz.Advertise_cost_id = Utility.NullToZero(dr("Advertise_cost_id"))
            biz.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            biz.Month = Utility.NullToString(dr("Month"))
            biz.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            biz.Amount = Utility.NullToZeroD(dr("Amount"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The stored integer is cast straight to the DataState enum, so a value with no
            ' matching enum member still passes through as that number.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            Return biz
        End If

    End Function

    ''' <summary>
    ''' すべて取得
    ''' </summary>
    ''' <returns>広告費用エンティティコレクション</returns>
    ''' <remarks>NG</remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Advertise_cost)


        ' Reuses GetByWhere with the deleted-state filter, so callers get every live row in
        ' whatever order the database returns.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' 条件指定で取得
    ''' </summary>
    ''' <param name="whereSQL">WHERE句</param>
    ''' <returns>広告費用エンティティコレクション</returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Advertise_cost)

        ' No data_state filter is added here, so deleted rows are returned unless whereSQL
        ' excludes them itself. whereSQL is appended verbatim as SQL text.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM advertise_cost")

        ' An empty string reads the whole table; Nothing would fail on .Length, so callers must
        ' pass "" rather than Nothing for no condition.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim al As New List(Of Advertise_cost)()

        ' Each row is mapped with the same column-to-property steps as GetByPrimaryKey; a column
        ' added to the table must be added in all three mapping loops.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Advertise_cost()
            biz.Advertise_cost_id = Utility.NullToZero(dr("Advertise_cost_id"))
            biz.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            biz.Month = Utility.NullToString(dr("Month"))
            biz.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            biz.Amount = Utility.NullToZeroD(dr("Amount"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            al.Add(biz)
        Next
        Return al

    End Function

    ''' <summary>
    ''' すべて取得
    ''' </summary>
    ''' <returns>広告費用テーブル</returns>
    ''' <remarks>View用</remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Advertise_costTable
        ' Same filter as GetAll, but the rows are placed in the typed schema table used for views
        ' instead of a list of entities.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件指定で取得
    ''' </summary>
    ''' <param name="whereSQL">WHERE句</param>
    ''' <returns>広告費用テーブル</returns>
    ''' <remarks>View用</remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Advertise_costTable

        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM advertise_cost")

        ' Same empty-string rule as GetByWhere: "" selects all rows, including deleted ones.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim tbl As New Schema.Advertise_costTable()

        For Each dr As DataRow In dt.Rows
            ' Rows are created from the typed table so that they carry its schema, and each is
            ' added back only after every field is set.
            Dim rw As Schema.Advertise_costRow = tbl.NewAdvertise_costRow()
            rw.Advertise_cost_id = Utility.NullToZero(dr("Advertise_cost_id"))
            rw.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            rw.Month = Utility.NullToString(dr("Month"))
            rw.Server_info_id = Utility.NullToZero(dr("Server_info_id"))
            rw.Amount = Utility.NullToZeroD(dr("Amount"))
            rw.Base_id = Utility.NullToZero(dr("Base_id"))
            rw.Create_date = Utility.NullToDate(dr("Create_date"))
            rw.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            rw.Update_date = Utility.NullToDate(dr("Update_date"))
            rw.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            rw.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            tbl.AddAdvertise_costRow(rw)
        Next
        Return tbl

    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' 新規登録
    ''' </summary>
    ''' <param name="biz">広告費用エンティティ</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Advertise_cost)

        ' Validation runs before any SQL is built; on failure nothing is written and the
        ' broken-rule list becomes the exception message.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()))
        End If

        Dim sql As New StringBuilder
        sql.Append("INSERT INTO advertise_cost (")
        ' The key column is inserted explicitly, so biz.Advertise_cost_id must already hold a
        ' fresh value, for example one from GetNewID, or the insert may collide with an existing
        ' row.
        sql.Append("advertise_cost_id")
        sql.Append(",advertise_id")
        sql.Append(",month")
        sql.Append(",server_info_id")
        sql.Append(",amount")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")

        ' The VALUES list must keep the same order as the column list above; each value is
        ' formatted by Utility.ToSqlValue and joined with ", ".
        sql.Append(Utility.ToSqlValue(biz.Advertise_cost_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Advertise_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Month))
        sql.Append(", " + Utility.ToSqlValue(biz.Server_info_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Amount))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString())

    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' 更新
    ''' </summary>
    ''' <param name="biz">広告費用エンティティ</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Advertise_cost)

        ' Same validation guard as Insert, so an invalid entity never reaches the database.
        If Not biz.IsValid Then
            Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()))
        End If

        Dim sql As New StringBuilder()
        sql.Append("UPDATE advertise_cost SET ")
        ' AppendLine puts each assignment on its own line; the leading comma on the following
        ' lines keeps the SET list valid.
        sql.AppendLine(String.Format("advertise_id = {0}", Utility.ToSqlValue(biz.Advertise_id)))
        sql.AppendLine(String.Format(", month = {0}", Utility.ToSqlValue(biz.Month)))
        sql.AppendLine(String.Format(", server_info_id = {0}", Utility.ToSqlValue(biz.Server_info_id)))
        sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column is overwritten, including the create stamps and data_state, so the entity
        ' should come from a prior read or those values are replaced by whatever biz holds.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' Matches on the key alone, without a data_state check, so a logically deleted row is
        ' still updated.
        sql.Append(String.Format(" WHERE advertise_cost_id = {0}", Utility.ToSqlValue(biz.Advertise_cost_id)))

        DataHandler.Update(sql.ToString())

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <param name="advertise_cost_id">広告費用ID</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal advertise_cost_id As Integer)

        ' Removes the row physically, unlike LogicalDeleteByMonth, which only marks rows as
        ' Deleted.
        Dim sql As New StringBuilder()
        sql.Append("DELETE FROM advertise_cost WHERE ")
        sql.Append(String.Format("advertise_cost_id = {0}", Utility.ToSqlValue(advertise_cost_id)))

        DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' 条件指定で削除
    ''' </summary>
    ''' <param name="whereSQL">WHERE句</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder()
        sql.Append("DELETE FROM advertise_cost")
        ' WHERE is always appended, unlike in the select and count methods, so whereSQL must be a
        ' non-empty condition for the statement to be complete.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

#End Region

#Region "Etc"

    ''' <summary>
    ''' レコード総数
    ''' </summary>
    ''' <returns>レコード総数</returns>
    ''' <remarks></remarks>
    Public Shared Function CountAll() As Integer

        ' Counts only rows that are not logically deleted, matching what GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' レコード総数
    ''' </summary>
    ''' <param name="whereSQL">WHERE句</param>
    ''' <returns>レコード総数</returns>
    ''' <remarks></remarks>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder()
        sql.Append("SELECT COUNT(*) FROM advertise_cost ")

        ' With an empty whereSQL every row is counted, deleted ones included.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The scalar from COUNT(*) is converted to Integer with CType.
        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

    End Function

    ''' <summary>
    ''' 新規IDを取得
    ''' </summary>
    ''' <returns>新規ID</returns>
    ''' <remarks></remarks>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder()
        ' NEXTVAL advances the sequence on every call, and the value is not handed back if the
        ' following Insert never happens, so ids can have gaps.
        sql.Append("SELECT NEXTVAL('advertise_cost_advertise_cost_id_seq')")

        Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

    End Function
#End Region


#Region "Advertise_cost用"

    ''' <summary>
    ''' 月指定で取得
    ''' </summary>
    ''' <param name="month">月</param>
    ''' <returns>広告費用</returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByMonth(month As String) As List(Of Advertise_cost)

        Dim sql As New StringBuilder
        ' month is compared as a string by exact equality, so the caller's value must use the same
        ' format as the stored values.
        sql.Append(String.Format("month = {0}", Utility.ToSqlValue(month)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Return GetByWhere(sql.ToString())

    End Function


    ''' <summary>
    ''' 月指定以前で一番最新を取得
    ''' </summary>
    ''' <param name="month">月</param>
    ''' <returns>広告費用</returns>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByBeforeMonth(month As String) As List(Of Advertise_cost)

        Dim sql As New StringBuilder
        ' The subquery finds the latest month at or before the given one among live rows, and the
        ' outer condition returns every live row of that month. For example, with stored months A
        ' < B < C and a request between B and C, all rows of B are returned.
        sql.Append(String.Format("month = (SELECT MAX(month) FROM advertise_cost"))
        ' The comparison is on strings, so the month format must sort in time order as text for
        ' "latest" to be correct.
        sql.Append(String.Format(" WHERE month <= {0}", Utility.ToSqlValue(month)))
        ' This closing parenthesis ends the subquery. If no live month is at or before the given
        ' one, MAX yields NULL, month = NULL matches nothing, and the list is empty.
        sql.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
        ' This second deleted-state filter applies to the outer query, so deleted rows of the
        ' chosen month are not returned.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Return GetByWhere(sql.ToString())

    End Function


    ''' <summary>
    ''' Monthによる論理削除
    ''' </summary>
    ''' <param name="month">月</param>
    ''' <param name="update_date">更新日付</param>
    ''' <param name="update_user_id">更新者ID</param>
    ''' <remarks></remarks>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByMonth(ByVal month As String, ByVal update_date As Date, ByVal update_user_id As Integer)

        Dim sql As New StringBuilder()
        sql.Append("UPDATE advertise_cost SET ")
        ' The caller supplies the update stamps, so this method does not read the clock or the
        ' current user itself.
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE month = {0}", Utility.ToSqlValue(month)))
        ' Only rows of the month in the Fixed state are marked Deleted; rows of that month in any
        ' other state are left unchanged.
        sql.Append(String.Format(" AND data_state = {0}", Utility.ToSqlValue(DataState.Fixed)))
        DataHandler.Update(sql.ToString())
    End Sub

#End Region

End Class
End Namespace
