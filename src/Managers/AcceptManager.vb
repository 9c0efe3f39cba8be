Option Strict On

Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' 受付(accept)テーブル操作クラス
    ''' </summary>
    Public NotInheritable Class AcceptManager

        ''' <summary>
        ''' 主キーから一意なデータを取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal accept_id As Integer) As Business.Accept

            ' Returns the one row whose accept_id matches, but only while it is not marked
            ' Deleted; a physically present row with the Deleted state is treated the same as a
            ' missing one.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ").Append("accept").Append(" WHERE ")
            sql.Append(String.Format("accept_id = {0}", ToSqlValue(accept_id)))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' A missing or Deleted row yields Nothing rather than an exception, so callers must
            ' check the result before using it.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim row As DataRow = dt.Rows(0)

            ' The column-to-field mapping here is repeated in GetByWhere and GetTableByWhere, so a
            ' new column has to be added in all three places to stay consistent.
            Dim biz As New Business.[Accept]
            biz.Accept_id = NullToZero(row("Accept_id"))
            biz.Accept_time = NullToDate(row("Accept_time"))
            biz.Accept_seq = NullToZero(row("Accept_seq"))
            biz.Patient_id = NullToZero(row("Patient_id"))
            biz.Current_status_id = NullToZero(row("Current_status_id"))
            biz.Treatment_user_id = NullToZero(row("Treatment_user_id"))
            biz.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
            biz.Remarks = NullToString(row("Remarks"))
            biz.Base_id = NullToZero(row("Base_id"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            ' The stored integer is cast straight to Enums.DataState, so a value with no matching
            ' enum member still converts without error.
            biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)

            Return biz
        End Function

        ''' <summary>
        ''' 有効なデータを全件取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Accept)
            ' Only the Deleted state is excluded, so rows in any other state, including ones added
            ' to the enum later, are returned.
            Dim whereSQL As String = String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted))
            Return GetByWhere(whereSQL)
        End Function
        ''' <summary>
        ''' 指定された条件に該当するデータを全件取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Accept)

            ' Unlike GetAll, this applies no data_state filter of its own, so callers that want to
            ' hide Deleted rows must include that condition in whereSQL.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ").Append("accept")
            ' An empty string returns every row in the table, Deleted ones included; whereSQL must
            ' not be Nothing, because reading Length on Nothing throws.
            If whereSQL.Length > 0 Then
                ' whereSQL is appended as raw SQL text after WHERE, so it may also carry trailing
                ' clauses such as ORDER BY, which GetByPatient relies on.
                sql.Append(" WHERE ").Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim bizList As New List(Of Business.Accept)
            Dim biz As Business.Accept
            Dim row As DataRow
            For Each row In dt.Rows

                biz = New Business.Accept
                biz.Accept_id = NullToZero(row("Accept_id"))
                biz.Accept_time = NullToDate(row("Accept_time"))
                biz.Accept_seq = NullToZero(row("Accept_seq"))
                biz.Patient_id = NullToZero(row("Patient_id"))
                biz.Current_status_id = NullToZero(row("Current_status_id"))
                biz.Treatment_user_id = NullToZero(row("Treatment_user_id"))
                biz.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                biz.Remarks = NullToString(row("Remarks"))
                biz.Base_id = NullToZero(row("Base_id"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)

                ' The list keeps the row order returned by the query, which is only defined when
                ' whereSQL supplies an ORDER BY.
                bizList.Add(biz)
            Next

            Return bizList
        End Function

        ''' <summary>
        ''' 全てのデータテーブル格納してを取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As AcceptTable
            Dim whereSQL As String = String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted))
            Return GetTableByWhere(whereSQL)
        End Function

        ''' <summary>
        ''' 指定された条件に該当するデータをテーブルに格納して取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As AcceptTable

            ' Builds the same SELECT as GetByWhere but fills a typed table instead of a list, for
            ' callers that bind to a DataTable.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ").Append("accept")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ").Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim t As New AcceptTable
            Dim row As DataRow
            For Each row In dt.Rows
                Dim r As AcceptRow
                ' NewAcceptRow only creates a row with the table's schema; it is not part of the
                ' table until AddAcceptRow is called at the end of the loop.
                r = t.NewAcceptRow

                r.Accept_id = NullToZero(row("Accept_id"))
                r.Accept_time = NullToDate(row("Accept_time"))
                r.Accept_seq = NullToZero(row("Accept_seq"))
                r.Patient_id = NullToZero(row("Patient_id"))
                r.Current_status_id = NullToZero(row("Current_status_id"))
                r.Treatment_user_id = NullToZero(row("Treatment_user_id"))
                r.Insurance_combi_id = NullToZero(row("Insurance_combi_id"))
                r.Remarks = NullToString(row("Remarks"))
                r.Base_id = NullToZero(row("Base_id"))
                r.Create_date = NullToDate(row("Create_date"))
                r.Create_user_id = NullToZero(row("Create_user_id"))
                r.Update_date = NullToDate(row("Update_date"))
                r.Update_user_id = NullToZero(row("Update_user_id"))
                r.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)
                t.AddAcceptRow(r)
            Next
            Return t
        End Function

        ''' <summary>
        ''' 新しいRecordを作成する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.[Accept])

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database and the exception message carries the broken rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO ").Append("accept").Append(" (")
            ' accept_id is written explicitly from the object instead of being left to the
            ' database, so the caller has to set it first, for example from GetNewID.
            sql.Append("accept_id")
            sql.Append(",accept_time")
            sql.Append(",accept_seq")
            sql.Append(",patient_id")
            sql.Append(",current_status_id")
            sql.Append(",treatment_user_id")
            sql.Append(",insurance_combi_id")
            sql.Append(",remarks")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")

            ' The VALUES entries must stay in the same order as the column list above, because
            ' they are matched by position.
            sql.Append(ToSqlValue(biz.Accept_id))
            sql.Append(", " & ToSqlValue(biz.Accept_time))
            sql.Append(", " & ToSqlValue(biz.Accept_seq))
            sql.Append(", " & ToSqlValue(biz.Patient_id))
            sql.Append(", " & ToSqlValue(biz.Current_status_id))
            sql.Append(", " & ToSqlValue(biz.Treatment_user_id))
            sql.Append(", " & ToSqlValue(biz.Insurance_combi_id))
            sql.Append(", " & ToSqlValue(biz.Remarks))
            sql.Append(", " & ToSqlValue(biz.Base_id))
            sql.Append(", " & ToSqlValue(biz.Create_date))
            sql.Append(", " & ToSqlValue(biz.Create_user_id))
            sql.Append(", " & ToSqlValue(biz.Update_date))
            sql.Append(", " & ToSqlValue(biz.Update_user_id))
            sql.Append(", " & ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())

        End Sub

        ''' <summary>
        ''' 既存のRecordを更新する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Update], True)> _
        Public Shared Sub Update(ByVal biz As Models.[Accept])

            ' The same validation as Insert guards the update.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE ").Append("accept").Append(" SET ")
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so the object must carry the original values or they will be
            ' replaced.
            sql.AppendLine(String.Format("accept_time = {0}", ToSqlValue(biz.Accept_time)))
            sql.AppendLine(String.Format(", accept_seq = {0}", ToSqlValue(biz.Accept_seq)))
            sql.AppendLine(String.Format(", patient_id = {0}", ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", current_status_id = {0}", ToSqlValue(biz.Current_status_id)))
            sql.AppendLine(String.Format(", treatment_user_id = {0}", ToSqlValue(biz.Treatment_user_id)))
            sql.AppendLine(String.Format(", insurance_combi_id = {0}", ToSqlValue(biz.Insurance_combi_id)))
            sql.AppendLine(String.Format(", remarks = {0}", ToSqlValue(biz.Remarks)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The row is located only by accept_id; if no row has that id, the statement matches
            ' zero rows and nothing changes.
            sql.Append(String.Format(" WHERE accept_id = {0}", ToSqlValue(biz.Accept_id)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' 既存のRecordを削除する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal accept_id As Integer)

            ' This removes the row outright instead of setting data_state to Deleted, so it is
            ' gone from every query, including those that do not filter on data_state.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM ").Append("accept").Append(" WHERE ")
            sql.Append(String.Format("accept_id = {0}", ToSqlValue(accept_id)))

            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' 指定された条件に該当するレコードを削除する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM ").Append("accept")
            ' WHERE is always added here, even when whereSQL is empty, unlike the SELECT and COUNT
            ' builders, which omit it in that case.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' 全ての有効なデータ件数を返す
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts the same set of rows that GetAll returns.
            Dim whereSQL As String = String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function

        ''' <summary>
        ''' 指定された条件に該当するデータ件数を返す
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            ' The result of COUNT(*) is converted to Integer by CType.
            sql.Append("SELECT COUNT(*) FROM accept ")
            ' An empty whereSQL counts every row, Deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ").Append(whereSQL)
            End If
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

        ''' <summary>
        ''' 新しいシーケンス番号を返す
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' NEXTVAL advances the PostgreSQL sequence on each call, so every call consumes a
            ' value even if no row is inserted with it, and repeated calls never return the same
            ' id.
            sql.Append("SELECT NEXTVAL('accept_accept_id_seq')")
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

        ''' <summary>
        ''' 指定された患者の来院情報を取得する
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Business.Accept)
            ' This builds only the condition text for GetByWhere, with an ORDER BY after it, so a
            ' patient's visits come back sorted by accept_time and then by accept_id.
            Dim sql As New StringBuilder
            sql.Append(String.Format("patient_id = {0}", patient_id))
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))
            ' Sorting on accept_id as well gives a fixed order when two visits share the same
            ' accept_time.
            sql.Append(" ORDER BY accept_time, accept_id")

            Return GetByWhere(sql.ToString)
        End Function

        ''' <summary>
        ''' 指定された日付の新しい受付番号を取得する
        ''' </summary>
        ''' <param name="accept_date">受付日付</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetNewAcceptSeq(ByVal accept_date As Date) As Integer
            Dim sql As New StringBuilder
            ' COALESCE turns the MAX of an empty set into 0, so the first visit of a day gets 1;
            ' with sequences 1, 2 and 5 already on that day the result is 6, because gaps are not
            ' refilled.
            sql.Append("SELECT COALESCE(MAX(accept_seq),0)+1")
            sql.Append(" FROM accept")
            ' The range runs from midnight of accept_date to 23:59:59.999 of the same day, so the
            ' time part of the argument is ignored; for an argument of 14:30 on a given day, the
            ' earlier visits on that same day are still counted.
            sql.Append(String.Format(" WHERE accept_time BETWEEN {0} AND '{1} 23:59:59.999'", _
                ToSqlValue(accept_date.Date), accept_date.ToString("yyyy/MM/dd")))
            ' Deleted rows are left out, so deleting the visit that holds the highest number on a
            ' day allows that number to be issued again.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

            Return CType(DataHandler.GetScalar(sql.ToString), Integer)
        End Function

    End Class
End Namespace
