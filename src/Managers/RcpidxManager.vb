Namespace Managers
''' <summary>
''' Data access for the rcpidx table, all through shared methods. Each method builds a SQL string
''' and hands it to Common.DataHandler. Reads come back either as a generic list of business
''' entities or as a typed RcpidxTable.
''' </summary>
Public NotInheritable Class RcpidxManager

  ''' <summary>
  ''' No state is held, so callers use the shared members directly and never need an instance.
  ''' </summary>
  Public Sub New()
  End Sub


  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルを取得
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
  Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Rcpidx)
    '** WHERE句
    Dim whereSQL As String = String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted))

    ' The condition data_state <> (Deleted) is delegated to GetByWhere, so the list holds only
    ' rows not marked Deleted; rows removed with DELETE are gone entirely.
    Return GetByWhere(whereSQL)
  End Function

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルを取得する
  ''' </summary>
  ''' <param name="whereSQL"></param>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
  Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Rcpidx)
    ' The statement is built by appending text. With whereSQL "ri_grp_code = 'A'" the result is
    ' "SELECT * FROM rcpidx WHERE ri_grp_code = 'A'". With an empty string it is "SELECT * FROM
    ' rcpidx" and every row is read. A Nothing argument fails at the Length check.
    Dim buf As New System.Text.StringBuilder
    '** SELECT
    buf.Append("SELECT * FROM rcpidx")
    '** WHERE句
    If whereSQL.Length > 0 Then
      ' whereSQL is appended exactly as given. The caller must supply a complete SQL condition,
      ' with any literal values already formatted, for example through Common.Utility.ToSqlValue.
      buf.Append(" WHERE ")
      buf.Append(whereSQL)
    End If

    '** SELECT
    Dim tbl As System.Data.DataTable = Common.DataHandler.GetDataTable(buf.ToString)
    '** データ格納用コレクション
    Dim list As New System.Collections.Generic.List(Of FENDAZA.Business.Rcpidx)
    ' The variable is declared once, but a new entity is created on each pass of the loop, so
    ' every list element is a separate object.
    Dim entity As FENDAZA.Business.Rcpidx

    '** データセットからコレクションへ詰め込む
    For Each row As System.Data.DataRow In tbl.Rows
      '** 詰替
      entity = New FENDAZA.Business.Rcpidx

      ' Each column is read by its name and passed through a Common.Utility helper that matches
      ' its type. The six Ri_ columns go through NullToString, the ids and the state through
      ' NullToZero, and the two dates through NullToDate. A missing column raises an error from
      ' the DataRow indexer.
      entity.Ri_own_bunsho = Common.Utility.NullToString(row("Ri_own_bunsho"))
      entity.Ri_bun_cnt = Common.Utility.NullToString(row("Ri_bun_cnt"))
      entity.Ri_setu_cnt = Common.Utility.NullToString(row("Ri_setu_cnt"))
      entity.Ri_prm_code = Common.Utility.NullToString(row("Ri_prm_code"))
      entity.Ri_oya_code = Common.Utility.NullToString(row("Ri_oya_code"))
      entity.Ri_grp_code = Common.Utility.NullToString(row("Ri_grp_code"))
      entity.Base_id = Common.Utility.NullToZero(row("Base_id"))
      entity.Create_date = Common.Utility.NullToDate(row("Create_date"))
      entity.Create_user_id = Common.Utility.NullToZero(row("Create_user_id"))
      entity.Update_date = Common.Utility.NullToDate(row("Update_date"))
      entity.Update_user_id = Common.Utility.NullToZero(row("Update_user_id"))
      ' The column set here must stay in step with the INSERT and UPDATE column lists and with
      ' GetTableByWhere. Otherwise a value written by one method is not read back by the others.
      entity.Data_state = Common.Utility.NullToZero(row("Data_state"))

      ' Rows are added in the order the query returns them. No ORDER BY is given, so that order is
      ' whatever the database returns.
      list.Add(entity)
    Next

    ' If nothing matches, the result is an empty list, not Nothing.
    Return list
  End Function

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルを取得する
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
  Public Shared Function GetTable() As FENDAZA.Schema.RcpidxTable
    '** WHERE句
    Dim whereSQL As String = String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted))

    ' This applies the same not-Deleted filter as GetAll but returns the typed table form, which
    ' suits callers that bind to a DataTable.
    Return GetTableByWhere(whereSQL)
  End Function

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルを取得する
  ''' </summary>
  ''' <param name="whereSQL"></param>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
  Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.RcpidxTable
    ' The SQL is assembled exactly as in GetByWhere. An empty whereSQL reads the whole table, and
    ' the text is appended without change.
    Dim buf As New System.Text.StringBuilder
    '** SELECT
    buf.Append("SELECT * FROM rcpidx")
    '** WHERE句
    If whereSQL.Length > 0 Then
      buf.Append(" WHERE ")
      buf.Append(whereSQL)
    End If

    '** SELECT
    Dim tbl As System.Data.DataTable = Common.DataHandler.GetDataTable(buf.ToString)
    '** データ格納用コレクション
    Dim talbe As New FENDAZA.Schema.RcpidxTable
    ' The loop variable is r, the raw DataRow. row is the typed row being filled; each one comes
    ' from NewRcpidxRow, so it already has the table's schema.
    Dim row As FENDAZA.Schema.RcpidxRow

    '** データセットからコレクションへ詰め込む
    For Each r As System.Data.DataRow In tbl.Rows
      '** 詰替
      row = talbe.NewRcpidxRow

      ' These are the same twelve column conversions as in GetByWhere. A change to one method's
      ' mapping needs the matching change in the other.
      row.Ri_own_bunsho = Common.Utility.NullToString(r("Ri_own_bunsho"))
      row.Ri_bun_cnt = Common.Utility.NullToString(r("Ri_bun_cnt"))
      row.Ri_setu_cnt = Common.Utility.NullToString(r("Ri_setu_cnt"))
      row.Ri_prm_code = Common.Utility.NullToString(r("Ri_prm_code"))
      row.Ri_oya_code = Common.Utility.NullToString(r("Ri_oya_code"))
      row.Ri_grp_code = Common.Utility.NullToString(r("Ri_grp_code"))
      row.Base_id = Common.Utility.NullToZero(r("Base_id"))
      row.Create_date = Common.Utility.NullToDate(r("Create_date"))
      row.Create_user_id = Common.Utility.NullToZero(r("Create_user_id"))
      row.Update_date = Common.Utility.NullToDate(r("Update_date"))
      row.Update_user_id = Common.Utility.NullToZero(r("Update_user_id"))
      row.Data_state = Common.Utility.NullToZero(r("Data_state"))

      ' NewRcpidxRow only creates a detached row. It is not part of the table's Rows until
      ' AddRcpidxRow is called, after all its fields are set.
      talbe.AddRcpidxRow(row)
    Next

    ' The result is a new RcpidxTable filled from the query, separate from the untyped table
    ' returned by DataHandler. No matches gives an empty table.
    Return talbe
  End Function

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの新規登録
  ''' </summary>
  ''' <param name="biz"></param>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Rcpidx)
    '********************************************************************
    ' 入力チェック
    If biz.IsValid = False Then
      ' Validation runs before any SQL is built. An invalid object therefore throws with the text
      ' of its broken rules, and the database is not touched.
      Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If
    '********************************************************************
    '   INSERT処理
    '   1.パラメータに設定された内容をDBに登録します。
    '********************************************************************
    Dim buf As New System.Text.StringBuilder

    '-- INSERT
    buf.Append("INSERT INTO rcpidx (")
    ' The order of the column names must match the VALUES list below, one for one. Adding a column
    ' means adding it in both places at the same position.
    buf.Append("ri_own_bunsho")
    buf.Append(",ri_bun_cnt")
    buf.Append(",ri_setu_cnt")
    buf.Append(",ri_prm_code")
    buf.Append(",ri_oya_code")
    buf.Append(",ri_grp_code")
    buf.Append(",base_id")
    buf.Append(",create_date")
    buf.Append(",create_user_id")
    buf.Append(",update_date")
    buf.Append(",update_user_id")
    buf.Append(",data_state")
    buf.Append(")")
    buf.Append(" VALUES (")
    ' Every value is formatted by ToSqlValue and written straight into the statement text. The
    ' first value has no leading comma; each later one is preceded by ", ".
    buf.Append(Common.Utility.ToSqlValue(biz.Ri_own_bunsho))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Ri_bun_cnt))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Ri_setu_cnt))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Ri_prm_code))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Ri_oya_code))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Ri_grp_code))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
    buf.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
    buf.Append(")")
    '--SQL発行
    Common.DataHandler.Insert(buf.ToString)

  End Sub


  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの更新
  ''' </summary>
  ''' <param name="biz"></param>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(ByVal biz As FENDAZA.Models.Rcpidx)
    '********************************************************************
    ' 入力チェック
    If biz.IsValid = False Then
      ' The same validation gate as Insert applies: an invalid object throws and no UPDATE is
      ' sent.
      Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If
    '********************************************************************
    '   UPDATE処理
    '   1.パラメータに設定された内容をDBに更新します。
    '********************************************************************
    Dim buf As New System.Text.StringBuilder

    '-- UPDATE
    buf.Append("UPDATE rcpidx SET ")
    ' All twelve columns are written from the object, including create_date and create_user_id.
    ' The caller must therefore pass the full current row, not only the changed fields. AppendLine
    ' puts each clause on its own line; the SQL does not depend on that.
    buf.AppendLine(String.Format("ri_own_bunsho = {0}", Common.Utility.ToSqlValue(biz.Ri_own_bunsho)))
    buf.AppendLine(String.Format(", ri_bun_cnt = {0}", Common.Utility.ToSqlValue(biz.Ri_bun_cnt)))
    buf.AppendLine(String.Format(", ri_setu_cnt = {0}", Common.Utility.ToSqlValue(biz.Ri_setu_cnt)))
    buf.AppendLine(String.Format(", ri_prm_code = {0}", Common.Utility.ToSqlValue(biz.Ri_prm_code)))
    buf.AppendLine(String.Format(", ri_oya_code = {0}", Common.Utility.ToSqlValue(biz.Ri_oya_code)))
    buf.AppendLine(String.Format(", ri_grp_code = {0}", Common.Utility.ToSqlValue(biz.Ri_grp_code)))
    buf.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
    buf.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
    buf.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
    buf.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
    buf.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
    buf.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
    ' Rows are matched on ri_own_bunsho together with ri_grp_code, taken from the same object.
    ' Every row with that pair of values receives the new values. Because the SET list writes
    ' those two columns with the same values, they do not change.
    buf.AppendLine(String.Format(" WHERE ri_own_bunsho = {0}", Common.Utility.ToSqlValue(biz.Ri_own_bunsho)))
    buf.AppendLine(String.Format(" AND ri_grp_code = {0}", Common.Utility.ToSqlValue(biz.Ri_grp_code)))
    '--SQL発行
    Common.DataHandler.Update(buf.ToString)

  End Sub

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの削除
  ''' </summary>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete()
    '---------------------------------------------------
    ' 	DELETE処理
    '---------------------------------------------------
    Dim buf As New System.Text.StringBuilder
    '-- DELETE
    buf.Append("DELETE FROM rcpidx")

    '--SQL発行
    Common.DataHandler.Delete(buf.ToString)
  End Sub

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの削除
  ''' </summary>
  ''' <param name="whereSQL"></param>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
    '---------------------------------------------------
    ' 	DELETE処理
    '---------------------------------------------------
    Dim buf As New System.Text.StringBuilder
    '-- DELETE
    buf.Append("DELETE FROM rcpidx")
    ' Unlike the read and count methods, WHERE is always added here. The caller must pass a
    ' non-empty condition so that the statement is complete SQL.
    buf.Append(String.Format(" WHERE {0}", whereSQL))
    '--SQL発行
    Common.DataHandler.Delete(buf.ToString)
  End Sub

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの総数を返す
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Shared Function CountAll() As Integer
    '** WHERE句
    Dim whereSQL As String = String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted))

    ' The count uses the same not-Deleted condition as GetAll and GetTable. CountAll therefore
    ' matches the number of items those methods return, unless rows change between the calls.
    Return CountByWhere(whereSQL)
  End Function

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 発送ヘッダファイルの総数を返す
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    ' This is the same pattern as the select builders. An empty whereSQL counts every row in the
    ' table, including rows marked Deleted.
    Dim buf As New System.Text.StringBuilder
    ' The trailing space followed by " WHERE " gives two spaces in the SQL, which the database
    ' ignores. The result of GetScalar is converted with CInt, so COUNT(*) comes back as an
    ' Integer.
    buf.Append("SELECT COUNT(*) FROM rcpidx ")
    If whereSQL.Length > 0 Then
      buf.Append(" WHERE ")
      buf.Append(whereSQL)
    End If
    '--SQL発行
    Return CInt(Common.DataHandler.GetScalar(buf.ToString))
  End Function

  
End Class
End Namespace
