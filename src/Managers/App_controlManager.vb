' Reads and writes the app_control table by building SQL text and passing it to DataHandler.
' Result rows are mapped either into Business.App_control objects or into rows of a typed
' App_controlTable. GetByWhere, GetTableByWhere and CountByWhere take a raw condition string, and
' the convenience readers (GetAll, GetTable, CountAll, GetDecisionByAppLevel, GetAllBy3Kbn) only
' compose such a string and delegate to them. Soft deletion lives in the data_state column:
' GetByPrimaryKey and every convenience reader skip rows marked Deleted, Delete and DeleteByWhere
' remove rows outright, and LogicalDeleteByFixed turns Fixed rows into Deleted ones. Insert and
' Update validate a Models.App_control first and write every column, with the key supplied by the
' caller, for example from GetNewID.
Option Strict On
Option Explicit On

#Region " Imports "

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Models
Imports FENDAZA.Schema

#End Region

Namespace Managers

    Public NotInheritable Class App_controlManager

#Region " GetByPrimaryKey "
        ''' <summary>プライマリキーで検索</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal app_control_id As Integer) As FENDAZA.Business.App_control

            '生成されたSQL文の取得
            Dim sb As New StringBuilder
            ' The key filter and the Deleted exclusion are combined, so a row that exists but is
            ' soft-deleted is reported the same way as a missing one.
            sb.Append("SELECT * FROM app_control WHERE ")
            sb.Append(String.Format("app_control_id = {0}", ToSqlValue(app_control_id)))
            sb.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

            'データテーブルの取得
            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
            ' Nothing is the "not found" signal, so callers must check for it before touching the
            ' result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            '１件のデータを返す
            Dim dr As DataRow = dt.Rows(0)
            ' Only the first row is mapped, and the primary key makes at most one match expected.
            ' Each column passes through NullToZero, NullToBool or NullToDate before it is cast,
            ' so a database null never reaches the typed properties.
            Dim biz As New FENDAZA.Business.App_control
            biz.App_control_id = NullToZero(dr("App_control_id"))
            biz.App_category_kbn = CType(NullToZero(dr("App_category_kbn")), AppCategoryKbn)
            biz.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
            biz.App_detailes_kbn = CType(NullToZero(dr("App_detailes_kbn")), AppDetailesKbn)
            biz.Power_id = NullToZero(dr("Power_id"))
            biz.Use_flag = NullToBool(dr("Use_flag"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
            Return biz
        End Function
#End Region

#Region " GetByWhere "
        ''' <summary>条件を指定して検索</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.App_control)

            '生成されたSQL文の取得
            Dim sb As New StringBuilder
            ' Rows are not filtered by data_state here, so soft-deleted rows come back unless the
            ' caller's condition excludes them.
            sb.Append("SELECT * FROM app_control")

            'where条件の生成
            If whereSQL.Length > 0 Then
                ' whereSQL is appended verbatim after WHERE, so it may also carry a trailing ORDER
                ' BY, as GetAll does. An empty string returns the whole table, and Nothing fails
                ' on .Length.
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            'データテーブルの取得
            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

            '複数件のオブジェクトをリストに格納
            Dim list As New List(Of FENDAZA.Business.App_control)
            Dim biz As FENDAZA.Business.App_control
            Dim dr As DataRow
            ' This mapping repeats the one in GetByPrimaryKey column for column, so a new column
            ' has to be added in all three readers.
            For Each dr In dt.Rows
                biz = New FENDAZA.Business.App_control
                biz.App_control_id = NullToZero(dr("App_control_id"))
                biz.App_category_kbn = CType(NullToZero(dr("App_category_kbn")), AppCategoryKbn)
                biz.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
                biz.App_detailes_kbn = CType(NullToZero(dr("App_detailes_kbn")), AppDetailesKbn)
                biz.Power_id = NullToZero(dr("Power_id"))
                biz.Use_flag = NullToBool(dr("Use_flag"))
                biz.Base_id = NullToZero(dr("Base_id"))
                biz.Create_date = NullToDate(dr("Create_date"))
                biz.Create_user_id = NullToZero(dr("Create_user_id"))
                biz.Update_date = NullToDate(dr("Update_date"))
                biz.Update_user_id = NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                list.Add(biz)
            Next

            ' An empty list, not Nothing, is returned when no rows match.
            Return list
        End Function
