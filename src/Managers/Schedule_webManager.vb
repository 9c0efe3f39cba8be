Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps rows of the schedule_web table to Business.Schedule_web objects, to rows of a
''' Schedule_webTable, and from Models.Schedule_web objects back into INSERT and UPDATE statements.
''' Each method builds SQL text by concatenation and hands it to DataHandler, and Utility.ToSqlValue
''' turns every value into SQL text. Rows are identified by the pair staff_id and schedule_date. The
''' reads that take no filter (GetByPrimaryKey, GetAll, GetTable, CountAll) skip rows whose
''' data_state is DataState.Deleted. The ByWhere variants run only the caller's clause, so they
''' return deleted rows unless that clause excludes them.
''' </summary>
Public NotInheritable Class Schedule_webManager

#Region "GetByPrimaryKey Methods"

    ''' <summary>
    ''' Looks up one row by both key columns and returns Nothing when none match. If several rows
    ''' match, only the first one returned is mapped.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal staff_id As Integer, ByVal schedule_date As Date) As Business.Schedule_web
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM schedule_web WHERE ")
        sql.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
        sql.Append(String.Format(" AND schedule_date = {0}", Utility.ToSqlValue(schedule_date)))
        ' Excludes rows marked deleted, so a key whose row is only marked deleted reads as not
        ' found, and this method returns Nothing for it.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' Return Nothing if no record found
        If dt.Rows.Count = 0 Then Return Nothing
        ' Instantiate business object and pass back to client
        Dim dr As DataRow = dt.Rows(0)
        ' Every column passes through a Utility.NullTo helper before it is assigned, so database
        ' nulls are converted by the helper rather than assigned directly. GetByWhere and
        ' GetTableByWhere repeat this same mapping, so a new column has to be added in all three
        ' places.
        Dim Schedule_web As New Business.Schedule_web
        Schedule_web.Staff_id = Utility.NullToZero(dr("Staff_id"))
        Schedule_web.Schedule_date = Utility.NullToDate(dr("Schedule_date"))
        Schedule_web.Status_text = Utility.NullToString(dr("Status_text"))
        Schedule_web.Remarks = Utility.NullToString(dr("Remarks"))
        Schedule_web.Base_id = Utility.NullToZero(dr("Base_id"))
        Schedule_web.Create_date = Utility.NullToDate(dr("Create_date"))
        Schedule_web.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        Schedule_web.Update_date = Utility.NullToDate(dr("Update_date"))
        Schedule_web.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' The stored number is cast to DataState with CType. Visual Basic does not check that the
        ' number matches a defined member, so an unexpected value is carried through as it is.
        Schedule_web.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
        Return Schedule_web
    End Function

#End Region

#Region "GetAll Methods"

    ''' <summary>
    ''' Reuses GetByWhere with the not-deleted filter, so both methods share one mapping and return
    ''' the same list shape.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Schedule_web)
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Schedule_web)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM schedule_web")
        ' An empty string leaves out the WHERE clause and returns every row, including deleted
        ' ones. Passing Nothing throws at .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim list As New List(Of Business.Schedule_web)
        ' One object is built per row, in the order the database returns them. A query with no
        ' matches gives an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows
            Dim Schedule_web As New Business.Schedule_web
            Schedule_web.Staff_id = Utility.NullToZero(dr("Staff_id"))
            Schedule_web.Schedule_date = Utility.NullToDate(dr("Schedule_date"))
            Schedule_web.Status_text = Utility.NullToString(dr("Status_text"))
            Schedule_web.Remarks = Utility.NullToString(dr("Remarks"))
            Schedule_web.Base_id = Utility.NullToZero(dr("Base_id"))
            Schedule_web.Create_date = Utility.NullToDate(dr("Create_date"))
            Schedule_web.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            Schedule_web.Update_date = Utility.NullToDate(dr("Update_date"))
            Schedule_web.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            Schedule_web.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            list.Add(Schedule_web)
        Next
        Return list
    End Function

#End Region

#Region "GetTable Methods"

    ''' <summary>
    ''' Same filter as GetAll, but the result is a typed table instead of a list, for callers that
    ''' bind to a DataTable.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schedule_webTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schedule_webTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM schedule_web")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim table As New Schedule_webTable
        For Each dr As DataRow In dt.Rows
            ' The row comes from the table's own factory, so it has the table's columns. It only
            ' joins the table when AddSchedule_webRow runs at the end of each pass.
            Dim Schedule_web As Schedule_webRow = table.NewSchedule_webRow
            Schedule_web.Staff_id = Utility.NullToZero(dr("Staff_id"))
            Schedule_web.Schedule_date = Utility.NullToDate(dr("Schedule_date"))
            Schedule_web.Status_text = Utility.NullToString(dr("Status_text"))
            Schedule_web.Remarks = Utility.NullToString(dr("Remarks"))
            Schedule_web.Base_id = Utility.NullToZero(dr("Base_id"))
            Schedule_web.Create_date = Utility.NullToDate(dr("Create_date"))
            Schedule_web.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            Schedule_web.Update_date = Utility.NullToDate(dr("Update_date"))
            Schedule_web.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            Schedule_web.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            table.AddSchedule_webRow(Schedule_web)
        Next
        Return table
    End Function

