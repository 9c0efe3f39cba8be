Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums
Namespace Managers

    Public NotInheritable Class Patient_todoManager

        Public Sub New()
        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String, ByVal rWhereSQL As String) As List(Of Patient_todo)
            Dim sql As New StringBuilder
            sql.Append("SELECT t.todo_id AS todo_id")
            sql.Append(", t.patient_id AS patient_id")
            sql.Append(", p.medical_no AS medical_no")
            sql.Append(", p.first_name AS first_name")
            sql.Append(", p.last_name AS last_name")
            sql.Append(", p.first_name_kana AS first_name_kana")
            sql.Append(", p.last_name_kana AS last_name_kana")
            sql.Append(", p.sex_kbn AS sex_kbn")
            sql.Append(", p.home_phone AS home_phone")
            sql.Append(", p.contactable_home_phone_flag AS contactable_home_phone_flag")
            sql.Append(", p.mobile_phone AS mobile_phone")
            sql.Append(", p.contactable_mobile_phone_flag AS contactable_mobile_phone_flag")
            sql.Append(", p.fax AS fax")
            sql.Append(", p.contactable_fax_flag AS contactable_fax_flag")
            sql.Append(", p.mail_personal AS mail_personal")
            sql.Append(", p.mail_personal_allowed_flag AS mail_personal_allowed_flag")
            sql.Append(", p.mail_mobile AS mail_mobile")
            sql.Append(", p.mail_mobile_allowed_flag AS mail_mobile_allowed_flag")
            ' Text of the form YYYY/MM/DD followed by start_time sorts in time order, so MAX picks
            ' the latest reservation. A null start_time makes the concatenation null, and MAX
            ' skips that reservation. With no reservation left the result is null.
            sql.Append(", MAX(TO_CHAR(r.reservation_date,'YYYY/MM/DD ') || r.start_time) AS reservation_date_time")
            sql.Append(", t.todo_date AS todo_date")
            sql.Append(", t.staff_id AS staff_id")
            sql.Append(", t.content AS content")
            sql.Append(", t.content_text AS content_text")
            sql.Append(", t.priority_kbn AS priority_kbn")
            sql.Append(", t.completion_flag AS completion_flag")
            sql.Append(", t.base_id AS base_id")
            sql.Append(", t.create_date AS create_date")
            sql.Append(", t.create_user_id AS create_user_id")
            sql.Append(", t.update_date AS update_date")
            sql.Append(", t.update_user_id AS update_user_id")
            sql.Append(", t.data_state AS data_state")
            sql.Append(" FROM todo t")
            sql.Append(" LEFT JOIN  patient p")
            sql.Append(" ON p.patient_id = t.patient_id")
            sql.Append(String.Format(" AND p.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            sql.Append(" LEFT JOIN  reservation_view r")
            sql.Append(" ON r.patient_id = t.patient_id")
            If (rWhereSQL.Length > 0) Then
                sql.Append(String.Format(" AND {0}", rWhereSQL))
            End If
            ' Because this tests p inside the reservation join, reservations are joined only when
            ' a live patient row matched.
            sql.Append(String.Format(" AND p.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            If (whereSQL.Length > 0) Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            sql.Append(" GROUP BY t.todo_id")
            sql.Append(", t.patient_id")
            sql.Append(", p.medical_no")
            sql.Append(", p.first_name")
            sql.Append(", p.last_name")
            sql.Append(", p.first_name_kana")
            sql.Append(", p.last_name_kana")
            sql.Append(", p.sex_kbn")
            sql.Append(", p.home_phone")
            sql.Append(", p.contactable_home_phone_flag")
            sql.Append(", p.mobile_phone")
            sql.Append(", p.contactable_mobile_phone_flag")
            sql.Append(", p.fax")
            sql.Append(", p.contactable_fax_flag")
            sql.Append(", p.mail_personal")
            sql.Append(", p.mail_personal_allowed_flag")
            sql.Append(", p.mail_mobile")
            sql.Append(", p.mail_mobile_allowed_flag")
            sql.Append(", t.todo_date")
            sql.Append(", t.staff_id")
            sql.Append(", t.content")
            sql.Append(", t.content_text")
            sql.Append(", t.priority_kbn")
            sql.Append(", t.completion_flag")
            sql.Append(", t.base_id")
            sql.Append(", t.create_date")
            sql.Append(", t.create_user_id")
            sql.Append(", t.update_date")
            sql.Append(", t.update_user_id")
            sql.Append(", t.data_state")
            sql.Append(" ORDER BY t.completion_flag, t.priority_kbn, t.todo_date, t.patient_id")

            Dim Tb As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim Result As New List(Of Patient_todo)

            ' Each row becomes a new Patient_todo. The reservation fields are split out of the
            ' combined text, and the two code columns are cast to enums.
            For Each Row As DataRow In Tb.Rows
                Dim Biz As New Patient_todo
                ' DataTable column lookup falls back to a case-insensitive match, so these
                ' capitalised names find the lower-case aliases from the SELECT.
                Biz.Todo_id = Utility.NullToZero(Row.Item("Todo_id"))
                Biz.Patient_id = Utility.NullToZero(Row.Item("Patient_id"))
                Biz.Medical_no = Utility.NullToString(Row.Item("Medical_no"))
                Biz.First_name = Utility.NullToString(Row.Item("First_name"))
                Biz.Last_name = Utility.NullToString(Row.Item("Last_name"))
                Biz.First_name_kana = Utility.NullToString(Row.Item("First_name_kana"))
                Biz.Last_name_kana = Utility.NullToString(Row.Item("Last_name_kana"))
                ' CType to an enum does not check the value, so codes outside Sex pass through
                ' unchanged; a null column becomes 0.
                Biz.Sex_kbn = CType(Utility.NullToZero(Row.Item("Sex_kbn")), Sex)
                Biz.Home_phone = Utility.NullToString(Row.Item("Home_phone"))
                Biz.Contactable_home_phone_flag = Utility.NullToBool(Row.Item("Contactable_home_phone_flag"))
                Biz.Mobile_phone = Utility.NullToString(Row.Item("Mobile_phone"))
                Biz.Contactable_mobile_phone_flag = Utility.NullToBool(Row.Item("Contactable_mobile_phone_flag"))
                Biz.Fax = Utility.NullToString(Row.Item("Fax"))
                Biz.Contactable_fax_flag = Utility.NullToBool(Row.Item("Contactable_fax_flag"))
                Biz.Mail_personal = Utility.NullToString(Row.Item("Mail_personal"))
                Biz.Mail_personal_allowed_flag = Utility.NullToBool(Row.Item("Mail_personal_allowed_flag"))
                Biz.Mail_mobile = Utility.NullToString(Row.Item("Mail_mobile"))
                Biz.Mail_mobile_allowed_flag = Utility.NullToBool(Row.Item("Mail_mobile_allowed_flag"))
                ' Empty when no reservation matched. Date and time then get the same values a null
                ' column would give.
                Dim DateTimeString As String = Utility.NullToString(Row.Item("Reservation_date_time"))
                If DateTimeString.Length = 0 Then
                    Biz.Reservation_date = Utility.NullToDate(Nothing)
                    Biz.Reservation_time = Utility.NullToString(Nothing)
                Else
                    ' The first 10 characters are the YYYY/MM/DD part. The time is the last five
                    ' characters, which come from the end of start_time.
                    Biz.Reservation_date = CDate(Left(DateTimeString, 10))
                    Biz.Reservation_time = Right(DateTimeString, 5)
                End If
                Biz.Todo_date = Utility.NullToDate(Row.Item("Todo_date"))
                Biz.Staff_id = Utility.NullToZero(Row.Item("Staff_id"))
                Biz.Content = Utility.NullToString(Row.Item("Content"))
                Biz.Content_text = Utility.NullToString(Row.Item("Content_text"))
                ' As with Sex, codes outside Priority pass through unchecked.
                Biz.Priority_kbn = CType(Utility.NullToZero(Row.Item("Priority_kbn")), Priority)
                Biz.Completion_flag = Utility.NullToBool(Row.Item("Completion_flag"))
                Biz.Base_id = Utility.NullToZero(Row.Item("Base_id"))
                Biz.Create_date = Utility.NullToDate(Row.Item("Create_date"))
                Biz.Create_user_id = Utility.NullToZero(Row.Item("Create_user_id"))
                Biz.Update_date = Utility.NullToDate(Row.Item("Update_date"))
                Biz.Update_user_id = Utility.NullToZero(Row.Item("Update_user_id"))
                Biz.Data_state = Utility.NullToZero(Row.Item("Data_state"))
                Result.Add(Biz)
            Next

            ' When no row matches, this is an empty list, never Nothing.
            Return Result
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByDate(ByVal [date] As Date) As List(Of Patient_todo)
            Dim whereSQL As New StringBuilder
            whereSQL.Append(String.Format(" (t.todo_date = {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" OR (t.todo_date < {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" AND t.completion_flag = {0}))", Utility.ToSqlValue(False)))
            whereSQL.Append(String.Format(" AND t.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))


            Dim rWhereSQL As New StringBuilder
            rWhereSQL.Append(String.Format("r.reservation_date >= {0}", Utility.ToSqlValue([date])))

            Return GetByWhere(whereSQL.ToString, rWhereSQL.ToString)
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByReservationDate(ByVal [date] As Date) As List(Of Patient_todo)
            Dim whereSQL As New StringBuilder
            whereSQL.Append(String.Format(" (t.todo_date = {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" OR (t.todo_date < {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" AND t.completion_flag = {0}))", Utility.ToSqlValue(False)))
            whereSQL.Append(String.Format(" AND t.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
            whereSQL.Append(String.Format(" AND r.reservation_date > {0}", "'-infinity'"))
            Dim rWhereSQL As New StringBuilder
            rWhereSQL.Append(String.Format("r.reservation_date = {0}", Utility.ToSqlValue([date])))

            Return GetByWhere(whereSQL.ToString, rWhereSQL.ToString)
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByDateSingleDay(ByVal [date] As Date) As List(Of Patient_todo)
            Dim whereSQL As New StringBuilder
            whereSQL.Append(String.Format(" t.todo_date = {0}", Utility.ToSqlValue([date])))
            whereSQL.Append(String.Format(" AND t.data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Return GetByWhere(whereSQL.ToString, String.Empty)
        End Function

    End Class

End Namespace
