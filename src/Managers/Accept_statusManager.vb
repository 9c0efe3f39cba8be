Imports System
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers
    ''' <summary>
    ''' このクラスは accept_status テーブルへのデータアクセスを提供します。
    ''' </summary>
    Public NotInheritable Class Accept_statusManager

        ''' <summary>
        '''  主キーを基に accept_status レコードを取得し、Accept_status を返します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal accept_status_id As Integer) As FENDAZA.Business.Accept_status
    
            ' The lookup keys on accept_status_id and also skips any row whose data_state equals
            ' the Deleted value, so a soft-deleted record is treated the same as a missing one.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM accept_status WHERE ")
            sql.Append(String.Format("accept_status_id = {0}", Utility.ToSqlValue(accept_status_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' At most one row is expected because the condition is on the key, and only the first
            ' row is read below.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            '該当レコードがない場合、nullを返します
            If dt.Rows.Count = 0 Then Return Nothing
    
            ' Each column goes through a Utility conversion helper before it is assigned; the
            ' Business.Accept_status object returned here is a different type from the
            ' Models.Accept_status that Insert and Update accept.
            Dim dr As DataRow = dt.Rows(0)
            Dim r As New FENDAZA.Business.Accept_status
            r.Accept_status_id = Utility.NullToZero(dr("Accept_status_id"))
            r.Accept_status_name = Utility.NullToString(dr("Accept_status_name"))
            r.Back_color = Utility.NullToZero(dr("Back_color"))
            r.Delete_flag = Utility.NullToBool(dr("Delete_flag"))
            r.Seq = Utility.NullToZero(dr("Seq"))
            r.Expire_date = Utility.NullToDate(dr("Expire_date"))
            r.Base_id = Utility.NullToZero(dr("Base_id"))
            r.Create_date = Utility.NullToDate(dr("Create_date"))
            r.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            r.Update_date = Utility.NullToDate(dr("Update_date"))
            r.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            r.Data_state = Utility.NullToZero(dr("Data_state"))
    
            ' Callers must check for Nothing, since a missing or deleted id returns Nothing
            ' instead of throwing.
            Return r
        End Function
    
        ''' <summary>
        ''' WHERE 句で指定された条件に一致する接受ステータスレコードを取得し、Accept_status のコレクションを返します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Accept_status)
    
            ' Unlike GetByPrimaryKey, no data_state filter is added here, so deleted rows come
            ' back unless the caller's condition excludes them.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM accept_status")
    
            ' An empty string selects every row; passing Nothing fails on the Length access with a
            ' NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The text is appended verbatim after WHERE, which is why GetAll and GetValidAll
                ' can put an ORDER BY clause inside it.
                sql.Append(whereSQL)
            End If
    
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim list As New List(Of FENDAZA.Business.Accept_status)
            Dim r As FENDAZA.Business.Accept_status
            Dim dr As DataRow
    
            ' Row order in the list follows the query result, so it is defined only when the
            ' condition carries an ORDER BY.
            For Each dr In dt.Rows
                r = New FENDAZA.Business.Accept_status
                r.Accept_status_id = Utility.NullToZero(dr("Accept_status_id"))
                r.Accept_status_name = Utility.NullToString(dr("Accept_status_name"))
                r.Back_color = Utility.NullToZero(dr("Back_color"))
                r.Delete_flag = Utility.NullToBool(dr("Delete_flag"))
                r.Seq = Utility.NullToZero(dr("Seq"))
                r.Expire_date = Utility.NullToDate(dr("Expire_date"))
                r.Base_id = Utility.NullToZero(dr("Base_id"))
                r.Create_date = Utility.NullToDate(dr("Create_date"))
                r.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                r.Update_date = Utility.NullToDate(dr("Update_date"))
                r.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                r.Data_state = Utility.NullToZero(dr("Data_state"))
                list.Add(r)
            Next
    
            Return list
        End Function
    
        ''' <summary>
        ''' 未削除の接受ステータスレコードを全件取得し、Accept_statusTable を返します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Accept_statusTable
    
            ' This is the same soft-delete filter used by GetAll, but without ORDER BY, so the
            ' table rows have no guaranteed order.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
        
        
        ''' <summary>
        ''' WHERE句 で指定された条件に一致する接受ステータスレコードを取得し、Accept_statusTable を返します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Accept_statusTable
    
            ' The query is built the same way as in GetByWhere; only the result container differs.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM accept_status")
    
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
    
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim t As New Accept_statusTable
            Dim r As Accept_statusRow
            Dim dr As DataRow
    
            For Each dr In dt.Rows
                ' The row is created by the typed table and must be added through
                ' AddAccept_statusRow, or it is not part of the returned table.
                r = t.NewAccept_statusRow()
                r.Accept_status_id = Utility.NullToZero(dr("Accept_status_id"))
                r.Accept_status_name = Utility.NullToString(dr("Accept_status_name"))
                r.Back_color = Utility.NullToZero(dr("Back_color"))
                r.Delete_flag = Utility.NullToBool(dr("Delete_flag"))
                r.Seq = Utility.NullToZero(dr("Seq"))
                r.Expire_date = Utility.NullToDate(dr("Expire_date"))
                r.Base_id = Utility.NullToZero(dr("Base_id"))
                r.Create_date = Utility.NullToDate(dr("Create_date"))
                r.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                r.Update_date = Utility.NullToDate(dr("Update_date"))
                r.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                r.Data_state = Utility.NullToZero(dr("Data_state"))
                t.AddAccept_statusRow(r)
            Next
    
            Return t
        End Function
        
        ''' <summary>
        ''' Accept_status の内容を新規レコードとしてデータベースに保存（INSERT）します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Accept_status)
            
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database and the exception message carries the broken-rule list.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
    
            Dim sql As New StringBuilder
            sql.Append("INSERT INTO accept_status (")
            ' The key column is inserted explicitly, so the caller must set Accept_status_id
            ' first, for example from GetNewID.
            sql.Append("accept_status_id")
            sql.Append(",accept_status_name")
            sql.Append(",back_color")
            sql.Append(",delete_flag")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Accept_status_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Accept_status_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Back_color))
            sql.Append(", " & Utility.ToSqlValue(biz.Delete_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")
            
            ' The cache entry for this domain is invalidated only after the insert call returns;
            ' if DataHandler throws, the invalidation line is not reached.
            DataHandler.Insert(sql.ToString())
            Cache.Invalidate(Domains.Accept_status)
        End Sub
        
        ''' <summary>
        ''' Accept_status の内容でデータベースを更新（UPDATE）します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Accept_status)
            
            ' The same validity rule as Insert applies, so an update with broken rules throws
            ' before touching the table.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
    
            Dim sql As New StringBuilder
            sql.Append("UPDATE accept_status SET ")
            ' Every non-key column is overwritten, including create_date and create_user_id, so
            ' the caller must carry the original creation values in biz to keep them.
            sql.AppendLine(String.Format("accept_status_name = {0}", Utility.ToSqlValue(biz.Accept_status_name)))
            sql.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
            sql.AppendLine(String.Format(", delete_flag = {0}", Utility.ToSqlValue(biz.Delete_flag)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only in the WHERE clause and is never changed; if no row has that
            ' id, no row is updated.
            sql.Append(String.Format(" WHERE accept_status_id = {0}", Utility.ToSqlValue( biz.Accept_status_id)))
            
            DataHandler.Update(sql.ToString())
            ' Invalidation follows the write so later cached reads of this domain do not return
            ' the old values.
            Cache.Invalidate(Domains.Accept_status)
        End Sub
        
        ''' <summary>
        '''  主キーを基に accept_status テーブルのレコードを削除（DELETE）します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal accept_status_id As Integer)
    
            ' This removes the row itself instead of setting data_state to Deleted, so the record
            ' also disappears from GetByWhere results that do not filter on data_state.
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM accept_status WHERE ")
            sql.Append(String.Format("accept_status_id = {0}", Utility.ToSqlValue(accept_status_id)))
            DataHandler.Delete(sql.ToString())
            Cache.Invalidate(Domains.Accept_status)
        End Sub
        
        ''' <summary>
        ''' WHERE 句で指定された条件に一致する接受ステータスレコードを削除（DELETE）します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
    
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM accept_status")
            ' WHERE is always appended here, unlike in the select and count methods, so the caller
            ' is expected to pass a condition.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            
            DataHandler.Delete(sql.ToString())
            ' Cache invalidation happens once, whatever the number of rows removed.
            Cache.Invalidate(Domains.Accept_status)
        End Sub
        
        
        ''' <summary>
        ''' 接受ステータステーブルの未削除の全レコード数を求めます。
        ''' </summary>
        Public Shared Function CountAll() As Integer
    
            ' This counts the same rows GetTable returns, namely those whose data_state is not
            ' Deleted.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
    
        ''' <summary>
        ''' WHERE 句で指定された条件に一致する接受ステータスレコード数を求めます。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    
            ' With an empty condition every row is counted, deleted ones included, so CountAll and
            ' CountByWhere("") can differ.
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM accept_status ")
    
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
    
            ' The single scalar from COUNT(*) is returned as the method's Integer result.
            Return DataHandler.GetScalar(sql.ToString())
        End Function
        
        ''' <summary>
        ''' 新しい ID を求めます。
        ''' </summary>
        Public Shared Function GetNewID() As Integer
    
            Dim sql As New StringBuilder
            ' NEXTVAL is the PostgreSQL sequence function; every call advances the sequence, so an
            ' id fetched but never inserted is skipped for good.
            sql.Append("SELECT NEXTVAL('accept_status_accept_status_id_seq')")
    
            Return DataHandler.GetScalar(sql.ToString())
        End Function

        ''' <summary>
        ''' 新しい接受ステータスの表示順を求めます。
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder

            ' The next order number is one more than the current maximum; for live rows with seq
            ' 1, 3 and 5 the result is 6, and with no live rows COALESCE turns the null MAX into
            ' 0, giving 1.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM accept_status")
            ' Only rows that are not Deleted are considered, so a seq held by a deleted row can be
            ' returned again.
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

            Return DataHandler.GetScalar(sql.ToString())
        End Function

        ''' <summary>
        ''' 未削除の接受ステータスレコードを全件取得し、Accept_status のコレクションを返します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Accept_status)

            ' The ORDER BY rides inside the condition text, giving non-deleted statuses sorted by
            ' seq.
            Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
        '''<summary>
        '''有効期限内の接受ステータスをすべて求めます。 
        '''</summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of FENDAZA.Business.Accept_status)

            Dim sql As New StringBuilder

            ' A null expire_date means the status never expires; a status whose expire_date equals
            ' reference_date is still included, because the comparison is >=.
            sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' Sorting by seq is added to the condition text, so GetByWhere returns the valid
            ' statuses in display order.
            sql.Append(String.Format(" ORDER BY seq"))

            ' The finished condition goes to GetByWhere, which supplies the SELECT and WHERE
            ' keywords.
            Return GetByWhere(sql.ToString)

        End Function


    End Class 
    ' END CLASS DEFINITION Accept_statusManager
     
End Namespace