#End Region

#Region "Save Methods"

    ''' <summary>
    ''' Validation runs before any SQL is built, so an invalid object never reaches the database.
    ''' The exception carries the broken rules as text. Both key columns are written from biz, so
    ''' the caller must set Staff_id and Schedule_date first. GetNewID can supply a staff_id.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Schedule_web)
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO schedule_web (")
        sql.Append("staff_id")
        sql.Append(",schedule_date")
        sql.Append(",status_text")
        sql.Append(",remarks")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Staff_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Schedule_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Status_text))
        sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        ' Data_state is passed to ToSqlValue as the enum itself, so it is stored however
        ' ToSqlValue renders a DataState. GetByPrimaryKey then reads it back as a number.
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        DataHandler.Insert(sql.ToString)
    End Sub

    ''' <summary>
    ''' The key columns appear only in the WHERE clause, so this cannot change a row's staff_id or
    ''' schedule_date. No data_state filter is applied, so rows marked deleted are updated as well.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Schedule_web)
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If
        Dim sql As New StringBuilder
        sql.Append("UPDATE schedule_web SET ")
        ' AppendLine puts a line break after each SET item. SQL treats the break as whitespace, so
        ' the statement reads the same as on one line.
        sql.AppendLine(String.Format("status_text = {0}", Utility.ToSqlValue(biz.Status_text)))
        sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' The creation fields are overwritten from biz too. An object that did not carry the
        ' original values would replace them in the database.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' This follows directly after the last AppendLine's line break. The leading space keeps
        ' WHERE separated even if that break is removed.
        sql.Append(String.Format(" WHERE staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
        sql.Append(String.Format(" AND schedule_date = {0}", Utility.ToSqlValue(biz.Schedule_date)))
        DataHandler.Update(sql.ToString)
    End Sub

#End Region

#Region "Detete Methods"

    ''' <summary>
    ''' Removes the row outright, whatever its data_state, unlike the reads above, which only hide
    ''' rows marked deleted.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal staff_id As Integer, ByVal schedule_date As Date)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM schedule_web WHERE ")
        sql.Append(String.Format("staff_id = {0}", Utility.ToSqlValue(staff_id)))
        sql.Append(String.Format(" AND schedule_date = {0}", Utility.ToSqlValue(schedule_date)))
        DataHandler.Delete(sql.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM schedule_web")
        ' WHERE is always added, unlike in GetByWhere. An empty whereSQL therefore produces
        ' "DELETE FROM schedule_web WHERE " with nothing after it, which the database rejects
        ' instead of deleting every row.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

#End Region

#Region "CountAll Methods"

    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

#End Region

#Region "CountByWhere Methods"

    ''' <summary>
    ''' The trailing space in the table name plus the leading space of " WHERE " only doubles the
    ''' whitespace. COUNT(*) returns 0 when nothing matches, so CInt gets a number.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM schedule_web ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

#End Region

#Region "GetNewID Method"

    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' Each NEXTVAL call advances the sequence, so a number is used up even if no row is ever
        ' inserted with it. Two callers never get the same value.
        sql.Append("SELECT NEXTVAL('schedule_web_staff_id_seq')")
        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function

#End Region

End Class
End Namespace