#End Region

#Region " GetTable "
        ''' <summary>DataTableで全件取得</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As FENDAZA.Schema.App_controlTable
            ' The condition excludes Deleted rows and appends ORDER BY seq, so the table comes
            ' back ordered by the seq column rather than by id.
            Dim whereSQL As String = String.Format("data_state <> '{0}' ORDER BY seq", ToSqlValue(DataState.Deleted))
            Return GetTableByWhere(whereSQL)
        End Function
#End Region

#Region " GetTableByWhere "
        ''' <summary>条件を指定してDataTableを返す</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.App_controlTable

            '生成されたSQL文の取得
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM app_control")

            'where条件の生成
            If whereSQL.Length > 0 Then
                ' As in GetByWhere, an empty whereSQL gives an unfiltered read, including
                ' soft-deleted rows.
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            'データテーブルの取得
            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

            '複数件のデータをテーブルに格納
            Dim table As New FENDAZA.Schema.App_controlTable
            Dim row As FENDAZA.Schema.App_controlRow
            Dim dr As DataRow
            For Each dr In dt.Rows
                ' Rows are created through the typed table so they carry its schema, and each
                ' becomes part of the table only once AddApp_controlRow is called below.
                row = table.NewApp_controlRow()
                row.App_control_id = NullToZero(dr("App_control_id"))
                row.App_category_kbn = CType(NullToZero(dr("App_category_kbn")), AppCategoryKbn)
                row.App_kbn = CType(NullToZero(dr("App_kbn")), AppKbn)
                row.App_detailes_kbn = CType(NullToZero(dr("App_detailes_kbn")), AppDetailesKbn)
                row.Power_id = NullToZero(dr("Power_id"))
                row.Use_flag = NullToBool(dr("Use_flag"))
                row.Base_id = NullToZero(dr("Base_id"))
                row.Create_date = NullToDate(dr("Create_date"))
                row.Create_user_id = NullToZero(dr("Create_user_id"))
                row.Update_date = NullToDate(dr("Update_date"))
                row.Update_user_id = NullToZero(dr("Update_user_id"))
                row.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                table.AddApp_controlRow(row)
            Next

            Return table
        End Function
#End Region

