Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Models
Imports FENDAZA.Business
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Reads and writes rows of the disease_set table by composing SQL text, passing it to DataHandler,
''' and mapping each result row column by column into a Business.Disease_set object or a typed
''' Disease_setRow. The read and count methods that take no filter add data_state &lt;&gt; Deleted,
''' so rows marked deleted stay hidden. The ByWhere variants use the caller's SQL fragment as the
''' whole condition. Insert and Update check the object's business rules first. Insert expects the
''' caller to supply disease_set_id, which GetNewID can draw from the database sequence beforehand.
''' Every member is Shared, and the class keeps no state between calls.
''' </summary>
Public NotInheritable Class Disease_setManager

  ''' <summary>
  ''' The DataObjectMethod attributes let designer tools such as ObjectDataSource offer these
  ''' members as select, insert, update and delete methods, and the True flag marks the default
  ''' method of its kind.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey(ByVal disease_set_id As Integer) As Business.Disease_set

    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM disease_set WHERE ")
    sql.Append(String.Format("disease_set_id = {0}", Utility.ToSqlValue(disease_set_id)))
    ' Without this condition a row marked deleted would still be found by its key; with it, such a
    ' row gives Nothing just as a missing id does.
    sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

    ' Nothing, not an exception, stands for both a missing id and a deleted row, so callers must
    ' test the result.
    If dt.Rows.Count = 0 Then
        Return Nothing
    End If

    ' Only the first row is mapped; any further row with the same id is ignored.
    Dim dr As DataRow = dt.Rows(0)

    Dim biz As New Business.Disease_set
    biz.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
    biz.Start_date = Utility.NullToDate(dr("Start_date"))
    biz.End_date = Utility.NullToDate(dr("End_date"))
    biz.Disease_code = Utility.NullToString(dr("Disease_code"))
    biz.Disease_set_name = Utility.NullToString(dr("Disease_set_name"))
    biz.Tokuteitaisyo_kbn = Utility.NullToString(dr("Tokuteitaisyo_kbn"))
    biz.Utagai_flag = Utility.NullToBool(dr("Utagai_flag"))
    biz.Kyuusei_flag = Utility.NullToBool(dr("Kyuusei_flag"))
    biz.Base_id = Utility.NullToZero(dr("Base_id"))
    biz.Create_date = Utility.NullToDate(dr("Create_date"))
    biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
    biz.Update_date = Utility.NullToDate(dr("Update_date"))
    biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
    ' The stored integer is cast straight to Enums.DataState, and VB does not check that it is a
    ' defined member, so an unknown number passes through unchanged.
    biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
    biz.Seq = Utility.NullToZero(dr("SEQ"))

    Return biz
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetAll() As List(Of Business.Disease_set)
    ' This reuses GetByWhere with a non-empty filter, so the list comes back sorted by SEQ.
    Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Disease_set)

    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM disease_set")

    ' whereSQL is inserted verbatim after WHERE, so it must be valid SQL for this table, built the
    ' way GetAll builds it. ORDER BY SEQ is added only for a non-empty filter; an empty string
    ' gives the rows in the database's own order.
    If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
        sql.Append(" ORDER BY SEQ ASC ")
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

    Dim list As New List(Of Business.Disease_set)
    ' Each row maps to a fresh object, and an empty result gives an empty list rather than
    ' Nothing.
    For Each dr As DataRow In dt.Rows
        Dim biz As New Business.Disease_set

        biz.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
        biz.Start_date = Utility.NullToDate(dr("Start_date"))
        biz.End_date = Utility.NullToDate(dr("End_date"))
        biz.Disease_code = Utility.NullToString(dr("Disease_code"))
        biz.Disease_set_name = Utility.NullToString(dr("Disease_set_name"))
        biz.Tokuteitaisyo_kbn = Utility.NullToString(dr("Tokuteitaisyo_kbn"))
        biz.Utagai_flag = Utility.NullToBool(dr("Utagai_flag"))
        biz.Kyuusei_flag = Utility.NullToBool(dr("Kyuusei_flag"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
        biz.Seq = Utility.NullToZero(dr("SEQ"))

        list.Add(biz)
    Next

    Return list
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As Disease_setTable
    Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Disease_setTable
    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM disease_set")
    ' Unlike GetByWhere, no sort is added here, so row order is whatever the database returns.
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
    Dim schemaTable As New Disease_setTable

    For Each dr As DataRow In dt.Rows
        ' NewDisease_setRow only creates a row with the table's schema; it joins the table when
        ' AddDisease_setRow is called below.
        Dim schemaRow As Disease_setRow = schemaTable.NewDisease_setRow()

        schemaRow.Disease_set_id = Utility.NullToZero(dr("Disease_set_id"))
        schemaRow.Start_date = Utility.NullToDate(dr("Start_date"))
        schemaRow.End_date = Utility.NullToDate(dr("End_date"))
        schemaRow.Disease_code = Utility.NullToString(dr("Disease_code"))
        schemaRow.Disease_set_name = Utility.NullToString(dr("Disease_set_name"))
        schemaRow.Tokuteitaisyo_kbn = Utility.NullToString(dr("Tokuteitaisyo_kbn"))
        schemaRow.Utagai_flag = Utility.NullToBool(dr("Utagai_flag"))
        schemaRow.Kyuusei_flag = Utility.NullToBool(dr("Kyuusei_flag"))
        schemaRow.Base_id = Utility.NullToZero(dr("Base_id"))
        schemaRow.Create_date = Utility.NullToDate(dr("Create_date"))
        schemaRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        schemaRow.Update_date = Utility.NullToDate(dr("Update_date"))
        schemaRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        schemaRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
      schemaTable.AddDisease_setRow(schemaRow)
    Next

    Return schemaTable

  End Function

  <DataObjectMethod(DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(ByVal biz As Models.Disease_set)

    ' Validation runs before any SQL is built, so an invalid object never reaches the database,
    ' and the broken-rule text becomes the exception message.
    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If

    Dim sql As New StringBuilder
    ' This column list must match the VALUES list below item for item, so a new column has to be
    ' added in both places.
    sql.Append("INSERT INTO disease_set (")
    sql.Append("disease_set_id")
    sql.Append(",start_date")
    sql.Append(",end_date")
    sql.Append(",disease_code")
    sql.Append(",disease_set_name")
    sql.Append(",tokuteitaisyo_kbn")
    sql.Append(",utagai_flag")
    sql.Append(",kyuusei_flag")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
    sql.Append(",Seq")
    sql.Append(")")

    sql.Append(" VALUES (")
    ' disease_set_id is written exactly as given and is not generated here; obtain it first, for
    ' example from GetNewID.
    sql.Append(Utility.ToSqlValue(biz.Disease_set_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Start_date))
    sql.Append(", " + Utility.ToSqlValue(biz.End_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Disease_code))
    sql.Append(", " + Utility.ToSqlValue(biz.Disease_set_name))
    sql.Append(", " + Utility.ToSqlValue(biz.Tokuteitaisyo_kbn))
    sql.Append(", " + Utility.ToSqlValue(biz.Utagai_flag))
    sql.Append(", " + Utility.ToSqlValue(biz.Kyuusei_flag))
    sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
    sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
    sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
    sql.Append(", " + Utility.ToSqlValue(biz.Disease_set_id))
    sql.Append(")")

    DataHandler.Insert(sql.ToString)

  End Sub

  <DataObjectMethod(DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(ByVal biz As Models.Disease_set)

    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
    End If

    Dim sql As New StringBuilder
    ' Every column except the key is rewritten, including create_date and create_user_id, so the
    ' object must carry the values loaded from the row or those will be overwritten.
    sql.Append("UPDATE disease_set SET ")

    ' AppendLine puts a line break after each assignment, and SQL treats that as whitespace.
    sql.AppendLine(String.Format("start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
    sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
    sql.AppendLine(String.Format(", disease_code = {0}", Utility.ToSqlValue(biz.Disease_code)))
    sql.AppendLine(String.Format(", disease_set_name = {0}", Utility.ToSqlValue(biz.Disease_set_name)))
    sql.AppendLine(String.Format(", tokuteitaisyo_kbn = {0}", Utility.ToSqlValue(biz.Tokuteitaisyo_kbn)))
    sql.AppendLine(String.Format(", utagai_flag = {0}", Utility.ToSqlValue(biz.Utagai_flag)))
    sql.AppendLine(String.Format(", kyuusei_flag = {0}", Utility.ToSqlValue(biz.Kyuusei_flag)))
    sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
    sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
    sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
    sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
    sql.AppendLine(String.Format(", Seq = {0}", Utility.ToSqlValue(biz.Seq)))
    ' The row is matched on the id alone, with no data_state test, so a row marked deleted is
    ' updated too; an id with no row changes nothing.
    sql.Append(String.Format(" WHERE disease_set_id = {0}", Utility.ToSqlValue(biz.Disease_set_id)))

    DataHandler.Update(sql.ToString)

  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(ByVal disease_set_id As Integer)
    Dim sql As New StringBuilder
    ' This removes the row physically, unlike the data_state marker that the read methods filter
    ' on.
    sql.Append("DELETE FROM disease_set WHERE ")
    sql.Append(String.Format("disease_set_id = {0}", Utility.ToSqlValue(disease_set_id)))
    DataHandler.Delete(sql.ToString)
  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
    Dim sql As New StringBuilder
    sql.Append("DELETE FROM disease_set")
    ' The caller's fragment is the whole condition and is not combined with the data_state filter.
    sql.Append(String.Format(" WHERE {0}", whereSQL))
    DataHandler.Delete(sql.ToString)
  End Sub

  Public Shared Function CountAll() As Integer
    Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

  Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    Dim sql As New StringBuilder
    ' The count is found by loading every matching row and reading Rows.Count, so the cost grows
    ' with the number of rows fetched.
    sql.Append("SELECT * FROM disease_set ")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
    Return dt.Rows.Count
  End Function

  Public Shared Function GetNewID() As Integer
    Dim sql As New StringBuilder
    ' NEXTVAL is PostgreSQL's sequence function: each call advances the sequence and returns a new
    ' value. A value that is taken but never inserted is not given back, so ids can have gaps.
    sql.Append("SELECT NEXTVAL('disease_set_disease_set_id_seq')")
    ' CType converts the scalar to Integer; a value beyond Integer's range raises an
    ' OverflowException.
    Return CType(DataHandler.GetScalar(sql.ToString), Integer)
  End Function

End Class
End Namespace
