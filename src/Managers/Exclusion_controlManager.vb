' Reads and writes rows of the exclusion_control table. Each row pairs a data kind
' (ExclusionDataKbn) and a data ID with a base ID and audit columns. SQL text is assembled here
' and run by DataHandler, and the GetAll, GetTable and CountAll shortcuts hide rows whose
' data_state is Deleted by passing that condition to the matching ...ByWhere method, which applies
' any condition as given. Rows are mapped by column name onto either an Exclusion_control object
' or a typed Exclusion_controlRow, and Insert and Update write the same columns, so these column
' lists must change together. Delete removes rows outright, while LogicalDeleteByKey only marks
' matching rows as Deleted.
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers
    Public NotInheritable Class Exclusion_controlManager
        ''' <summary>
        ''' データを1件取得します
        ''' </summary>
        ''' <returns>1件のデータ</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal exclusion_control_id As Integer) As Exclusion_control
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM exclusion_control WHERE ")
            sql.Append(String.Format("exclusion_control_id = {0}", ToSqlValue(exclusion_control_id)))
            ' A row marked Deleted is treated as missing, so its key returns Nothing just as an
            ' unknown key does.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Callers must handle Nothing; when a row is found, only the first one is mapped.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim dr As DataRow = dt.Rows(0)
            Dim exclusionControl As New Exclusion_control
            ' Each column is fetched by name and converted by a Null helper. The same mapping
            ' appears in GetByWhere and GetTableByWhere, and a column change has to be made in all
            ' three.
            exclusionControl.Exclusion_control_id = NullToZero(dr("Exclusion_control_id"))
            ' The stored kind number is cast to ExclusionDataKbn, and data_state is cast the same
            ' way below. Neither cast rejects numbers that are not defined enum members.
            exclusionControl.Exclusion_data_kbn = DirectCast(NullToZero(dr("Exclusion_data_kbn")), ExclusionDataKbn)
            exclusionControl.Exclusion_data_id = NullToZero(dr("Exclusion_data_id"))
            exclusionControl.Base_id = NullToZero(dr("Base_id"))
            exclusionControl.Create_date = NullToDate(dr("Create_date"))
            exclusionControl.Create_user_id = NullToZero(dr("Create_user_id"))
            exclusionControl.Update_date = NullToDate(dr("Update_date"))
            exclusionControl.Update_user_id = NullToZero(dr("Update_user_id"))
            exclusionControl.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
            Return exclusionControl
        End Function

        ''' <summary>
        ''' 全データを取得します
        ''' </summary>
        ''' <returns>データのリスト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Exclusion_control)
            ' Only these shortcuts add the Deleted filter; a condition passed straight to
            ' GetByWhere must exclude deleted rows itself if that is wanted.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された条件に一致するデータを取得します
        ''' </summary>
        ''' <returns>データのリスト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Exclusion_control)
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM exclusion_control")
            ' whereSQL is appended as raw SQL text after the WHERE keyword. An empty string
            ' selects every row, including deleted ones, and Nothing fails at the Length check
            ' with a NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim exclusion_controls As New List(Of Exclusion_control)
            For Each dr As DataRow In dt.Rows
                Dim exclusionControl As New Exclusion_control
                exclusionControl.Exclusion_control_id = NullToZero(dr("Exclusion_control_id"))
                exclusionControl.Exclusion_data_kbn = DirectCast(NullToZero(dr("Exclusion_data_kbn")), ExclusionDataKbn)
                exclusionControl.Exclusion_data_id = NullToZero(dr("Exclusion_data_id"))
                exclusionControl.Base_id = NullToZero(dr("Base_id"))
                exclusionControl.Create_date = NullToDate(dr("Create_date"))
                exclusionControl.Create_user_id = NullToZero(dr("Create_user_id"))
                exclusionControl.Update_date = NullToDate(dr("Update_date"))
                exclusionControl.Update_user_id = NullToZero(dr("Update_user_id"))
                exclusionControl.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
                exclusion_controls.Add(exclusionControl)
            Next
            Return exclusion_controls
        End Function

        ''' <summary>
        ''' 全データを取得します
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As FENDAZA.Schema.Exclusion_controlTable
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された条件に一致するデータを取得します
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Exclusion_controlTable
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM exclusion_control")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim exclusion_controls As New FENDAZA.Schema.Exclusion_controlTable
            For Each dr As DataRow In dt.Rows
                ' NewExclusion_controlRow only creates a detached row with the table's columns.
                ' The row becomes part of the returned table only through AddExclusion_controlRow
                ' once its fields are filled.
                Dim exclusionControl As FENDAZA.Schema.Exclusion_controlRow = exclusion_controls.NewExclusion_controlRow()
                exclusionControl.Exclusion_control_id = NullToZero(dr("Exclusion_control_id"))
                exclusionControl.Exclusion_data_kbn = DirectCast(NullToZero(dr("Exclusion_data_kbn")), ExclusionDataKbn)
                exclusionControl.Exclusion_data_id = NullToZero(dr("Exclusion_data_id"))
                exclusionControl.Base_id = NullToZero(dr("Base_id"))
                exclusionControl.Create_date = NullToDate(dr("Create_date"))
                exclusionControl.Create_user_id = NullToZero(dr("Create_user_id"))
                exclusionControl.Update_date = NullToDate(dr("Update_date"))
                exclusionControl.Update_user_id = NullToZero(dr("Update_user_id"))
                exclusionControl.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
                exclusion_controls.AddExclusion_controlRow(exclusionControl)
            Next
            Return exclusion_controls
        End Function

        ''' <summary>
        ''' データを1件登録します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Exclusion_control)
            ' 有効性チェック
            If Not biz.IsValid Then
                ' The object is checked before any SQL is assembled, so an invalid one is rejected
                ' with its broken-rule list and nothing is sent to the database.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL組立
            Dim sql As New StringBuilder
            ' The column names and the VALUES entries below pair up by position, so any change to
            ' one list must be mirrored in the other.
            sql.Append("INSERT INTO exclusion_control (")
            sql.Append("exclusion_control_id")
            sql.Append(",exclusion_data_kbn")
            sql.Append(",exclusion_data_id")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is used as supplied, so callers must set it first, for example with
            ' GetNewID.
            sql.Append(ToSqlValue(biz.Exclusion_control_id))
            sql.Append(", " & ToSqlValue(biz.Exclusion_data_kbn))
            sql.Append(", " & ToSqlValue(biz.Exclusion_data_id))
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
        ''' データを1件更新します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Exclusion_control)
            ' 有効性チェック
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL組立
            Dim sql As New StringBuilder
            ' All non-key columns are written, create_date and create_user_id included. An object
            ' built from scratch instead of loaded would therefore overwrite the original creation
            ' data.
            sql.Append("UPDATE exclusion_control SET ")
            sql.AppendLine(String.Format("exclusion_data_kbn = {0}", ToSqlValue(biz.Exclusion_data_kbn)))
            sql.AppendLine(String.Format(", exclusion_data_id = {0}", ToSqlValue(biz.Exclusion_data_id)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' No data_state condition is applied, so rows already marked Deleted are updated too.
            sql.Append(String.Format(" WHERE exclusion_control_id = {0}", ToSqlValue(biz.Exclusion_control_id)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' データを1件削除します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal exclusion_control_id As Integer)
            ' SQL組立
            Dim sql As New StringBuilder
            ' This is a physical delete; compare LogicalDeleteByKey, which only sets data_state to
            ' Deleted.
            sql.Append("DELETE FROM exclusion_control WHERE ")
            sql.Append(String.Format("exclusion_control_id = {0}", ToSqlValue(exclusion_control_id)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' データを削除します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM exclusion_control")
            ' WHERE is added unconditionally, so whereSQL must contain a condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' データの件数を取得します
        ''' </summary>
        Public Shared Function CountAll() As Int32
            ' This uses the GetAll filter, so the count agrees with GetAll().Count as long as no
            ' rows change in between.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' データの件数を取得します
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32
            ' SQL組立
            Dim sql As New StringBuilder
            ' This selects full rows rather than COUNT(*), and the count is taken from the loaded
            ' table below.
            sql.Append("SELECT * FROM exclusion_control ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' The number of rows loaded equals the number of rows matching the condition. For
            ' example, three live rows and one deleted row give 3 through CountAll, or 4 with an
            ' empty whereSQL.
            Return dt.Rows.Count

        End Function

        ''' <summary>
        ''' 新しいIDを取得します
        ''' </summary>
        Public Shared Function GetNewID() As Int32
            ' SQL組立
            Dim sql As New StringBuilder
            ' Each NEXTVAL call consumes a sequence value whether or not it is ever inserted. With
            ' the default step of 1, after 41 it returns 42, then 43.
            sql.Append("SELECT NEXTVAL('exclusion_control_exclusion_control_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' 指定されたデータ区分とデータIDの排他データを論理削除します
        ''' </summary>
        ''' <param name="exclusion_data_kbn">排他データ区分</param>
        ''' <param name="exclusion_data_id">排他データID</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新ユーザーID</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub LogicalDeleteByKey(ByVal exclusion_data_kbn As ExclusionDataKbn, _
        ByVal exclusion_data_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer)
            ' SQL組立
            Dim sql As New StringBuilder
            ' Only the update audit columns and data_state change; create_date, create_user_id and
            ' base_id keep their stored values.
            sql.Append("UPDATE exclusion_control SET ")
            sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(DataState.Deleted)))
            ' Every live row that matches both the kind and the ID is marked, not just one. For
            ' example, two live rows with the same kind and ID 7 both become Deleted.
            sql.Append(String.Format(" WHERE exclusion_data_kbn = {0}", ToSqlValue(exclusion_data_kbn)))
            sql.Append(String.Format(" AND exclusion_data_id = {0}", ToSqlValue(exclusion_data_id)))
            ' Rows already marked Deleted are excluded, so calling this again keeps the
            ' update_date and update_user_id recorded when they were first deleted. Since the SET
            ' lines end with AppendLine, the WHERE starts on a new line and the statement stays
            ' well formed.
            sql.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            DataHandler.Update(sql.ToString())
        End Sub

    End Class
End Namespace
