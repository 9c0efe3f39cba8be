Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' Reads, writes, counts and deletes rows of the estimation table by building SQL text and passing
''' it to DataHandler. Each read maps every column of a result row onto either an Estimation object
''' or a typed EstimationRow, with each column going through the Utility Null converter that matches
''' its property type. The parameterless readers and counters (GetAll, GetTable, CountAll) build a
''' filter that leaves out rows whose data_state equals Enums.DataState.Deleted and pass it to the
''' matching ByWhere method, which does the actual query. Insert and Update first check the business
''' object's rules, and Insert expects the caller to supply the id, which GetNewID can draw from a
''' database sequence.
''' </summary>
Public NotInheritable Class EstimationManager

#Region " GetByPrimaryKey "

  ''' <summary>
  ''' Fetches one estimation by id and returns Nothing when no row matches or the only match is
  ''' marked Deleted; the second DataObjectMethod argument False means this is not the default
  ''' select method for design-time data binding.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey(ByVal estimation_id As Integer) As Estimation

    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM estimation WHERE ")
    sql.Append(String.Format("estimation_id = {0}", _
      Utility.ToSqlValue(estimation_id)))
    sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

    ' An empty result means the id is missing or soft-deleted, and callers must handle the Nothing
    ' return.
    If dt.Rows.Count = 0 Then Return Nothing

    ' estimation_id is expected to identify a single row, so only the first row is read.
    Dim dr As DataRow = dt.Rows(0)

    Dim obj As New Estimation()
    obj.Estimation_id = _
      Utility.NullToZero(dr("Estimation_id"))
    obj.Patient_id = _
      Utility.NullToZero(dr("Patient_id"))
    obj.Estimation_date = _
      Utility.NullToDate(dr("Estimation_date"))
    obj.Estimation_name = _
      Utility.NullToString(dr("Estimation_name"))
    obj.Estimation_amount_total_at = _
      Utility.NullToZero(dr("Estimation_amount_total_at"))
    obj.Estimation_amount_total_tax = _
      Utility.NullToZero(dr("Estimation_amount_total_tax"))
    obj.Estimation_amount_total = _
      Utility.NullToZero(dr("Estimation_amount_total"))
    obj.Estimation_amount_deposit = _
      Utility.NullToZero(dr("Estimation_amount_deposit"))
    obj.Remarks = _
      Utility.NullToString(dr("Remarks"))
    obj.Age = _
      Utility.NullToZero(dr("Age"))
    obj.Discount_id = _
      Utility.NullToZero(dr("Discount_id"))
    obj.Print_estimation_flag = _
      Utility.NullToBool(dr("Print_estimation_flag"))
    obj.Staff1_id = _
      Utility.NullToZero(dr("Staff1_id"))
    obj.Staff2_id = _
      Utility.NullToZero(dr("Staff2_id"))
    obj.Estimation_expire = _
      Utility.NullToZero(dr("Estimation_expire"))
    obj.Fixed_flag = _
      Utility.NullToBool(dr("Fixed_flag"))
    obj.Accounting_unit_id = _
      Utility.NullToZero(dr("Accounting_unit_id"))
    obj.Base_id = _
      Utility.NullToZero(dr("Base_id"))
    obj.Create_date = _
      Utility.NullToDate(dr("Create_date"))
    obj.Create_user_id = _
      Utility.NullToZero(dr("Create_user_id"))
    obj.Update_date = _
      Utility.NullToDate(dr("Update_date"))
    obj.Update_user_id = _
      Utility.NullToZero(dr("Update_user_id"))
    obj.Data_state = _
      Utility.NullToZero(dr("Data_state"))

    Return obj
  End Function

#End Region

