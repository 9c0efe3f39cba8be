' Reads rows of the reservation_calendar_view database view and returns them as a List of
' Reservation_calendar_view objects, as a typed Reservation_calendar_viewTable, or as a row count.
' Every query is "SELECT ... FROM reservation_calendar_view" plus an optional WHERE fragment from
' the caller, run through DataHandler. Each column value passes through a Utility Null* helper,
' and an enum cast where needed, before it is copied onto a property. GetAll, GetTable and
' CountAll add a filter that hides rows whose data_state is DataState.Deleted. The patient,
' date-range and line-id lookups build their own filters and delegate to GetByWhereDataReader.
' Nothing is shared between calls, and each method runs its own query.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Text
Imports System.Linq

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Namespace Managers
    ''' <summary>
    ''' The class cannot be inherited and has only Shared functions, so callers use it without an
    ''' instance. The DataObjectMethod attributes mark the selectors as Select methods, none of them
    ''' the default, for design-time data source tooling.
    ''' </summary>
    Public NotInheritable Class Reservation_calendar_viewManager
        ''' <summary>
        ''' Returns every row that is not deleted. The filter is "data_state &lt;&gt; " followed by
        ''' DataState.Deleted rendered by Utility.ToSqlValue. Cancelled reservations are not
        ''' filtered out here, because cancel_flag is a separate column.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Reservation_calendar_view)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Maps every matching row to a new object. No deletion filter is added, so a caller who
        ''' wants to hide deleted rows must put that condition in whereSQL, as GetAll does.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Reservation_calendar_view)
            Dim sql As StringBuilder = New StringBuilder()

            sql.Append("SELECT * FROM reservation_calendar_view")
            ' whereSQL is appended verbatim after " WHERE ", so it must be complete SQL with its
            ' values already rendered, for example by Utility.ToSqlValue. An empty string selects
            ' every row, deleted ones included. Nothing fails at the Length call with a
            ' NullReferenceException.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' DataHandler loads the whole result into memory before any mapping starts, whereas
            ' GetByWhereDataReader streams the rows.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim col As List(Of Reservation_calendar_view) = New List(Of Reservation_calendar_view)()
            ' Each column is read by name, so the column order of the view doesn't matter. Every
            ' name used below must exist, or the DataRow indexer throws an ArgumentException.
            For Each dr As DataRow In dt.Rows
                Dim d As Reservation_calendar_view = New Reservation_calendar_view()
                ' The Utility Null* helpers turn each raw value, including DBNull, into the type
                ' of the property. A null column therefore gets whatever value the helper returns
                ' instead of raising an exception.
                d.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                d.Patient_id = Utility.NullToZero(dr("Patient_id"))
                d.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
                d.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
                d.Advertise_name = Utility.NullToString(dr("Advertise_name"))
                d.Cancel_reason = Utility.NullToString(dr("Cancel_reason"))
                d.Remarks = Utility.NullToString(dr("Remarks"))
                d.Online_reservation_memo = Utility.NullToString(dr("Online_reservation_memo"))
                d.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
                ' CType from an Integer to MedicalItem does not check that the number is a defined
                ' member of the enum. An unknown code becomes an undefined enum value rather than
                ' an error.
                d.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), MedicalItem)
                d.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
                d.Treatment_name = Utility.NullToString(dr("Treatment_name"))
                d.Course_id = Utility.NullToZero(dr("Course_id"))
                d.Actions_id = Utility.NullToZero(dr("Actions_id"))
                d.Actions_name = Utility.NullToString(dr("Actions_name"))
                d.Room_id = Utility.NullToZero(dr("Room_id"))
                d.Room_name = Utility.NullToString(dr("Room_name"))
                d.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
                d.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
                ' Start_time and End_time are kept as text through NullToString, while the other
                ' time columns, such as Accept_time and Treatment_start_time, go through
                ' NullToDate.
                d.Start_time = Utility.NullToString(dr("Start_time"))
                d.End_time = Utility.NullToString(dr("End_time"))
                d.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
                d.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
                d.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
                d.Current_status_name = Utility.NullToString(dr("Current_status_name"))
                d.Accept_time = Utility.NullToDate(dr("Accept_time"))
                d.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
                ' CourseAccountKbn gets the same unchecked cast as Medical_item_kbn.
                d.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), CourseAccountKbn)
                d.Treatment_start_time = Utility.NullToDate(dr("Treatment_start_time"))
                d.Treatment_end_time = Utility.NullToDate(dr("Treatment_end_time"))
                d.Account_time = Utility.NullToDate(dr("Account_time"))
                d.Online_reservation_id = Utility.NullToZero(dr("Online_reservation_id"))
                d.Reception_date = Utility.NullToDate(dr("Reception_date"))
                d.Online_reservation_check_flag = Utility.NullToBool(dr("Online_reservation_check_flag"))
                d.Medical_no = Utility.NullToString(dr("Medical_no"))
                d.First_name = Utility.NullToString(dr("First_name"))
                d.Last_name = Utility.NullToString(dr("Last_name"))
                d.First_name_kana = Utility.NullToString(dr("First_name_kana"))
                d.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
                d.Birth_date = Utility.NullToDate(dr("Birth_date"))
                ' Age is taken as the view supplies it and is not worked out from Birth_date here.
                d.Age = Utility.NullToZero(dr("Age"))
                d.Special_id1 = Utility.NullToZero(dr("Special_id1"))
                d.Special_id2 = Utility.NullToZero(dr("Special_id2"))
                d.Special_id3 = Utility.NullToZero(dr("Special_id3"))
                d.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
                d.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
                d.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
                d.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
                d.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
                d.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
                d.Accept_time2 = Utility.NullToDate(dr("Accept_time2"))
                d.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
                d.Account_flag = Utility.NullToBool(dr("Account_flag"))
                d.Base_id = Utility.NullToZero(dr("Base_id"))
                d.Create_date = Utility.NullToDate(dr("Create_date"))
                d.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                d.Update_date = Utility.NullToDate(dr("Update_date"))
                d.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' Mapping Data_state back onto the DataState enum lets callers compare against
                ' DataState.Deleted in the same way the SQL filters do.
                d.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                col.Add(d)
            Next

            ' When no rows match, the result is an empty list, not Nothing.
            Return col
        End Function

        ''' <summary>
        ''' Uses the same non-deleted filter as GetAll, but fills a typed
        ''' Reservation_calendar_viewTable for callers that need a DataTable rather than a List.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Reservation_calendar_viewTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Builds the query and reads whereSQL under the same rules as GetByWhere. Only the target
        ''' of the mapping differs.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reservation_calendar_viewTable
            Dim sql As StringBuilder = New StringBuilder()

            sql.Append("SELECT * FROM reservation_calendar_view")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim table As Reservation_calendar_viewTable = New Reservation_calendar_viewTable()
            For Each dr As DataRow In dt.Rows
                ' The row is created by the table's NewReservation_calendar_viewRow, so it carries
                ' the table's schema. It joins the table's rows only when
                ' AddReservation_calendar_viewRow is called at the end of the loop.
                Dim row As Reservation_calendar_viewRow = table.NewReservation_calendar_viewRow()
                row.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                row.Patient_id = Utility.NullToZero(dr("Patient_id"))
                row.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
                row.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
                row.Advertise_name = Utility.NullToString(dr("Advertise_name"))
                row.Cancel_reason = Utility.NullToString(dr("Cancel_reason"))
                row.Remarks = Utility.NullToString(dr("Remarks"))
                row.Online_reservation_memo = Utility.NullToString(dr("Online_reservation_memo"))
                row.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
                row.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), MedicalItem)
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
                row.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), CourseAccountKbn)
                row.Account_flag = Utility.NullToBool(dr("Account_flag"))
                row.Treatment_start_time = Utility.NullToDate(dr("Treatment_start_time"))
                row.Treatment_end_time = Utility.NullToDate(dr("Treatment_end_time"))
                row.Account_time = Utility.NullToDate(dr("Account_time"))
                row.Online_reservation_id = Utility.NullToZero(dr("Online_reservation_id"))
                row.Reception_date = Utility.NullToDate(dr("Reception_date"))
                row.Online_reservation_check_flag = Utility.NullToBool(dr("Online_reservation_check_flag"))
                row.Medical_no = Utility.NullToString(dr("Medical_no"))
                row.First_name = Utility.NullToString(dr("First_name"))
                row.Last_name = Utility.NullToString(dr("Last_name"))
                row.First_name_kana = Utility.NullToString(dr("First_name_kana"))
                row.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
                row.Birth_date = Utility.NullToDate(dr("Birth_date"))
                row.Age = Utility.NullToZero(dr("Age"))
                row.Special_id1 = Utility.NullToZero(dr("Special_id1"))
                row.Special_id2 = Utility.NullToZero(dr("Special_id2"))
                row.Special_id3 = Utility.NullToZero(dr("Special_id3"))
                row.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
                row.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
                row.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
                row.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
                row.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
                row.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
                row.Accept_time2 = Utility.NullToDate(dr("Accept_time2"))
                row.Video_chat_flag = Utility.NullToBool(dr("Video_chat_flag"))
                row.Account_flag = Utility.NullToBool(dr("Account_flag"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                table.AddReservation_calendar_viewRow(row)
            Next

            ' When nothing matches, the result is an empty table with its schema in place.
            Return table
        End Function

        ''' <summary>
        ''' Uses the same non-deleted filter as GetAll and GetTable, so the count equals
        ''' GetAll().Count as long as the data doesn't change between the two calls.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Takes whereSQL under the same rules as GetByWhere. The trailing space in the SELECT
        ''' text, followed by " WHERE ", only produces a double space.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As StringBuilder = New StringBuilder()

            sql.Append("SELECT COUNT(*) FROM reservation_calendar_view ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' GetScalar returns the single COUNT(*) value, and CInt converts it to the Integer
            ' result.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Streams rows through a DbDataReader instead of filling a DataTable, and all three
        ''' specialised lookups below go through this method. Text placed after the condition in
        ''' whereSQL, such as an ORDER BY, ends up at the end of the statement unchanged.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhereDataReader(ByVal whereSQL As String) As List(Of Reservation_calendar_view)
            Dim sql As StringBuilder = New StringBuilder()

            sql.Append("SELECT * FROM reservation_calendar_view")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dr As DbDataReader = DataHandler.GetDataReader(sql.ToString())

            Dim col As List(Of Reservation_calendar_view) = New List(Of Reservation_calendar_view)()
            ' If DataHandler supplies no reader, the method returns an empty list rather than
            ' Nothing. GetByReservationLineId relies on this when it tests Count.
            If dr Is Nothing Then
                Return col
            End If

            ' HasRows skips the loop for an empty result. Read moves forward one row per pass and
            ' returns False after the last row.
            If dr.HasRows Then
                While dr.Read()
                    Dim d As Reservation_calendar_view = New Reservation_calendar_view()
                    ' The columns match GetByWhere one for one. Here Video_chat_flag and
                    ' Account_flag are set after Data_state, and because each line writes a
                    ' separate property, the order does not change the result.
                    d.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
                    d.Patient_id = Utility.NullToZero(dr("Patient_id"))
                    d.Reservation_date = Utility.NullToDate(dr("Reservation_date"))
                    d.Advertise_id = Utility.NullToZero(dr("Advertise_id"))
                    d.Advertise_name = Utility.NullToString(dr("Advertise_name"))
                    d.Cancel_reason = Utility.NullToString(dr("Cancel_reason"))
                    d.Remarks = Utility.NullToString(dr("Remarks"))
                    d.Online_reservation_memo = Utility.NullToString(dr("Online_reservation_memo"))
                    d.Reservation_line_id = Utility.NullToZero(dr("Reservation_line_id"))
                    d.Medical_item_kbn = CType(Utility.NullToZero(dr("Medical_item_kbn")), MedicalItem)
                    d.Treatment_id = Utility.NullToZero(dr("Treatment_id"))
                    d.Treatment_name = Utility.NullToString(dr("Treatment_name"))
                    d.Course_id = Utility.NullToZero(dr("Course_id"))
                    d.Actions_id = Utility.NullToZero(dr("Actions_id"))
                    d.Actions_name = Utility.NullToString(dr("Actions_name"))
                    d.Room_id = Utility.NullToZero(dr("Room_id"))
                    d.Room_name = Utility.NullToString(dr("Room_name"))
                    d.Treatment_staff_id = Utility.NullToZero(dr("Treatment_staff_id"))
                    d.Treatment_staff_name = Utility.NullToString(dr("Treatment_staff_name"))
                    d.Start_time = Utility.NullToString(dr("Start_time"))
                    d.End_time = Utility.NullToString(dr("End_time"))
                    d.Cancel_flag = Utility.NullToBool(dr("Cancel_flag"))
                    d.Cancel_date = Utility.NullToDate(dr("Cancel_date"))
                    d.Current_status_id = Utility.NullToZero(dr("Current_status_id"))
                    d.Current_status_name = Utility.NullToString(dr("Current_status_name"))
                    d.Accept_time = Utility.NullToDate(dr("Accept_time"))
                    d.Accept_seq = Utility.NullToZero(dr("Accept_seq"))
                    d.Course_account_kbn = CType(Utility.NullToZero(dr("Course_account_kbn")), CourseAccountKbn)
                    d.Treatment_start_time = Utility.NullToDate(dr("Treatment_start_time"))
                    d.Treatment_end_time = Utility.NullToDate(dr("Treatment_end_time"))
                    d.Account_time = Utility.NullToDate(dr("Account_time"))
                    d.Online_reservation_id = Utility.NullToZero(dr("Online_reservation_id"))
                    d.Reception_date = Utility.NullToDate(dr("Reception_date"))
                    d.Online_reservation_check_flag = Utility.NullToBool(dr("Online_reservation_check_flag"))
                    d.Medical_no = Utility.NullToString(dr("Medical_no"))
                    d.First_name = Utility.NullToString(dr("First_name"))
                    d.Last_name = Utility.NullToString(dr("Last_name"))
                    d.First_name_kana = Utility.NullToString(dr("First_name_kana"))
                    d.Last_name_kana = Utility.NullToString(dr("Last_name_kana"))
                    d.Birth_date = Utility.NullToDate(dr("Birth_date"))
                    d.Age = Utility.NullToZero(dr("Age"))
                    d.Special_id1 = Utility.NullToZero(dr("Special_id1"))
                    d.Special_id2 = Utility.NullToZero(dr("Special_id2"))
                    d.Special_id3 = Utility.NullToZero(dr("Special_id3"))
                    d.Infection_id1 = Utility.NullToZero(dr("Infection_id1"))
                    d.Infection_id2 = Utility.NullToZero(dr("Infection_id2"))
                    d.Infection_id3 = Utility.NullToZero(dr("Infection_id3"))
                    d.Allergy_id1 = Utility.NullToZero(dr("Allergy_id1"))
                    d.Allergy_id2 = Utility.NullToZero(dr("Allergy_id2"))
                    d.Allergy_id3 = Utility.NullToZero(dr("Allergy_id3"))
                    d.Accept_time2 = Utility.NullToDate(dr("Accept_time2"))
                    d.Base_id = Utility.NullToZero(dr("Base_id"))
                    d.Create_date = Utility.NullToDate(dr("Create_date"))
                    d.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                    d.Update_date = Utility.NullToDate(dr("Update_date"))
                    d.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                    d.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                    d.Video_chat_flag = Utility.NullToBool(dr("Video_Chat_Flag"))
                    d.Account_flag = Utility.NullToBool(dr("Account_flag"))
                    col.Add(d)
                End While
            End If
            ' Closes the reader once every row has been copied into the list. The list holds no
            ' reference to the reader.
            dr.Close()

            Return col
        End Function

        ' 
        ' 検索条件：診察券ID、予定日が一致するもの
        ' 
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatientDate(ByVal patient_id As Integer, ByVal reservation_date As DateTime) As List(Of Reservation_calendar_view)
            ' Selects one patient's reservations on exactly the given reservation_date, leaving
            ' out cancelled and deleted rows. The DateTime goes into the filter unchanged, unlike
            ' GetByDateRange, which truncates with .Date, so any time part takes part in the
            ' equality.
            Dim whereSql As StringBuilder = New StringBuilder()
            whereSql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            whereSql.Append(String.Format(" AND reservation_date = {0}", Utility.ToSqlValue(reservation_date)))
            whereSql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
            whereSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' The ORDER BY is attached to the WHERE fragment. This works only because
            ' GetByWhereDataReader puts the fragment last in the statement. Rows come back sorted
            ' by date, then start and end time, then medical_item_kbn and the treatment, course,
            ' action and room ids.
            whereSql.Append(" ORDER BY reservation_date, start_time, end_time, medical_item_kbn, treatment_id, course_id, actions_id, room_id")

            Return GetByWhereDataReader(whereSql.ToString())
        End Function

        Public Shared Function GetByDateRange(ByVal startDate As DateTime, ByVal endDate As DateTime, Optional ByVal withCancellation As Boolean = False) As List(Of Reservation_calendar_view)
            ' Both bounds are cut to midnight with .Date and compared inclusively. For example, a
            ' startDate at 15:00 and an endDate at 09:00 on the same day both become that day's
            ' 00:00, so the condition becomes reservation_date >= and <= that midnight. An endDate
            ' earlier than startDate matches no rows.
            Dim whereSql As StringBuilder = New StringBuilder()
            whereSql.Append(String.Format("reservation_date >= {0} AND reservation_date <= {1}", Utility.ToSqlValue(startDate.Date), Utility.ToSqlValue(endDate.Date)))
            whereSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' withCancellation defaults to False, which adds cancel_flag = False. Passing True
            ' drops that condition, so cancelled reservations come back with the active ones.
            ' Deleted rows are excluded in both cases.
            If Not withCancellation Then
                whereSql.Append(String.Format(" AND cancel_flag = {0}", Utility.ToSqlValue(False)))
            End If

            ' No ORDER BY is added, so rows arrive in whatever order the database returns them.
            Return GetByWhereDataReader(whereSql.ToString())
        End Function

        ''' <summary>
        ''' Finds a single non-deleted row by reservation_line_id and returns Nothing when none
        ''' matches.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByReservationLineId(ByVal reservation_line_id As Integer) As Reservation_calendar_view
            Dim whereSql As StringBuilder = New StringBuilder()
            ' The Integer is formatted directly instead of through Utility.ToSqlValue. As an
            ' Integer it renders as plain digits, with a leading minus sign if negative.
            whereSql.Append(String.Format("reservation_line_id = {0}", reservation_line_id))
            whereSql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            Dim alist = GetByWhereDataReader(whereSql.ToString())
            If alist Is Nothing OrElse alist.Count = 0 Then
                Return Nothing
            End If

            ' If several non-deleted rows share the line id, the first row the reader returned is
            ' used. With no ORDER BY, this code does not fix which row that is.
            Return alist(0)
        End Function

    End Class

End Namespace
