' Reads, writes and removes rows of the master_update_control table by building SQL text and
' handing it to DataHandler. The Select methods map each returned DataRow column by column,
' through the Utility null converters, into either Business.Master_update_control objects or rows
' of a Master_update_controlTable. Insert and Update check a Models.Master_update_control before
' writing. Insert stores the id exactly as given, so a new id normally comes from GetNewID first.
' Rows marked DataState.Deleted are left out only where a method adds that condition itself; the
' Where variants use the caller's text unchanged.
Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Common.EnumsReceipt

Namespace Managers
    ''' <summary>
    ''' All members are Shared and keep no state between calls; each call builds its own statement
    ''' and makes its own DataHandler call.
    ''' </summary>
    Public NotInheritable Class Master_update_controlManager


#Region "Select"

        ''' <summary>
        ''' データを１件取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal master_update_control_id As Integer) As Business.Master_update_control

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM master_update_control WHERE ")
            sql.Append(String.Format("master_update_control_id = {0}", Utility.ToSqlValue(master_update_control_id)))
            ' Soft-deleted rows are filtered here. A key whose row has data_state equal to
            ' DataState.Deleted therefore returns Nothing, exactly as a key with no row does.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read, on the basis that the key matches at most one row.
            Dim dr As DataRow = dt.Rows(0)

            Dim biz As New Business.Master_update_control

            ' Every column passes through a NullTo converter, so database nulls arrive as
            ' converted values rather than DBNull. The same eleven-column mapping is repeated in
            ' GetByWhere and GetTableByWhere and must be kept in step when a column is added.
            biz.Master_update_control_id = Utility.NullToZero(dr("Master_update_control_id"))
            biz.Update_master_kbn = Utility.NullToZero(dr("Update_master_kbn"))
            biz.File_name = Utility.NullToString(dr("File_name"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.Update_flag = Utility.NullToBool(dr("Update_flag"))
            biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            Return biz

        End Function

        ''' <summary>
        ''' 全てのデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Master_update_control)
            ' Adds the soft-delete filter and delegates to GetByWhere, which adds no filter of its
            ' own.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定した条件に一致するデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Master_update_control)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM master_update_control")
            ' whereSQL must not be Nothing, since its Length is read. An empty string drops the
            ' WHERE clause, so GetByWhere("") returns every row, deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' 取得結果をビジネスオブジェクトへ格納する
            Dim list As New List(Of Business.Master_update_control)
            ' One business object is built per row, in the order the database returns them; with
            ' no ORDER BY that order is not fixed. No rows gives an empty list, not Nothing.
            For Each dr As DataRow In dt.Rows

                Dim biz As New Business.Master_update_control

                biz.Master_update_control_id = Utility.NullToZero(dr("Master_update_control_id"))
                biz.Update_master_kbn = Utility.NullToZero(dr("Update_master_kbn"))
                biz.File_name = Utility.NullToString(dr("File_name"))
                biz.Start_date = Utility.NullToDate(dr("Start_date"))
                biz.Update_flag = Utility.NullToBool(dr("Update_flag"))
                biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))

                list.Add(biz)

            Next

            Return list

        End Function

        ''' <summary>
        ''' 全てのデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Master_update_controlTable
            ' Uses the same filter as GetAll but returns a typed table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定した条件に一致するデータを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Master_update_controlTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM master_update_control")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' 取得結果をテーブルへ格納する
            Dim table As New Master_update_controlTable
            For Each dr As DataRow In dt.Rows
                ' The new row only takes on this table's schema; it does not belong to the table
                ' until AddMaster_update_controlRow is called below.
                Dim row As Master_update_controlRow = table.NewMaster_update_controlRow
                row.Master_update_control_id = Utility.NullToZero(dr("Master_update_control_id"))
                row.Update_master_kbn = Utility.NullToZero(dr("Update_master_kbn"))
                row.File_name = Utility.NullToString(dr("File_name"))
                row.Start_date = Utility.NullToDate(dr("Start_date"))
                row.Update_flag = Utility.NullToBool(dr("Update_flag"))
                row.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))

                table.AddMaster_update_controlRow(row)
            Next

            Return table

        End Function

