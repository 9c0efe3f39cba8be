Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers

  ''' <summary>
  ''' Stock_historyManager
  '''		stock_historyテーブル操作クラス
  ''' </summary>
  ''' <remarks>
  ''' Insert, Update の際に IBusinessObject を継承したデータクラスの IsValid をチェックして、
  ''' 値エラーがあるときは InvalidBusinessObjectException を発生する。
  ''' </remarks>
  ''' <history>
  ''' 2008/03/27	Code Generator による 初回作成
  ''' 2008/08/17	Code Generator から出力
  ''' 2011/01/25	Update処理時のSQLをテキスト連結に変更
  ''' </history>
  Public NotInheritable Class Stock_historyManager


#Region "Methods- Selects"

    ''' <summary>
    ''' Stock_history オブジェクトを取得する
    ''' </summary>
    ''' <param name="stock_history_id">PK指定の stock_history_id を取得する</param>
    ''' <returns>1レコードのデータ内容を反映する Stock_history オブジェクトを返す。該当レコードがないときは null を返す。</returns>
    ''' <history>
    ''' 2008/02/15	Code Generator による 初回作成
    ''' 2008/05/01	不要行削除
    ''' </history>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetByPrimaryKey(ByVal stock_history_id As Int32) As Stock_history

      'オブジェクト作成
      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' Logically deleted rows are filtered out here, so a record that still exists physically but
      ' has data_state Deleted comes back as Nothing, the same as a missing key.
      strSQL.Append("SELECT * FROM stock_history WHERE ")

      ' Both the key and the DataState value pass through Utility.ToSqlValue and are spliced into
      ' the SQL text; no parameters are used anywhere in this class.
      strSQL.Append(String.Format("stock_history_id = {0}", _
                                   Utility.ToSqlValue(stock_history_id)))
      strSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

      ' A key matching no row, or only a logically deleted row, gives an empty table, and the
      ' caller gets Nothing instead of an object.
      If dt.Rows.Count = 0 Then
        Return Nothing
      End If

      Dim dr As DataRow
      ' Only the first row is read, since stock_history_id is the primary key and at most one row
      ' can match.
      dr = dt.Rows(0)
      '-------------------------------------------------------------------------
      ' データ取り出し
      '-------------------------------------------------------------------------
      Dim biz As New Stock_history

      ' The same thirteen-field mapping is repeated in GetByWhere and GetTableByWhere; a new or
      ' renamed column must be changed in all three places. Database NULLs are turned into
      ' defaults by the Utility.NullTo helpers before being stored on the object.
      biz.Stock_history_id = Utility.NullToZero(dr("Stock_history_id"))
      biz.Goods_id = Utility.NullToZero(dr("Goods_id"))
      biz.Inout_date = Utility.NullToDate(dr("Inout_date"))
      ' The stored integer is cast straight to the InoutKbn enum. This value also drives the
      ' signed sums in GetStock and GetStockList.
      biz.Inout_kbn = DirectCast(Utility.NullToZero(dr("Inout_kbn")), InoutKbn)
      biz.Order_count = Utility.NullToZero(dr("Order_count"))
      biz.Reason = Utility.NullToString(dr("Reason"))
      biz.Account_line_id = Utility.NullToZero(dr("Account_line_id"))
      biz.Base_id = Utility.NullToZero(dr("Base_id"))
      biz.Create_date = Utility.NullToDate(dr("Create_date"))
      biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      biz.Update_date = Utility.NullToDate(dr("Update_date"))
      biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      ' The data_state column is read back into the DataState enum. It is the column that the read
      ' methods compare against DataState.Deleted.
      biz.Data_state = DirectCast(Utility.NullToZero(dr("Data_state")), DataState)

      Return biz
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetAll() As List(Of Stock_history)
      ' The condition also carries the ORDER BY clause, which works because GetByWhere appends
      ' whereSQL verbatim after WHERE. The ordering column seq is used only for sorting and is not
      ' mapped onto the object.
      Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定条件にマッチするすべてのデータオブジェクトを返す
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Stock_history)

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' No column list is given, so the mapping below depends on the column names returned by
      ' SELECT *.
      strSQL.Append("SELECT * FROM stock_history")

      ' whereSQL must not be Nothing, or .Length throws. An empty string reads every row,
      ' including logically deleted ones.
      If whereSQL.Length > 0 Then
        ' WHERE SQLは 指定があるときのみ
        strSQL.Append(" WHERE ")
        ' The caller's text is inserted unchanged, so it may include ORDER BY or other clauses
        ' after the condition, as GetAll and GetByFuture do.
        strSQL.Append(whereSQL)
      End If

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

      '-------------------------------------------------------------------------
      ' データ取り出し
      '-------------------------------------------------------------------------
      Dim list As New List(Of Stock_history)

      ' データ集合から1レコードずつ取得
      For Each dr As DataRow In dt.Rows

        ' A fresh object is built for each row, so every list entry is independent of the others.
        Dim biz As New Stock_history

        biz.Stock_history_id = Utility.NullToZero(dr("Stock_history_id"))
        biz.Goods_id = Utility.NullToZero(dr("Goods_id"))
        biz.Inout_date = Utility.NullToDate(dr("Inout_date"))
        biz.Inout_kbn = DirectCast(Utility.NullToZero(dr("Inout_kbn")), InoutKbn)
        biz.Order_count = Utility.NullToZero(dr("Order_count"))
        biz.Reason = Utility.NullToString(dr("Reason"))
        biz.Account_line_id = Utility.NullToZero(dr("Account_line_id"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = DirectCast(Utility.NullToZero(dr("Data_state")), DataState)

        list.Add(biz)
      Next

      ' No matching rows gives an empty list, never Nothing.
      Return list
    End Function


    ''' <summary>
    ''' Stock_history テーブルオブジェクトを取得する
    ''' </summary>
    ''' <returns>複数行のテーブルオブジェクト</returns>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetTable() As Stock_historyTable
      ' This applies the same default filter and ordering as GetAll, but the result is a typed
      ' table instead of a list of objects.
      Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定条件にマッチするすべてのデータオブジェクトを返す
    ''' </summary>
    ''' <param name="whereSQL">Where節</param>
    ''' <returns>Where条件に一致するデータ行を表す Stock_historyTable オブジェクト</returns>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Stock_historyTable

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' This builds the same query as GetByWhere, with the same whereSQL rules: it must not be
      ' Nothing, an empty string reads all rows, and the text is appended verbatim.
      strSQL.Append("SELECT * FROM stock_history")

      If whereSQL.Length > 0 Then
        ' WHERE SQLは 指定があるときのみ
        strSQL.Append(" WHERE ")
        strSQL.Append(whereSQL)
      End If

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

      '-------------------------------------------------------------------------
      ' データ取り出し
      '-------------------------------------------------------------------------
      Dim result As New Stock_historyTable

      ' データ集合から1レコードずつ取得
      For Each dr As DataRow In dt.Rows

        Dim row As Stock_historyRow

        ' The row is created by the result table itself so that it carries that table's schema. It
        ' must then be added back to the same table.
        row = result.NewStock_historyRow()

        row.Stock_history_id = Utility.NullToZero(dr("Stock_history_id"))
        row.Goods_id = Utility.NullToZero(dr("Goods_id"))
        row.Inout_date = Utility.NullToDate(dr("Inout_date"))
        row.Inout_kbn = DirectCast(Utility.NullToZero(dr("Inout_kbn")), InoutKbn)
        row.Order_count = Utility.NullToZero(dr("Order_count"))
        row.Reason = Utility.NullToString(dr("Reason"))
        row.Account_line_id = Utility.NullToZero(dr("Account_line_id"))
        row.Base_id = Utility.NullToZero(dr("Base_id"))
        row.Create_date = Utility.NullToDate(dr("Create_date"))
        row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        row.Update_date = Utility.NullToDate(dr("Update_date"))
        row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        row.Data_state = DirectCast(Utility.NullToZero(dr("Data_state")), DataState)

        ' Rows are added in the order the query returned them, so any ORDER BY inside whereSQL is
        ' kept.
        result.AddStock_historyRow(row)
      Next

      Return result
    End Function

#End Region


#Region "Methods- Inserts"

    ''' <summary>
    ''' Stock_history オブジェクトを データベースに登録する
    ''' </summary>
    ''' <param name="biz">保存するデータを含む Stock_history オブジェクト</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Stock_history)

      ' オブジェクトの正当性チェック
      If Not biz.IsValid Then
        ' 値が正しくない時は例外を発生
        Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
      End If

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder

      ' The column list and the VALUES list below must stay in the same order, because values are
      ' matched to columns by position.
      strSQL.Append("INSERT INTO stock_history (")
      strSQL.Append("stock_history_id")
      strSQL.Append(",goods_id")
      strSQL.Append(",inout_date")
      strSQL.Append(",inout_kbn")
      strSQL.Append(",order_count")
      strSQL.Append(",reason")
      strSQL.Append(",account_line_id")
      strSQL.Append(",base_id")
      strSQL.Append(",create_date")
      strSQL.Append(",create_user_id")
      strSQL.Append(",update_date")
      strSQL.Append(",update_user_id")
      strSQL.Append(",data_state")
      strSQL.Append(")")
      strSQL.Append(" VALUES (")
      ' The primary key is taken from the object as given. Callers are expected to fill it
      ' beforehand, for example from GetNewID.
      strSQL.Append(Utility.ToSqlValue(biz.Stock_history_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Goods_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Inout_date))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Inout_kbn))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Order_count))
      ' Reason is the only free-text field, and it is formatted by Utility.ToSqlValue like the
      ' other values.
      strSQL.Append(", " & Utility.ToSqlValue(biz.Reason))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Account_line_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
      strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
      strSQL.Append(")")

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      DataHandler.Insert(strSQL.ToString())
    End Sub

#End Region


#Region "Methods- Updates"

    ''' <summary>
    ''' Stock_history オブジェクトの内容で、データベースを更新する
    ''' </summary>
    ''' <param name="biz">保存するデータを含む Stock_history オブジェクト</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Stock_history)

      ' オブジェクトの正当性チェック
      If Not biz.IsValid Then
        ' 値が正しくない時は例外を発生
        Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
      End If

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' Every column except the key is overwritten, including create_date and create_user_id.
      ' Callers should therefore start from a loaded record, such as one from GetByPrimaryKey, to
      ' keep the original creation values.
      strSQL.Append("UPDATE stock_history SET ")
      ' AppendLine puts a line break after each SET item; SQL treats the break as whitespace. The
      ' commas lead each following line so that the last item needs no trailing separator.
      strSQL.AppendLine(String.Format("goods_id = {0}", Utility.ToSqlValue(biz.Goods_id)))
      strSQL.AppendLine(String.Format(", inout_date = {0}", Utility.ToSqlValue(biz.Inout_date)))
      strSQL.AppendLine(String.Format(", inout_kbn = {0}", Utility.ToSqlValue(biz.Inout_kbn)))
      strSQL.AppendLine(String.Format(", order_count = {0}", Utility.ToSqlValue(biz.Order_count)))
      strSQL.AppendLine(String.Format(", reason = {0}", Utility.ToSqlValue(biz.Reason)))
      strSQL.AppendLine(String.Format(", account_line_id = {0}", Utility.ToSqlValue(biz.Account_line_id)))
      strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
      strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
      strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
      strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
      strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
      strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
      ' The row is matched only on stock_history_id, not on data_state, so a logically deleted row
      ' can still be updated.
      strSQL.Append(String.Format(" WHERE stock_history_id = {0}",
                                   Utility.ToSqlValue(biz.Stock_history_id)))

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      DataHandler.Update(strSQL.ToString())
    End Sub

#End Region


#Region "Methods- Deletes"

    ''' <summary>
    ''' Stock_history オブジェクトに該当するデータレコードをデータベースから削除する
    ''' </summary>
    ''' <param name="stock_history_id">削除される stock_history_id</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal stock_history_id As Int32)

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' This is a physical delete. It removes the row even though the read methods only hide rows
      ' whose data_state is Deleted.
      strSQL.Append("DELETE FROM stock_history WHERE ")

      strSQL.Append(String.Format("stock_history_id = {0}", Utility.ToSqlValue(stock_history_id)))

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      DataHandler.Delete(strSQL.ToString())
    End Sub

    ''' <summary>
    ''' 指定条件に一致するレコードの削除
    ''' </summary>
    ''' <param name="whereSQL">削除対象を表す条件節</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      strSQL.Append("DELETE FROM stock_history")
      ' WHERE is always appended, unlike in GetByWhere, so whereSQL must contain a real condition
      ' for the statement to be well formed.
      strSQL.Append(String.Format(" WHERE {0}", whereSQL))

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      DataHandler.Delete(strSQL.ToString())

    End Sub


#End Region


#Region "Methods- Count"

    ''' <summary>
    ''' Stock_historyテーブルに登録されているレコード件数（論理削除されたものを含まず）を返す
    ''' </summary>
    ''' <returns>stock_historyテーブルのレコード件数</returns>
    ''' <remarks>一覧画面でのページング等での使用を想定</remarks>
    Public Shared Function CountAll() As Integer
      ' The Deleted check is quoted here, as in GetAll and GetTable, while GetStock and the
      ' methods after it compare data_state unquoted.
      Return CountByWhere(String.Format("data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' 指定条件にマッチするデータレコード件数を返す
    ''' </summary>
    ''' <param name="whereSQL">Where節</param>
    ''' <returns>Where条件にマッチするstock_historyレコードの件数</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' Counting is done by fetching the full result set and taking its row count, not by
      ' COUNT(*). The cost therefore grows with the number of matching rows.
      strSQL.Append("SELECT * FROM stock_history ")

      ' An empty whereSQL counts every row, including logically deleted ones. Nothing throws on
      ' .Length.
      If whereSQL.Length > 0 Then
        ' WHERE SQLは 指定があるときのみ
        strSQL.Append(" WHERE ")
        strSQL.Append(whereSQL)
      End If

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

      ' The rows themselves are discarded; only their number is returned.
      Return dt.Rows.Count
    End Function

#End Region


#Region "Methods- etc"

    ''' <summary>
    ''' Stock_history テーブルに新規に登録する際の適切なPKを返す。
    ''' </summary>
    ''' <returns>新規PK値</returns>
    Public Shared Function GetNewID() As Int32

      '-------------------------------------------------------------------------
      ' SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder

      ' NEXTVAL is a PostgreSQL sequence call. It advances the sequence on every call, so an ID
      ' that is fetched but never inserted leaves a gap.
      strSQL.Append("SELECT NEXTVAL('stock_history_stock_history_id_seq')")

      '-------------------------------------------------------------------------
      ' SQL文 実行
      '-------------------------------------------------------------------------
      Return DataHandler.GetScalar(strSQL.ToString())
    End Function

    ''' <summary>
    ''' 指定の年月の棚卸在庫数を取得する
    ''' </summary>
    ''' <param name="goods_id">goods_id</param>
    ''' <param name="date">inout_date</param>
    ''' <param name="stock_count">stock_count</param>
    ''' <param name="last_inout_date">last_inout_date</param>
    ''' <param name="account_id">account_id　※任意</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Sub GetStock(ByVal goods_id As Integer _
       , ByVal [date] As Date _
       , ByRef stock_count As Decimal _
       , ByRef last_inout_date As Date _
       , Optional ByVal account_id As Integer = 0)

      ' The ByRef outputs are reset first, so the caller never sees values from a previous call,
      ' even if the query returns no row.
      stock_count = 0
      ' Nothing for a Date is Date.MinValue in Visual Basic, so this is the value left when no
      ' matching history exists.
      last_inout_date = Nothing

      '-------------------------------------------------------------------------
      'SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder()

      strSQL.Append("SELECT")
      ' The sum is signed: rows whose inout_kbn equals InoutKbn.StockIn add order_count, and every
      ' other kind subtracts it. For example, stock-in rows of 10 and 5 plus one other row of 3
      ' give 10 + 5 - 3 = 12. COALESCE turns a NULL order_count into 0.
      strSQL.Append(String.Format(" SUM(COALESCE(CASE WHEN inout_kbn = {0} THEN order_count ELSE (order_count * -1) END, 0)) AS stock_count", _
                                   Utility.ToSqlValue(InoutKbn.StockIn)))
      ' The latest movement date is taken over the same filtered rows as the sum.
      strSQL.Append(", MAX(inout_date) AS last_inout_date")
      strSQL.Append(" FROM stock_history")
      strSQL.Append(String.Format(" WHERE goods_id = {0}", _
                                   Utility.ToSqlValue(goods_id)))
      ' Comparing a Date with Nothing tests for Date.MinValue. Passing the default date drops the
      ' upper bound and sums the entire history of the goods.
      If [date] <> Nothing Then
        ' The bound is inclusive, so movements on the given date itself are counted.
        strSQL.Append(String.Format(" AND inout_date <= {0}", _
                                     Utility.ToSqlValue([date])))
      End If
      strSQL.Append(String.Format(" AND data_state <> {0}", _
                                   Utility.ToSqlValue(DataState.Deleted)))
      ' A nonzero account_id removes this goods' history rows whose account_line_id belongs to
      ' that account's non-deleted account_line rows. This lets a caller compute stock without the
      ' account's own effect. Zero, the default, disables the filter.
      If account_id <> 0 Then
        strSQL.Append(" AND account_line_id NOT IN (SELECT account_line_id")
        strSQL.Append(" FROM account_line")
        strSQL.Append(String.Format(" WHERE account_id = {0}", _
                                     Utility.ToSqlValue(account_id)))
        strSQL.Append(String.Format(" AND goods_id = {0}", _
                                     Utility.ToSqlValue(goods_id)))
        strSQL.Append(String.Format(" AND data_state <> {0})", _
                                     Utility.ToSqlValue(DataState.Deleted)))
      End If


      'SQL文実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

      'データ取り出し
      '-------------------------------------------------------------------------
      If dt.Rows.Count > 0 Then

        ' An aggregate without GROUP BY yields one row even when nothing matches. Its columns are
        ' then NULL and pass through the NullTo helpers.
        Dim dr As DataRow = dt.Rows(0)

        stock_count = Utility.NullToZero(dr("stock_count"))
        last_inout_date = Utility.NullToDate(dr("last_inout_date"))

      End If

    End Sub


    ''' <summary>
    ''' 指定の年月の棚卸在庫数を取得する
    ''' </summary>
    ''' <param name="goods_id">goods_id</param>
    ''' <param name="date">inout_date</param>
    ''' <param name="stock_count">stock_count</param>
    ''' <param name="lastDateDic">lastDateDic</param>
    ''' <param name="account_id">account_id　※任意</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Sub GetStock(ByVal goods_id As Integer _
       , ByVal [date] As Date _
       , ByRef stock_count As Decimal _
       , ByRef lastDateDic As Dictionary(Of Integer, Date) _
       , Optional ByVal account_id As Integer = 0)

      stock_count = 0
      ' The ByRef dictionary is replaced, not cleared, so any dictionary the caller passed in is
      ' left untouched.
      lastDateDic = New Dictionary(Of Integer, Date)

      '-------------------------------------------------------------------------
      'SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder()

      strSQL.Append("SELECT")
      ' Unlike the other overload, this query groups by inout_kbn, giving one row per movement
      ' kind. Each row holds its own signed subtotal and latest date.
      strSQL.Append(" inout_kbn io_kbn")
      strSQL.Append(",MAX(inout_date) io_date")
      strSQL.Append(String.Format(",SUM(COALESCE(CASE WHEN inout_kbn = {0} THEN order_count ELSE (order_count * -1) END, 0)) AS stock_count", _
                                  Utility.ToSqlValue(InoutKbn.StockIn)))
      strSQL.Append(" FROM stock_history")
      strSQL.Append(String.Format(" WHERE goods_id = {0}", _
                                  Utility.ToSqlValue(goods_id)))
      If [date] <> Nothing Then
        strSQL.Append(String.Format(" AND inout_date <= {0}", _
                                    Utility.ToSqlValue([date])))
      End If
      strSQL.Append(String.Format(" AND data_state <> {0}", _
                                  Utility.ToSqlValue(DataState.Deleted)))
      If account_id <> 0 Then
        strSQL.Append(" AND account_line_id NOT IN (SELECT account_line_id")
        strSQL.Append(" FROM account_line")
        strSQL.Append(String.Format(" WHERE account_id = {0}", _
                                    Utility.ToSqlValue(account_id)))
        strSQL.Append(String.Format(" AND goods_id = {0}", _
                                    Utility.ToSqlValue(goods_id)))
        strSQL.Append(String.Format(" AND data_state <> {0})", _
                                    Utility.ToSqlValue(DataState.Deleted)))
      End If
      ' Because of the grouping, each inout_kbn value appears at most once, so the Add call below
      ' never meets a duplicate key.
      strSQL.Append(" GROUP BY inout_kbn")


      'SQL文実行
      '-------------------------------------------------------------------------
      Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
      ' Only kinds 1, 2 and 3 get an entry in lastDateDic. A kind outside this array still adds to
      ' stock_count but records no date.
      Dim kbnAry() As Integer = _
        New Integer(2) {1 _
                      , 2 _
                      , 3}

      'データ取り出し
      '-------------------------------------------------------------------------
      For Each dr As DataRow In dt.Rows

        ' Adding the per-kind subtotals gives the same total as the ungrouped overload. For
        ' example, a StockIn group of +15 and another kind of -3 give 12.
        stock_count += Utility.NullToZero(dr("stock_count"))

        If kbnAry.Contains(Utility.NullToZero(dr("io_kbn"))) Then
          ' The key is the raw io_kbn value from the row, converted to Integer for the dictionary.
          lastDateDic.Add(dr("io_kbn"), _
                          Utility.NullToDate(dr("io_date")))
        End If

      Next

    End Sub

    ''' <summary>
    ''' 指定の年月の在庫一覧を取得する
    ''' </summary>
    ''' <param name="date">inout_date</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetStockList(ByVal [date] As Date) As List(Of StockList)

      '-------------------------------------------------------------------------
      'SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      ' The list is returned even when empty, so callers always get a list rather than Nothing.
      Dim retList As New List(Of StockList)

      strSQL.Append("SELECT")
      ' This uses the same signed StockIn formula as GetStock, but grouped by goods_id, so each
      ' entry is one goods' balance. There is no account filter here.
      strSQL.Append(String.Format(" goods_id, " & _
                                  " SUM(COALESCE(CASE WHEN inout_kbn = {0} THEN order_count ELSE (order_count * -1) END, 0)) AS stock_count", _
                                  Utility.ToSqlValue(InoutKbn.StockIn)))
      strSQL.Append(" FROM stock_history")
      strSQL.Append(String.Format(" WHERE data_state <> {0}", _
                                    Utility.ToSqlValue(DataState.Deleted)))
      ' Passing the default Date (Date.MinValue) drops the date bound and totals the full history.
      ' Otherwise the inclusive bound matches GetStock.
      If [date] <> Nothing Then
        strSQL.Append(String.Format(" AND inout_date <= {0}", _
                                     Utility.ToSqlValue([date])))
      End If
      strSQL.Append(" GROUP BY goods_id")


      'SQL文実行
      '-------------------------------------------------------------------------
      Dim dr As DbDataReader
      ' StockList is a Structure, so each retList.Add stores a copy. Reusing r for every row
      ' therefore does not overwrite earlier entries.
      Dim r As StockList

      dr = DataHandler.GetDataReader(strSQL.ToString())

      ' A Nothing reader yields an empty list instead of an error.
      If dr Is Nothing Then
        Return retList
      End If

      Do While dr.Read

        r.goods_id = Utility.NullToZero(dr("goods_id"))
        r.stock_count = Utility.NullToZero(dr("stock_count"))

        retList.Add(r)

      Loop
      ' The reader is closed only after the loop has consumed every row.
      dr.Close()

      Return retList

    End Function


    ''' <summary>
    ''' 指定の年月以降の棚卸レコードを日付順で取得
    ''' </summary>
    ''' <param name="goods_id">goods_id</param>
    ''' <param name="date">inout_date</param>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetByFuture(ByVal goods_id As Integer _
       , ByVal [date] As Date) As List(Of Stock_history)

      '-------------------------------------------------------------------------
      'SQL文作成
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder()

      ' The condition is built here and handed to GetByWhere, which prefixes it with WHERE.
      strSQL.Append(String.Format("goods_id = {0}", _
                                   Utility.ToSqlValue(goods_id)))
      If [date] <> Nothing Then
        ' The bound is strict, so it picks up exactly the rows that GetStock with the same date
        ' leaves out.
        strSQL.Append(String.Format(" AND inout_date > {0}", _
                                     Utility.ToSqlValue([date])))
      End If
      strSQL.Append(String.Format(" AND data_state <> {0}", _
                                   Utility.ToSqlValue(DataState.Deleted)))
      ' Sorting on stock_history_id after inout_date gives a fixed order to several movements on
      ' the same day.
      strSQL.Append(" ORDER BY inout_date, stock_history_id")

      Return GetByWhere(strSQL.ToString)

    End Function

    ''' <summary>
    ''' 同一account_line_idのstock_historyを返す
    ''' </summary>
    ''' <param name="account_line_id">同一account_line_id</param>
    ''' <returns>stock_history オブジェクト</returns>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select)> _
    Public Shared Function GetByAccount_line_id(ByVal account_line_id As Integer) As Stock_history

      '-------------------------------------------------------------------------
      'レコード取得
      '-------------------------------------------------------------------------
      Dim strSQL As New StringBuilder
      Dim bizList As List(Of Stock_history)

      strSQL.Append(String.Format("account_line_id = {0}", _
                                   Utility.ToSqlValue(account_line_id)))
      strSQL.Append(String.Format(" AND data_state <> {0}", _
                                   Utility.ToSqlValue(DataState.Deleted)))

      ' This reuses GetByWhere, so the mapping and the empty-list behaviour are shared with it.
      bizList = GetByWhere(strSQL.ToString)

      If bizList.Count = 0 Then
        Return Nothing
      Else
        ' If several non-deleted rows share the account_line_id, the first returned is used. With
        ' no ORDER BY, which row comes first is not fixed.
        Return bizList(0)
      End If

    End Function

#End Region
    ''' <summary>
    ''' StockList is a value type that holds one goods' balance as computed by GetStockList.
    ''' </summary>
    Public Structure StockList
      Public goods_id As Integer
      Public stock_count As Decimal
    End Structure
  End Class

End Namespace
