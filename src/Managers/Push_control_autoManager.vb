Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.DataHandler
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps the push_control_auto table to Push_control_auto objects and to a typed
''' Push_control_autoTable. Each method builds its SQL as text and passes it to GetDataTable,
''' GetScalar or the DataHandler Insert, Update and Delete calls. GetAll, GetTable and CountAll add
''' a condition that excludes rows whose data_state equals Enums.DataState.Deleted, then delegate to
''' the matching ByWhere method, which runs whatever condition it is given. Insert writes the id
''' already held by the object, and GetNewID reads the next value of the table's id sequence.
''' </summary>
Public NotInheritable Class Push_control_autoManager

#Region "Pseudo constructor"

    ''' <summary>
    ''' Holds no state, and every other member is Shared, so creating an instance gives callers
    ''' nothing extra.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "G E T "

    ''' <summary>
    ''' Returns Nothing both when no row has this id and when the row exists but is marked deleted,
    ''' because the data_state test is in the same WHERE clause; callers cannot tell these two cases
    ''' apart.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function [GetByPrimaryKey](ByVal push_control_auto_id As Int32) As Push_control_auto
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("SELECT * FROM push_control_auto WHERE ")
        sb.Append(String.Format("push_control_auto_id = {0}", ToSqlValue(push_control_auto_id)))
        sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = GetDataTable(sb.ToString())

        ' An empty result is the only way to get Nothing here; otherwise only the first row is
        ' mapped.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            Dim dr As DataRow = dt.Rows(0)

            Dim biz As Push_control_auto = New Push_control_auto
            ' Each column passes through a Null* helper before it is assigned, so no field
            ' receives a database null. The same fourteen assignments appear in GetByWhere and
            ' GetTableByWhere and must be changed together.
            biz.Push_control_auto_id = NullToZero(dr("Push_control_auto_id"))
            biz.Subject = NullToString(dr("Subject"))
            biz.Body = NullToString(dr("Body"))
            biz.Send_date = NullToDate(dr("Send_date"))
            biz.Patient_id = NullToZero(dr("Patient_id"))
            biz.Mail_kbn = NullToZero(dr("Mail_kbn"))
            biz.Reservation_id = NullToZero(dr("Reservation_id"))
            biz.Push_count = NullToZero(dr("Push_count"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = NullToZero(dr("Data_state"))

            Return biz
        End If

    End Function

    ''' <summary>
    ''' Passes the condition without the WHERE keyword, because GetByWhere adds it.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function [GetAll]() As List(Of Push_control_auto)
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL is appended word for word after WHERE, so it must be a complete condition without
    ''' the keyword. An empty string returns every row, deleted ones included, and Nothing fails at
    ''' the Length check.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function [GetByWhere](ByVal whereSQL As String) As List(Of Push_control_auto)
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM push_control_auto")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sb.ToString())
        Dim bizCollection As List(Of Push_control_auto) = New List(Of Push_control_auto)

        ' Builds one object per row in the order the database returns them; no ORDER BY is added,
        ' so that order is not fixed.
        For Each dr As DataRow In dt.Rows
            Dim biz As Push_control_auto = New Push_control_auto
            biz.Push_control_auto_id = NullToZero(dr("Push_control_auto_id"))
            biz.Subject = NullToString(dr("Subject"))
            biz.Body = NullToString(dr("Body"))
            biz.Send_date = NullToDate(dr("Send_date"))
            biz.Patient_id = NullToZero(dr("Patient_id"))
            biz.Mail_kbn = NullToZero(dr("Mail_kbn"))
            biz.Reservation_id = NullToZero(dr("Reservation_id"))
            biz.Push_count = NullToZero(dr("Push_count"))
            biz.Base_id = NullToZero(dr("Base_id"))
            biz.Create_date = NullToDate(dr("Create_date"))
            biz.Create_user_id = NullToZero(dr("Create_user_id"))
            biz.Update_date = NullToDate(dr("Update_date"))
            biz.Update_user_id = NullToZero(dr("Update_user_id"))
            biz.Data_state = NullToZero(dr("Data_state"))

            bizCollection.Add(biz)
        Next

        Return bizCollection
    End Function

    ''' <summary>
    ''' Uses the same non-deleted filter as GetAll but returns typed rows instead of a list.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function [GetTable]() As Push_control_autoTable
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Has the same whereSQL contract as GetByWhere, including the empty-string case that returns
    ''' every row.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
    Public Shared Function [GetTableByWhere](Byval whereSQL As String) As Push_control_autoTable
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("SELECT * FROM push_control_auto")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = GetDataTable(sb.ToString())
        Dim dtResult As Push_control_autoTable = New Push_control_autoTable

        For Each dr As DataRow In dt.Rows
            ' The new row joins dtResult only at AddPush_control_autoRow, so a row whose
            ' assignments throw is never added.
            Dim drResult As Push_control_autoRow = dtResult.NewPush_control_autoRow()
            drResult.Push_control_auto_id = NullToZero(dr("Push_control_auto_id"))
            drResult.Subject = NullToString(dr("Subject"))
            drResult.Body = NullToString(dr("Body"))
            drResult.Send_date = NullToDate(dr("Send_date"))
            drResult.Patient_id = NullToZero(dr("Patient_id"))
            drResult.Mail_kbn = NullToZero(dr("Mail_kbn"))
            drResult.Reservation_id = NullToZero(dr("Reservation_id"))
            drResult.Push_count = NullToZero(dr("Push_count"))
            drResult.Base_id = NullToZero(dr("Base_id"))
            drResult.Create_date = NullToDate(dr("Create_date"))
            drResult.Create_user_id = NullToZero(dr("Create_user_id"))
            drResult.Update_date = NullToDate(dr("Update_date"))
            drResult.Update_user_id = NullToZero(dr("Update_user_id"))
            drResult.Data_state = NullToZero(dr("Data_state"))
            dtResult.AddPush_control_autoRow(drResult)
        Next

        Return dtResult
    End Function