#Region " Insert "
        ''' <summary>追加</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.App_control)

            'データチェック
            If biz.IsValid = False Then
                ' Validation runs before any SQL is built, so an invalid object never reaches the
                ' database, and the exception text is the object's broken-rules list.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            ' The column list and the VALUES list below are matched by position: twelve columns
            ' and twelve values, so adding or reordering one requires the same change in the
            ' other.
            sb.Append("INSERT INTO app_control (")
            sb.Append("app_control_id")
            sb.Append(",app_category_kbn")
            sb.Append(",app_kbn")
            sb.Append(",App_detailes_kbn")
            sb.Append(",power_id")
            sb.Append(",use_flag")
            sb.Append(",base_id")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")
            sb.Append(" VALUES (")
            ' The key is written exactly as the caller set it; nothing here assigns one, so a new
            ' record needs an id taken beforehand, for example from GetNewID.
            sb.Append(ToSqlValue(biz.App_control_id))
            sb.Append(", " & ToSqlValue(biz.App_category_kbn))
            sb.Append(", " & ToSqlValue(biz.App_kbn))
            sb.Append(", " & ToSqlValue(biz.App_detailes_kbn))
            sb.Append(", " & ToSqlValue(biz.Power_id))
            sb.Append(", " & ToSqlValue(biz.Use_flag))
            sb.Append(", " & ToSqlValue(biz.Base_id))
            sb.Append(", " & ToSqlValue(biz.Create_date))
            sb.Append(", " & ToSqlValue(biz.Create_user_id))
            sb.Append(", " & ToSqlValue(biz.Update_date))
            sb.Append(", " & ToSqlValue(biz.Update_user_id))
            sb.Append(", " & ToSqlValue(biz.Data_state))
            sb.Append(")")
            DataHandler.Insert(sb.ToString)
        End Sub
#End Region

#Region " Update "
        ''' <summary>更新</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.App_control)

            'データチェック
            If biz.IsValid = False Then
                ' The same validation gate as Insert applies, so an update of an invalid object
                ' throws before touching the table.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so the object must hold the stored creation values or they will be
            ' replaced. AppendLine only adds line breaks between assignments, which the SQL treats
            ' as whitespace.
            sb.Append("UPDATE app_control SET ")
            sb.AppendLine(String.Format("app_category_kbn = {0}", ToSqlValue(biz.App_category_kbn)))
            sb.AppendLine(String.Format(", app_kbn = {0}", ToSqlValue(biz.App_kbn)))
            sb.AppendLine(String.Format(", App_detailes_kbn = {0}", ToSqlValue(biz.App_detailes_kbn)))
            sb.AppendLine(String.Format(", power_id = {0}", ToSqlValue(biz.Power_id)))
            sb.AppendLine(String.Format(", use_flag = {0}", ToSqlValue(biz.Use_flag)))
            sb.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The key only selects the row and is never changed. An id with no row simply updates
            ' nothing.
            sb.Append(String.Format(" WHERE app_control_id = {0}", ToSqlValue(biz.App_control_id)))
            DataHandler.Update(sb.ToString)
        End Sub
#End Region

#Region " Delete "
        ''' <summary>削除</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal app_control_id As Integer)

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            ' This is a physical delete, unlike the data_state-based soft delete used elsewhere,
            ' and it removes the row whatever its state.
            sb.Append("DELETE FROM app_control WHERE ")
            sb.Append(String.Format("app_control_id = {0}", ToSqlValue(app_control_id)))
            DataHandler.Delete(sb.ToString)
        End Sub
#End Region

#Region " DeleteByWhere "
        ''' <summary>条件を指定して削除</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            sb.Append("DELETE FROM app_control")

            'where条件の生成
            sb.Append(String.Format(" WHERE {0}", whereSQL))
            ' Unlike the readers, WHERE is always added, so an empty whereSQL leaves a bare WHERE
            ' and callers must pass a condition.
            DataHandler.Delete(sb.ToString)
        End Sub
#End Region

#Region " CountAll "
        ''' <summary>件数を返す</summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows not marked Deleted, matching what GetAll returns.
            Dim whereSQL As String = String.Format("data_state <> '{0}'", ToSqlValue(DataState.Deleted))
            Return CountByWhere(whereSQL)
        End Function
#End Region

#Region " CountByWhere "
        ''' <summary>条件を指定して件数を返す</summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            sb.Append("SELECT COUNT(*) FROM app_control ")

            'where条件の生成
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If
            ' COUNT(*) is read as a single scalar and converted with CInt. With an empty whereSQL
            ' it counts every row, deleted ones included.
            Return CInt(DataHandler.GetScalar(sb.ToString()))
        End Function
#End Region