#Region " GetAll "

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetAll() As List(Of Estimation)
    ' The trailing space in the filter is harmless because GetByWhere appends it directly after "
    ' WHERE ".
    Return GetByWhere(String.Format("data_state <> '{0}' ", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

#End Region

#Region " GetByWhere "

  ''' <summary>
  ''' Builds one Estimation per returned row, in the order the database returns them; whereSQL is
  ''' inserted verbatim after WHERE, so it may also carry clauses such as ORDER BY, as GetByPatient
  ''' does.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Estimation)

    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM estimation")

    ' An empty string selects every row, including ones marked Deleted, and passing Nothing raises
    ' an exception on .Length.
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

    Dim list As New List(Of Estimation)

    For Each dr As DataRow In dt.Rows
      Dim obj As New Estimation()
      obj.Estimation_id = _
        Utility.NullToZero(dr("Estimation_id"))
      obj.Patient_id = _
        Utility.NullToZero(dr("Patient_id"))
      obj.Estimation_date = _
        Utility.NullToDate(dr("Estimation_date"))
      obj.Estimation_name = _
        Utility.NullToString(dr("Estimation_name"))
      obj.Estimation_amount_total_at = _
        Utility.NullToZero(dr("Estimation_amount_total_at"))
      obj.Estimation_amount_total_tax = _
        Utility.NullToZero(dr("Estimation_amount_total_tax"))
      obj.Estimation_amount_total = _
        Utility.NullToZero(dr("Estimation_amount_total"))
      obj.Estimation_amount_deposit = _
        Utility.NullToZero(dr("Estimation_amount_deposit"))
      obj.Remarks = _
        Utility.NullToString(dr("Remarks"))
      obj.Age = _
        Utility.NullToZero(dr("Age"))
      obj.Discount_id = _
        Utility.NullToZero(dr("Discount_id"))
      obj.Print_estimation_flag = _
        Utility.NullToBool(dr("Print_estimation_flag"))
      obj.Staff1_id = _
        Utility.NullToZero(dr("Staff1_id"))
      obj.Staff2_id = _
        Utility.NullToZero(dr("Staff2_id"))
      obj.Estimation_expire = _
        Utility.NullToZero(dr("Estimation_expire"))
      obj.Fixed_flag = _
        Utility.NullToBool(dr("Fixed_flag"))
      obj.Accounting_unit_id = _
        Utility.NullToZero(dr("Accounting_unit_id"))
      obj.Base_id = _
        Utility.NullToZero(dr("Base_id"))
      obj.Create_date = _
        Utility.NullToDate(dr("Create_date"))
      obj.Create_user_id = _
        Utility.NullToZero(dr("Create_user_id"))
      obj.Update_date = _
        Utility.NullToDate(dr("Update_date"))
      obj.Update_user_id = _
        Utility.NullToZero(dr("Update_user_id"))
      obj.Data_state = _
        Utility.NullToZero(dr("Data_state"))
      list.Add(obj)
    Next

    Return list
  End Function

#End Region

#Region " GetTable "

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As EstimationTable
    ' Returns the same rows as GetAll, but as a typed table, which suits data binding.
    Return GetTableByWhere(String.Format("data_state <> '{0}' ", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTableByWhere(ByVal whereSQL As String) As EstimationTable

    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM estimation")

    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Dim tbl As New EstimationTable()

    For Each dr As DataRow In dt.Rows
      ' NewEstimationRow gives a row with the table's schema that is not yet part of it, and
      ' AddEstimationRow below attaches it.
      Dim row As EstimationRow = tbl.NewEstimationRow()
      row.Estimation_id = _
        Utility.NullToZero(dr("Estimation_id"))
      row.Patient_id = _
        Utility.NullToZero(dr("Patient_id"))
      row.Estimation_date = _
        Utility.NullToDate(dr("Estimation_date"))
      row.Estimation_name = _
        Utility.NullToString(dr("Estimation_name"))
      row.Estimation_amount_total_at = _
        Utility.NullToZero(dr("Estimation_amount_total_at"))
      row.Estimation_amount_total_tax = _
        Utility.NullToZero(dr("Estimation_amount_total_tax"))
      row.Estimation_amount_total = _
        Utility.NullToZero(dr("Estimation_amount_total"))
      row.Estimation_amount_deposit = _
        Utility.NullToZero(dr("Estimation_amount_deposit"))
      row.Remarks = _
        Utility.NullToString(dr("Remarks"))
      row.Age = _
        Utility.NullToZero(dr("Age"))
      row.Discount_id = _
        Utility.NullToZero(dr("Discount_id"))
      row.Print_estimation_flag = _
        Utility.NullToBool(dr("Print_estimation_flag"))
      row.Staff1_id = _
        Utility.NullToZero(dr("Staff1_id"))
      row.Staff2_id = _
        Utility.NullToZero(dr("Staff2_id"))
      row.Estimation_expire = _
        Utility.NullToZero(dr("Estimation_expire"))
      row.Fixed_flag = _
        Utility.NullToBool(dr("Fixed_flag"))
      row.Accounting_unit_id = _
        Utility.NullToZero(dr("Accounting_unit_id"))
      row.Base_id = _
        Utility.NullToZero(dr("Base_id"))
      row.Create_date = _
        Utility.NullToDate(dr("Create_date"))
      row.Create_user_id = _
        Utility.NullToZero(dr("Create_user_id"))
      row.Update_date = _
        Utility.NullToDate(dr("Update_date"))
      row.Update_user_id = _
        Utility.NullToZero(dr("Update_user_id"))
      row.Data_state = _
        Utility.NullToZero(dr("Data_state"))
      tbl.AddEstimationRow(row)
    Next

    Return tbl
  End Function

#End Region

#Region " Insert "

  ''' <summary>
  ''' Marked as the default insert method for data binding, and it throws
  ''' InvalidBusinessObjectException with the broken-rule text before any SQL is built, so an
  ''' invalid object writes nothing.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(ByVal biz As Models.Estimation)
    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder()
    ' The column list and the VALUES list below must stay in the same order and have the same
    ' count, 23 each, because they are matched by position.
    sql.Append("INSERT INTO estimation (")
    sql.Append("estimation_id")
    sql.Append(",patient_id")
    sql.Append(",estimation_date")
    sql.Append(",estimation_name")
    sql.Append(",estimation_amount_total_at")
    sql.Append(",estimation_amount_total_tax")
    sql.Append(",estimation_amount_total")
    sql.Append(",estimation_amount_deposit")
    sql.Append(",remarks")
    sql.Append(",age")
    sql.Append(",discount_id")
    sql.Append(",print_estimation_flag")
    sql.Append(",staff1_id")
    sql.Append(",staff2_id")
    sql.Append(",estimation_expire")
    sql.Append(",fixed_flag")
    sql.Append(",accounting_unit_id")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
    sql.Append(")")
    sql.Append(" VALUES (")
    ' The id is written exactly as the object holds it, so it must be assigned before the call,
    ' for example from GetNewID.
    sql.Append(Utility.ToSqlValue(biz.Estimation_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_name))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_amount_total_at))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_amount_total_tax))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_amount_total))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_amount_deposit))
    sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
    sql.Append(", " & Utility.ToSqlValue(biz.Age))
    sql.Append(", " & Utility.ToSqlValue(biz.Discount_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Print_estimation_flag))
    sql.Append(", " & Utility.ToSqlValue(biz.Staff1_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Staff2_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Estimation_expire))
    sql.Append(", " & Utility.ToSqlValue(biz.Fixed_flag))
    sql.Append(", " & Utility.ToSqlValue(biz.Accounting_unit_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
    sql.Append(")")

    DataHandler.Insert(sql.ToString())
  End Sub

#End Region

#Region " Update "

  ''' <summary>
  ''' Validates the object the same way Insert does, then overwrites every column except
  ''' estimation_id with the object's current values.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(ByVal biz As Models.Estimation)
    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder()
    ' AppendLine puts each assignment on its own line, and the leading commas are what separate
    ' the assignments in the SQL.
    sql.Append("UPDATE estimation SET ")
    sql.AppendLine(String.Format("patient_id = {0}", _
      Utility.ToSqlValue(biz.Patient_id)))
    sql.AppendLine(String.Format(", estimation_date = {0}", _
      Utility.ToSqlValue(biz.Estimation_date)))
    sql.AppendLine(String.Format(", estimation_name = {0}", _
      Utility.ToSqlValue(biz.Estimation_name)))
    sql.AppendLine(String.Format(", estimation_amount_total_at = {0}", _
      Utility.ToSqlValue(biz.Estimation_amount_total_at)))
    sql.AppendLine(String.Format(", estimation_amount_total_tax = {0}", _
      Utility.ToSqlValue(biz.Estimation_amount_total_tax)))
    sql.AppendLine(String.Format(", estimation_amount_total = {0}", _
      Utility.ToSqlValue(biz.Estimation_amount_total)))
    sql.AppendLine(String.Format(", estimation_amount_deposit = {0}", _
      Utility.ToSqlValue(biz.Estimation_amount_deposit)))
    sql.AppendLine(String.Format(", remarks = {0}", _
      Utility.ToSqlValue(biz.Remarks)))
    sql.AppendLine(String.Format(", age = {0}", _
      Utility.ToSqlValue(biz.Age)))
    sql.AppendLine(String.Format(", discount_id = {0}", _
      Utility.ToSqlValue(biz.Discount_id)))
    sql.AppendLine(String.Format(", print_estimation_flag = {0}", _
      Utility.ToSqlValue(biz.Print_estimation_flag)))
    sql.AppendLine(String.Format(", staff1_id = {0}", _
      Utility.ToSqlValue(biz.Staff1_id)))
    sql.AppendLine(String.Format(", staff2_id = {0}", _
      Utility.ToSqlValue(biz.Staff2_id)))
    sql.AppendLine(String.Format(", estimation_expire = {0}", _
      Utility.ToSqlValue(biz.Estimation_expire)))
    sql.AppendLine(String.Format(", fixed_flag = {0}", _
      Utility.ToSqlValue(biz.Fixed_flag)))
    sql.AppendLine(String.Format(", accounting_unit_id = {0}", _
      Utility.ToSqlValue(biz.Accounting_unit_id)))
    sql.AppendLine(String.Format(", base_id = {0}", _
      Utility.ToSqlValue(biz.Base_id)))
    ' Creation fields are rewritten too, so the object must still hold the values it was loaded
    ' with, or the stored creation date and user are replaced.
    sql.AppendLine(String.Format(", create_date = {0}", _
      Utility.ToSqlValue(biz.Create_date)))
    sql.AppendLine(String.Format(", create_user_id = {0}", _
      Utility.ToSqlValue(biz.Create_user_id)))
    sql.AppendLine(String.Format(", update_date = {0}", _
      Utility.ToSqlValue(biz.Update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", _
      Utility.ToSqlValue(biz.Update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", _
      Utility.ToSqlValue(biz.Data_state)))
    ' When no row has this id, the statement changes nothing.
    sql.Append(String.Format(" WHERE estimation_id = {0}", _
      Utility.ToSqlValue(biz.Estimation_id)))

    DataHandler.Update(sql.ToString())
  End Sub

#End Region

#Region " Delete "

  ''' <summary>
  ''' Removes the row physically rather than setting data_state to Deleted, so the row is gone for
  ''' every reader, including GetByWhere with an empty filter.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(ByVal estimation_id As Integer)
    Dim sql As New StringBuilder()
    sql.Append("DELETE FROM estimation WHERE ")
    sql.Append(String.Format("estimation_id = {0}", _
      Utility.ToSqlValue(estimation_id)))

    DataHandler.Delete(sql.ToString())
  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

    Dim sql As New StringBuilder()
    sql.Append("DELETE FROM estimation")

    ' " WHERE " is always added, so whereSQL has to be a complete condition.
    sql.Append(String.Format(" WHERE {0}", whereSQL))

    DataHandler.Delete(sql.ToString())
  End Sub

#End Region

#Region " CountAll "

  ''' <summary>
  ''' Counts only rows not marked Deleted, so it matches the size of GetAll's result.
  ''' </summary>
  Public Shared Function CountAll() As Integer
    Return CountByWhere(String.Format("data_state <> '{0}' ", Utility.ToSqlValue(Enums.DataState.Deleted)))
  End Function

#End Region

#Region " CountByWhere "

  ''' <summary>
  ''' Gets the count by fetching every matching row and counting them in memory; an empty filter
  ''' counts all rows, including deleted ones.
  ''' </summary>
  Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM estimation ")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Return dt.Rows.Count
  End Function

#End Region

#Region " GetNewID "

  ''' <summary>
  ''' Takes the next value from the PostgreSQL sequence estimation_estimation_id_seq with NEXTVAL;
  ''' each call advances the sequence, so a value that is fetched but never inserted is skipped for
  ''' good.
  ''' </summary>
  Public Shared Function GetNewID() As Integer
    Dim sql As New StringBuilder()
    sql.Append("SELECT NEXTVAL('estimation_estimation_id_seq')")
    ' CInt converts the scalar, which holds the sequence's integer value, to Integer, and raises
    ' an exception if the value does not fit.
    Return CInt(DataHandler.GetScalar(sql.ToString()))
  End Function

#End Region

#Region " Custom functions "

  ''' <summary>
  ''' Finds a patient's non-deleted estimation on an exact estimation_date; the filter text goes to
  ''' GetByWhere without the WHERE keyword, because GetByWhere adds it.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByEstimationDate(ByVal patient_id As Integer, ByVal [date] As Date) As Estimation
    Dim sql As StringBuilder
    sql = New StringBuilder()
    sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
    sql.Append(String.Format(" AND estimation_date = {0}", Utility.ToSqlValue([date])))
    sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    Dim objs As List(Of Estimation) = GetByWhere(sql.ToString())
    ' With several matches only the first is returned, and because the query has no ORDER BY,
    ' which one comes first is up to the database.
    If objs.Count = 0 Then
      Return Nothing
    Else
      Return objs.Item(0)
    End If
  End Function

  ''' <summary>
  ''' Lists a patient's non-deleted estimations, oldest estimation_date first.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Estimation)
    Dim sql As New StringBuilder()
    sql.Append(String.Format("patient_id = {0}", patient_id))
    ' ORDER BY is part of the filter text and works only because GetByWhere appends that text
    ' unchanged at the end of the statement.
    sql.Append(String.Format(" AND data_state <> {0} ORDER BY estimation_date", Utility.ToSqlValue(Enums.DataState.Deleted)))

    Return GetByWhere(sql.ToString())
  End Function
#End Region

End Class
End Namespace
