Imports System.Text
Imports System.ComponentModel

Namespace Managers
  Public NotInheritable Class Special_noteManager

#Region " Read "

    ''' <summary>
    ''' Returns Nothing when no row has this id or when the row's data_state is Deleted. Only the
    ''' first row is read, since the id is expected to be unique. Columns that are NULL come back as
    ''' the NullTo* defaults rather than as Nothing.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal special_note_id As Integer) As Business.Special_note
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM special_note WHERE ")
      sql.Append(String.Format("special_note_id = {0}", Common.Utility.ToSqlValue(special_note_id)))
      sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
      Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

      If dt.Rows.Count = 0 Then Return Nothing

      Dim dr As DataRow = dt.Rows(0)
      Dim retVal As New Business.Special_note
      ' Column names are looked up by name, so renaming a column in the table breaks every mapping
      ' block in this class at run time, not at compile time.
      retVal.Special_note_id = Common.Utility.NullToZero(dr("Special_note_id"))
      retVal.Special_note_name = Common.Utility.NullToString(dr("Special_note_name"))
      retVal.Symbol = Common.Utility.NullToString(dr("Symbol"))
      retVal.Reservation_show_flag = Common.Utility.NullToBool(dr("Reservation_show_flag"))
      retVal.Seq = Common.Utility.NullToZero(dr("Seq"))
      retVal.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
      retVal.Back_color = Common.Utility.NullToZero(dr("Back_color"))
      retVal.Base_id = Common.Utility.NullToZero(dr("Base_id"))
      retVal.Create_date = Common.Utility.NullToDate(dr("Create_date"))
      retVal.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
      retVal.Update_date = Common.Utility.NullToDate(dr("Update_date"))
      retVal.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
      ' data_state is stored as a number and cast back to the enum; a stored value outside the
      ' enum still casts without error.
      retVal.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)

      Return retVal
    End Function

    ''' <summary>
    ''' whereSQL is pasted in as is after WHERE, so it may carry trailing clauses such as ORDER BY
    ''' (GetAll relies on this). It must not be Nothing, because .Length would throw; an empty
    ''' string reads every row. Deleted rows are not filtered here, so callers must add the
    ''' data_state condition themselves.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Special_note)

      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM special_note")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
      Dim retVal As New List(Of Business.Special_note)
      For Each dr As DataRow In dt.Rows
        Dim bizObj As New Business.Special_note

        bizObj.Special_note_id = Common.Utility.NullToZero(dr("Special_note_id"))
        bizObj.Special_note_name = Common.Utility.NullToString(dr("Special_note_name"))
        bizObj.Symbol = Common.Utility.NullToString(dr("Symbol"))
        bizObj.Reservation_show_flag = Common.Utility.NullToBool(dr("Reservation_show_flag"))
        bizObj.Seq = Common.Utility.NullToZero(dr("Seq"))
        bizObj.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
        bizObj.Back_color = Common.Utility.NullToZero(dr("Back_color"))
        bizObj.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        bizObj.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        bizObj.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        bizObj.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        bizObj.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        bizObj.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)
        retVal.Add(bizObj)
      Next

      Return retVal
    End Function

    ''' <summary>
    ''' Returns every row that is not soft-deleted, as a typed table with no ORDER BY. Row order is
    ''' therefore whatever the database gives.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Special_noteTable
      Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Same query rules as GetByWhere, but it fills a typed table. Each row is created through
    ''' NewSpecial_noteRow and only then attached with AddSpecial_noteRow, as typed tables require.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Special_noteTable
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM special_note")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If

      Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
      Dim retVal As New Schema.Special_noteTable
      For Each dr As DataRow In dt.Rows
        Dim bizObj As Schema.Special_noteRow = retVal.NewSpecial_noteRow()

        bizObj.Special_note_id = Common.Utility.NullToZero(dr("Special_note_id"))
        bizObj.Special_note_name = Common.Utility.NullToString(dr("Special_note_name"))
        bizObj.Symbol = Common.Utility.NullToString(dr("Symbol"))
        bizObj.Reservation_show_flag = Common.Utility.NullToBool(dr("Reservation_show_flag"))
        bizObj.Seq = Common.Utility.NullToZero(dr("Seq"))
        bizObj.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
        bizObj.Back_color = Common.Utility.NullToZero(dr("Back_color"))
        bizObj.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        bizObj.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        bizObj.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        bizObj.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        bizObj.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        bizObj.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), Common.Enums.DataState)
        retVal.AddSpecial_noteRow(bizObj)
      Next
      Return retVal
    End Function

#End Region

#Region " Delete "

    ''' <summary>
    ''' Physically removes the row, unlike the soft delete that the reads honour through data_state.
    ''' The cache for the Special_note domain is invalidated afterwards, so cached copies do not
    ''' keep showing the removed note. The reads in this class do not consult that cache themselves.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal special_note_id As Integer)
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM special_note WHERE ")
      sql.Append(String.Format("special_note_id = {0}", Common.Utility.ToSqlValue(special_note_id)))

      Common.DataHandler.Delete(sql.ToString)
      Common.Cache.Invalidate(Common.Domains.Special_note)
    End Sub

    ''' <summary>
    ''' whereSQL is always placed after WHERE, so the caller's condition alone decides which rows
    ''' are removed. The cache is invalidated afterwards, as in Delete.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM special_note")
      sql.Append(String.Format(" WHERE {0}", whereSQL))
      Common.DataHandler.Delete(sql.ToString)
      Common.Cache.Invalidate(Common.Domains.Special_note)

    End Sub

