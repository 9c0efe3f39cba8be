Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Shared-only data access for the reservation_line table. Each method builds a SQL string and
''' hands it to DataHandler. The result is mapped onto Business.Reservation_line objects, a
''' Reservation_lineTable, a time list or a count. Most reads add a data_state &lt;&gt;
''' DataState.Deleted filter, so logically deleted rows stay hidden. GetByWhere, GetTableByWhere and
''' CountByWhere take the caller's condition as written and add no such filter. The class is
''' NotInheritable and keeps no state between calls.
''' </summary>
Public NotInheritable Class Reservation_lineManager

    ''' <summary>
    ''' 明細予約データの取得を行います.
    ''' </summary>
    ''' <param name="reservation_line_id">明細予約ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal reservation_line_id As Integer) As Business.Reservation_line
        ' The id test and the deleted-state test are combined, so a row that exists but is
        ' logically deleted looks the same to the caller as a missing one.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM reservation_line WHERE ")
        sql.Append(String.Format("reservation_line_id = {0}", Utility.ToSqlValue(reservation_line_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' No live row yields Nothing rather than an exception, so callers must check for Nothing
        ' before reading properties.
        If table.Rows.Count = 0 Then
            Return Nothing
        End If
        ' Only the first row is read; reservation_line_id is treated as identifying a single row,
        ' so any further rows would be ignored.
        Dim row As DataRow = table.Rows(0)

        Dim biz As New Business.Reservation_line()

        ' Each column goes through the Utility.NullTo* helper matching its property type.
        ' NullToZero is used for ids and kinds, NullToDate for dates, NullToString for times and
        ' text, and NullToBool for flags. The same 31-column mapping appears again in GetByWhere
        ' and GetTableByWhere. Adding or renaming a column therefore means changing all three
        ' blocks as well as Insert and Update.
        biz.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
        biz.Reservation_id = Utility.NullToZero(row("Reservation_id"))
        biz.Reservation_date = Utility.NullToDate(row("Reservation_date"))
        biz.Medical_item_kbn = Utility.NullToZero(row("Medical_item_kbn"))
        biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
        biz.Course_id = Utility.NullToZero(row("Course_id"))
        biz.Actions_id = Utility.NullToZero(row("Actions_id"))
        biz.Room_id = Utility.NullToZero(row("Room_id"))
        biz.Treatment_staff_id = Utility.NullToZero(row("Treatment_staff_id"))
        biz.Start_time = Utility.NullToString(row("Start_time"))
        biz.End_time = Utility.NullToString(row("End_time"))
        biz.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
        biz.Cancel_date = Utility.NullToDate(row("Cancel_date"))
        biz.Current_status_id = Utility.NullToZero(row("Current_status_id"))
        biz.Accept_time = Utility.NullToDate(row("Accept_time"))
        biz.Accept_seq = Utility.NullToZero(row("Accept_seq"))
        biz.Course_account_kbn = Utility.NullToZero(row("Course_account_kbn"))
        biz.Update_flag = Utility.NullToBool(row("Update_flag"))
        biz.Treatment_start_time = Utility.NullToDate(row("Treatment_start_time"))
        biz.Treatment_end_time = Utility.NullToDate(row("Treatment_end_time"))
        biz.Account_time = Utility.NullToDate(row("Account_time"))
        biz.Online_reservation_id = Utility.NullToZero(row("Online_reservation_id"))
        biz.Online_reservation_check_flag = Utility.NullToBool(row("Online_reservation_check_flag"))
        biz.Comment = Utility.NullToString(row("Comment"))
        biz.Accept_time2 = Utility.NullToDate(row("Accept_time2"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row("Data_state"))

        Return biz
    End Function

    ''' <summary>
    ''' すべての明細予約データを取得します.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Reservation_line)
        ' This is GetByWhere with only the deleted-state filter. No ORDER BY is added, so rows
        ' arrive in whatever order the database returns them.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件に一致する明細予約データを取得します.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Reservation_line)
        Dim sql As New StringBuilder

        ' SQL文の作成
        sql.Append("SELECT * FROM reservation_line")
        ' An empty whereSQL omits WHERE and returns every row, including logically deleted ones.
        ' Passing Nothing would throw on .Length. The text is appended verbatim, so a caller can
        ' put an ORDER BY after its condition, as GetByReservationId does.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' DBからデータの取得を行う
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの取り出しを行う
        Dim list As New Generic.List(Of Business.Reservation_line)
        ' One Business.Reservation_line is built per row, in query order. A query with no rows
        ' gives an empty list, never Nothing.
        For Each row As DataRow In table.Rows
            ' 明細予約BizオブジェクトへDB値を設定する
            Dim biz As New Business.Reservation_line()
            biz.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
            biz.Reservation_id = Utility.NullToZero(row("Reservation_id"))
            biz.Reservation_date = Utility.NullToDate(row("Reservation_date"))
            biz.Medical_item_kbn = Utility.NullToZero(row("Medical_item_kbn"))
            biz.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            biz.Course_id = Utility.NullToZero(row("Course_id"))
            biz.Actions_id = Utility.NullToZero(row("Actions_id"))
            biz.Room_id = Utility.NullToZero(row("Room_id"))
            biz.Treatment_staff_id = Utility.NullToZero(row("Treatment_staff_id"))
            biz.Start_time = Utility.NullToString(row("Start_time"))
            biz.End_time = Utility.NullToString(row("End_time"))
            biz.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            biz.Cancel_date = Utility.NullToDate(row("Cancel_date"))
            biz.Current_status_id = Utility.NullToZero(row("Current_status_id"))
            biz.Accept_time = Utility.NullToDate(row("Accept_time"))
            biz.Accept_seq = Utility.NullToZero(row("Accept_seq"))
            biz.Course_account_kbn = Utility.NullToZero(row("Course_account_kbn"))
            biz.Update_flag = Utility.NullToBool(row("Update_flag"))
            biz.Treatment_start_time = Utility.NullToDate(row("Treatment_start_time"))
            biz.Treatment_end_time = Utility.NullToDate(row("Treatment_end_time"))
            biz.Account_time = Utility.NullToDate(row("Account_time"))
            biz.Online_reservation_id = Utility.NullToZero(row("Online_reservation_id"))
            biz.Online_reservation_check_flag = Utility.NullToBool(row("Online_reservation_check_flag"))
            biz.Comment = Utility.NullToString(row("Comment"))
            biz.Accept_time2 = Utility.NullToDate(row("Accept_time2"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            ' 配列へ追加する
            list.Add(biz)
        Next

        Return list
    End Function

    ''' <summary>
    ''' すべての明細予約データを取得します.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Reservation_lineTable
        ' Uses the same filter as GetAll, but the rows are delivered as a typed
        ' Reservation_lineTable instead of a generic list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件に一致する明細予約データを取得します.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reservation_lineTable
        Dim sql As New StringBuilder

        ' SQL文の作成
        sql.Append("SELECT * FROM reservation_line")
        ' Follows the same whereSQL rules as GetByWhere: empty means no WHERE, and the text is
        ' used as given.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' DBからデータの取得を行う
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの取り出しを行う
        Dim bizTable As New Reservation_lineTable
        ' NewReservation_lineRow only creates a row with the table's schema. It joins bizTable
        ' only through AddReservation_lineRow at the end of each pass.
        For Each row As DataRow In table.Rows
            ' Biz行の作成
            Dim bizRow As Reservation_lineRow = bizTable.NewReservation_lineRow()

            bizRow.Reservation_line_id = Utility.NullToZero(row("Reservation_line_id"))
            bizRow.Reservation_id = Utility.NullToZero(row("Reservation_id"))
            bizRow.Reservation_date = Utility.NullToDate(row("Reservation_date"))
            bizRow.Medical_item_kbn = Utility.NullToZero(row("Medical_item_kbn"))
            bizRow.Treatment_id = Utility.NullToZero(row("Treatment_id"))
            bizRow.Course_id = Utility.NullToZero(row("Course_id"))
            bizRow.Actions_id = Utility.NullToZero(row("Actions_id"))
            bizRow.Room_id = Utility.NullToZero(row("Room_id"))
            bizRow.Treatment_staff_id = Utility.NullToZero(row("Treatment_staff_id"))
            bizRow.Start_time = Utility.NullToString(row("Start_time"))
            bizRow.End_time = Utility.NullToString(row("End_time"))
            bizRow.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            bizRow.Cancel_date = Utility.NullToDate(row("Cancel_date"))
            bizRow.Current_status_id = Utility.NullToZero(row("Current_status_id"))
            bizRow.Accept_time = Utility.NullToDate(row("Accept_time"))
            bizRow.Accept_seq = Utility.NullToZero(row("Accept_seq"))
            bizRow.Course_account_kbn = Utility.NullToZero(row("Course_account_kbn"))
            bizRow.Update_flag = Utility.NullToBool(row("Update_flag"))
            bizRow.Treatment_start_time = Utility.NullToDate(row("Treatment_start_time"))
            bizRow.Treatment_end_time = Utility.NullToDate(row("Treatment_end_time"))
            bizRow.Account_time = Utility.NullToDate(row("Account_time"))
            bizRow.Online_reservation_id = Utility.NullToZero(row("Online_reservation_id"))
            bizRow.Online_reservation_check_flag = Utility.NullToBool(row("Online_reservation_check_flag"))
            bizRow.Comment = Utility.NullToString(row("Comment"))
            bizRow.Accept_time2 = Utility.NullToDate(row("Accept_time2"))
            bizRow.Base_id = Utility.NullToZero(row("Base_id"))
            bizRow.Create_date = Utility.NullToDate(row("Create_date"))
            bizRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            bizRow.Update_date = Utility.NullToDate(row("Update_date"))
            bizRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            bizRow.Data_state = Utility.NullToZero(row("Data_state"))

            ' 行の追加
            bizTable.AddReservation_lineRow(bizRow)
        Next

        Return bizTable
    End Function

    ''' <summary>
    ''' 与えられた明細予約データのDB追加を行います.
    ''' </summary>
    ''' <param name="biz">明細予約</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Reservation_line)
        ' 明細予約クラスのバリデーションチェック
        If Not biz.IsValid Then
            ' Validation runs before any SQL is built. On failure the broken-rules text becomes
            ' the exception message and nothing reaches the database.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' 明細予約テーブルへの追加
        Dim sql As New StringBuilder
        ' The column list and the VALUES list below are positional: both hold 31 entries in the
        ' same order. A column added to one list must be added at the same position in the other.
        sql.Append("INSERT INTO reservation_line (")
        sql.Append("reservation_line_id")
        sql.Append(",reservation_id")
        sql.Append(",reservation_date")
        sql.Append(",medical_item_kbn")
        sql.Append(",treatment_id")
        sql.Append(",course_id")
        sql.Append(",actions_id")
        sql.Append(",room_id")
        sql.Append(",treatment_staff_id")
        sql.Append(",start_time")
        sql.Append(",end_time")
        sql.Append(",cancel_flag")
        sql.Append(",cancel_date")
        sql.Append(",current_status_id")
        sql.Append(",accept_time")
        sql.Append(",accept_seq")
        sql.Append(",course_account_kbn")
        sql.Append(",update_flag")
        sql.Append(",treatment_start_time")
        sql.Append(",treatment_end_time")
        sql.Append(",account_time")
        sql.Append(",online_reservation_id")
        sql.Append(",online_reservation_check_flag")
        sql.Append(",comment")
        sql.Append(",accept_time2")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key is taken from biz, not left for the database to fill. GetNewID is this class's
        ' way to draw the next value from the reservation_line_reservation_line_id_seq sequence
        ' before calling Insert.
        sql.Append(Utility.ToSqlValue(biz.Reservation_line_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Reservation_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Reservation_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Medical_item_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Course_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Actions_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Room_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_staff_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Start_time))
        sql.Append(", " & Utility.ToSqlValue(biz.End_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Cancel_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Cancel_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Current_status_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Accept_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Accept_seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Course_account_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_start_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_end_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Account_time))
        sql.Append(", " & Utility.ToSqlValue(biz.Online_reservation_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Online_reservation_check_flag))
        sql.Append(", " & Utility.ToSqlValue(biz.Comment))
        sql.Append(", " & Utility.ToSqlValue(biz.Accept_time2))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' データベースへの追加
        DataHandler.Insert(sql.ToString)
    End Sub

    ''' <summary>
    ''' 与えられた明細予約データのDB更新を行います.
    ''' </summary>
    ''' <param name="biz">明細予約</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Reservation_line)
        ' 明細予約クラスのバリデーションチェック
        If Not biz.IsValid Then
            ' The same validation gate as Insert: an invalid object raises
            ' InvalidBusinessObjectException before any SQL runs.
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' 明細予約テーブルへの更新
        Dim sql As New StringBuilder
        ' Every column except the key is overwritten from biz, including create_date and
        ' create_user_id. Biz must therefore carry the originally stored creation values, or they
        ' are replaced. AppendLine only adds line breaks between assignments, which SQL treats as
        ' whitespace.
        sql.Append("UPDATE reservation_line SET ")
        sql.AppendLine(String.Format("reservation_id = {0}", Utility.ToSqlValue(biz.Reservation_id)))
        sql.AppendLine(String.Format(", reservation_date = {0}", Utility.ToSqlValue(biz.Reservation_date)))
        sql.AppendLine(String.Format(", medical_item_kbn = {0}", Utility.ToSqlValue(biz.Medical_item_kbn)))
        sql.AppendLine(String.Format(", treatment_id = {0}", Utility.ToSqlValue(biz.Treatment_id)))
        sql.AppendLine(String.Format(", course_id = {0}", Utility.ToSqlValue(biz.Course_id)))
        sql.AppendLine(String.Format(", actions_id = {0}", Utility.ToSqlValue(biz.Actions_id)))
        sql.AppendLine(String.Format(", room_id = {0}", Utility.ToSqlValue(biz.Room_id)))
        sql.AppendLine(String.Format(", treatment_staff_id = {0}", Utility.ToSqlValue(biz.Treatment_staff_id)))
        sql.AppendLine(String.Format(", start_time = {0}", Utility.ToSqlValue(biz.Start_time)))
        sql.AppendLine(String.Format(", end_time = {0}", Utility.ToSqlValue(biz.End_time)))
        sql.AppendLine(String.Format(", cancel_flag = {0}", Utility.ToSqlValue(biz.Cancel_flag)))
        sql.AppendLine(String.Format(", cancel_date = {0}", Utility.ToSqlValue(biz.Cancel_date)))
        sql.AppendLine(String.Format(", current_status_id = {0}", Utility.ToSqlValue(biz.Current_status_id)))
        sql.AppendLine(String.Format(", accept_time = {0}", Utility.ToSqlValue(biz.Accept_time)))
        sql.AppendLine(String.Format(", accept_seq = {0}", Utility.ToSqlValue(biz.Accept_seq)))
        sql.AppendLine(String.Format(", course_account_kbn = {0}", Utility.ToSqlValue(biz.Course_account_kbn)))
        sql.AppendLine(String.Format(", update_flag = {0}", Utility.ToSqlValue(biz.Update_flag)))
        sql.AppendLine(String.Format(", treatment_start_time = {0}", Utility.ToSqlValue(biz.Treatment_start_time)))
        sql.AppendLine(String.Format(", treatment_end_time = {0}", Utility.ToSqlValue(biz.Treatment_end_time)))
        sql.AppendLine(String.Format(", account_time = {0}", Utility.ToSqlValue(biz.Account_time)))
        sql.AppendLine(String.Format(", online_reservation_id = {0}", Utility.ToSqlValue(biz.Online_reservation_id)))
        sql.AppendLine(String.Format(", online_reservation_check_flag = {0}", Utility.ToSqlValue(biz.Online_reservation_check_flag)))
        sql.AppendLine(String.Format(", comment = {0}", Utility.ToSqlValue(biz.Comment)))
        sql.AppendLine(String.Format(", accept_time2 = {0}", Utility.ToSqlValue(biz.Accept_time2)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key alone selects the row, with no data_state test. An update can therefore reach a
        ' logically deleted row and, through data_state, change its state.
        sql.Append(String.Format(" WHERE reservation_line_id = {0}", Utility.ToSqlValue(biz.Reservation_line_id)))

        ' データベースへの更新
        DataHandler.Update(sql.ToString)
    End Sub

    ''' <summary>
    ''' 明細予約データの削除を行います.
    ''' </summary>
    ''' <param name="reservation_line_id">明細予約ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal reservation_line_id As Integer)
        ' The row is physically removed whatever its data_state. LogicalDeleteByReservationId is
        ' the method that only marks rows as deleted.
        Dim sql As New StringBuilder

        ' SQL文の作成
        sql.Append("DELETE FROM reservation_line WHERE ")
        sql.Append(String.Format("reservation_line_id = {0}", Utility.ToSqlValue(reservation_line_id)))

        ' データの削除
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' 条件に一致する明細予約データの削除を行います.
    ''' </summary>
    ''' <param name="whereSQL">WHERE条件SQL文</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder

        ' SQL文の作成
        sql.Append("DELETE FROM reservation_line")
        ' Unlike the select and count methods, WHERE is always written here, so whereSQL must be a
        ' non-empty condition. Its text is used exactly as given.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        ' データの削除
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' Counts only rows that are not logically deleted, using the same filter as GetAll and
    ''' GetTable.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 条件に一致する明細予約データの件数を取得する
    ''' </summary>
    ''' <param name="whereSQL">WHERE条件SQL文</param>
    ''' <returns>取得件数</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder

        ' SQL文の作成
        sql.Append("SELECT COUNT(*) FROM reservation_line ")
        ' Handles whereSQL the same way as GetByWhere. The space after the table name plus the
        ' leading space of " WHERE " just yields two spaces, which SQL ignores.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Return DataHandler.GetScalar(sql.ToString)
    End Function

    ''' <summary>
    ''' 明細予約テーブルの新規IDを取得します.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        ' NEXTVAL advances the sequence on every call, even if the value is never inserted.
        ' Concurrent callers get distinct ids, and unused draws leave gaps in the numbering.
        Dim sql As New StringBuilder

        ' SQL文の作成(IDは常に取得する)
        sql.Append("SELECT NEXTVAL('reservation_line_reservation_line_id_seq')")

        Return DataHandler.GetScalar(sql.ToString)
    End Function

    ''' <summary>
    ''' 指定の予約IDをもつレコードをすべて取得する
    ''' </summary>
    ''' <param name="reservation_id">予約ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReservationId(ByVal reservation_id As Integer) As Generic.List(Of Business.Reservation_line)
        Dim sql As New StringBuilder
        ' The reservation_id Integer is formatted into the text as a plain number. The ORDER BY
        ' below is appended to the condition itself, which works because GetByWhere places
        ' whereSQL at the very end of the statement.
        sql.Append(String.Format("reservation_id = {0}", reservation_id))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Lines come back by date, then start and end time, then item kind and the related ids.
        ' For example, two lines on the same date starting at "10:00" and "09:30" come back with
        ' "09:30" first.
        sql.Append(" ORDER BY reservation_date, start_time, end_time, medical_item_kbn, treatment_id, course_id, actions_id, room_id")
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 施術中以降の状態にある明細予約の件数を取得する
    ''' </summary>
    ''' <param name="reservation_id">予約ID</param>
    ''' <returns>件数</returns>
    Public Shared Function CountByInTreatmentSts(ByVal reservation_id As Integer) As Integer
        Dim sql As New StringBuilder
        sql.Append(String.Format("reservation_id = {0}", Utility.ToSqlValue(reservation_id)))
        ' The >= test depends on ReservationStatus numbering. Every status whose value is at or
        ' above InTreatment is counted, so the enum values must stay in progression order for the
        ' count to mean "in treatment or later".
        sql.Append(String.Format(" AND current_status_id >= {0}", Utility.ToSqlValue(ReservationStatus.InTreatment)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Return CountByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 予約時間の取得
    ''' </summary>
    ''' <param name="reservation_date">予約日付</param>
    ''' <param name="room_id">区画ID</param>
    ''' <returns>List(Of ReservationTime)</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetReservationTime(ByVal reservation_date As DateTime, ByVal room_id As Integer) As List(Of ReservationTime)
        ' SQL文の作成
        Dim sql As New StringBuilder
        ' The first branch reads live, non-cancelled reservation lines for the room on the date.
        ' The second branch adds calendar memos whose start room matches. TO_CHAR turns the memo
        ' times into "HH24:MI" text such as "09:05", so both branches yield string columns.
        sql.Append("SELECT start_time, end_time")
        sql.Append(" FROM reservation_line")
        sql.Append(String.Format(" WHERE reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
        sql.Append(String.Format(" AND room_id = {0}", Utility.ToSqlValue(room_id)))
        sql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' UNION rather than UNION ALL drops identical start/end pairs. A reservation and a memo
        ' with the same times therefore appear only once in the result.
        sql.Append(" UNION")
        sql.Append(" SELECT TO_CHAR(start_time,'HH24:MI'), TO_CHAR(end_time,'HH24:MI')")
        sql.Append(" FROM calendar_line_memo")
        sql.Append(String.Format(" WHERE memo_date = {0}", Utility.ToSqlValue(reservation_date)))
        sql.Append(String.Format(" AND start_room_id = {0}", Utility.ToSqlValue(room_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' On a UNION, ORDER BY uses the first branch's column names and sorts the merged rows; the
        ' time columns are text, so they sort in string order.
        sql.Append(" ORDER BY start_time, end_time")

        ' DBからデータの取得を行う
        Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' データの取り出し
        Dim list As New Generic.List(Of ReservationTime)
        ' Each row becomes a ReservationTime holding the two time strings, with NULL values passed
        ' through NullToString.
        For Each row As DataRow In table.Rows
            ' 予約時間
            Dim reservationTime As New ReservationTime()
            reservationTime.start_time = Utility.NullToString(row("start_time"))
            reservationTime.end_time = Utility.NullToString(row("end_time"))

            ' 配列へ追加する
            list.Add(reservationTime)
        Next

        Return list
    End Function

    ''' <summary>
    ''' 指定日付・スタッフの明細予約データを時間条件で取得します.
    ''' </summary>
    ''' <param name="reservation_date">予約日付</param>
    ''' <param name="start_time">開始時間</param>
    ''' <param name="end_time">終了時間</param>
    ''' <param name="staff_id">スタッフID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByStaffTime(ByVal reservation_date As DateTime, ByVal start_time As String, ByVal end_time As String, ByVal staff_id As Integer) As Generic.List(Of Business.Reservation_line)
        Dim sql As New StringBuilder
        ' Returns this staff member's live, non-cancelled lines on the date whose start is before
        ' start_time or whose end is after end_time. The parentheses keep the OR between the two
        ' time tests from swallowing the staff, cancel and state conditions that follow.
        sql.Append(String.Format("reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
        sql.Append(String.Format(" AND (start_time < {0}", Utility.ToSqlValue(start_time)))
        sql.Append(String.Format(" OR end_time > {0})", Utility.ToSqlValue(end_time)))
        sql.Append(String.Format(" AND treatment_staff_id = {0}", Utility.ToSqlValue(staff_id)))
        sql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 指定日付の最新の受付連番を採番する
    ''' </summary>
    ''' <param name="reservation_date">予約日付</param>
    Public Shared Function GetNewAcceptSeq(ByVal reservation_date As DateTime) As Integer
        Dim sql As New StringBuilder
        ' COALESCE turns the NULL that MAX gives over no rows into 0, so the first number of a
        ' date is 1. If the highest live accept_seq on the date is 7, the result is 8. Cancelled
        ' lines still count toward the maximum; logically deleted ones do not, so deleting the
        ' line holding the top number frees that number.
        sql.Append("SELECT COALESCE(MAX(accept_seq),0)+1")
        sql.Append(" FROM reservation_line")
        sql.Append(String.Format(" WHERE reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Return DataHandler.GetScalar(sql.ToString)
    End Function

    ''' <summary>
    ''' 明細予約データの論理削除を行います.
    ''' </summary>
    ''' <param name="reservation_id">予約ID</param>
    ''' <param name="update_date">更新日付</param>
    ''' <param name="update_user_id">更新者ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByReservationId(ByVal reservation_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
        ' SQL文の作成
        Dim sql As New StringBuilder
        ' Marks every live line of the reservation as deleted and stamps update_date and
        ' update_user_id. Rows already deleted are excluded by the final condition, so their
        ' earlier update stamps stay as they were.
        sql.Append("UPDATE reservation_line SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE reservation_id = {0}", Utility.ToSqlValue(reservation_id)))
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' データベースへの更新
        DataHandler.Update(sql.ToString)
    End Sub

    ''' <summary>
    ''' 条件に一致する予約データの件数を取得する
    ''' </summary>
    ''' <param name="reservation_date">予約日付</param>
    ''' <param name="start_room_id">開始室ID</param>
    ''' <param name="end_room_id">終端室ID</param>
    ''' <param name="start_time">開始時間</param>
    ''' <param name="end_time">終了時間</param>
    ''' <returns>取得件数</returns>
    Public Shared Function CountByTimeAndRooms(ByVal reservation_date As String, ByVal start_room_id As Integer, ByVal end_room_id As Integer, _
                                               ByVal start_time As String, ByVal end_time As String) As Integer
        Dim sql As New StringBuilder
        ' Rooms are matched by an inclusive BETWEEN, so every id from start_room_id to end_room_id
        ' counts. The two time tests form an overlap check: an existing 10:00–11:00 line against a
        ' requested 11:00–12:00 gives 10:00 < 12:00 true but 11:00 > 11:00 false. Slots that only
        ' touch are therefore not counted.
        sql.Append(String.Format(" room_id between {0} and {1}", Utility.ToSqlValue(start_room_id), Utility.ToSqlValue(end_room_id)))
        sql.Append(String.Format(" AND reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
        sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
        sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
        sql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' The condition goes through CountByWhere, which places it after WHERE unchanged.
        Return CountByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 条件に一致する明細予約データを取得します.
    ''' </summary>
    Public Shared Function SelectByTimeAndRooms(ByVal start_room_id As Integer, ByVal end_room_id As Integer, _
                                                ByVal start_time As String, ByVal end_time As String) As System.Collections.Generic.List(Of FENDAZA.Business.Reservation_line)
        Dim sql As New StringBuilder
        ' Uses the same room range and overlap test as CountByTimeAndRooms but has no date and no
        ' cancel condition. Matching lines from any date, cancelled or not, are returned.
        sql.Append(String.Format(" room_id between {0} and {1}", Utility.ToSqlValue(start_room_id), Utility.ToSqlValue(end_room_id)))
        sql.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
        sql.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 指定の予約IDをもつレコードをすべて取得する
    ''' (キャンセルされている場合も取得）
    ''' </summary>
    ''' <param name="reservation_id">予約ID</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReservationIdExceptCancel(ByVal reservation_id As Integer) As Generic.List(Of Business.Reservation_line)
        Dim sql As New StringBuilder
        ' Uses the same filters and sort as GetByReservationId, plus a cancel_flag test against
        ' the SQL form of ReservationStatus.Cancel.
        sql.Append(String.Format("reservation_id = {0}", reservation_id))
        sql.Append(String.Format(" AND cancel_flag <> {0}", Utility.ToSqlValue(ReservationStatus.Cancel)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(" ORDER BY reservation_date, start_time, end_time, medical_item_kbn, treatment_id, course_id, actions_id, room_id")
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 条件に一致する明細予約データを取得します.
    ''' </summary>
    ''' <param name="d">予約日付</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReservationId_acceptSeq(ByVal d As Date) As System.Collections.Generic.List(Of FENDAZA.Business.Reservation_line)
        Dim sql As New StringBuilder
        ' Lines on the given date come back in accept_time order. Rows with equal accept_time have
        ' no further sort key, and NULL accept_time rows sort last under PostgreSQL's default
        ' ascending order.
        sql.Append(String.Format("reservation_date = {0}", Utility.ToSqlValue(d)))
        sql.Append(String.Format(" AND cancel_flag <> {0}", Utility.ToSqlValue(ReservationStatus.Cancel)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(" ORDER BY accept_time")
        Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' 当日以前のコース受付件数
    ''' </summary>
    ''' <param name="course_id">コースID</param>
    ''' <param name="reservation_id">予約ID</param>
    ''' <param name="date">予約日付</param>
    Public Shared Function CountByCourseReservationOfPreDate(ByVal course_id As Integer, ByVal reservation_id As Integer, ByVal [date] As DateTime) As Integer
        ' SQL文の作成
        Dim sql As New StringBuilder
        ' The alias rl lets the correlated subquery below count account_line rows for each
        ' candidate line. Lines of the given reservation itself are excluded, so only other
        ' reservations' lines for the course are counted.
        sql.Append("SELECT COUNT(*) FROM reservation_line rl")
        sql.Append(" WHERE ")
        sql.Append(String.Format("course_id = {0}", Utility.ToSqlValue(course_id)))
        sql.Append(String.Format(" AND reservation_id <> {0}", Utility.ToSqlValue(reservation_id)))
        ' Comparing a DateTime with Nothing tests for its default value, DateTime.MinValue. In
        ' that case no date limit applies. Otherwise only lines dated strictly before [date]
        ' count, so a line on that same day is left out. Both branches append the same
        ' account_line subquery; only the date test differs.
        If [date] = Nothing Then
            sql.Append(String.Format(" AND (select count(account_line_id) from account_line where reservation_line_id = rl.reservation_line_id and data_state != 9) = {0}", Utility.ToSqlValue(False)))
        Else
            sql.Append(String.Format(" AND reservation_date < {0}", Utility.ToSqlValue([date])))
            sql.Append(String.Format(" AND (select count(account_line_id) from account_line where reservation_line_id = rl.reservation_line_id and data_state != 9) = {0}", Utility.ToSqlValue(False)))
        End If
        ' Only lines whose course_account_kbn equals CourseAccountKbn.Treatment and that are not
        ' cancelled are counted.
        sql.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(CourseAccountKbn.Treatment)))
        sql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        ' The complete SELECT is built here, so it goes straight to GetScalar instead of through
        ' CountByWhere.
        Return DataHandler.GetScalar(sql.ToString)
    End Function

    ''' <summary>
    ''' 当日以前のコース受付件数（同時間）
    ''' </summary>
    ''' <param name="course_id">コースID</param>
    ''' <param name="reservation_id">予約ID</param>
    ''' <param name="start_time">開始時間</param>
    ''' <param name="reservation_line_id">明細予約ID</param>
    Public Shared Function CountByCourseReservationOfPreDateTime(ByVal course_id As Integer, ByVal reservation_id As Integer, ByVal start_time As String, ByVal reservation_line_id As Integer) As Integer
        ' SQL文の作成
        Dim sql As New StringBuilder
        sql.Append(String.Format("course_id = {0}", Utility.ToSqlValue(course_id)))
        sql.Append(String.Format(" AND reservation_id = {0}", Utility.ToSqlValue(reservation_id)))
        ' This opening parenthesis closes two lines further down. It groups the OR so that the
        ' course, reservation and later filters apply to both alternatives.
        sql.Append(String.Format(" AND (start_time < {0}", Utility.ToSqlValue(start_time)))
        sql.Append(String.Format(" OR (start_time = {0}", Utility.ToSqlValue(start_time)))
        sql.Append(String.Format(" AND reservation_line_id < {0}))", Utility.ToSqlValue(reservation_line_id)))
        sql.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(CourseAccountKbn.Treatment)))
        sql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

        Return CountByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' ビデオチャット件数
    ''' </summary>
    ''' <param name="reservation_id">予約ID</param>
    ''' <returns>件数</returns>
    Public Shared Function CountVideoChat(ByVal reservation_id As Integer) As Integer
        ' SQL文の作成
        Dim sql As New StringBuilder
        ' Counts the reservation's live lines whose actions_id belongs to an action flagged for
        ' video chat. Cancelled lines are not excluded here, unlike in CountVideoChatToday.
        sql.Append(String.Format(" reservation_id = {0}", Utility.ToSqlValue(reservation_id)))
        sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(" AND actions_id IN (select actions_id from actions where video_chat_flag = 1 and data_state <> 9) ")

        Return CountByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' ビデオチャット件数 - 本日
    ''' </summary>
    ''' <param name="patient_id">患者ID</param>
    ''' <returns>件数</returns>
    Public Shared Function CountVideoChatToday(ByVal patient_id As Integer) As Integer
        ' SQL文の作成
        Dim sql As New StringBuilder
        ' reservation_line is joined to its reservation so the patient and the reservation date
        ' can be tested. The date comes from the reservation row, not from rl.reservation_date.
        ' current_date is evaluated by the database server, so "today" follows the server's clock.
        sql.Append("SELECT ")
        sql.Append("    COUNT(*) ")
        sql.Append("FROM ")
        sql.Append("    reservation_line rl ")
        sql.Append("    LEFT JOIN ")
        sql.Append("        reservation r ")
        ' The live-state and patient tests sit in the ON clause of the LEFT JOIN. The WHERE then
        ' requires r.reservation_date, so lines without a matching reservation have NULL there and
        ' drop out. The net effect is that only the patient's reservations are counted.
        sql.Append("    ON  rl.reservation_id = r.reservation_id ")
        sql.Append("    AND r.data_state <> 9 ")
        sql.Append(String.Format(" AND r.patient_id = '{0}' ", Utility.ToSqlValue(patient_id)))
        sql.Append("WHERE ")
        sql.Append("    r.reservation_date = current_date ")         ' 予約日付がシステム日付と同じ
        sql.Append("AND rl.cancel_flag <> 1 ")                       ' キャンセルしていない
        sql.Append("AND rl.data_state <> 9 ")                        ' 有効レコード
        sql.Append("AND rl.actions_id IN( ")                         ' 施術項目IDはビデオチャットを利用している施術項目であること
        sql.Append("        SELECT ")
        sql.Append("            actions_id ")
        sql.Append("        FROM ")
        sql.Append("            actions ")
        sql.Append("        WHERE ")
        sql.Append("            video_chat_flag = '1' AND data_state <> 9 ")
        sql.Append("    ) ")

        ' The complete SELECT is built here, so its scalar result is returned directly as the
        ' count.
        Return DataHandler.GetScalar(sql.ToString)
    End Function

    '----------------------- 外部クラス ------------------------------------------

    Public Class ReservationTime

        ''' <summary>
        ''' Slot start, read from the query's first column. For calendar memo rows this is the
        ''' "HH24:MI" text produced by TO_CHAR.
        ''' </summary>
        Public start_time As String
        ''' <summary>
        ''' Slot end, filled the same way from the query's second column.
        ''' </summary>
        Public end_time As String

    End Class

End Class
End Namespace
