Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
 Public NotInheritable Class Pconnect_msg_autoManager


  ''' <summary>
  ''' ある条件に一致するデータを取得します
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey(ByVal pconnect_msg_auto_id As Int32) As Pconnect_msg_auto

    'SQLの組み立て、未削除の物が対象
    Dim sql As New StringBuilder
    ' Only the first matching row is read. Rows marked Deleted are excluded, so a soft-deleted id
    ' is treated the same as a missing one.
    sql.Append("SELECT * FROM pconnect_msg_auto WHERE ")
    sql.Append(String.Format("pconnect_msg_auto_id = {0}", Utility.ToSqlValue(pconnect_msg_auto_id)))
    sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    'データの取得
    Dim dt As DataTable
    ' Row columns are read by name, so these names must match the table's columns.
    dt = DataHandler.GetDataTable(sql.ToString)

    'データが1件もない場合はNothing
    If dt.Rows.Count = 0 Then
      ' Callers must check for Nothing; an absent or soft-deleted id does not raise an error.
      Return Nothing
    End If

    'データオブジェクトの生成
    Dim dr As DataRow = dt.Rows(0)
    Dim biz As Pconnect_msg_auto = New Pconnect_msg_auto
    biz.Pconnect_msg_auto_id = Utility.NullToZero(dr("Pconnect_msg_auto_id"))
    biz.Start_date = Utility.NullToDate(dr("Start_date"))
    biz.End_date = Utility.NullToDate(dr("End_date"))
    biz.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
    biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
    biz.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
    biz.Base_id = Utility.NullToZero(dr("Base_id"))
    biz.Create_date = Utility.NullToDate(dr("Create_date"))
    biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
    biz.Update_date = Utility.NullToDate(dr("Update_date"))
    biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
    biz.Data_state = Utility.NullToZero(dr("Data_state"))

    Return biz
  End Function

  ''' <summary>
  ''' 全件取得します
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetAll() As List(Of Pconnect_msg_auto)

    ' The soft-delete filter is built here, not in GetByWhere, so callers of GetByWhere get
    ' Deleted rows unless their own condition excludes them.
    Return GetByWhere(String.Format("data_state <> {0}", _
                      Utility.ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' ある条件に一致するデータを取得します
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Pconnect_msg_auto)

    Dim sql As New StringBuilder

    ' whereSQL is appended as raw SQL without the WHERE keyword. For example, "patient_id = 3"
    ' yields "SELECT * FROM pconnect_msg_auto WHERE patient_id = 3". An empty string returns every
    ' row, and Nothing fails at the Length check.
    sql.Append("SELECT * FROM pconnect_msg_auto")

    'WHERE区の指定が有る場合は付加する
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    '結果をデータテーブルへ格納
    Dim dt As DataTable
    dt = DataHandler.GetDataTable(sql.ToString)

    'リスト形式へ詰替え
    Dim ls As New List(Of Pconnect_msg_auto)
    Dim biz As Pconnect_msg_auto
    Dim dr As DataRow
    ' The mapping below repeats GetByPrimaryKey field for field; a new column must be added in
    ' both places and in GetTableByWhere.
    For Each dr In dt.Rows
      biz = New Pconnect_msg_auto
      biz.Pconnect_msg_auto_id = Utility.NullToZero(dr("Pconnect_msg_auto_id"))
      biz.Start_date = Utility.NullToDate(dr("Start_date"))
      biz.End_date = Utility.NullToDate(dr("End_date"))
      biz.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
      biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
      biz.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
      biz.Base_id = Utility.NullToZero(dr("Base_id"))
      biz.Create_date = Utility.NullToDate(dr("Create_date"))
      biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      biz.Update_date = Utility.NullToDate(dr("Update_date"))
      biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      biz.Data_state = Utility.NullToZero(dr("Data_state"))
      ls.Add(biz)
    Next

    Return ls
  End Function

  ''' <summary>
  ''' 全件取得します
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As Pconnect_msg_autoTable

    ' Same filter as GetAll, but the result is the typed table rather than a list.
    Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' ある条件に一致するデータを取得し、テーブルに追加します
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Pconnect_msg_autoTable

    Dim sql As New StringBuilder

    sql.Append("SELECT * FROM pconnect_msg_auto")

    'WHERE区の指定が有る場合は付加する
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    '結果をデータテーブルへ格納
    Dim dt As DataTable
    dt = DataHandler.GetDataTable(sql.ToString)

    'テーブルの生成とデータの追加
    Dim tbl As New Pconnect_msg_autoTable
    Dim row As Pconnect_msg_autoRow
    Dim dr As DataRow
    For Each dr In dt.Rows
      ' NewPconnect_msg_autoRow only creates a row bound to tbl's schema. The row joins the table
      ' only after AddPconnect_msg_autoRow, so leaving out the Add call silently drops the data.
      row = tbl.NewPconnect_msg_autoRow
      row.Pconnect_msg_auto_id = Utility.NullToZero(dr("Pconnect_msg_auto_id"))
      row.Start_date = Utility.NullToDate(dr("Start_date"))
      row.End_date = Utility.NullToDate(dr("End_date"))
      row.Mail_kbn = Utility.NullToZero(dr("Mail_kbn"))
      row.Patient_id = Utility.NullToZero(dr("Patient_id"))
      row.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
      row.Base_id = Utility.NullToZero(dr("Base_id"))
      row.Create_date = Utility.NullToDate(dr("Create_date"))
      row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      row.Update_date = Utility.NullToDate(dr("Update_date"))
      row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      row.Data_state = Utility.NullToZero(dr("Data_state"))
      tbl.AddPconnect_msg_autoRow(row)
    Next

    Return tbl
  End Function

  ''' <summary>
  ''' データの挿入を行います
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Pconnect_msg_auto)

    'DBに値を挿入する前に必ず入力チェックをしてください
    If Not biz.IsValid Then
      ' The broken-rule text becomes the exception message, and no SQL is built or run for an
      ' invalid object.
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If

    'SQLの組み立て
    Dim sql As New StringBuilder

    sql.Append("INSERT INTO pconnect_msg_auto (")
    ' The id is inserted explicitly rather than generated here, so biz must already hold a fresh
    ' key, for example from GetNewID.
    sql.Append("pconnect_msg_auto_id")
    sql.Append(",start_date")
    sql.Append(",end_date")
    sql.Append(",mail_kbn")
    sql.Append(",patient_id")
    sql.Append(",reservation_id")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
    sql.Append(")")

    ' The values must follow the same order as the column list above, since they are matched by
    ' position.
    sql.Append(" VALUES (")
    sql.Append(Utility.ToSqlValue(biz.Pconnect_msg_auto_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
    sql.Append(", " & Utility.ToSqlValue(biz.End_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Mail_kbn))
    sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Reservation_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
    sql.Append(")")

    'SQLを実行してデータを挿入
    DataHandler.Insert(sql.ToString)

  End Sub

  ''' <summary>
  ''' データの更新を行います
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(ByVal biz As FENDAZA.Models.Pconnect_msg_auto)

    'DBに値を更新する前に必ず入力チェックをしてください
    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If

    'SQLの組み立て
    Dim sql As New StringBuilder

    ' Every column except the key is overwritten, including create_date and create_user_id, so biz
    ' must carry the original creation values, typically by loading it first with GetByPrimaryKey.
    sql.Append("UPDATE pconnect_msg_auto SET ")
    sql.AppendLine(String.Format("start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
    sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
    sql.AppendLine(String.Format(", mail_kbn = {0}", Utility.ToSqlValue(biz.Mail_kbn)))
    sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
    sql.AppendLine(String.Format(", reservation_id = {0}", Utility.ToSqlValue(biz.Reservation_id)))
    sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
    sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
    sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
    sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
    ' The row is chosen by key alone, with no data_state condition, so a soft-deleted row is
    ' updated too.
    sql.Append(String.Format(" WHERE pconnect_msg_auto_id = {0}", Utility.ToSqlValue(biz.Pconnect_msg_auto_id)))

    'SQLを実行してデータを更新
    DataHandler.Update(sql.ToString)

  End Sub

  ''' <summary>
  ''' 主キーを条件としてデータの物理削除を行います
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(ByVal pconnect_msg_auto_id As Int32)

    Dim sql As New StringBuilder
    ' This is a physical delete, unlike the soft-delete filtering the readers apply, and it
    ' removes the row whatever its data_state.
    sql.Append("DELETE FROM pconnect_msg_auto WHERE ")
    sql.Append(String.Format("pconnect_msg_auto_id = {0}", Utility.ToSqlValue(pconnect_msg_auto_id)))

    'データの削除
    DataHandler.Delete(sql.ToString)

  End Sub

  ''' <summary>
  ''' ある条件に一致するデータの物理削除を行います
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

    Dim sql As New StringBuilder
    sql.Append("DELETE FROM pconnect_msg_auto")
    ' Unlike the readers, there is no empty-string branch: WHERE is always emitted, so whereSQL
    ' must hold a condition.
    sql.Append(String.Format(" WHERE {0}", whereSQL))

    'データの削除
    DataHandler.Delete(sql.ToString)

  End Sub

  ''' <summary>
  ''' 全件数をカウントします
  ''' </summary>
  Public Shared Function CountAll() As Int32

    ' Counts only rows not marked Deleted, matching the GetAll and GetTable results.
    Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' ある条件に一致する件数をカウントします
  ''' </summary>
  Public Shared Function CountByWhere(ByVal whereSQL As String) As Int32

    Dim sql As New StringBuilder
    sql.Append("SELECT COUNT(*) FROM pconnect_msg_auto ")

    'WHERE区の指定が有る場合は付加する
    If whereSQL.Length > 0 Then
      ' "pconnect_msg_auto " already ends with a space, so this produces two spaces before WHERE,
      ' which SQL ignores.
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    ' The scalar from COUNT(*) is converted with CInt, so a count above Int32.MaxValue would
    ' overflow here.
    Return CInt(DataHandler.GetScalar(sql.ToString))

  End Function


  ''' <summary>
  ''' シーケンス上の次の値を取得します
  ''' </summary>
  Public Shared Function GetNewID() As Integer

    Dim sql As New StringBuilder
    ' NEXTVAL is PostgreSQL's sequence function. Each call advances the sequence even if the value
    ' is never inserted, so gaps in ids are normal.
    sql.Append("SELECT NEXTVAL('pconnect_msg_auto_pconnect_msg_auto_id_seq')")

    Return CInt(DataHandler.GetScalar(sql.ToString))

  End Function

 End Class

End Namespace