#Region " GetNewID "
        ''' <summary>新規IDの取得</summary>
        Public Shared Function GetNewID() As Integer
            Dim sb As New StringBuilder
            ' Each call advances the database sequence app_control_app_control_id_seq and returns
            ' its next value. A value drawn but never inserted is not reused, so ids can have
            ' gaps.
            sb.Append("SELECT NEXTVAL('app_control_app_control_id_seq')")
            Return CInt(DataHandler.GetScalar(sb.ToString()))
        End Function
#End Region

#Region " GetAll "
        ''' <summary>全件検索</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.App_control)
            ' Same filter as CountAll, plus ORDER BY app_control_id, which works because
            ' GetByWhere appends the string unchanged.
            Dim whereSQL As String = String.Format("data_state <> '{0}' ORDER BY app_control_id", ToSqlValue(DataState.Deleted))
            Return GetByWhere(whereSQL)
        End Function
#End Region

#Region " LogicalDeleteByFixed "
        ''' <summary>データ状態が確定のレコードを論理削除する</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByFixed(ByVal update_date As DateTime, ByVal update_user_id As Integer)

            '生成されたSQL文の実行
            Dim sb As New StringBuilder
            ' No id filter applies, so every row currently in the Fixed state is affected in one
            ' statement. For example, three Fixed rows all become Deleted and all receive the same
            ' update_date and update_user_id passed in.
            sb.Append("UPDATE app_control SET ")
            sb.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))
            ' Rows in other states keep their data_state and timestamps.
            sb.Append(String.Format(" WHERE data_state = {0}", ToSqlValue(DataState.Fixed)))
            DataHandler.Update(sb.ToString)
        End Sub
#End Region

#Region "GetDecisionByAppLevel"
        ''' <summary>
        ''' 対象のパワーが実行可能なコントロールを探す
        ''' </summary>
        ''' <remarks>一覧表示、ファイルのダウンロード、ファイルの印刷（アップロードは個人/組織で制御）</remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetDecisionByAppLevel(ByVal power_id As Integer) As List(Of FENDAZA.Business.App_control)
            Dim sb As New StringBuilder
            ' The condition starts with a space and has no WHERE, because GetByWhere adds it.
            ' Requiring a real app_kbn together with a Nothing detail kind limits the match to
            ' application-level entries rather than detail-level ones.
            sb.Append(String.Format(" app_kbn <> {0}", ToSqlValue(AppKbn.[Nothing])))
            sb.Append(String.Format(" AND app_detailes_kbn = {0}", ToSqlValue(AppDetailesKbn.[Nothing])))
            sb.Append(String.Format(" AND power_id = {0}", ToSqlValue(power_id)))
            ' Only entries switched on through use_flag for the given power_id count, and
            ' soft-deleted ones are excluded on the next line.
            sb.Append(String.Format(" AND use_flag = {0}", ToSqlValue(True)))
            sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' No ORDER BY is added, so the order of the returned list is left to the database.
            Return GetByWhere(sb.ToString)
        End Function

#End Region

#Region "GetAllBy3Kbn"
        ''' <summary>
        ''' 指定されたカテゴリの全レコード
        ''' </summary>
        ''' <remarks>フォーム全権設定の定義で使用</remarks>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAllBy3Kbn(ByVal appCategoryKbn As Integer, ByVal appKbn As Integer, ByVal appDetailesKbn As Integer) As List(Of FENDAZA.Business.App_control)
            Dim sb As New StringBuilder
            ' The three kinds arrive as plain Integers rather than enums and must all match
            ' exactly. Unlike GetDecisionByAppLevel, use_flag is not checked, so unused entries
            ' are included.
            sb.Append(String.Format("  App_category_kbn = {0} ", ToSqlValue(appCategoryKbn)))
            sb.Append(String.Format(" AND App_kbn = {0}", ToSqlValue(appKbn)))
            sb.Append(String.Format(" AND App_detailes_kbn = {0}", ToSqlValue(appDetailesKbn)))
            ' Soft-deleted rows are excluded here, since GetByWhere itself applies no data_state
            ' filter.
            sb.Append(String.Format(" AND data_state <> {0} ", ToSqlValue(DataState.Deleted)))

            ' If no row matches, an empty list is returned.
            Return GetByWhere(sb.ToString)
        End Function
#End Region

    End Class
End Namespace
