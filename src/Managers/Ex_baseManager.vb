' Reads and writes rows of the ex_base table by building SQL text with StringBuilder and
' ToSqlValue and running it through DataHandler. The GetAll, GetTable and CountAll shortcuts hide
' rows whose data_state is Deleted and pass that condition to the matching ...ByWhere method,
' which runs whatever condition it is given. Each read maps the same nine columns by name onto
' either an Ex_base object or a typed Ex_baseRow, and Insert and Update write those same nine, so
' adding a column means editing all five lists. New keys come from GetNewID and must be set on the
' object before Insert.
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers
    Public NotInheritable Class Ex_baseManager
        ''' <summary>
        ''' データを1件取得します
        ''' </summary>
        ''' <returns>1件のデータ</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal ex_base_id As Integer) As Ex_base
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ex_base WHERE ")
            sql.Append(String.Format("ex_base_id = {0}", ToSqlValue(ex_base_id)))
            ' Rows marked Deleted count as absent, so a key that was logically deleted returns
            ' Nothing just like a key that was never stored.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Callers must check for Nothing; when rows are found, only row 0 is read.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim dr As DataRow = dt.Rows(0)
            Dim exBase As New Ex_base
            ' Columns are read by name and each value passes through a Null helper before it is
            ' assigned; GetByWhere and GetTableByWhere repeat this mapping, so all three must be
            ' kept in step.
            exBase.Ex_base_id = NullToZero(dr("Ex_base_id"))
            exBase.Ex_area_id = NullToZero(dr("Ex_area_id"))
            exBase.Ex_base_name = NullToString(dr("Ex_base_name"))
            exBase.Base_id = NullToZero(dr("Base_id"))
            exBase.Create_date = NullToDate(dr("Create_date"))
            exBase.Create_user_id = NullToZero(dr("Create_user_id"))
            exBase.Update_date = NullToDate(dr("Update_date"))
            exBase.Update_user_id = NullToZero(dr("Update_user_id"))
            ' The stored number is cast to the DataState enum, and the cast does not check that
            ' the number is a defined member.
            exBase.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
            Return exBase
        End Function

        ''' <summary>
        ''' 全データを取得します
        ''' </summary>
        ''' <returns>データのリスト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Ex_base)
            ' The Deleted filter lives here and not in GetByWhere, so callers of GetByWhere see
            ' deleted rows unless their own condition leaves them out.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された条件に一致するデータを取得します
        ''' </summary>
        ''' <returns>データのリスト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Ex_base)
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ex_base")
            ' whereSQL is inserted as raw SQL text without the WHERE keyword. An empty string
            ' returns every row, deleted ones included, and Nothing raises a
            ' NullReferenceException at the Length check.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim ex_bases As New List(Of Ex_base)
            For Each dr As DataRow In dt.Rows
                Dim exBase As New Ex_base
                exBase.Ex_base_id = NullToZero(dr("Ex_base_id"))
                exBase.Ex_area_id = NullToZero(dr("Ex_area_id"))
                exBase.Ex_base_name = NullToString(dr("Ex_base_name"))
                exBase.Base_id = NullToZero(dr("Base_id"))
                exBase.Create_date = NullToDate(dr("Create_date"))
                exBase.Create_user_id = NullToZero(dr("Create_user_id"))
                exBase.Update_date = NullToDate(dr("Update_date"))
                exBase.Update_user_id = NullToZero(dr("Update_user_id"))
                exBase.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
                ex_bases.Add(exBase)
            Next
            Return ex_bases
        End Function

        ''' <summary>
        ''' 全データを取得します
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As FENDAZA.Schema.Ex_baseTable
            ' This applies the same Deleted filter as GetAll, so both shortcuts return the same
            ' rows in different shapes.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 指定された条件に一致するデータを取得します
        ''' </summary>
        ''' <returns>データテーブル</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Ex_baseTable
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM ex_base")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim ex_bases As New FENDAZA.Schema.Ex_baseTable
            For Each dr As DataRow In dt.Rows
                ' NewEx_baseRow creates a row with the table's schema but does not add it.
                ' AddEx_baseRow, called after the fields are set, is what puts the row into the
                ' returned table.
                Dim exBase As FENDAZA.Schema.Ex_baseRow = ex_bases.NewEx_baseRow()
                exBase.Ex_base_id = NullToZero(dr("Ex_base_id"))
                exBase.Ex_area_id = NullToZero(dr("Ex_area_id"))
                exBase.Ex_base_name = NullToString(dr("Ex_base_name"))
                exBase.Base_id = NullToZero(dr("Base_id"))
                exBase.Create_date = NullToDate(dr("Create_date"))
                exBase.Create_user_id = NullToZero(dr("Create_user_id"))
                exBase.Update_date = NullToDate(dr("Update_date"))
                exBase.Update_user_id = NullToZero(dr("Update_user_id"))
                exBase.Data_state = DirectCast(NullToZero(dr("Data_state")), DataState)
                ex_bases.AddEx_baseRow(exBase)
            Next
            Return ex_bases
        End Function

        ''' <summary>
        ''' データを1件登録します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Ex_base)
            ' 有効性チェック
            If Not biz.IsValid Then
                ' Validation runs before any SQL is built, so an invalid object never reaches
                ' DataHandler, and the exception text carries the list of broken rules.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL組立
            Dim sql As New StringBuilder
            ' The column names here and the VALUES list below are matched by position. Adding or
            ' reordering one without the other shifts values into the wrong columns.
            sql.Append("INSERT INTO ex_base (")
            sql.Append("ex_base_id")
            sql.Append(",ex_area_id")
            sql.Append(",ex_base_name")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written as given, so it must already be set, for example from GetNewID.
            sql.Append(ToSqlValue(biz.Ex_base_id))
            sql.Append(", " & ToSqlValue(biz.Ex_area_id))
            sql.Append(", " & ToSqlValue(biz.Ex_base_name))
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
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Ex_base)
            ' 有効性チェック
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' SQL組立
            Dim sql As New StringBuilder
            ' Every column except the key is overwritten, including create_date and
            ' create_user_id. The object must therefore carry the values it was loaded with, or
            ' those columns will be replaced.
            sql.Append("UPDATE ex_base SET ")
            sql.AppendLine(String.Format("ex_area_id = {0}", ToSqlValue(biz.Ex_area_id)))
            sql.AppendLine(String.Format(", ex_base_name = {0}", ToSqlValue(biz.Ex_base_name)))
            sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The WHERE has no data_state condition, so a row marked Deleted can still be updated,
            ' including setting its data_state to another value.
            sql.Append(String.Format(" WHERE ex_base_id = {0}", ToSqlValue(biz.Ex_base_id)))

            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' データを1件削除します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal ex_base_id As Integer)
            ' SQL組立
            Dim sql As New StringBuilder
            ' This removes the row from the table, unlike the Deleted marker that the read methods
            ' filter on.
            sql.Append("DELETE FROM ex_base WHERE ")
            sql.Append(String.Format("ex_base_id = {0}", ToSqlValue(ex_base_id)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' データを削除します
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM ex_base")
            ' WHERE is always added here, unlike the read methods, so whereSQL must hold a
            ' condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' データの件数を取得します
        ''' </summary>
        Public Shared Function CountAll() As Int32
            ' This uses the same filter as GetAll, so its result matches GetAll().Count when no
            ' rows change in between.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' データの件数を取得します
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32
            ' SQL組立
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM ex_base ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single value, which CInt turns into an Int32.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' 新しいIDを取得します
        ''' </summary>
        Public Shared Function GetNewID() As Int32
            ' SQL組立
            Dim sql As New StringBuilder
            ' NEXTVAL advances the sequence on every call, even if the ID is never inserted. With
            ' the default step of 1, if the last value handed out was 41, this call returns 42 and
            ' the next call returns 43.
            sql.Append("SELECT NEXTVAL('ex_base_ex_base_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

    End Class
End Namespace
