' Reads rows from the reservation_view database view and turns them into either a list of
' Reservation_view objects or a typed Reservation_viewTable, or counts them. Every query funnels
' through one of three core methods, GetByWhere, GetTableByWhere or CountByWhere, which put
' "SELECT ... FROM reservation_view" in front of a caller-built condition. The other methods only
' assemble that condition text, and several append an ORDER BY clause to it as well. Each wrapper
' excludes rows whose data_state equals DataState.Deleted.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Holds only Shared members and no state, so any call can be made in any order without setting
''' anything up first.
''' </summary>
Public NotInheritable Class Reservation_viewManager

    ''' <summary>
    ''' Default list query: hands the "not deleted" condition to GetByWhere, so rows come back in
    ''' whatever order the database returns them.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Reservation_view)
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' whereSQL is appended verbatim after WHERE, so callers may also put a trailing ORDER BY in
    ''' it, as the patient queries below do. An empty string skips the WHERE keyword and returns
    ''' every row, deleted ones included. Passing Nothing throws a NullReferenceException at the
    ''' Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reservation_view)

        Dim strSQL As New StringBuilder
        strSQL.Append("SELECT * FROM reservation_view")
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString)

        Dim mlist As New List(Of Reservation_view)

        ' Builds one Reservation_view per result row, so the list keeps the row order of the
        ' query, including any ORDER BY the caller supplied.
        For Each dr As DataRow In dt.Rows
            Dim m As New Reservation_view
            ' DataRow looks columns up by name and falls back to a case-insensitive match, so
            ' these mixed-case names still find lower-case view columns. A column missing from the
            ' view raises an ArgumentException. Each value passes through a Utility NullTo* helper
            ' chosen by the property's type.
            m.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
            m.Patient_id = Utility.NullToZero(dr("Patient_id"))
            m.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
            m.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            m.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            m.Cancel_reason = Utility.NullToString(dr("Cancel_reason"))
            m.Remarks = Utility.NullToString(dr("Remarks"))
            m.Online_reservation_memo = Utility.NullToString(dr("Online_reservation_memo"))
            m.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
            m.Medical_item_kbn = Utility.NullToZero(dr("Medical_item_kbn"))
            m.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            m.Treatment_name = Utility.NullToString(dr("Treatment_name"))
            m.Course_id = Utility.NullToZero(dr("Course_id"))
            m.Actions_id = Utility.NullToZero(dr("Actions_id"))
            m.Actions_name = Utility.NullToString(dr("Actions_name"))
            m.Room_id = Utility.NullToZero(dr("Room_id"))
            m.Room_name = Utility.NullToString(dr("Room_name"))
            m.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
            m.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
            m.Start_time = Utility.NullToString(dr("Start_time"))
            m.End_time = Utility.NullToString(dr("End_time"))
            m.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
            m.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
            m.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
            m.Current_status_name = Utility.NullToString(dr("Current_status_name"))
            m.Accept_time = Utility.NullToDate(dr("Accept_time"))
            m.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
            m.Course_account_kbn = Utility.NullToZero(dr("Course_account_kbn"))
            m.Account_flag = Utility.NullToBool(dr("Account_flag"))
            m.Treatment_start_time = Utility.NullToDate(dr("Treatment_start_time"))
            m.Treatment_end_time = Utility.NullToDate(dr("Treatment_end_time"))
            m.Account_time = Utility.NullToDate(dr("Account_time"))
            m.Online_reservation_id = Utility.NullToZero(dr("Online_reservation_id"))
            m.Reception_date = Utility.NullToDate(dr("Reception_date"))
            m.Online_reservation_check_flag = Utility.NullToBool(dr("Online_reservation_check_flag"))
            m.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
            m.Base_id = Utility.NullToZero(dr("Base_id"))
            m.Create_date = Utility.NullToDate(dr("Create_date"))
            m.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            m.Update_date = Utility.NullToDate(dr("Update_date"))
            m.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            m.Data_state = Utility.NullToZero(dr("Data_state"))
            mlist.Add(m)
        Next
        ' An empty result yields an empty list, never Nothing.
        Return mlist

    End Function


    ''' <summary>
    ''' Same default filter as GetAll, but the rows come back in a typed Reservation_viewTable for
    ''' callers that bind to a DataTable.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Reservation_viewTable
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Mirrors GetByWhere column for column. A column added to or removed from the view has to be
    ''' mapped in both methods, or the two results will differ.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reservation_viewTable

        Dim strSQL As New StringBuilder
        strSQL.Append("SELECT * FROM reservation_view")
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString)

        Dim table As New Reservation_viewTable

        For Each dr As DataRow In dt.Rows
            ' NewReservation_viewRow gives a row with the table's schema that is not yet part of
            ' it, and only the AddReservation_viewRow call after the assignments puts it into the
            ' table.
            Dim row As Reservation_viewRow = table.NewReservation_viewRow
            row.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
            row.Patient_id = Utility.NullToZero(dr("Patient_id"))
            row.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
            row.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
            row.Advertise_name = Utility.NullToString(dr("Advertise_name"))
            row.Cancel_reason = Utility.NullToString(dr("Cancel_reason"))
            row.Remarks = Utility.NullToString(dr("Remarks"))
            row.Online_reservation_memo = Utility.NullToString(dr("Online_reservation_memo"))
            row.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
            row.Medical_item_kbn = Utility.NullToZero(dr("Medical_item_kbn"))
            row.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
            row.Treatment_name = Utility.NullToString(dr("Treatment_name"))
            row.Course_id = Utility.NullToZero(dr("Course_id"))
            row.Actions_id = Utility.NullToZero(dr("Actions_id"))
            row.Actions_name = Utility.NullToString(dr("Actions_name"))
            row.Room_id = Utility.NullToZero(dr("Room_id"))
            row.Room_name = Utility.NullToString(dr("Room_name"))
            row.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
            row.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
            row.Start_time = Utility.NullToString(dr("Start_time"))
            row.End_time = Utility.NullToString(dr("End_time"))
            row.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
            row.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
            row.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
            row.Current_status_name = Utility.NullToString(dr("Current_status_name"))
            row.Accept_time = Utility.NullToDate(dr("Accept_time"))
            row.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
            row.Course_account_kbn = Utility.NullToZero(dr("Course_account_kbn"))
            row.Account_flag = Utility.NullToBool(dr("Account_flag"))
            row.Treatment_start_time = Utility.NullToDate(dr("Treatment_start_time"))
            row.Treatment_end_time = Utility.NullToDate(dr("Treatment_end_time"))
            row.Account_time = Utility.NullToDate(dr("Account_time"))
            row.Online_reservation_id = Utility.NullToZero(dr("Online_reservation_id"))
            row.Reception_date = Utility.NullToDate(dr("Reception_date"))
            row.Online_reservation_check_flag = Utility.NullToBool(dr("Online_reservation_check_flag"))
            row.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))
            table.AddReservation_viewRow(row)
        Next
        Return table

    End Function

    ''' <summary>
    ''' Counts non-deleted rows using the same condition as GetAll and GetTable.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Same WHERE handling as GetByWhere, but returns only the COUNT(*) scalar, which CInt converts
    ''' to an Integer.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim strSQL As New StringBuilder
        strSQL.Append("SELECT COUNT(*) FROM reservation_view ")
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Return CInt(DataHandler.GetScalar(strSQL.ToString))

    End Function

    ''' <summary>
    ''' All non-deleted reservations of one patient. The ORDER BY rides along inside the condition,
    ''' sorting by date, then start and end time, then by the item, treatment, course, action and
    ''' room ids.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Reservation_view)

        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("patient_id = {0}", patient_id))
        whereSQL.Append(String.Format(" AND data_state <> '{0}' ORDER BY reservation_date, start_time, end_time, medical_item_kbn, treatment_id, course_id, actions_id, room_id", Utility.ToSqlValue(DataState.Deleted)))
        Return GetByWhere(whereSQL.ToString)

    End Function

    ''' <summary>
    ''' Returns one patient's non-cancelled course reservations, ordered so that each treatment's
    ''' and course's rows stay together in date and time order.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatientCourse(ByVal patient_id As Integer, Optional ByVal [date] As Date = Nothing) As List(Of Reservation_view)

        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("patient_id = {0}", patient_id))
        ' An omitted date equals Date's default value, so passing that value explicitly also skips
        ' the date filter.
        If [date] <> Nothing Then
            ' With a date D, the condition keeps rows on or before D whose account_flag is False,
            ' plus every row after D. For example, an accounted row on D minus one day is dropped,
            ' an unaccounted one is kept, and a row on D plus one day is kept either way.
            whereSQL.Append(String.Format(" AND ((reservation_date <= {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" AND account_flag = {0})", Utility.ToSqlValue(False)))
            whereSQL.Append(String.Format(" OR reservation_date > {0})", Utility.ToSqlValue([date])))
        End If
        ' Keeps only rows whose Medical_item_kbn is MedicalItem.Course and that carry a positive
        ' course_id.
        whereSQL.Append(String.Format(" AND medical_item_kbn = {0}", Utility.ToSqlValue(MedicalItem.Course)))
        whereSQL.Append(" AND course_id > 0")
        whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        whereSQL.Append(String.Format(" AND data_state <> '{0}' ORDER BY treatment_id, course_id, reservation_date, start_time, end_time, reservation_line_id", Utility.ToSqlValue(DataState.Deleted)))
        Return GetByWhere(whereSQL.ToString)

    End Function

    ''' <summary>
    ''' Counts a course's rows. With isCancel True, every non-deleted row counts, including
    ''' cancelled ones and any Course_account_kbn. With False, only non-cancelled rows whose
    ''' Course_account_kbn is CourseAccountKbn.Treatment count.
    ''' </summary>
    Public Shared Function CountByCourseAll(ByVal course_id As Integer, ByVal isCancel As Boolean) As Integer

        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("course_id = {0}", Utility.ToSqlValue(course_id)))
        If Not isCancel Then
            whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
            whereSQL.Append(String.Format(" AND course_account_kbn = {0}", Utility.ToSqlValue(CourseAccountKbn.Treatment)))
        End If
        whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
        Return CountByWhere(whereSQL.ToString)

    End Function

    ''' <summary>
    ''' Counts other patients' non-cancelled reservations in the same room on the same day whose
    ''' time range overlaps [start_time, end_time). The given patient's own rows are excluded, so a
    ''' non-zero result means another patient holds that room during the slot.
    ''' </summary>
    Public Shared Function CountByReservationTime(ByVal patient_id As Integer, ByVal room_id As Integer, ByVal [date] As Date, ByVal start_time As String, ByVal end_time As String) As Integer

        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("patient_id <> {0}", Utility.ToSqlValue(patient_id)))
        whereSQL.Append(String.Format(" AND room_id = {0}", Utility.ToSqlValue(room_id)))
        whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        whereSQL.Append(String.Format(" AND reservation_date = {0}", Utility.ToSqlValue([date])))
        ' Two ranges overlap when each starts before the other ends, so ranges that only touch are
        ' not counted. For example, an existing 10:00-11:00 against a request for 11:00-12:00
        ' fails "11:00 > 11:00" and gives 0. The times are compared as text, so both sides must
        ' use the same fixed-width format.
        whereSQL.Append(String.Format(" AND start_time < {0}", Utility.ToSqlValue(end_time)))
        whereSQL.Append(String.Format(" AND end_time > {0}", Utility.ToSqlValue(start_time)))
        whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
        Return CountByWhere(whereSQL.ToString)

    End Function

    ''' <summary>
    ''' withCancel defaults to False, which leaves cancelled rows out. The ORDER BY matches
    ''' GetByPatient.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatientDate(ByVal patient_id As Integer, ByVal reservation_date As Date, Optional ByVal withCancel As Boolean = False) As List(Of Reservation_view)

        ' 指定された患者のレコードを全て取得する。
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        whereSQL.Append(String.Format(" AND reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
        If Not withCancel Then whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        whereSQL.Append(" ORDER BY reservation_date, start_time, end_time, medical_item_kbn, treatment_id, course_id, actions_id, room_id")
        Return GetByWhere(whereSQL.ToString)

    End Function

    ''' <summary>
    ''' .Date strips the time parts, so both ends of the range are whole days and inclusive. A
    ''' startDate later than endDate matches nothing. No ORDER BY is added, so row order is whatever
    ''' the database returns.
    ''' </summary>
    Public Shared Function GetByDateRange(ByVal startDate As Date, ByVal endDate As Date, Optional ByVal withCancellation As Boolean = False) As List(Of Reservation_view)
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("reservation_date >= {0} AND reservation_date <= {1}", Utility.ToSqlValue(startDate.Date), Utility.ToSqlValue(endDate.Date)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        If Not withCancellation Then whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        Return GetByWhere(whereSQL.ToString)
    End Function

    ''' <summary>
    ''' Returns Nothing when no non-deleted row has this id, otherwise the first row of the list.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByReservationLineId(ByVal reservation_line_id As Integer) As Reservation_view

        ' 指定された予約ラインIDの未削除レコードを取得する。ただし、予約ラインIDはキー情報の為、上記で取得したリストには必ず1レコードしか含まれない。
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("reservation_line_id = {0}", reservation_line_id))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        Dim mlist As List(Of Reservation_view) = GetByWhere(whereSQL.ToString)
        If mlist Is Nothing OrElse mlist.Count = 0 Then
            Return Nothing
        Else
            Return mlist(0)
        End If

    End Function

    ''' <summary>
    ''' Gets the patient's first reservation on their next visit day after the given date. Of
    ''' reservations on days D, D plus three and D plus five, the subquery picks D plus three, since
    ''' rows on D itself fail the strict "greater than". The outer query then returns that day's row
    ''' with the earliest start_time.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByNextDate(ByVal patient_id As Integer, ByVal [date] As Date) As Reservation_view

        ' 指定された患者の指定された日付の翌来店日の予約レコードを取得する。
        Dim whereSQL As New StringBuilder
        whereSQL.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        ' When the patient has no later non-cancelled reservation, MIN yields NULL and
        ' "reservation_date = NULL" matches nothing, so the list is empty and the method returns
        ' Nothing.
        whereSQL.Append(" AND reservation_date = (SELECT MIN(reservation_date)")
        whereSQL.Append(" FROM reservation_view")
        whereSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
        whereSQL.Append(String.Format(" AND reservation_date > {0}", Utility.ToSqlValue([date])))
        whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        whereSQL.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
        ' The subquery only picks the day, so the outer query repeats the cancel and deleted
        ' filters. Without them, a cancelled or deleted row on that day could come first.
        whereSQL.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
        whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        ' Sorting by start_time makes mlist(0) the earliest reservation of that day.
        whereSQL.Append(" ORDER BY start_time")
        Dim mlist As List(Of Reservation_view) = GetByWhere(whereSQL.ToString)
        If mlist.Count = 0 Then
            Return Nothing
        Else
            Return mlist(0)
        End If

    End Function

End Class
End Namespace