#End Region

#Region "I N S E R T"

    ''' <summary>
    ''' Checks the object against its rules first; if it is invalid, the exception carries the
    ''' broken-rules text and no SQL is sent.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(Byval biz As FENDAZA.Models.Push_control_auto)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As StringBuilder = New StringBuilder
        ' The column list and the VALUES list are matched by position, so a column added to one
        ' must go in the same place in the other.
        sb.Append("INSERT INTO push_control_auto (")
        sb.Append("push_control_auto_id")
        sb.Append(",subject")
        sb.Append(",body")
        sb.Append(",send_date")
        sb.Append(",patient_id")
        sb.Append(",mail_kbn")
        sb.Append(",reservation_id")
        sb.Append(",push_count")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        ' The key comes from the object, not from the database; a value from GetNewID can be
        ' assigned to Push_control_auto_id before calling Insert.
        sb.Append(ToSqlValue(biz.Push_control_auto_id))
        sb.Append(", " & ToSqlValue(biz.Subject))
        sb.Append(", " & ToSqlValue(biz.Body))
        sb.Append(", " & ToSqlValue(biz.Send_date))
        sb.Append(", " & ToSqlValue(biz.Patient_id))
        sb.Append(", " & ToSqlValue(biz.Mail_kbn))
        sb.Append(", " & ToSqlValue(biz.Reservation_id))
        sb.Append(", " & ToSqlValue(biz.Push_count))
        sb.Append(", " & ToSqlValue(biz.Base_id))
        sb.Append(", " & ToSqlValue(biz.Create_date))
        sb.Append(", " & ToSqlValue(biz.Create_user_id))
        sb.Append(", " & ToSqlValue(biz.Update_date))
        sb.Append(", " & ToSqlValue(biz.Update_user_id))
        sb.Append(", " & ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString())
    End Sub
#End Region

#Region "U P D A T E"

    ''' <summary>
    ''' Overwrites every column, create_date and create_user_id included, with the object's values.
    ''' An object loaded by GetByPrimaryKey therefore writes its unedited fields back unchanged.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Push_control_auto)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE push_control_auto SET ")
        ' The first assignment has no comma and each later one starts with one, so the SET list
        ' stays valid if lines are reordered after the first. AppendLine puts each assignment on
        ' its own line.
        sb.AppendLine(String.Format("subject = {0}", ToSqlValue(biz.Subject)))
        sb.AppendLine(String.Format(", body = {0}", ToSqlValue(biz.Body)))
        sb.AppendLine(String.Format(", send_date = {0}", ToSqlValue(biz.Send_date)))
        sb.AppendLine(String.Format(", patient_id = {0}", ToSqlValue(biz.Patient_id)))
        sb.AppendLine(String.Format(", mail_kbn = {0}", ToSqlValue(biz.Mail_kbn)))
        sb.AppendLine(String.Format(", reservation_id = {0}", ToSqlValue(biz.Reservation_id)))
        sb.AppendLine(String.Format(", push_count = {0}", ToSqlValue(biz.Push_count)))
        sb.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))

        ' Matches on the id alone with no data_state test, so a row marked deleted is updated too;
        ' if no row has this id, nothing changes.
        sb.Append(String.Format(" WHERE push_control_auto_id = {0}", ToSqlValue(biz.Push_control_auto_id)))

        DataHandler.Update(sb.ToString())
    End Sub

#End Region

#Region "D E L E T E"
    ''' <summary>
    ''' Removes the row outright rather than setting data_state to Deleted, the state the read
    ''' methods filter on.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(Byval push_control_auto_id As Int32)
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("DELETE FROM push_control_auto WHERE ")
        sb.Append(String.Format("push_control_auto_id = {0}", ToSqlValue(push_control_auto_id)))

        DataHandler.Delete(sb.ToString())
    End Sub

    ''' <summary>
    ''' whereSQL goes after WHERE as given, and no data_state condition is added.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(Byval whereSQL As String)
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("DELETE FROM push_control_auto")
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
    End Sub
#End Region

#Region "C O U N T"

    ''' <summary>
    ''' Uses the same filter as GetAll, so the two agree when the table does not change between the
    ''' calls.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("SELECT COUNT(*) FROM push_control_auto ")

        ' With an empty whereSQL, the count includes deleted rows.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' COUNT(*) yields one value, which CInt converts to Integer.
        Return CInt(GetScalar(sb.ToString()))
    End Function

#End Region

#Region "G E T   N E W   I D"

    ''' <summary>
    ''' Each call advances the sequence through NEXTVAL, PostgreSQL's sequence function. A value
    ''' that is fetched but never inserted is not handed out again, so ids can have gaps.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("SELECT NEXTVAL('push_control_auto_push_control_auto_id_seq')")

        Return CInt(GetScalar(sb.ToString()))
    End Function
#End Region

End Class
End Namespace
