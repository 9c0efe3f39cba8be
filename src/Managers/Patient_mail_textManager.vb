Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Maps rows of the patient_mail_text table to and from Patient_mail_text objects by building SQL
''' text and passing it to DataHandler. Every member apart from the empty constructor is Shared, so
''' an instance of the class holds no state.
''' </summary>
Public NotInheritable Class Patient_mail_textManager

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The DataObjectMethod attributes let design-time data source tools find these methods by
    ''' their role. False here means this is not the default Select method. The Insert, Update and
    ''' Delete methods below pass True, which marks each of them as the default for its role.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(patient_mail_text_id As Int32) As Patient_mail_text

        ' Rows whose data_state equals Deleted are left out, so a record marked as deleted looks
        ' the same to callers as a missing one and yields Nothing.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_mail_text WHERE ")
        sb.Append(String.Format("patient_mail_text_id = {0} ", Utility.ToSqlValue(patient_mail_text_id)))
        sb.Append(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, because the id condition is expected to match at most one
        ' row that is not deleted.
        Dim row As DataRow = dt.Rows(0)
        Dim patient_mail_textBiz As New Patient_mail_text
        ' Each column goes through a Utility conversion before it is assigned. The assignments are
        ' independent of each other, so their order does not matter.
        patient_mail_textBiz.Patient_mail_text_id = Utility.NullToZero(row("Patient_mail_text_id"))
        patient_mail_textBiz.Patient_id = Utility.NullToZero(row("Patient_id"))
        patient_mail_textBiz.Reservation_flag = Utility.NullToBool(row("Reservation_flag"))
        patient_mail_textBiz.Reservation_mail_text = Utility.NullToString(row("Reservation_mail_text"))
        patient_mail_textBiz.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
        patient_mail_textBiz.Cancel_mail_text = Utility.NullToString(row("Cancel_mail_text"))
        patient_mail_textBiz.Announce_flag = Utility.NullToBool(row("Announce_flag"))
        patient_mail_textBiz.Announce_mail_text = Utility.NullToString(row("Announce_mail_text"))
        patient_mail_textBiz.Base_id = Utility.NullToZero(row("Base_id"))
        patient_mail_textBiz.Create_date = Utility.NullToDate(row("Create_date"))
        patient_mail_textBiz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        patient_mail_textBiz.Update_date = Utility.NullToDate(row("Update_date"))
        patient_mail_textBiz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        ' data_state is read as a number and cast back to the DataState enum.
        patient_mail_textBiz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

        Return patient_mail_textBiz

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Patient_mail_text)
        ' Applies the same not-deleted filter as GetByPrimaryKey, so only live records are listed.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_mail_text)

        ' whereSQL is appended as raw SQL and must not be Nothing, because its Length is read. An
        ' empty string leaves out the WHERE clause. For example, "patient_id = 5" gives SELECT *
        ' FROM patient_mail_text WHERE patient_id = 5. An empty string selects every row,
        ' including rows marked Deleted.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_mail_text")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        ' When no rows match, the method returns an empty list, not Nothing.
        Dim list As New List(Of Patient_mail_text)

        For Each row As DataRow In dt.Rows
            Dim patient_mail_textBiz As New Patient_mail_text
            ' Uses the same column mapping as GetByPrimaryKey. A change to the table's columns
            ' must also be made in GetTableByWhere, Insert and Update.
            patient_mail_textBiz.Patient_mail_text_id = Utility.NullToZero(row("Patient_mail_text_id"))
            patient_mail_textBiz.Patient_id = Utility.NullToZero(row("Patient_id"))
            patient_mail_textBiz.Reservation_flag = Utility.NullToBool(row("Reservation_flag"))
            patient_mail_textBiz.Reservation_mail_text = Utility.NullToString(row("Reservation_mail_text"))
            patient_mail_textBiz.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            patient_mail_textBiz.Cancel_mail_text = Utility.NullToString(row("Cancel_mail_text"))
            patient_mail_textBiz.Announce_flag = Utility.NullToBool(row("Announce_flag"))
            patient_mail_textBiz.Announce_mail_text = Utility.NullToString(row("Announce_mail_text"))
            patient_mail_textBiz.Base_id = Utility.NullToZero(row("Base_id"))
            patient_mail_textBiz.Create_date = Utility.NullToDate(row("Create_date"))
            patient_mail_textBiz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            patient_mail_textBiz.Update_date = Utility.NullToDate(row("Update_date"))
            patient_mail_textBiz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            patient_mail_textBiz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            list.Add(patient_mail_textBiz)

        Next

        Return list

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Patient_mail_textTable
        ' Table version of GetAll, which also leaves out rows marked Deleted.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_mail_textTable

        ' Builds the query the same way GetByWhere does, but fills a typed Patient_mail_textTable
        ' instead of a list of objects.
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM patient_mail_text")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
        Dim table As New Patient_mail_textTable

        For Each row As DataRow In dt.Rows
            ' NewPatient_mail_textRow only creates a row with the table's schema. The row becomes
            ' part of the table when AddPatient_mail_textRow is called at the end of each pass of
            ' the loop.
            Dim patient_mail_textRow As Patient_mail_textRow = table.NewPatient_mail_textRow
            patient_mail_textRow.Patient_mail_text_id = Utility.NullToZero(row("Patient_mail_text_id"))
            patient_mail_textRow.Patient_id = Utility.NullToZero(row("Patient_id"))
            patient_mail_textRow.Reservation_flag = Utility.NullToBool(row("Reservation_flag"))
            patient_mail_textRow.Reservation_mail_text = Utility.NullToString(row("Reservation_mail_text"))
            patient_mail_textRow.Cancel_flag = Utility.NullToBool(row("Cancel_flag"))
            patient_mail_textRow.Cancel_mail_text = Utility.NullToString(row("Cancel_mail_text"))
            patient_mail_textRow.Announce_flag = Utility.NullToBool(row("Announce_flag"))
            patient_mail_textRow.Announce_mail_text = Utility.NullToString(row("Announce_mail_text"))
            patient_mail_textRow.Base_id = Utility.NullToZero(row("Base_id"))
            patient_mail_textRow.Create_date = Utility.NullToDate(row("Create_date"))
            patient_mail_textRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            patient_mail_textRow.Update_date = Utility.NullToDate(row("Update_date"))
            patient_mail_textRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            patient_mail_textRow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

            table.AddPatient_mail_textRow(patient_mail_textRow)

        Next
        Return table
    End Function

    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(biz As Models.Patient_mail_text)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The exception message carries the text of the broken rules.
        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' The id is taken from biz instead of being generated by the database, so it must be set
        ' before this call, for example from GetNewID. Column names and the values appended below
        ' are matched only by position, so the two lists must stay in the same order.
        Dim sb As New StringBuilder
        sb.Append("INSERT INTO patient_mail_text (")
        sb.Append("patient_mail_text_id")
        sb.Append(",patient_id")
        sb.Append(",reservation_flag")
        sb.Append(",reservation_mail_text")
        sb.Append(",cancel_flag")
        sb.Append(",cancel_mail_text")
        sb.Append(",announce_flag")
        sb.Append(",announce_mail_text")
        sb.Append(",base_id")
        sb.Append(",create_date")
        sb.Append(",create_user_id")
        sb.Append(",update_date")
        sb.Append(",update_user_id")
        sb.Append(",data_state")
        sb.Append(")")
        sb.Append(" VALUES (")
        sb.Append(Utility.ToSqlValue(biz.Patient_mail_text_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Reservation_flag))
        sb.Append(", " & Utility.ToSqlValue(biz.Reservation_mail_text))
        sb.Append(", " & Utility.ToSqlValue(biz.Cancel_flag))
        sb.Append(", " & Utility.ToSqlValue(biz.Cancel_mail_text))
        sb.Append(", " & Utility.ToSqlValue(biz.Announce_flag))
        sb.Append(", " & Utility.ToSqlValue(biz.Announce_mail_text))
        sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sb.Append(")")

        DataHandler.Insert(sb.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(biz As Models.Patient_mail_text)

        If biz.IsValid = False Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        ' Every column except the key is overwritten with the values on biz, including create_date
        ' and create_user_id. The object should therefore be fully loaded first, for instance
        ' through GetByPrimaryKey. AppendLine only adds line breaks between the assignments, and
        ' SQL treats these as whitespace.
        Dim sb As New StringBuilder
        sb.Append("UPDATE patient_mail_text SET ")
        sb.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sb.AppendLine(String.Format(", reservation_flag = {0}", Utility.ToSqlValue(biz.Reservation_flag)))
        sb.AppendLine(String.Format(", reservation_mail_text = {0}", Utility.ToSqlValue(biz.Reservation_mail_text)))
        sb.AppendLine(String.Format(", cancel_flag = {0}", Utility.ToSqlValue(biz.Cancel_flag)))
        sb.AppendLine(String.Format(", cancel_mail_text = {0}", Utility.ToSqlValue(biz.Cancel_mail_text)))
        sb.AppendLine(String.Format(", announce_flag = {0}", Utility.ToSqlValue(biz.Announce_flag)))
        sb.AppendLine(String.Format(", announce_mail_text = {0}", Utility.ToSqlValue(biz.Announce_mail_text)))
        sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row to change is matched by patient_mail_text_id alone.
        sb.Append(String.Format(" WHERE patient_mail_text_id = {0}", Utility.ToSqlValue(biz.Patient_mail_text_id)))

        DataHandler.Update(sb.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(patient_mail_text_id As Int32)

        ' Removes the row from the table itself. The Get and Count methods, by contrast, only hide
        ' rows whose data_state is Deleted.
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM patient_mail_text WHERE ")
        sb.Append(String.Format("patient_mail_text_id = {0}", Utility.ToSqlValue(patient_mail_text_id)))

        DataHandler.Delete(sb.ToString)

    End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' whereSQL follows WHERE as raw SQL text. Unlike the select and count methods, this method
        ' always writes the WHERE keyword.
        Dim sb As New StringBuilder
        sb.Append("DELETE FROM patient_mail_text")
        sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString)

    End Sub

    Public Shared Function CountAll() As Int32
        ' Counts only rows that are not marked Deleted.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    Public Shared Function CountByWhere(whereSQL As String) As Int32

        ' As in GetByWhere, an empty whereSQL counts every row, including deleted ones. The scalar
        ' result is converted to Int32 with CType.
        Dim sb As New StringBuilder
        sb.Append("SELECT COUNT(*) FROM patient_mail_text ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        Return CType(DataHandler.GetScalar(sb.ToString), Int32)

    End Function

    Public Shared Function GetNewID() As Int32

        Dim sb As New StringBuilder
        ' NEXTVAL advances the database sequence and returns its new value. Each call uses up a
        ' number even if no row is ever inserted with it. Insert expects an id obtained this way
        ' to be set on biz.
        sb.Append("SELECT NEXTVAL('patient_mail_text_patient_mail_text_id_seq')")

        Return CType(DataHandler.GetScalar(sb.ToString), Int32)

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatientId(patient_id As Int32) As Patient_mail_text

        ' The condition is built without the WHERE keyword because GetByWhere adds it. For patient
        ' 12 it reads patient_id = followed by ToSqlValue(12), then AND data_state <> followed by
        ' the SQL value of Deleted.
        Dim sb As New StringBuilder
        sb.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim bizList As List(Of Patient_mail_text) = GetByWhere(sb.ToString)

        ' The query has no ORDER BY, so if one patient has several live rows, the database decides
        ' which one comes first. When there are no matching rows, the method returns Nothing.
        If bizList.Count > 0 Then
            Return bizList(0)
        Else
            Return Nothing
        End If

    End Function

End Class
End Namespace