#End Region

#Region " Count "
    ''' <summary>
    ''' Counts only rows that are not soft-deleted. CountByWhere("") would count deleted rows as
    ''' well.
    ''' </summary>
    Public Shared Function CountAll() As Integer
      Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim sql As New StringBuilder
      sql.Append("SELECT COUNT(*) FROM special_note ")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      ' The scalar from COUNT(*) is converted to Integer; an empty table gives 0.
      Return CType(Common.DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#End Region

#Region " GetNewID "
    ''' <summary>
    ''' Calls the PostgreSQL sequence function, so each call advances the sequence for good. An id
    ''' fetched but never inserted leaves a gap. Insert writes special_note_id explicitly, so the
    ''' caller must set the id, for example from here, before inserting.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
      Dim sql As New StringBuilder
      sql.Append("SELECT NEXTVAL('special_note_special_note_id_seq')")
      Return CType(Common.DataHandler.GetScalar(sql.ToString), Integer)
    End Function
#End Region

#Region " GetNewSEQ "
    ''' <summary>
    ''' Next display order is the highest live seq plus one. For example, live rows with seq 1, 3
    ''' and 7 give 8, and no live rows give 1 through COALESCE. Soft-deleted rows are ignored, so a
    ''' deleted note's seq can be handed out again.
    ''' </summary>
    Public Shared Function GetNewSEQ() As Integer
      Dim sql As New StringBuilder
      sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM special_note")
      sql.AppendFormat(" WHERE data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted))
      Return CType(Common.DataHandler.GetScalar(sql.ToString), Integer)
    End Function
#End Region

#Region " GetAll "

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Special_note)
      ' ORDER BY seq is passed inside the where text and lands after the WHERE condition in
      ' GetByWhere.
      Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
    End Function

#End Region

#Region " GetValidAll "
    ''' <summary>
    ''' A note counts as valid when expire_date is NULL, meaning it never expires, or falls on or
    ''' after reference_date. A note whose expire_date equals reference_date is still returned.
    ''' Results are sorted by seq.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Business.Special_note)
      Dim where As New StringBuilder

      where.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", Common.Utility.ToSqlValue(reference_date)))
      where.Append(String.Format(" AND data_state <> '{0}'", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
      where.Append(String.Format(" ORDER BY seq"))

      Return GetByWhere(where.ToString)
    End Function
#End Region


#Region " Insert "

    ''' <summary>
    ''' Builds the statement first, so an invalid object throws before anything reaches the
    ''' database. The cache is invalidated only after the insert call returns.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Special_note)
      Common.DataHandler.Insert(CreateSqlForInsert(biz))
      Common.Cache.Invalidate(Common.Domains.Special_note)
    End Sub

    ''' <summary>
    ''' Public so callers can obtain the INSERT text without running it. Validation runs first and
    ''' raises InvalidBusinessObjectException with the broken rules. The column list and the VALUES
    ''' list must stay in the same order, since values are matched by position.
    ''' </summary>
    Public Shared Function CreateSqlForInsert(ByVal biz As Models.Special_note) As String
      If Not biz.IsValid Then
        Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If
      Dim sql As New StringBuilder
      sql.Append("INSERT INTO special_note (")
      sql.Append("special_note_id")
      sql.Append(",special_note_name")
      sql.Append(",symbol")
      sql.Append(",reservation_show_flag")
      sql.Append(",seq")
      sql.Append(",expire_date")
      sql.Append(",back_color")
      sql.Append(",base_id")
      sql.Append(",create_date")
      sql.Append(",create_user_id")
      sql.Append(",update_date")
      sql.Append(",update_user_id")
      sql.Append(",data_state")
      sql.Append(")")
      sql.Append(" VALUES (")
      ' The id is taken from the object, not generated here; it must already be set.
      sql.Append(Common.Utility.ToSqlValue(biz.Special_note_id))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Special_note_name))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Symbol))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_show_flag))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Seq))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Expire_date))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Back_color))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
      sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
      sql.Append(")")
      Return sql.ToString
    End Function

#End Region

#Region " Update "

    ''' <summary>
    ''' Same flow as Insert: the statement is validated and built, executed, then the Special_note
    ''' cache is invalidated.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Special_note)
      Common.DataHandler.Update(CreateSqlForUpdate(biz))
      Common.Cache.Invalidate(Common.Domains.Special_note)
    End Sub

    ''' <summary>
    ''' Validation runs before any SQL is built. Every column is written, including create_date and
    ''' create_user_id, so the object must still carry its original creation values or they are
    ''' overwritten. The row is matched only by special_note_id, and data_state is not checked, so a
    ''' soft-deleted row can be updated and even restored by setting data_state.
    ''' </summary>
    Public Shared Function CreateSqlForUpdate(ByVal biz As Models.Special_note) As String
      If Not biz.IsValid Then
        Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If
      Dim sql As New StringBuilder
      sql.Append("UPDATE special_note SET ")
      ' AppendLine places each assignment on its own line; the leading commas keep the SET list
      ' valid whichever line comes first.
      sql.AppendLine(String.Format("special_note_name = {0}", Common.Utility.ToSqlValue(biz.Special_note_name)))
      sql.AppendLine(String.Format(", symbol = {0}", Common.Utility.ToSqlValue(biz.Symbol)))
      sql.AppendLine(String.Format(", reservation_show_flag = {0}", Common.Utility.ToSqlValue(biz.Reservation_show_flag)))
      sql.AppendLine(String.Format(", seq = {0}", Common.Utility.ToSqlValue(biz.Seq)))
      sql.AppendLine(String.Format(", expire_date = {0}", Common.Utility.ToSqlValue(biz.Expire_date)))
      sql.AppendLine(String.Format(", back_color = {0}", Common.Utility.ToSqlValue(biz.Back_color)))
      sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
      sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
      sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
      sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
      ' The WHERE clause uses Append with a leading space, so it follows the last assignment's
      ' line break directly.
      sql.Append(String.Format(" WHERE special_note_id = {0}", Common.Utility.ToSqlValue(biz.Special_note_id)))
      Return sql.ToString
    End Function

#End Region

  End Class
End Namespace
