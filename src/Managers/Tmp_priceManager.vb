Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Managers
Public NotInheritable Class Tmp_priceManager

#Region " Single "
    ''' <summary>
    ''' 指定主キーに該当するデータを取得します.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal tmp_price_id As Integer) As Tmp_price

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        ' Builds the lookup for one price row; rows whose data_state equals DataState.Deleted are
        ' excluded, so a logically deleted id gives the same result as an id that does not exist.
        sql.Append("SELECT * FROM tmp_price WHERE ")
        sql.Append(String.Format("tmp_price_id = {0}", Utility.ToSqlValue(tmp_price_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        '--- データの取得
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Nothing is returned rather than an empty object, so callers must check for Nothing
        ' before using the result.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        '--- 戻り値の設定
        Dim dr As DataRow = dt.Rows(0)

        Dim biz As New Tmp_price

        ' Each column goes through a Utility helper: the integer columns through NullToZero, Price
        ' through NullToZeroD and the two dates through NullToDate. This mapping is repeated in
        ' GetByWhere and GetTableByWhere, so a new column must be added in all three places.
        biz.Tmp_price_id = Utility.NullToZero(dr("Tmp_price_id"))
        biz.Treatment_goods_kbn = Utility.NullToZero(dr("Treatment_goods_kbn"))
        biz.Treatment_goods_id = Utility.NullToZero(dr("Treatment_goods_id"))
        biz.Price = Utility.NullToZeroD(dr("Price"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = Utility.NullToZero(dr("Data_state"))
        Return biz
    End Function
#End Region

#Region " Select "
    ''' <summary>
    ''' 全てのデータを取得する.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Tmp_price)
        ' Lists the non-deleted rows by passing a data_state filter to GetByWhere. That method
        ' adds no filter of its own.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された条件に該当するデータを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Tmp_price)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tmp_price")
        ' An empty whereSQL leaves out the WHERE clause entirely, so every row is returned,
        ' including logically deleted ones. A Nothing argument throws on .Length before any query
        ' runs. The condition text is appended exactly as given, so it must already be a complete
        ' SQL expression.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        '--- データの取得
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        '--- 戻り値の設定
        Dim list As New List(Of Tmp_price)
        Dim biz As Tmp_price
        ' One Tmp_price is created per returned row. No rows gives an empty list, not Nothing.
        For Each dr As DataRow In dt.Rows
            biz = New Tmp_price

            biz.Tmp_price_id = Utility.NullToZero(dr("Tmp_price_id"))
            biz.Treatment_goods_kbn = Utility.NullToZero(dr("Treatment_goods_kbn"))
            biz.Treatment_goods_id = Utility.NullToZero(dr("Treatment_goods_id"))
            biz.Price = Utility.NullToZeroD(dr("Price"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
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
    ''' 全てのデータをTableクラスで取得する.
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Tmp_priceTable
        ' Uses the same non-deleted filter as GetAll, but the result is the typed Tmp_priceTable
        ' instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定された条件に該当するデータをTableクラスで取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Tmp_priceTable

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM tmp_price")

        ' The WHERE handling is the same as in GetByWhere: an empty string gives all rows,
        ' including deleted ones.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        '--- データの取得
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        '--- 戻り値の設定
        Dim table As New Tmp_priceTable
        Dim row As Tmp_priceRow
        For Each dr As DataRow In dt.Rows
            ' Rows are created from the typed table and must be added with AddTmp_priceRow below.
            ' A row made by NewTmp_priceRow does not belong to the table until it is added.
            row = table.NewTmp_priceRow

            row.Tmp_price_id = Utility.NullToZero(dr("Tmp_price_id"))
            row.Treatment_goods_kbn = Utility.NullToZero(dr("Treatment_goods_kbn"))
            row.Treatment_goods_id = Utility.NullToZero(dr("Treatment_goods_id"))
            row.Price = Utility.NullToZeroD(dr("Price"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))

            table.AddTmp_priceRow(row)
        Next
        Return table
    End Function
#End Region

#Region " Insert "
    ''' <summary>
    ''' データの登録
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Tmp_price)

        '--- 登録値の設定チェック
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        ' The statement lists tmp_price_id explicitly, so the caller must set the id before
        ' calling Insert, for example from GetNewID. The INSERT is built only after biz.IsValid
        ' passes. If it fails, the broken rules are thrown and nothing reaches the database.
        sql.Append("INSERT INTO tmp_price (")
        sql.Append("tmp_price_id")
        sql.Append(",treatment_goods_kbn")
        sql.Append(",treatment_goods_id")
        sql.Append(",price")
        sql.Append(",base_id")

        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The VALUES list must stay in the same order as the column list above. For each column,
        ' the text that Utility.ToSqlValue returns is concatenated into the statement.
        sql.Append(Utility.ToSqlValue(biz.Tmp_price_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_goods_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Treatment_goods_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Price))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))

        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        '--- データの登録
        DataHandler.Insert(sql.ToString)
    End Sub
#End Region

#Region " Update "
    ''' <summary>
    ''' データの変更
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Tmp_price)

        '--- 登録値の設定チェック
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        ' Every column except the key is overwritten, including create_date and create_user_id.
        ' The caller must therefore pass an object that still holds the original creation values,
        ' for example one loaded with GetByPrimaryKey.
        sql.Append("UPDATE tmp_price SET ")
        sql.AppendLine(String.Format("treatment_goods_kbn = {0}", Utility.ToSqlValue(biz.Treatment_goods_kbn)))
        sql.AppendLine(String.Format(", treatment_goods_id = {0}", Utility.ToSqlValue(biz.Treatment_goods_id)))
        sql.AppendLine(String.Format(", price = {0}", Utility.ToSqlValue(biz.Price)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))

        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is matched only by tmp_price_id, and data_state is not checked. This means an
        ' update can also change a logically deleted row, including its data_state.
        sql.Append(String.Format(" WHERE tmp_price_id = {0}", Utility.ToSqlValue(biz.Tmp_price_id)))

        '--- データの登録
        DataHandler.Update(sql.ToString)
    End Sub
#End Region

#Region " Delete "
    ''' <summary>
    ''' 指定された主キーに該当するデータを削除する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal tmp_price_id As Integer)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        ' This is a physical delete. The row is removed regardless of data_state, unlike
        ' LogicalDeleteByTreatmentGoods, which only marks rows as deleted.
        sql.Append("DELETE FROM tmp_price WHERE ")
        sql.Append(String.Format("tmp_price_id = {0}", Utility.ToSqlValue(tmp_price_id)))

        '--- データの削除
        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' 指定されたキーに該当するデータを削除する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM tmp_price")
        ' Unlike the select and count methods, WHERE is always added here, so whereSQL must
        ' contain a condition for the statement to be complete.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        '--- データの削除
        DataHandler.Delete(sql.ToString)
    End Sub
#End Region

#Region " Count "
    ''' <summary>
    ''' 全件数をカウントする
    ''' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts only rows that are not logically deleted, which matches what GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定した条件の件数をカウントする
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        ' The same empty-string rule as GetByWhere applies: no condition counts every row in the
        ' table. The trailing space before WHERE is harmless.
        sql.Append("SELECT COUNT(*) FROM tmp_price ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The scalar returned by COUNT(*) is converted with CInt, so the count is returned as an
        ' Integer.
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region

#Region " 新しいIDの取得 "
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call and the value is not given back.
        ' An id that is fetched but never inserted is therefore skipped, and two callers never
        ' receive the same id.
        sql.Append("SELECT NEXTVAL('tmp_price_tmp_price_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region

#Region " LogicalDelete "
    ''' <summary>
    ''' データの変更(TreatmentGoods単位）
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub LogicalDeleteByTreatmentGoods(ByVal treatment_goods_kbn As TreatmentGoods, _
        ByVal update_date As DateTime, _
        ByVal update_user_id As Integer)

        '--- 実行パラメータの設定
        Dim sql As New StringBuilder
        ' Marks all rows of one treatment_goods_kbn as deleted and stamps them with the given
        ' update date and user. The other columns are left untouched.
        sql.Append("UPDATE tmp_price SET ")
        sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
        sql.Append(String.Format(" WHERE treatment_goods_kbn = {0}", Utility.ToSqlValue(treatment_goods_kbn)))
        ' Rows that are already deleted are excluded, so their earlier update_date and
        ' update_user_id are kept. Example: if two of five rows for a kbn are already deleted,
        ' only the other three are changed.
        sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        '--- データの登録
        DataHandler.Update(sql.ToString)
    End Sub
#End Region

#Region " Select ByParent "
    ''' <summary>
    ''' 指定された条件に該当するデータを取得する
    ''' </summary>
    <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByTreatmentGoodsList(treatment_goods_kbn As TreatmentGoods) As List(Of Tmp_price)
        '--- 検索条件の設定
        Dim sql As New Text.StringBuilder
        ' Only the condition is built here. It becomes "treatment_goods_kbn = k AND data_state <>
        ' d", and GetByWhere puts "SELECT * FROM tmp_price WHERE " in front of it.
        sql.Append(String.Format("treatment_goods_kbn = {0}", Utility.ToSqlValue(treatment_goods_kbn)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        ' The non-deleted filter is included explicitly because GetByWhere does not add one
        ' itself.
        Return GetByWhere(sql.ToString)
    End Function
#End Region

End Class
End Namespace
