' Reads and writes rows of the dm_react table by building SQL text and passing it to DataHandler,
' then copying each result row, field by field, into either a Dm_react object or a row of a typed
' Dm_reactTable. Every member is shared, so the class keeps no state between calls. The row reads
' skip rows whose data_state is Deleted, except GetByWhere, GetTableByWhere and CountByWhere,
' which apply exactly the caller's clause; the narrower finders build a clause and route through
' those three. Delete and DeleteByWhere remove rows physically, while LogicalDeleteByDmControlId
' only marks them Deleted so that the filtered reads stop returning them. Insert writes whatever
' key the object carries, so Dm_react_id must be filled beforehand, for example from GetNewID.
Option Strict On
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility


Namespace Managers
    ''' <summary>
    '''DM_REACTのシングルトンオブジェクトの作成、取得、更新、登録を管理するクラス。
    ''' </summary>
    Public NotInheritable Class Dm_reactManager

#Region " Single Record "
        ''' <summary>
        ''' 主キーにより取得
        ''' </summary>
        ''' <param name="dm_react_id">主キー</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal dm_react_id As Integer) As Dm_react
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM dm_react WHERE ")
            sql.Append(String.Format("dm_react_id = {0}", _
                ToSqlValue(dm_react_id)))
            ' Filtering on data_state as well as the key means a row that exists but was logically
            ' deleted gives the same Nothing result as a key that is absent.
            sql.Append(String.Format(" AND data_state <> {0}", _
                ToSqlValue(DataState.Deleted)))
            'データテーブル取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            '対象が存在しない場合はNothingを返却
            If dt.Rows.Count = 0 Then
                ' Callers must check for Nothing before using the result; an empty table is the
                ' only case that returns it.
                Return Nothing
            End If
            'データロウを作成
            Dim dr As DataRow = dt.Rows(0)
            'オブジェクトを作成し返却
            Dim dmReact As Dm_react = New Dm_react()
            ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, and
            ' the same columns are listed in Insert and Update, so a column added to the table has
            ' to be added in all five places.
            dmReact.Dm_react_id = NullToZero(dr("Dm_react_id"))
            dmReact.Dm_control_id = NullToZero(dr("Dm_control_id"))
            dmReact.Patient_id = NullToZero(dr("Patient_id"))
            ' CType on an integer does not check the value against the enum's members, so an
            ' unexpected stored number still becomes a DmReactKbn value rather than raising an
            ' error; Data_state below is handled the same way.
            dmReact.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
            dmReact.Base_id = NullToZero(dr("Base_id"))
            dmReact.Create_date = NullToDate(dr("Create_date"))
            dmReact.Create_user_id = NullToZero(dr("Create_user_id"))
            dmReact.Update_date = NullToDate(dr("Update_date"))
            dmReact.Update_user_id = NullToZero(dr("Update_user_id"))
            dmReact.Data_state = CType(NullToZero(dr("Data_state")), DataState)
            Return dmReact
        End Function
#End Region

#Region " Multi Record "
        ''' <summary>
        ''' 全てのコレクションを取得します。
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Dm_react)
            ' Delegates with only the deleted-state filter, so the query becomes SELECT * FROM
            ' dm_react WHERE data_state <> followed by the Deleted value.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function
        ''' <summary>
        ''' 条件指定からコレクションを取得
        ''' </summary>
        ''' <param name="whereSQL">任意のWHERE句</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dm_react)
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM dm_react")
            ' An empty clause adds no WHERE at all, so every row comes back, including logically
            ' deleted ones; a Nothing clause fails on Length, so pass an empty string instead. The
            ' clause is appended verbatim, which lets callers end it with ORDER BY, as
            ' GetByDmControlId does.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            'データテーブル取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            'オブジェクトを作成し返却
            Dim Dm_reactList As List(Of Dm_react) = New List(Of Dm_react)
            Dim dmReact As Dm_react
            ' Each DataRow becomes a new object in result order; an empty result gives an empty
            ' list rather than Nothing.
            For Each dr As DataRow In dt.Rows
                dmReact = New Dm_react()
                dmReact.Dm_react_id = NullToZero(dr("Dm_react_id"))
                dmReact.Dm_control_id = NullToZero(dr("Dm_control_id"))
                dmReact.Patient_id = NullToZero(dr("Patient_id"))
                dmReact.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
                dmReact.Base_id = NullToZero(dr("Base_id"))
                dmReact.Create_date = NullToDate(dr("Create_date"))
                dmReact.Create_user_id = NullToZero(dr("Create_user_id"))
                dmReact.Update_date = NullToDate(dr("Update_date"))
                dmReact.Update_user_id = NullToZero(dr("Update_user_id"))
                dmReact.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                Dm_reactList.Add(dmReact)
            Next
            Return Dm_reactList
        End Function
#End Region

#Region " Table Format "
        ''' <summary>
        ''' 全てのテーブルを取得します。
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Dm_reactTable
            ' Same filter as GetAll, but the rows are returned as a typed table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function
        ''' <summary>
        ''' 条件指定からテーブル形式で取得
        ''' </summary>
        ''' <param name="whereSQL">任意のWHERE句</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dm_reactTable
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT * FROM dm_react")
            ' Same empty-clause rule as GetByWhere: with no condition, deleted rows are included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            'データテーブル取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            'オブジェクトを作成し返却
            Dim Dm_reactTbl As Dm_reactTable = New Dm_reactTable()
            Dim reactRow As Dm_reactRow
            For Each dr As DataRow In dt.Rows
                ' Rows are created through the typed table's own factory so that they carry its
                ' columns, then filled and added one by one; the returned table holds only this
                ' query's rows.
                reactRow = Dm_reactTbl.NewDm_reactRow()
                reactRow.Dm_react_id = NullToZero(dr("Dm_react_id"))
                reactRow.Dm_control_id = NullToZero(dr("Dm_control_id"))
                reactRow.Patient_id = NullToZero(dr("Patient_id"))
                reactRow.Dm_react_kbn = CType(NullToZero(dr("Dm_react_kbn")), DmReactKbn)
                reactRow.Base_id = NullToZero(dr("Base_id"))
                reactRow.Create_date = NullToDate(dr("Create_date"))
                reactRow.Create_user_id = NullToZero(dr("Create_user_id"))
                reactRow.Update_date = NullToDate(dr("Update_date"))
                reactRow.Update_user_id = NullToZero(dr("Update_user_id"))
                reactRow.Data_state = CType(NullToZero(dr("Data_state")), DataState)
                Dm_reactTbl.AddDm_reactRow(reactRow)
            Next
            Return Dm_reactTbl
        End Function
#End Region

#Region " Insert / Update / Delete "
        ''' <summary>
        ''' 新規登録
        ''' </summary>
        ''' <param name="biz">ビジネスオブジェクト</param>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Dm_react)
            'ビジネスオブジェクトの検証
            If biz.IsValid = False Then
                ' Validation runs before any SQL is built, so an object that fails its rules never
                ' reaches the database; the exception text is the broken-rules list.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            'SQL作成（全フィールド登録）
            Dim sql As StringBuilder = New StringBuilder()
            ' Column names here and the values below pair up by position, so adding or reordering
            ' a column means changing both lists together.
            sql.Append("INSERT INTO dm_react (")
            sql.Append("dm_react_id")
            sql.Append(",dm_control_id")
            sql.Append(",patient_id")
            sql.Append(",dm_react_kbn")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written as given; nothing in this method generates it.
            sql.Append(ToSqlValue(biz.Dm_react_id))
            sql.Append(", " & ToSqlValue(biz.Dm_control_id))
            sql.Append(", " & ToSqlValue(biz.Patient_id))
            sql.Append(", " & ToSqlValue(biz.Dm_react_kbn))
            sql.Append(", " & ToSqlValue(biz.Base_id))
            sql.Append(", " & ToSqlValue(biz.Create_date))
            sql.Append(", " & ToSqlValue(biz.Create_user_id))
            sql.Append(", " & ToSqlValue(biz.Update_date))
            sql.Append(", " & ToSqlValue(biz.Update_user_id))
            sql.Append(", " & ToSqlValue(biz.Data_state))
            sql.Append(")")
            'データベースへ登録
            DataHandler.Insert(sql.ToString)
        End Sub
        ''' <summary>
        ''' 更新
        ''' </summary>
        ''' <param name="biz">ビジネスオブジェクト</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Dm_react)
            'ビジネスオブジェクトの検証
            If biz.IsValid = False Then
                ' Same validation gate as Insert.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            'SQL作成（全フィールド更新）
            Dim sql As StringBuilder = New StringBuilder()
            ' Every column except the key is overwritten, including create_date, create_user_id
            ' and data_state, so the object must already hold the stored values of fields the
            ' caller does not mean to change, for instance by being loaded through GetByPrimaryKey
            ' first. AppendLine only puts line breaks between assignments, which SQL reads as
            ' whitespace.
            sql.Append("UPDATE dm_react SET ")
            sql.AppendLine(String.Format("dm_control_id = {0}", _
                ToSqlValue(biz.Dm_control_id)))
            sql.AppendLine(String.Format(", patient_id = {0}", _
                ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", dm_react_kbn = {0}", _
                ToSqlValue(biz.Dm_react_kbn)))
            sql.AppendLine(String.Format(", base_id = {0}", _
                ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", _
                ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", _
                ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", _
                ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", _
                ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", _
                ToSqlValue(biz.Data_state)))
            ' The WHERE has no data_state condition, so a logically deleted row is still updated,
            ' and its state becomes whatever the object holds.
            sql.Append(String.Format(" WHERE dm_react_id = {0}", _
                ToSqlValue(biz.Dm_react_id)))
            'データベースへ登録
            DataHandler.Update(sql.ToString)
        End Sub
        ''' <summary>
        ''' 削除
        ''' </summary>
        ''' <param name="dm_react_id">主キー</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal dm_react_id As Integer)
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            ' Removes the row outright, whatever its data_state; unlike the logical delete, later
            ' reads cannot recover it.
            sql.Append("DELETE FROM dm_react WHERE ")
            sql.Append(String.Format("dm_react_id = {0}", _
                ToSqlValue(dm_react_id)))
            'データベースへ登録
            DataHandler.Delete(sql.ToString)
        End Sub
        ''' <summary>
        ''' 条件指定から削除
        ''' </summary>
        ''' <param name="whereSQL">任意のWHERE句</param>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("DELETE FROM dm_react")
            ' The caller's condition follows WHERE verbatim, with no deleted-state filter added.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            'データベースへ登録
            DataHandler.Delete(sql.ToString)
        End Sub
#End Region

#Region " UserDefined "
        ''' <summary>
        ''' 総数を取得します。
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' For example, with three live rows and one Deleted row the count is 3.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function
        ''' <summary>
        ''' WHERE句指定にて件数を取得します。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("SELECT COUNT(*) FROM dm_react ")
            ' An empty clause counts every row, deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            ' COUNT(*) yields a single value, which CInt converts to the return type.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
        ''' <summary>
        ''' 新しいシーケンスIDを取得します。
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            'SQL作成
            Dim sql As StringBuilder = New StringBuilder()
            ' NEXTVAL advances the sequence on every call, so concurrent callers receive distinct
            ' values, and an ID fetched but never inserted leaves a gap.
            sql.Append("SELECT NEXTVAL('dm_react_dm_react_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function
        ''' <summary>
        ''' DM禁忌種別数を検索
        ''' </summary>
        ''' <param name="dm_control_id">DM制限ID</param>
        ''' <param name="dm_react_kbn">DM禁忌区分</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function CountByDmReactKbn(ByVal dm_control_id As Integer, ByVal dm_react_kbn As DmReactKbn) As Integer
            'WHERE区の作成
            Dim where As StringBuilder = New StringBuilder()
            where.Append(String.Format("dm_control_id = {0}", ToSqlValue(dm_control_id)))
            ' DmReactKbn.Nothing acts as a wildcard: for a control ID whose live rows have two
            ' different kinds, passing Nothing counts both, while passing one kind counts only
            ' that kind's rows.
            If dm_react_kbn <> DmReactKbn.Nothing Then
                where.Append(String.Format(" AND dm_react_kbn = {0}", ToSqlValue(dm_react_kbn)))
            End If
            ' Deleted rows are excluded in both branches, so only live rows are counted.
            where.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            Return CountByWhere(where.ToString)
        End Function
        ''' <summary>
        ''' DM制限IDをキーに論理削除を行います。
        ''' </summary>
        ''' <param name="dm_control_id">DM制限ID</param>
        ''' <param name="update_date">システム日付</param>
        ''' <param name="update_user_id">ログインしているユーザー</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByDmControlId(ByVal dm_control_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)
            ' One statement marks all live rows under the control ID as Deleted, stamping them
            ' with the given date and user; create fields are left alone.
            Dim sql As StringBuilder = New StringBuilder()
            sql.Append("UPDATE dm_react SET ")
            sql.AppendLine(String.Format("update_date = {0}", _
                ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", _
                ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", _
                ToSqlValue(DataState.Deleted)))
            sql.Append(String.Format(" WHERE dm_control_id = {0}", ToSqlValue(dm_control_id)))
            ' This condition leaves rows that were already Deleted untouched, so their earlier
            ' update date and user are kept.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            'データベースへ登録
            DataHandler.Update(sql.ToString)
        End Sub
        ''' <summary>
        ''' DM制限IDにより取得します。
        ''' </summary>
        ''' <param name="dm_control_id">DM制限ID</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByDmControlId(ByVal dm_control_id As Integer) As List(Of Dm_react)
            'WHERE区の作成
            Dim where As StringBuilder = New StringBuilder()
            ' The finished clause reads dm_control_id = id AND data_state <> Deleted ORDER BY
            ' dm_react_id; GetByWhere places it after WHERE, so the ORDER BY closes the query and
            ' the list comes back in ascending key order.
            where.Append(String.Format("dm_control_id = {0}", ToSqlValue(dm_control_id)))
            where.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            where.Append(" ORDER BY dm_react_id")
            Return GetByWhere(where.ToString)
        End Function
        ''' <summary>
        ''' 患者IDにより取得します。
        ''' </summary>
        ''' <param name="patient_id">患者ID</param>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatientId(ByVal patient_id As Integer) As Dm_react
            'WHERE区の作成
            Dim where As StringBuilder = New StringBuilder()
            where.Append(String.Format("patient_id = {0}", ToSqlValue(patient_id)))
            where.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            ' GetByWhere returns a list, empty when nothing matches, so the Count check is what
            ' decides between a row and Nothing.
            Dim list As List(Of Dm_react) = GetByWhere(where.ToString)
            If list IsNot Nothing AndAlso list.Count > 0 Then
                ' Only the first match is returned; no ORDER BY is added, so when a patient has
                ' several live rows the database's output order decides which one that is.
                Return list.Item(0)
            End If
            Return Nothing
        End Function

#End Region

    End Class
End Namespace
