Imports System
Imports System.Text
Imports System.Data
Imports FENDAZA.Common

Namespace Managers

  ''' <summary>
  ''' Reads, counts, writes and deletes rows of the staff_job table by building SQL text and handing
  ''' it to DataHandler. The readers map each row into a Business.Staff_job object or a typed
  ''' Schema.Staff_jobRow, while Insert and Update take a Models.Staff_job, validate it, and
  ''' generate the statement from its properties. The default readers (GetByPrimaryKey, GetTable,
  ''' GetAll, GetValidAll, CountAll) skip rows whose data_state is Deleted, so marking a row that
  ''' way hides it from them; Delete and DeleteByWhere instead remove rows outright. Every write
  ''' invalidates the Staff_job cache domain after the statement runs. GetNewID and GetNewSEQ supply
  ''' the key and ordering values a new object needs before Insert, because Insert stores exactly
  ''' what the object carries.
  ''' </summary>
  Public NotInheritable Class Staff_jobManager

    ''' <summary>
    ''' Retrieve data from the database and populate a new
    ''' <see cref="Business.Staff_job">Staff_job</see> business object.
    ''' </summary>
    ''' <param name="staff_job_id">staff_job_id of the Staff_job</param>
    ''' <returns>Requested Staff_job</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal staff_job_id As Integer) As Business.Staff_job

      ' The key goes through Utility.ToSqlValue, and the data_state filter makes a row marked
      ' Deleted look the same as a missing one.
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM staff_job WHERE ")
      sql.Append(String.Format("staff_job_id = {0}", _
        Utility.ToSqlValue(staff_job_id)))
      sql.Append(String.Format(" AND data_state <> '{0}'", _
        Utility.ToSqlValue(Enums.DataState.Deleted)))

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      ' A missing id and a soft-deleted row both return Nothing, so callers must test for Nothing
      ' before using the result.
      If dt.Rows.Count = 0 Then
        Return Nothing
      End If

      ' Only the first returned row is mapped; any further rows would be ignored.
      Dim r As DataRow = dt.Rows(0)
      Dim biz As New Business.Staff_job

      ' Each column is copied through the Utility conversion helper matching the property type.
      ' The same mapping is repeated in GetByWhere and GetTableByWhere, and the same columns
      ' appear in both SQL builders, so adding a column means changing all five places.
      biz.Staff_job_id = _
        Utility.NullToZero(r("Staff_job_id"))
      biz.Staff_job_name = _
        Utility.NullToString(r("Staff_job_name"))
      biz.Short_name = _
        Utility.NullToString(r("Short_name"))
      biz.Display_flag1 = _
        Utility.NullToBool(r("Display_flag1"))
      biz.Display_flag2 = _
        Utility.NullToBool(r("Display_flag2"))
      biz.Display_flag3 = _
        Utility.NullToBool(r("Display_flag3"))
      biz.Display_flag4 = _
        Utility.NullToBool(r("Display_flag4"))
      biz.Display_flag5 = _
        Utility.NullToBool(r("Display_flag5"))
      biz.Display_flag6 = _
        Utility.NullToBool(r("Display_flag6"))
      biz.Display_flag7 = _
        Utility.NullToBool(r("Display_flag7"))
      biz.Display_flag8 = _
        Utility.NullToBool(r("Display_flag8"))
      biz.Display_flag9 = _
        Utility.NullToBool(r("Display_flag9"))
      biz.Display_flag10 = _
        Utility.NullToBool(r("Display_flag10"))
      biz.Seq = _
        Utility.NullToZero(r("Seq"))
      biz.Expire_date = _
        Utility.NullToDate(r("Expire_date"))
      biz.Base_id = _
        Utility.NullToZero(r("Base_id"))
      biz.Create_date = _
        Utility.NullToDate(r("Create_date"))
      biz.Create_user_id = _
        Utility.NullToZero(r("Create_user_id"))
      biz.Update_date = _
        Utility.NullToDate(r("Update_date"))
      biz.Update_user_id = _
        Utility.NullToZero(r("Update_user_id"))
      ' data_state is read as a number and cast to Enums.DataState, so the stored value has to
      ' match one of the enum's members to be meaningful.
      biz.Data_state = CType(Utility.NullToZero(r("Data_state")), Enums.DataState)

      Return biz

    End Function

    ''' <summary>
    ''' Retrieve data from the database to populate a List(Of <see cref="Business.Staff_job">Staff_job</see>) business object.
    ''' </summary>
    ''' <param name="whereSQL">Condition of SQL Select Statement</param>
    ''' <returns>List(Of <see cref="Business.Staff_job">Staff_job</see>)</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Staff_job)

      ' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such as ORDER
      ' BY, which GetAll and GetValidAll rely on. An empty string selects every row, soft-deleted
      ' ones included, and Nothing raises NullReferenceException at the Length check.
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM staff_job")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      ' Rows are mapped in the order the query returns them; an empty result yields an empty list,
      ' never Nothing.
      Dim list As New List(Of Business.Staff_job)
      For Each r As DataRow In dt.Rows
        Dim biz As New Business.Staff_job

        biz.Staff_job_id = _
          Utility.NullToZero(r("Staff_job_id"))
        biz.Staff_job_name = _
          Utility.NullToString(r("Staff_job_name"))
        biz.Short_name = _
          Utility.NullToString(r("Short_name"))
        biz.Display_flag1 = _
          Utility.NullToBool(r("Display_flag1"))
        biz.Display_flag2 = _
          Utility.NullToBool(r("Display_flag2"))
        biz.Display_flag3 = _
          Utility.NullToBool(r("Display_flag3"))
        biz.Display_flag4 = _
          Utility.NullToBool(r("Display_flag4"))
        biz.Display_flag5 = _
          Utility.NullToBool(r("Display_flag5"))
        biz.Display_flag6 = _
          Utility.NullToBool(r("Display_flag6"))
        biz.Display_flag7 = _
          Utility.NullToBool(r("Display_flag7"))
        biz.Display_flag8 = _
          Utility.NullToBool(r("Display_flag8"))
        biz.Display_flag9 = _
          Utility.NullToBool(r("Display_flag9"))
        biz.Display_flag10 = _
          Utility.NullToBool(r("Display_flag10"))
        biz.Seq = _
          Utility.NullToZero(r("Seq"))
        biz.Expire_date = _
          Utility.NullToDate(r("Expire_date"))
        biz.Base_id = _
          Utility.NullToZero(r("Base_id"))
        biz.Create_date = _
          Utility.NullToDate(r("Create_date"))
        biz.Create_user_id = _
          Utility.NullToZero(r("Create_user_id"))
        biz.Update_date = _
          Utility.NullToDate(r("Update_date"))
        biz.Update_user_id = _
          Utility.NullToZero(r("Update_user_id"))
        ' Same numeric cast to Enums.DataState as in GetByPrimaryKey.
        biz.Data_state = CType(Utility.NullToZero(r("Data_state")), Enums.DataState)

        list.Add(biz)
      Next
      Return list

    End Function

    ''' <summary>
    ''' Retrieve data from the database to populate a DataTable
    ''' </summary>
    ''' <returns>Data Table</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Staff_jobTable

      ' The condition excludes Deleted rows and sorts by seq, with the ORDER BY carried inside the
      ' where text that GetTableByWhere appends unchanged.
      Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
        (Utility.ToSqlValue(Enums.DataState.Deleted))))

    End Function

    ''' <summary>
    ''' Retrieve data from the database to populate a Schema.Staff_jobTable
    ''' </summary>
    ''' <param name="whereSQL">Condition for select Statement</param>
    ''' <returns>Data Table</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Staff_jobTable

      ' The query is built the same way as in GetByWhere, so the same rules apply for empty,
      ' Nothing and trailing clauses in whereSQL.
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM staff_job")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Dim tbl As New Schema.Staff_jobTable
      For Each r As DataRow In dt.Rows
        ' NewStaff_jobRow creates a row with the table's schema but detached from it; the row
        ' joins tbl only when AddStaff_jobRow runs after all fields are set.
        Dim row As Schema.Staff_jobRow = tbl.NewStaff_jobRow

        row.Staff_job_id = _
          Utility.NullToZero(r("Staff_job_id"))
        row.Staff_job_name = _
          Utility.NullToString(r("Staff_job_name"))
        row.Short_name = _
          Utility.NullToString(r("Short_name"))
        row.Display_flag1 = _
          Utility.NullToBool(r("Display_flag1"))
        row.Display_flag2 = _
          Utility.NullToBool(r("Display_flag2"))
        row.Display_flag3 = _
          Utility.NullToBool(r("Display_flag3"))
        row.Display_flag4 = _
          Utility.NullToBool(r("Display_flag4"))
        row.Display_flag5 = _
          Utility.NullToBool(r("Display_flag5"))
        row.Display_flag6 = _
          Utility.NullToBool(r("Display_flag6"))
        row.Display_flag7 = _
          Utility.NullToBool(r("Display_flag7"))
        row.Display_flag8 = _
          Utility.NullToBool(r("Display_flag8"))
        row.Display_flag9 = _
          Utility.NullToBool(r("Display_flag9"))
        row.Display_flag10 = _
          Utility.NullToBool(r("Display_flag10"))
        row.Seq = _
          Utility.NullToZero(r("Seq"))
        row.Expire_date = _
          Utility.NullToDate(r("Expire_date"))
        row.Base_id = _
          Utility.NullToZero(r("Base_id"))
        row.Create_date = _
          Utility.NullToDate(r("Create_date"))
        row.Create_user_id = _
          Utility.NullToZero(r("Create_user_id"))
        row.Update_date = _
          Utility.NullToDate(r("Update_date"))
        row.Update_user_id = _
          Utility.NullToZero(r("Update_user_id"))
        row.Data_state = CType(Utility.NullToZero(r("Data_state")), Enums.DataState)

        tbl.AddStaff_jobRow(row)
      Next
      Return tbl

    End Function

    ''' <summary>
    ''' Delete data from the database.
    ''' </summary>
    ''' <param name="staff_job_id">staff_job_id of the Staff_job</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Delete], True)> _
    Public Shared Sub Delete(ByVal staff_job_id As Integer)

      ' This is a physical delete, unlike the data_state filtering the readers apply, so the row
      ' cannot be recovered through this class afterwards.
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM staff_job WHERE ")
      sql.Append(String.Format("staff_job_id = {0}", _
        Utility.ToSqlValue(staff_job_id)))

      DataHandler.Delete(sql.ToString)
      ' Invalidating the Staff_job domain after the statement keeps cached copies from showing the
      ' removed row.
      Cache.Invalidate(Domains.Staff_job)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Delete], True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

      ' WHERE is always appended, so whereSQL has to be a non-empty condition. It is inserted as
      ' raw SQL text, with every matching row removed.
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM staff_job")
      sql.Append(String.Format(" WHERE {0}", whereSQL))

      DataHandler.Delete(sql.ToString)
      Cache.Invalidate(Domains.Staff_job)

    End Sub

    ''' <summary>
    ''' Count all data from the database
    ''' </summary>
    ''' <returns>Count of records</returns>
    Public Shared Function CountAll() As Integer

      ' Uses the same non-deleted filter as GetTable; the trailing ORDER BY is part of the text
      ' passed on but does not change the count.
      Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", _
        (Utility.ToSqlValue(Enums.DataState.Deleted))))

    End Function

    ''' <summary>
    ''' Count the data in database by the given where condition.
    ''' </summary>
    ''' <param name="whereSQL">Condition of SQL Select Statement</param>
    ''' <returns>Count of records</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

      ' The count is the Rows.Count of a full SELECT, so every matching row is loaded into memory.
      ' An empty whereSQL counts all rows, soft-deleted ones included.
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM staff_job ")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Return dt.Rows.Count

    End Function

    ''' <summary>
    ''' Get New ID
    ''' </summary>
    ''' <returns>New ID</returns>
    Public Shared Function GetNewID() As Integer

      ' NEXTVAL advances the PostgreSQL sequence, so each call returns a new value even for
      ' concurrent callers, and a value taken but never inserted is not handed out again. Insert
      ' writes whatever Staff_job_id the object holds, so a value like this must be set on the
      ' object first.
      Dim sql As New StringBuilder
      sql.Append("SELECT NEXTVAL('staff_job_staff_job_id_seq')")

      Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Get New SEQ
    ''' </summary>
    ''' <returns>New SEQ</returns>
    Public Shared Function GetNewSEQ() As Integer

      ' The next seq is one more than the highest non-deleted seq. For example, seqs 1, 2 and 5
      ' give 6, and with no qualifying rows MAX is NULL, COALESCE turns it into 0, and the result
      ' is 1. Nothing reserves the number, so two callers running at once can receive the same
      ' value.
      Dim sql As New StringBuilder
      sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM staff_job")
      sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

      Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Retrieve all data from the database.
    ''' </summary>
    ''' <returns>List(Of <see cref="Business.Staff_job">Staff_job</see>)</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Business.Staff_job)

      ' Returns non-deleted rows as Business.Staff_job objects ordered by seq, with the ORDER BY
      ' passed inside the where text.
      Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' List all data those available in target reference date for the staffs to be assigned.
    ''' </summary>
    ''' <param name="reference_date">reference date</param>
    ''' <returns>List(Of <see cref="Business.Staff_job">Staff_job</see>)</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetValidAll(ByVal reference_date As Date, Optional ByVal job_display As Enums.JobDisplay = 0) As List(Of Business.Staff_job)

      ' A row counts as valid on reference_date when expire_date is NULL or not earlier than that
      ' date. For example, a row expiring exactly on reference_date is still included.
      Dim sql As New StringBuilder
      sql.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", _
                               Utility.ToSqlValue(reference_date)))
      ' job_display 0, the default, skips the flag filter. Any other value is rendered by
      ' ToSqlValue and pasted into the column name, so it has to come out as a bare number from 1
      ' to 10 to name an existing display_flag column; only rows with that flag true are kept.
      If job_display <> 0 Then
        sql.Append(String.Format(" AND display_flag{0} = {1}", _
                               Utility.ToSqlValue(job_display), _
                               Utility.ToSqlValue(True)))
      End If
      sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))
      ' ORDER BY must come last because GetByWhere appends this whole string after WHERE without
      ' changes.
      sql.Append(String.Format(" ORDER BY seq"))

      Return GetByWhere(sql.ToString)

    End Function
    '★★★Insert Region★★★
    ''' <summary>
    ''' Insert record to the database.
    ''' </summary>
    ''' <param name="biz">Biz object to insert.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Staff_job)

      ' The SQL is built, and the object validated, before DataHandler is called, so an invalid
      ' object throws without touching the database or the cache.
      DataHandler.Insert(Managers.Staff_jobManager.CreateSqlForInsert(biz))
      Cache.Invalidate(Domains.Staff_job)

    End Sub

    ''' <summary>
    ''' Create SQL data for insert.
    ''' </summary>
    ''' <param name="biz">Biz object to insert.</param>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Staff_job) As String

      ' Validation comes first, and the text of BrokenRulesList becomes the exception message, so
      ' callers see which rules failed.
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      ' The column list and the VALUES list are matched purely by position, 21 entries each.
      ' Adding, removing or reordering an entry in one list without the other shifts every later
      ' value into the wrong column.
      Dim sql As New StringBuilder
      sql.Append("INSERT INTO staff_job (")
      sql.Append("staff_job_id")
      sql.Append(",staff_job_name")
      sql.Append(",short_name")
      sql.Append(",display_flag1")
      sql.Append(",display_flag2")
      sql.Append(",display_flag3")
      sql.Append(",display_flag4")
      sql.Append(",display_flag5")
      sql.Append(",display_flag6")
      sql.Append(",display_flag7")
      sql.Append(",display_flag8")
      sql.Append(",display_flag9")
      sql.Append(",display_flag10")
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
      ' The key is written as given, so it must already be set on the object, for example from
      ' GetNewID.
      sql.Append(Utility.ToSqlValue(biz.Staff_job_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Staff_job_name))
      sql.Append(", " & Utility.ToSqlValue(biz.Short_name))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag1))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag2))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag3))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag4))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag5))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag6))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag7))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag8))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag9))
      sql.Append(", " & Utility.ToSqlValue(biz.Display_flag10))
      sql.Append(", " & Utility.ToSqlValue(biz.Seq))
      sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
      sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
      sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
      sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
      sql.Append(")")

      Return sql.ToString()

    End Function

    '★★★Update Region★★★
    ''' <summary>
    ''' Update record in the database.
    ''' </summary>
    ''' <param name="biz">Biz object to update.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Staff_job)

      ' As in Insert, the statement is generated and validated before DataHandler runs, and the
      ' cache is invalidated only after a successful update.
      DataHandler.Update(Managers.Staff_jobManager.CreateSqlForUpdate(biz))
      Cache.Invalidate(Domains.Staff_job)

    End Sub

    ''' <summary>
    ''' Create SQL data for Update.
    ''' </summary>
    ''' <param name="biz">Biz object to update.</param>
    ''' <returns>String of SQL Update state</returns>
    Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Staff_job) As String

      ' Same validation gate as CreateSqlForInsert; an invalid object throws before any SQL text
      ' is produced.
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      ' AppendLine puts a line break after each SET clause, but the text is still one statement.
      ' staff_job_id appears only in the WHERE clause, so the key never changes. create_date and
      ' create_user_id are overwritten from the object, so it must still carry the values
      ' originally loaded from the row.
      Dim sql As New StringBuilder
      sql.Append("UPDATE staff_job SET ")
      sql.AppendLine(String.Format("staff_job_name = {0}", Utility.ToSqlValue(biz.Staff_job_name)))
      sql.AppendLine(String.Format(", short_name = {0}", Utility.ToSqlValue(biz.Short_name)))
      sql.AppendLine(String.Format(", display_flag1 = {0}", Utility.ToSqlValue(biz.Display_flag1)))
      sql.AppendLine(String.Format(", display_flag2 = {0}", Utility.ToSqlValue(biz.Display_flag2)))
      sql.AppendLine(String.Format(", display_flag3 = {0}", Utility.ToSqlValue(biz.Display_flag3)))
      sql.AppendLine(String.Format(", display_flag4 = {0}", Utility.ToSqlValue(biz.Display_flag4)))
      sql.AppendLine(String.Format(", display_flag5 = {0}", Utility.ToSqlValue(biz.Display_flag5)))
      sql.AppendLine(String.Format(", display_flag6 = {0}", Utility.ToSqlValue(biz.Display_flag6)))
      sql.AppendLine(String.Format(", display_flag7 = {0}", Utility.ToSqlValue(biz.Display_flag7)))
      sql.AppendLine(String.Format(", display_flag8 = {0}", Utility.ToSqlValue(biz.Display_flag8)))
      sql.AppendLine(String.Format(", display_flag9 = {0}", Utility.ToSqlValue(biz.Display_flag9)))
      sql.AppendLine(String.Format(", display_flag10 = {0}", Utility.ToSqlValue(biz.Display_flag10)))
      sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
      sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
      sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
      sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
      sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
      sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
      ' Only the row whose staff_job_id matches the object's key is targeted. If no such row
      ' exists, the statement matches nothing.
      sql.Append(String.Format(" WHERE staff_job_id = {0}", Utility.ToSqlValue(biz.Staff_job_id)))

      Return sql.ToString()

    End Function

  End Class

End Namespace