#End Region


#Region "Insert"

        ''' <summary>
        ''' データを登録します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Master_update_control)

            ' ビジネスオブジェクトが正しくない場合は処理終了
            If Not biz.IsValid Then
                ' The broken-rules text travels in the exception, and nothing is written when
                ' validation fails.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO master_update_control (")
            sql.Append("master_update_control_id")
            sql.Append(",update_master_kbn")
            sql.Append(",file_name")
            sql.Append(",start_date")
            sql.Append(",update_flag")
            sql.Append(",henkou_kbn")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")

            sql.Append(")")
            sql.Append(" VALUES ")

            ' Values are spliced into the statement text through ToSqlValue in the same order as
            ' the column list above, so the two lists must be changed together.
            sql.Append("(")
            ' The id is written exactly as set on biz and nothing here assigns one, so the caller
            ' supplies it, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Master_update_control_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_master_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.File_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Henkou_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

            sql.Append(")")
            DataHandler.Insert(sql.ToString())

        End Sub

#End Region

#Region "Update"

        ''' <summary>
        ''' データを更新します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Master_update_control)

            ' ビジネスオブジェクトが正しくない場合は処理終了
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE master_update_control SET ")
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id, so biz must carry the stored creation values or they are replaced.
            sql.AppendLine(String.Format("update_master_kbn = {0}", Utility.ToSqlValue(biz.Update_master_kbn)))
            sql.AppendLine(String.Format(", file_name = {0}", Utility.ToSqlValue(biz.File_name)))
            sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            sql.AppendLine(String.Format(", update_flag = {0}", Utility.ToSqlValue(biz.Update_flag)))
            sql.AppendLine(String.Format(", henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key selects the row but is never changed itself. data_state is not checked, so a
            ' row already marked deleted is updated as well.
            sql.Append(String.Format(" WHERE master_update_control_id = {0}", Utility.ToSqlValue(biz.Master_update_control_id)))

            ' SQL実行
            DataHandler.Update(sql.ToString)

        End Sub

#End Region


#Region "Delete"

        ''' <summary>
        ''' データを１件物理削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal master_update_control_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM master_update_control WHERE ")
            ' Removes the row physically, whatever its data_state, unlike the Select methods,
            ' which only hide rows marked DataState.Deleted.
            sql.Append(String.Format("master_update_control_id = {0}", Utility.ToSqlValue(master_update_control_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' 指定した条件に一致するデータを物理削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM master_update_control")
            ' Unlike GetByWhere, the WHERE keyword is always added here, so whereSQL is expected
            ' to be a non-empty condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

#End Region

#Region "Count"

        ''' <summary>
        ''' 全体件数を取得します。
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows not marked DataState.Deleted, matching the rows GetAll returns.
            Return Master_update_controlManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された条件での件数を取得します。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM master_update_control ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' Every matching row is fetched and then counted in memory rather than through a COUNT
            ' query, so the work grows with the number of matches.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            Return dt.Rows.Count

        End Function

#End Region


        ''' <summary>
        ''' 次に採番される連番を取得します。
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            ' シーケンスから次のシリアル番号を取得
            Dim sql As New System.Text.StringBuilder
            ' NEXTVAL advances the database sequence on each call. Every call therefore uses up a
            ' number even when no row is inserted with it, and two callers never receive the same
            ' value.
            sql.Append("SELECT NEXTVAL('master_update_control_master_update_control_id_seq')")

            ' CType converts the scalar result and throws if the value does not fit in an Integer.
            Return CType(DataHandler.GetScalar(sql.ToString), Integer)

        End Function

    End Class

End Namespace
