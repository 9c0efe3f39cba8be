Imports System.Data
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common

Namespace Managers

  ''' <summary>
  ''' Shared reads and writes for the shift table. Insert, Update and both deletes invalidate the
  ''' Shift cache domain.
  ''' </summary>
  Public NotInheritable Class ShiftManager

    ''' <summary>
    ''' All members are Shared, so an instance carries no state; the parameterless constructor only
    ''' lets the class be created.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The DataObjectMethod attribute marks this as a Select method for design-time data sources,
    ''' with isDefault set to False.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal shift_id As Integer) As Shift

      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift WHERE ")
      SQL.Append(String.Format("shift_id = {0}", Utility.ToSqlValue(shift_id)))
      SQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      ' A missing row and a row marked deleted both give Nothing.
      If dt.Rows.Count = 0 Then
        Return Nothing
      End If

      ' Only the first row is read, and any further rows the query returns are ignored.
      Dim row As DataRow = dt.Rows(0)

      Dim biz As New Shift
      ' Columns are looked up on the DataRow by name, and a DataTable falls back to a
      ' case-insensitive match, so "Shift_id" finds a lower-case shift_id column. A name with no
      ' matching column throws ArgumentException. The same field mapping appears in GetByWhere and
      ' GetTableByWhere, so all three must be changed together.
      biz.Shift_id = Utility.NullToZero(row.Item("Shift_id"))
      biz.Shift_name = Utility.NullToString(row.Item("Shift_name"))
      biz.Short_name = Utility.NullToString(row.Item("Short_name"))
      biz.Start_time = Utility.NullToString(row.Item("Start_time"))
      biz.End_time = Utility.NullToString(row.Item("End_time"))
      biz.Back_color = Utility.NullToZero(row.Item("Back_color"))
      biz.Fore_color = Utility.NullToZero(row.Item("Fore_color"))
      biz.Seq = Utility.NullToZero(row.Item("Seq"))
      biz.Expire_date = Utility.NullToDate(row.Item("Expire_date"))
      biz.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
      biz.Ex_base_id = Utility.NullToZero(row.Item("Ex_base_id"))
      biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
      biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
      biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
      biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
      biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
      biz.Data_state = Utility.NullToZero(row.Item("Data_state"))
      Return biz

    End Function

    ''' <summary>
    ''' No data_state condition is added here, so deleted rows come back unless whereSQL excludes
    ''' them; GetAll and GetValidAll add that condition themselves. An empty string selects every
    ''' row, and Nothing throws NullReferenceException at the Length check.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Shift)

      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift")
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      Dim lst As New List(Of Shift)

      ' Rows are added in the order the query returns them, so the list is only ordered if
      ' whereSQL ends with an ORDER BY.
      For Each row As DataRow In dt.Rows
        Dim biz As New Shift
        biz.Shift_id = Utility.NullToZero(row.Item("Shift_id"))
        biz.Shift_name = Utility.NullToString(row.Item("Shift_name"))
        biz.Short_name = Utility.NullToString(row.Item("Short_name"))
        biz.Start_time = Utility.NullToString(row.Item("Start_time"))
        biz.End_time = Utility.NullToString(row.Item("End_time"))
        biz.Back_color = Utility.NullToZero(row.Item("Back_color"))
        biz.Fore_color = Utility.NullToZero(row.Item("Fore_color"))
        biz.Seq = Utility.NullToZero(row.Item("Seq"))
        biz.Expire_date = Utility.NullToDate(row.Item("Expire_date"))
        biz.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
        biz.Ex_base_id = Utility.NullToZero(row.Item("Ex_base_id"))
        biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
        biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row.Item("Data_state"))
        lst.Add(biz)
      Next

      Return lst
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.ShiftTable

      ' ORDER BY seq goes inside the filter text because GetTableByWhere places the whole string
      ' after WHERE. Callers passing their own filter can append an ORDER BY the same way.
      Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Follows the same query rules as GetByWhere, but fills a typed Schema.ShiftTable instead of a
    ''' list of Shift objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.ShiftTable

      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift")
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      Dim lst As New Schema.ShiftTable

      For Each row As DataRow In dt.Rows
        ' NewShiftRow creates a row with the table's schema that is still detached; it becomes
        ' part of the table only when AddShiftRow runs.
        Dim dr As Schema.ShiftRow = lst.NewShiftRow()
        dr.Shift_id = Utility.NullToZero(row.Item("Shift_id"))
        dr.Shift_name = Utility.NullToString(row.Item("Shift_name"))
        dr.Short_name = Utility.NullToString(row.Item("Short_name"))
        dr.Start_time = Utility.NullToString(row.Item("Start_time"))
        dr.End_time = Utility.NullToString(row.Item("End_time"))
        dr.Back_color = Utility.NullToZero(row.Item("Back_color"))
        dr.Fore_color = Utility.NullToZero(row.Item("Fore_color"))
        dr.Seq = Utility.NullToZero(row.Item("Seq"))
        dr.Expire_date = Utility.NullToDate(row.Item("Expire_date"))
        dr.Accounting_unit_id = Utility.NullToZero(row.Item("Accounting_unit_id"))
        dr.Ex_base_id = Utility.NullToZero(row.Item("Ex_base_id"))
        dr.Base_id = Utility.NullToZero(row.Item("Base_id"))
        dr.Create_date = Utility.NullToDate(row.Item("Create_date"))
        dr.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
        dr.Update_date = Utility.NullToDate(row.Item("Update_date"))
        dr.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
        dr.Data_state = Utility.NullToZero(row.Item("Data_state"))
        lst.AddShiftRow(dr)
      Next

      ' A query with no matches gives an empty table, not Nothing, and GetByWhere likewise returns
      ' an empty list.
      Return lst
    End Function

    ''' <summary>
    ''' Removes the row outright rather than setting data_state, so it also removes rows that the
    ''' read methods already skip as deleted. With isDefault True, this is the default Delete method
    ''' for data-source designers.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal shift_id As Integer)
      Dim SQL As New StringBuilder
      SQL.Append("DELETE FROM shift WHERE ")
      SQL.Append(String.Format("shift_id = {0}", Utility.ToSqlValue(shift_id)))

      DataHandler.Delete(SQL.ToString)
      ' The cache is invalidated only after the statement returns. If DataHandler.Delete throws,
      ' the cache is left as it was.
      Cache.Invalidate(Domains.Shift)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
      Dim SQL As New StringBuilder
      ' There is no length check here, so callers must always pass a condition.
      SQL.Append("DELETE FROM shift")
      ' whereSQL is placed verbatim after WHERE, so it must be a complete condition with its
      ' literals already written in SQL form. Every matching row is removed, whatever its
      ' data_state.
      SQL.Append(String.Format(" WHERE {0}", whereSQL))

      DataHandler.Delete(SQL.ToString)
      Cache.Invalidate(Domains.Shift)
    End Sub

    ''' <summary>
    ''' Counts rows not marked deleted. The ORDER BY inside the filter only orders the rows that
    ''' CountByWhere then counts, so it does not change the result.
    ''' </summary>
    Public Shared Function CountAll() As Integer
      Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim SQL As New StringBuilder
      SQL.Append("SELECT * FROM shift ")
      If whereSQL.Length > 0 Then
        SQL.Append(" WHERE ")
        SQL.Append(whereSQL)
      End If

      ' The count comes from loading every matching row and reading Rows.Count rather than from
      ' SQL COUNT, so the cost grows with the number of matches. An empty whereSQL counts the
      ' whole table, deleted rows included.
      Dim dt = DataHandler.GetDataTable(SQL.ToString)

      Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Draws the next value from the shift_shift_id_seq sequence. Each call uses up a number even
    ''' if no insert follows, so ids can have gaps.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
      Dim SQL As New StringBuilder

      SQL.Append("SELECT NEXTVAL('shift_shift_id_seq')")

      ' CInt converts the scalar returned by the sequence; a value outside the Integer range
      ' throws OverflowException.
      Return CInt(DataHandler.GetScalar(SQL.ToString))
    End Function

    ''' <summary>
    ''' Returns one past the highest seq among rows whose data_state is not 9. Example: live seqs 1,
    ''' 2 and 5 give 6.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
      Dim SQL As New StringBuilder

      ' COALESCE turns the NULL that MAX returns over no rows into 0, so an empty table, or one
      ' holding only deleted rows, yields 1.
      SQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM shift")
      SQL.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
      Return CInt(DataHandler.GetScalar(SQL.ToString))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Shift)
      ' Deleted rows are excluded and the list is ordered by seq, the same filter that GetTable
      ' uses for the typed table.
      Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Shift)
      Dim whereSQL As New StringBuilder

      ' A shift with no expire_date never expires, and one that expires on reference_date still
      ' counts as valid. Example: expire_date 31 Mar is valid on 31 Mar but not on 1 Apr.
      whereSQL.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
      ' The expire_date test is parenthesised because AND binds tighter than OR. Without the
      ' parentheses, a deleted shift with a NULL expire_date would still match through the IS NULL
      ' branch.
      whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
      whereSQL.Append(String.Format(" ORDER BY seq"))

      Return GetByWhere(whereSQL.ToString)
    End Function

    ''' <summary>
    ''' The cache is invalidated only after DataHandler.Insert returns; if the insert throws, the
    ''' cache is left as it was.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Shift)
      ' The SQL is built before DataHandler.Insert runs, so a validation failure leaves both the
      ' database and the cache untouched.
      DataHandler.Insert(Managers.ShiftManager.CreateSqlForInsert(biz))
      Cache.Invalidate(Domains.Shift)
    End Sub

    ''' <summary>
    ''' Throws InvalidBusinessObjectException listing the broken rules before any SQL is built.
    ''' Shift_id must already be set, for example from GetNewID, because the insert writes it
    ''' explicitly.
    ''' </summary>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Shift) As String
      ' IsValid and BrokenRulesList are evaluated on biz as passed in, so the rules themselves
      ' belong to the Shift model and not to this method.
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim SQL As New StringBuilder
      ' The column list and the VALUES list are matched by position, so a new column must be added
      ' to both at the same place. Every column is written from biz, including the audit fields
      ' and data_state.
      SQL.Append("INSERT INTO shift (")
      SQL.Append("shift_id")
      SQL.Append(",shift_name")
      SQL.Append(",short_name")
      SQL.Append(",start_time")
      SQL.Append(",end_time")
      SQL.Append(",back_color")
      SQL.Append(",fore_color")
      SQL.Append(",seq")
      SQL.Append(",expire_date")
      SQL.Append(",accounting_unit_id")
      SQL.Append(",ex_base_id")
      SQL.Append(",base_id")
      SQL.Append(",create_date")
      SQL.Append(",create_user_id")
      SQL.Append(",update_date")
      SQL.Append(",update_user_id")
      SQL.Append(",data_state")
      SQL.Append(")")

      SQL.Append(" VALUES (")
      SQL.Append(Utility.ToSqlValue(biz.Shift_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Shift_name))
      SQL.Append(", " & Utility.ToSqlValue(biz.Short_name))
      SQL.Append(", " & Utility.ToSqlValue(biz.Start_time))
      SQL.Append(", " & Utility.ToSqlValue(biz.End_time))
      SQL.Append(", " & Utility.ToSqlValue(biz.Back_color))
      SQL.Append(", " & Utility.ToSqlValue(biz.Fore_color))
      SQL.Append(", " & Utility.ToSqlValue(biz.Seq))
      SQL.Append(", " & Utility.ToSqlValue(biz.Expire_date))
      SQL.Append(", " & Utility.ToSqlValue(biz.Accounting_unit_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Ex_base_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
      SQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
      SQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
      SQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
      SQL.Append(")")

      Return SQL.ToString
    End Function

    ''' <summary>
    ''' Validation happens inside CreateSqlForUpdate before anything reaches the database, and the
    ''' cache is invalidated only after DataHandler.Update returns.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Shift)
      DataHandler.Update(CreateSqlForUpdate(biz))
      Cache.Invalidate(Domains.Shift)
    End Sub

    ''' <summary>
    ''' Every column is overwritten, create_date and create_user_id included, so biz must still hold
    ''' the original creation values or they will be replaced.
    ''' </summary>
    Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Shift) As String
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim SQL As New StringBuilder
      ' shift_id is not in the SET list, so this method cannot change the key. A biz whose
      ' Shift_id matches no row updates nothing, and no error is raised by this code.
      SQL.Append("UPDATE shift SET ")
      SQL.AppendLine(String.Format("shift_name = {0}", Utility.ToSqlValue(biz.Shift_name)))
      SQL.AppendLine(String.Format(", short_name = {0}", Utility.ToSqlValue(biz.Short_name)))
      SQL.AppendLine(String.Format(", start_time = {0}", Utility.ToSqlValue(biz.Start_time)))
      SQL.AppendLine(String.Format(", end_time = {0}", Utility.ToSqlValue(biz.End_time)))
      SQL.AppendLine(String.Format(", back_color = {0}", Utility.ToSqlValue(biz.Back_color)))
      SQL.AppendLine(String.Format(", fore_color = {0}", Utility.ToSqlValue(biz.Fore_color)))
      SQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
      SQL.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
      SQL.AppendLine(String.Format(", accounting_unit_id = {0}", Utility.ToSqlValue(biz.Accounting_unit_id)))
      SQL.AppendLine(String.Format(", ex_base_id = {0}", Utility.ToSqlValue(biz.Ex_base_id)))
      SQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
      SQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
      SQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
      SQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
      SQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
      SQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
      ' The row is found by Shift_id alone. AppendLine puts each assignment on its own line, which
      ' SQL reads as whitespace.
      SQL.Append(String.Format(" WHERE shift_id = {0}", Utility.ToSqlValue(biz.Shift_id)))

      Return SQL.ToString
    End Function

  End Class
End Namespace
