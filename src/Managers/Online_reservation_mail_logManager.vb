Option Explicit On
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Managers
''' <summary>
''' Groups shared-only data access for the online_reservation_mail_log table: it builds SQL text,
''' sends it through DataHandler, and maps result rows onto business objects or typed schema rows,
''' so the constructor is never needed to call any member.
''' </summary>
Public NotInheritable Class Online_reservation_mail_logManager

    Public Sub New()
    End Sub

    ''' <summary>
    ''' DataObjectMethod marks this as a Select method for design-time data source tools; the False
    ''' argument means it is not the default Select method.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal online_reservation_mail_log_id As Integer) As FENDAZA.Business.Online_reservation_mail_log
        Dim biz As FENDAZA.Business.Online_reservation_mail_log

        Dim sql As New StringBuilder
        ' The key and the deleted-state filter are both needed here: a row whose data_state equals
        ' Enums.DataState.Deleted is treated as absent even when its key matches.
        sql.Append("SELECT * FROM online_reservation_mail_log WHERE ")
        sql.Append(String.Format("online_reservation_mail_log_id = {0}", Utility.ToSqlValue(online_reservation_mail_log_id)))
        ' Both values pass through Utility.ToSqlValue, so the finished text reads "... WHERE
        ' online_reservation_mail_log_id = <key> AND data_state <> <Deleted>" with each value in
        ' SQL form.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' When nothing matches, whether the id does not exist or its row is marked deleted,
        ' callers get Nothing rather than an exception and must check for it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first row is read; any further rows with the same key are ignored.
            Dim dr As DataRow = dt.Rows(0)
            biz = New FENDAZA.Business.Online_reservation_mail_log
            ' Each column goes through a Utility Null-to helper chosen by the property's type
            ' (zero, date or string), and the same mapping is repeated in GetByWhere and
            ' GetTableByWhere, so a new column must be added in all three.
            biz.Online_reservation_mail_log_id = Utility.NullToZero(dr("Online_reservation_mail_log_id"))
            biz.Online_reservation_kbn = Utility.NullToZero(dr("Online_reservation_kbn"))
            biz.Send_date = Utility.NullToDate(dr("Send_date"))
            biz.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
            biz.Reservation_start_date = Utility.NullToDate(dr("Reservation_start_date"))
            biz.Announce_mail_log_id = Utility.NullToZero(dr("Announce_mail_log_id"))
            biz.Announce_time = Utility.NullToZero(dr("Announce_time"))
            biz.Send_body = Utility.NullToString(dr("Send_body"))
            biz.Send_state = Utility.NullToZero(dr("Send_state"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            Return biz
        End If

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Online_reservation_mail_log)
        ' Passes only the not-deleted filter, so the result holds every live row in database
        ' order, and an empty list when there are none.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Puts whereSQL after WHERE exactly as given, with no deleted-state filter added, so callers
    ''' who want live rows only must include that condition themselves; an empty string returns
    ''' every row, and Nothing throws on the Length call.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Online_reservation_mail_log)
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM online_reservation_mail_log")

        ' The Length check lets an empty filter skip the WHERE keyword, which would otherwise
        ' leave an incomplete statement.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim bizList As New List(Of FENDAZA.Business.Online_reservation_mail_log)
        ' One new business object is created per row, so the list count equals the row count and
        ' an empty result gives an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows
            Dim biz As New FENDAZA.Business.Online_reservation_mail_log
            biz.Online_reservation_mail_log_id = Utility.NullToZero(dr("Online_reservation_mail_log_id"))
            biz.Online_reservation_kbn = Utility.NullToZero(dr("Online_reservation_kbn"))
            biz.Send_date = Utility.NullToDate(dr("Send_date"))
            biz.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
            biz.Reservation_start_date = Utility.NullToDate(dr("Reservation_start_date"))
            biz.Announce_mail_log_id = Utility.NullToZero(dr("Announce_mail_log_id"))
            biz.Announce_time = Utility.NullToZero(dr("Announce_time"))
            biz.Send_body = Utility.NullToString(dr("Send_body"))
            biz.Send_state = Utility.NullToZero(dr("Send_state"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            bizList.Add(biz)
        Next

        Return bizList

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Online_reservation_mail_logTable
        ' Same filter as GetAll, but the result is the typed schema table instead of a list of
        ' business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Builds the same query as GetByWhere with the same empty-filter rule; only the output
    ''' container differs.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Online_reservation_mail_logTable
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM online_reservation_mail_log")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim bizTable As New FENDAZA.Schema.Online_reservation_mail_logTable
        For Each dr As DataRow In dt.Rows
            Dim biz As FENDAZA.Schema.Online_reservation_mail_logRow
            ' NewOnline_reservation_mail_logRow only creates a row that follows the table's
            ' schema; the row is not part of the table until the Add call below.
            biz = bizTable.NewOnline_reservation_mail_logRow
            biz.Online_reservation_mail_log_id = Utility.NullToZero(dr("Online_reservation_mail_log_id"))
            biz.Online_reservation_kbn = Utility.NullToZero(dr("Online_reservation_kbn"))
            biz.Send_date = Utility.NullToDate(dr("Send_date"))
            biz.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
            biz.Reservation_start_date = Utility.NullToDate(dr("Reservation_start_date"))
            biz.Announce_mail_log_id = Utility.NullToZero(dr("Announce_mail_log_id"))
            biz.Announce_time = Utility.NullToZero(dr("Announce_time"))
            biz.Send_body = Utility.NullToString(dr("Send_body"))
            biz.Send_state = Utility.NullToZero(dr("Send_state"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            ' Without this Add the filled row would be dropped, and the table would come back
            ' empty.
            bizTable.AddOnline_reservation_mail_logRow(biz)
        Next

        Return bizTable

    End Function

    ''' <summary>
    ''' Marked as the default Insert method for design-time data source tools.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Online_reservation_mail_log)

        ' Validation runs first, so an invalid object throws with its broken rules as the message
        ' and no SQL is sent.
        If biz.IsValid = False Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list below must stay in the same order, since the
        ' database pairs them by position; adding a column means editing both.
        sql.Append("INSERT INTO online_reservation_mail_log (")
        sql.Append("online_reservation_mail_log_id")
        sql.Append(",online_reservation_kbn")
        sql.Append(",send_date")
        sql.Append(",reservation_id")
        sql.Append(",patient_id")
        sql.Append(",reservation_date")
        sql.Append(",reservation_start_date")
        sql.Append(",announce_mail_log_id")
        sql.Append(",announce_time")
        sql.Append(",send_body")
        sql.Append(",send_state")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")

        ' The key is written as given, not generated here, so the caller has to set it first, for
        ' example from GetNewID.
        sql.Append(Utility.ToSqlValue(biz.Online_reservation_mail_log_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Online_reservation_kbn))

        sql.Append(", " + Utility.ToSqlValue(biz.Send_date))

        sql.Append(", " + Utility.ToSqlValue(biz.Reservation_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Reservation_date))

        sql.Append(", " + Utility.ToSqlValue(biz.Reservation_start_date))

        sql.Append(", " + Utility.ToSqlValue(biz.Announce_mail_log_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Announce_time))

        sql.Append(", " + Utility.ToSqlValue(biz.Send_body))

        sql.Append(", " + Utility.ToSqlValue(biz.Send_state))

        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))

        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))

        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))

        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))

        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

    ''' <summary>
    ''' Marked as the default Update method; it takes the same model type as Insert and checks it
    ''' the same way.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Online_reservation_mail_log)

        If biz.IsValid = False Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE online_reservation_mail_log SET ")
        ' AppendLine puts each assignment on its own line, and each one after the first starts
        ' with a comma, so the first assignment must stay comma-free.
        sql.AppendLine(String.Format("online_reservation_kbn = {0}", Utility.ToSqlValue(biz.Online_reservation_kbn)))
        sql.AppendLine(String.Format(", send_date = {0}", Utility.ToSqlValue(biz.Send_date)))
        sql.AppendLine(String.Format(", reservation_id = {0}", Utility.ToSqlValue(biz.Reservation_id)))
        sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", reservation_date = {0}", Utility.ToSqlValue(biz.Reservation_date)))
        sql.AppendLine(String.Format(", reservation_start_date = {0}", Utility.ToSqlValue(biz.Reservation_start_date)))
        sql.AppendLine(String.Format(", announce_mail_log_id = {0}", Utility.ToSqlValue(biz.Announce_mail_log_id)))
        sql.AppendLine(String.Format(", announce_time = {0}", Utility.ToSqlValue(biz.Announce_time)))
        sql.AppendLine(String.Format(", send_body = {0}", Utility.ToSqlValue(biz.Send_body)))
        sql.AppendLine(String.Format(", send_state = {0}", Utility.ToSqlValue(biz.Send_state)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        ' Every column is overwritten, the create fields included, so the caller's object must
        ' still hold the values it had when loaded or those columns change.
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key appears only in the WHERE clause and is never assigned, so this cannot change a
        ' row's id; an id that matches no row makes the statement affect nothing.
        sql.Append(String.Format(" WHERE online_reservation_mail_log_id = {0}", Utility.ToSqlValue(biz.Online_reservation_mail_log_id)))

        DataHandler.Update(sql.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal online_reservation_mail_log_id As Integer)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM online_reservation_mail_log WHERE ")

        sql.Append(String.Format("online_reservation_mail_log_id = {0}", Utility.ToSqlValue(online_reservation_mail_log_id)))

        DataHandler.Delete(sql.ToString)
    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM online_reservation_mail_log")
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        DataHandler.Delete(sql.ToString)
    End Sub

    Public Shared Function CountAll() As Integer
        ' Counts only rows that are not marked deleted, matching what GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' An empty filter counts every row, deleted ones included, because no data_state condition is
    ''' added here.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM online_reservation_mail_log ")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' GetScalar returns an Object, and CType converts the COUNT result to Integer.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

    ''' <summary>
    ''' Gives a new key value for Insert by drawing from the database sequence, not by reading the
    ''' table's highest id.
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sql As New StringBuilder
        ' NEXTVAL advances the sequence on every call, so values are not handed back when an
        ' insert fails, and gaps between ids are expected.
        sql.Append("SELECT NEXTVAL('online_reservation_mail_log_online_reservation_mail_log_id_seq')")
        Dim biz As Object = DataHandler.GetScalar(sql.ToString())
        ' The sequence value is converted to Integer with CType, which throws an OverflowException
        ' if the value goes past Integer.MaxValue.
        Return CType(biz, Integer)
    End Function


End Class
End Namespace
