#Region "General - Imports"
Imports System.Text
#End Region

Namespace Managers
''' <summary>
''' Maps the treatmentcheck table to objects and back by building SQL text and handing it to
''' Common.DataHandler; the class holds no state, and each call runs one statement. Reads go through
''' GetByWhere or GetTableByWhere, which copy 40 columns through Common.Utility's NullTo helpers
''' into either a list of FENDAZA.Business.Treatmentcheck or a typed FENDAZA.Schema table. GetAll,
''' GetTable, CountAll and GetByPatient only compose a where clause that excludes rows whose
''' data_state equals DataState.Deleted. Insert and Update take a FENDAZA.Models.Treatmentcheck,
''' refuse it when IsValid is false, and write every column including the key, so Treatmentcheck_id
''' must be set before Insert, for example from GetNewID. Delete and DeleteByWhere remove rows
''' outright, while the four-argument Update changes only update_date, update_user_id and
''' data_state.
''' </summary>
Public NotInheritable Class TreatmentcheckManager

#Region "Fetching Functions"

    ''' <summary>
    ''' Returns the business object with the specified ID or null if not found
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal treatmentcheck_id As Integer) As FENDAZA.Business.Treatmentcheck

        ' Each value spliced into the text goes through Common.Utility.ToSqlValue, the same helper
        ' the write methods use, so the key is compared in the same rendered form it was written
        ' with.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM treatmentcheck WHERE ")
        sql.Append(String.Format("treatmentcheck_id = {0}", Common.Utility.ToSqlValue(treatmentcheck_id)))
        ' This filter makes a soft-deleted row look absent: a row whose data_state equals
        ' DataState.Deleted gives Nothing here, even though Delete(id) would still find and remove
        ' it.
        sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        ' Rows is read on the returned table with no check, so the code relies on GetDataTable
        ' always returning a table object.
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        ' No match, including a match that is only soft-deleted, yields Nothing rather than an
        ' empty object, so callers must test for Nothing before reading properties.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is read, and any further rows with the same key are ignored.
        Dim dr As DataRow = dt.Rows(0)
        ' The object is filled property by property; no validation runs on read, so whatever the
        ' row holds is taken as is.
        Dim ret As New FENDAZA.Business.Treatmentcheck
        ' DataRow lookup by name falls back to a case-insensitive match, so these capitalized
        ' names find the lowercase columns used in the SQL. Each value goes through NullToZero,
        ' NullToDate or NullToString according to the property's type, and this same 40-column
        ' mapping is repeated in GetByWhere and GetTableByWhere. A new column therefore has to be
        ' added in all three, plus Insert and Update.
        ret.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
        ret.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
        ret.Reservation_date = Common.Utility.NullToDate(dr("Reservation_date"))
        ' Time columns also pass through NullToDate, so reservation times travel in Date values
        ' like the date columns.
        ret.Reservation_time = Common.Utility.NullToDate(dr("Reservation_time"))
        ret.Check_date = Common.Utility.NullToDate(dr("Check_date"))
        ret.Check_staff_id = Common.Utility.NullToZero(dr("Check_staff_id"))
        ret.Remarks_payment = Common.Utility.NullToString(dr("Remarks_payment"))
        ret.Exam_blood_reservation_date = Common.Utility.NullToDate(dr("Exam_blood_reservation_date"))
        ret.Exam_blood_reservation_time = Common.Utility.NullToDate(dr("Exam_blood_reservation_time"))
        ret.Exam_blood_bring_date = Common.Utility.NullToDate(dr("Exam_blood_bring_date"))
        ret.Exam_blood_check_staff_id = Common.Utility.NullToZero(dr("Exam_blood_check_staff_id"))
        ret.Exam_ns_reservation_date = Common.Utility.NullToDate(dr("Exam_ns_reservation_date"))
        ret.Exam_ns_reservation_time = Common.Utility.NullToDate(dr("Exam_ns_reservation_time"))
        ret.Exam_ns_bring_date = Common.Utility.NullToDate(dr("Exam_ns_bring_date"))
        ret.Exam_ns_check_staff_id = Common.Utility.NullToZero(dr("Exam_ns_check_staff_id"))
        ret.Exam_ecg_reservation_date = Common.Utility.NullToDate(dr("Exam_ecg_reservation_date"))
        ret.Exam_ecg_reservation_time = Common.Utility.NullToDate(dr("Exam_ecg_reservation_time"))
        ret.Exam_ecg_bring_date = Common.Utility.NullToDate(dr("Exam_ecg_bring_date"))
        ret.Exam_ecg_check_staff_id = Common.Utility.NullToZero(dr("Exam_ecg_check_staff_id"))
        ret.Exam_xp_reservation_date = Common.Utility.NullToDate(dr("Exam_xp_reservation_date"))
        ret.Exam_xp_reservation_time = Common.Utility.NullToDate(dr("Exam_xp_reservation_time"))
        ret.Exam_xp_bring_date = Common.Utility.NullToDate(dr("Exam_xp_bring_date"))
        ret.Exam_xp_check_staff_id = Common.Utility.NullToZero(dr("Exam_xp_check_staff_id"))
        ret.Exam_ct_reservation_date = Common.Utility.NullToDate(dr("Exam_ct_reservation_date"))
        ret.Exam_ct_reservation_time = Common.Utility.NullToDate(dr("Exam_ct_reservation_time"))
        ret.Exam_ct_bring_date = Common.Utility.NullToDate(dr("Exam_ct_bring_date"))
        ret.Exam_ct_check_staff_id = Common.Utility.NullToZero(dr("Exam_ct_check_staff_id"))
        ret.Model_requested_date = Common.Utility.NullToDate(dr("Model_requested_date"))
        ret.Model_estimated_arrival_date = Common.Utility.NullToDate(dr("Model_estimated_arrival_date"))
        ret.Model_arrival_date = Common.Utility.NullToDate(dr("Model_arrival_date"))
        ret.Model_create_date = Common.Utility.NullToDate(dr("Model_create_date"))
        ret.Model_korea_requested_date = Common.Utility.NullToDate(dr("Model_korea_requested_date"))
        ret.Model_arrival_date_2 = Common.Utility.NullToDate(dr("Model_arrival_date_2"))
        ret.Remarks = Common.Utility.NullToString(dr("Remarks"))
        ret.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        ret.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        ret.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        ret.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        ret.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        ' Data_state is copied as a number, so callers compare it with Common.Enums.DataState
        ' values to tell row states apart.
        ret.Data_state = Common.Utility.NullToZero(dr("Data_state"))


        Return ret

    End Function

    ''' <summary>
    ''' Returns all business objects (not marked as deleted)
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Treatmentcheck)

        ' The only filter here is the non-deleted one, and there is no ORDER BY, so list order is
        ' whatever the database returns.
        Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns business objects matching the where clause, use "Where" in the where.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Treatmentcheck)

        ' whereSQL is appended verbatim after WHERE, so it may hold any condition followed by
        ' trailing clauses such as ORDER BY, as GetByPatient does. Any quoting of values inside it
        ' is up to the caller.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM treatmentcheck")
        ' An empty string selects every row, soft-deleted ones included, because this method adds
        ' no data_state filter of its own. Passing Nothing throws a NullReferenceException at
        ' .Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' Rows keep the order the query returns, so an ORDER BY inside whereSQL decides the list
        ' order.
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        Dim lst As New List(Of FENDAZA.Business.Treatmentcheck)
        ' Each row becomes a new object; zero rows give an empty list, never Nothing.
        For Each dr As DataRow In dt.Rows
            Dim ret As New FENDAZA.Business.Treatmentcheck
            ' This is the same column mapping as GetByPrimaryKey, and the two must stay in step
            ' with the table.
            ret.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
            ret.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            ret.Reservation_date = Common.Utility.NullToDate(dr("Reservation_date"))
            ret.Reservation_time = Common.Utility.NullToDate(dr("Reservation_time"))
            ret.Check_date = Common.Utility.NullToDate(dr("Check_date"))
            ret.Check_staff_id = Common.Utility.NullToZero(dr("Check_staff_id"))
            ret.Remarks_payment = Common.Utility.NullToString(dr("Remarks_payment"))
            ret.Exam_blood_reservation_date = Common.Utility.NullToDate(dr("Exam_blood_reservation_date"))
            ret.Exam_blood_reservation_time = Common.Utility.NullToDate(dr("Exam_blood_reservation_time"))
            ret.Exam_blood_bring_date = Common.Utility.NullToDate(dr("Exam_blood_bring_date"))
            ret.Exam_blood_check_staff_id = Common.Utility.NullToZero(dr("Exam_blood_check_staff_id"))
            ret.Exam_ns_reservation_date = Common.Utility.NullToDate(dr("Exam_ns_reservation_date"))
            ret.Exam_ns_reservation_time = Common.Utility.NullToDate(dr("Exam_ns_reservation_time"))
            ret.Exam_ns_bring_date = Common.Utility.NullToDate(dr("Exam_ns_bring_date"))
            ret.Exam_ns_check_staff_id = Common.Utility.NullToZero(dr("Exam_ns_check_staff_id"))
            ret.Exam_ecg_reservation_date = Common.Utility.NullToDate(dr("Exam_ecg_reservation_date"))
            ret.Exam_ecg_reservation_time = Common.Utility.NullToDate(dr("Exam_ecg_reservation_time"))
            ret.Exam_ecg_bring_date = Common.Utility.NullToDate(dr("Exam_ecg_bring_date"))
            ret.Exam_ecg_check_staff_id = Common.Utility.NullToZero(dr("Exam_ecg_check_staff_id"))
            ret.Exam_xp_reservation_date = Common.Utility.NullToDate(dr("Exam_xp_reservation_date"))
            ret.Exam_xp_reservation_time = Common.Utility.NullToDate(dr("Exam_xp_reservation_time"))
            ret.Exam_xp_bring_date = Common.Utility.NullToDate(dr("Exam_xp_bring_date"))
            ret.Exam_xp_check_staff_id = Common.Utility.NullToZero(dr("Exam_xp_check_staff_id"))
            ret.Exam_ct_reservation_date = Common.Utility.NullToDate(dr("Exam_ct_reservation_date"))
            ret.Exam_ct_reservation_time = Common.Utility.NullToDate(dr("Exam_ct_reservation_time"))
            ret.Exam_ct_bring_date = Common.Utility.NullToDate(dr("Exam_ct_bring_date"))
            ret.Exam_ct_check_staff_id = Common.Utility.NullToZero(dr("Exam_ct_check_staff_id"))
            ret.Model_requested_date = Common.Utility.NullToDate(dr("Model_requested_date"))
            ret.Model_estimated_arrival_date = Common.Utility.NullToDate(dr("Model_estimated_arrival_date"))
            ret.Model_arrival_date = Common.Utility.NullToDate(dr("Model_arrival_date"))
            ret.Model_create_date = Common.Utility.NullToDate(dr("Model_create_date"))
            ret.Model_korea_requested_date = Common.Utility.NullToDate(dr("Model_korea_requested_date"))
            ret.Model_arrival_date_2 = Common.Utility.NullToDate(dr("Model_arrival_date_2"))
            ret.Remarks = Common.Utility.NullToString(dr("Remarks"))
            ret.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            ret.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            ret.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            ret.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            ret.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            ret.Data_state = Common.Utility.NullToZero(dr("Data_state"))

            lst.Add(ret)
        Next

        Return lst

    End Function

    ''' <summary>
    ''' Returns all rows
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.TreatmentcheckTable

        ' The filter is the same one GetAll uses, but the result is the typed schema table instead
        ' of a list of business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns rows matching the where clause, use "Where" in the where.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.TreatmentcheckTable

        ' The query text matches GetByWhere, including the empty-string case that returns every
        ' row.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM treatmentcheck")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        ' The typed table starts empty and rows are added one at a time below, so zero matches
        ' return an empty table.
        Dim table As New FENDAZA.Schema.TreatmentcheckTable
        For Each dr As DataRow In dt.Rows
            ' NewTreatmentcheckRow creates a row with the table's schema but does not add it. The
            ' row joins the table only at AddTreatmentcheckRow, after all its columns are set.
            Dim row As FENDAZA.Schema.TreatmentcheckRow = table.NewTreatmentcheckRow()
            row.Treatmentcheck_id = Common.Utility.NullToZero(dr("Treatmentcheck_id"))
            row.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            row.Reservation_date = Common.Utility.NullToDate(dr("Reservation_date"))
            row.Reservation_time = Common.Utility.NullToDate(dr("Reservation_time"))
            row.Check_date = Common.Utility.NullToDate(dr("Check_date"))
            row.Check_staff_id = Common.Utility.NullToZero(dr("Check_staff_id"))
            row.Remarks_payment = Common.Utility.NullToString(dr("Remarks_payment"))
            row.Exam_blood_reservation_date = Common.Utility.NullToDate(dr("Exam_blood_reservation_date"))
            row.Exam_blood_reservation_time = Common.Utility.NullToDate(dr("Exam_blood_reservation_time"))
            row.Exam_blood_bring_date = Common.Utility.NullToDate(dr("Exam_blood_bring_date"))
            row.Exam_blood_check_staff_id = Common.Utility.NullToZero(dr("Exam_blood_check_staff_id"))
            row.Exam_ns_reservation_date = Common.Utility.NullToDate(dr("Exam_ns_reservation_date"))
            row.Exam_ns_reservation_time = Common.Utility.NullToDate(dr("Exam_ns_reservation_time"))
            row.Exam_ns_bring_date = Common.Utility.NullToDate(dr("Exam_ns_bring_date"))
            row.Exam_ns_check_staff_id = Common.Utility.NullToZero(dr("Exam_ns_check_staff_id"))
            row.Exam_ecg_reservation_date = Common.Utility.NullToDate(dr("Exam_ecg_reservation_date"))
            row.Exam_ecg_reservation_time = Common.Utility.NullToDate(dr("Exam_ecg_reservation_time"))
            row.Exam_ecg_bring_date = Common.Utility.NullToDate(dr("Exam_ecg_bring_date"))
            row.Exam_ecg_check_staff_id = Common.Utility.NullToZero(dr("Exam_ecg_check_staff_id"))
            row.Exam_xp_reservation_date = Common.Utility.NullToDate(dr("Exam_xp_reservation_date"))
            row.Exam_xp_reservation_time = Common.Utility.NullToDate(dr("Exam_xp_reservation_time"))
            row.Exam_xp_bring_date = Common.Utility.NullToDate(dr("Exam_xp_bring_date"))
            row.Exam_xp_check_staff_id = Common.Utility.NullToZero(dr("Exam_xp_check_staff_id"))
            row.Exam_ct_reservation_date = Common.Utility.NullToDate(dr("Exam_ct_reservation_date"))
            row.Exam_ct_reservation_time = Common.Utility.NullToDate(dr("Exam_ct_reservation_time"))
            row.Exam_ct_bring_date = Common.Utility.NullToDate(dr("Exam_ct_bring_date"))
            row.Exam_ct_check_staff_id = Common.Utility.NullToZero(dr("Exam_ct_check_staff_id"))
            row.Model_requested_date = Common.Utility.NullToDate(dr("Model_requested_date"))
            row.Model_estimated_arrival_date = Common.Utility.NullToDate(dr("Model_estimated_arrival_date"))
            row.Model_arrival_date = Common.Utility.NullToDate(dr("Model_arrival_date"))
            row.Model_create_date = Common.Utility.NullToDate(dr("Model_create_date"))
            row.Model_korea_requested_date = Common.Utility.NullToDate(dr("Model_korea_requested_date"))
            row.Model_arrival_date_2 = Common.Utility.NullToDate(dr("Model_arrival_date_2"))
            row.Remarks = Common.Utility.NullToString(dr("Remarks"))
            row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Common.Utility.NullToZero(dr("Data_state"))

            ' Adding only after the assignments means the row never sits in the table half-filled.
            table.AddTreatmentcheckRow(row)
        Next

        Return table

    End Function

#End Region

#Region "Saving Functions"

    ''' <summary>
    ''' Inserts the business object into the database
    ''' </summary>
    ''' <exception cref="Common.InvalidBusinessObjectException" />
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Treatmentcheck)

        ' Validation runs before any SQL is built. An object with broken rules raises
        ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is
        ' written.
        If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        ' The column list and the VALUES list must keep the same order, with 40 entries each.
        ' Adding a column to one list but not the other shifts every later value into the wrong
        ' column or makes the statement fail.
        sql.Append("INSERT INTO treatmentcheck (")
        sql.Append("treatmentcheck_id")
        sql.Append(",patient_id")
        sql.Append(",reservation_date")
        sql.Append(",reservation_time")
        sql.Append(",check_date")
        sql.Append(",check_staff_id")
        sql.Append(",remarks_payment")
        sql.Append(",exam_blood_reservation_date")
        sql.Append(",exam_blood_reservation_time")
        sql.Append(",exam_blood_bring_date")
        sql.Append(",exam_blood_check_staff_id")
        sql.Append(",exam_ns_reservation_date")
        sql.Append(",exam_ns_reservation_time")
        sql.Append(",exam_ns_bring_date")
        sql.Append(",exam_ns_check_staff_id")
        sql.Append(",exam_ecg_reservation_date")
        sql.Append(",exam_ecg_reservation_time")
        sql.Append(",exam_ecg_bring_date")
        sql.Append(",exam_ecg_check_staff_id")
        sql.Append(",exam_xp_reservation_date")
        sql.Append(",exam_xp_reservation_time")
        sql.Append(",exam_xp_bring_date")
        sql.Append(",exam_xp_check_staff_id")
        sql.Append(",exam_ct_reservation_date")
        sql.Append(",exam_ct_reservation_time")
        sql.Append(",exam_ct_bring_date")
        sql.Append(",exam_ct_check_staff_id")
        sql.Append(",model_requested_date")
        sql.Append(",model_estimated_arrival_date")
        sql.Append(",model_arrival_date")
        sql.Append(",model_create_date")
        sql.Append(",model_korea_requested_date")
        sql.Append(",model_arrival_date_2")
        sql.Append(",remarks")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key is written explicitly, so biz.Treatmentcheck_id must already hold an unused
        ' value. The first value has no leading comma, and every later one is prefixed by one.
        sql.Append(Common.Utility.ToSqlValue(biz.Treatmentcheck_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Check_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Remarks_payment))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_blood_reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_blood_reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_blood_bring_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_blood_check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ns_reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ns_reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ns_bring_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ns_check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ecg_reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ecg_reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ecg_bring_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ecg_check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_xp_reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_xp_reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_xp_bring_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_xp_check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ct_reservation_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ct_reservation_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ct_bring_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Exam_ct_check_staff_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_requested_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_estimated_arrival_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_arrival_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_korea_requested_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Model_arrival_date_2))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Remarks))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The finished text goes to DataHandler.Insert as one string, and nothing is read back, so
        ' the caller keeps the ID it assigned.
        Common.DataHandler.Insert(sql.ToString)

    End Sub

    ''' <summary>
    ''' Updates the business object into the database
    ''' </summary>
    ''' <exception cref="Common.InvalidBusinessObjectException" />
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Treatmentcheck)

        ' This is the same guard as Insert: an invalid object stops the update before any SQL
        ' exists.
        If Not biz.IsValid Then Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

        Dim sql As New StringBuilder
        ' Every column except the key is overwritten, including create_date and create_user_id, so
        ' biz must carry the stored creation values or they are replaced by whatever biz holds.
        sql.Append("UPDATE treatmentcheck SET ")
        ' AppendLine puts each assignment on its own line. patient_id is the only assignment
        ' without a leading comma, so reordering must keep it first or move the comma.
        sql.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", reservation_date = {0}", Common.Utility.ToSqlValue(biz.Reservation_date)))
        sql.AppendLine(String.Format(", reservation_time = {0}", Common.Utility.ToSqlValue(biz.Reservation_time)))
        sql.AppendLine(String.Format(", check_date = {0}", Common.Utility.ToSqlValue(biz.Check_date)))
        sql.AppendLine(String.Format(", check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Check_staff_id)))
        sql.AppendLine(String.Format(", remarks_payment = {0}", Common.Utility.ToSqlValue(biz.Remarks_payment)))
        sql.AppendLine(String.Format(", exam_blood_reservation_date = {0}", Common.Utility.ToSqlValue(biz.Exam_blood_reservation_date)))
        sql.AppendLine(String.Format(", exam_blood_reservation_time = {0}", Common.Utility.ToSqlValue(biz.Exam_blood_reservation_time)))
        sql.AppendLine(String.Format(", exam_blood_bring_date = {0}", Common.Utility.ToSqlValue(biz.Exam_blood_bring_date)))
        sql.AppendLine(String.Format(", exam_blood_check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Exam_blood_check_staff_id)))
        sql.AppendLine(String.Format(", exam_ns_reservation_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ns_reservation_date)))
        sql.AppendLine(String.Format(", exam_ns_reservation_time = {0}", Common.Utility.ToSqlValue(biz.Exam_ns_reservation_time)))
        sql.AppendLine(String.Format(", exam_ns_bring_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ns_bring_date)))
        sql.AppendLine(String.Format(", exam_ns_check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Exam_ns_check_staff_id)))
        sql.AppendLine(String.Format(", exam_ecg_reservation_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ecg_reservation_date)))
        sql.AppendLine(String.Format(", exam_ecg_reservation_time = {0}", Common.Utility.ToSqlValue(biz.Exam_ecg_reservation_time)))
        sql.AppendLine(String.Format(", exam_ecg_bring_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ecg_bring_date)))
        sql.AppendLine(String.Format(", exam_ecg_check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Exam_ecg_check_staff_id)))
        sql.AppendLine(String.Format(", exam_xp_reservation_date = {0}", Common.Utility.ToSqlValue(biz.Exam_xp_reservation_date)))
        sql.AppendLine(String.Format(", exam_xp_reservation_time = {0}", Common.Utility.ToSqlValue(biz.Exam_xp_reservation_time)))
        sql.AppendLine(String.Format(", exam_xp_bring_date = {0}", Common.Utility.ToSqlValue(biz.Exam_xp_bring_date)))
        sql.AppendLine(String.Format(", exam_xp_check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Exam_xp_check_staff_id)))
        sql.AppendLine(String.Format(", exam_ct_reservation_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ct_reservation_date)))
        sql.AppendLine(String.Format(", exam_ct_reservation_time = {0}", Common.Utility.ToSqlValue(biz.Exam_ct_reservation_time)))
        sql.AppendLine(String.Format(", exam_ct_bring_date = {0}", Common.Utility.ToSqlValue(biz.Exam_ct_bring_date)))
        sql.AppendLine(String.Format(", exam_ct_check_staff_id = {0}", Common.Utility.ToSqlValue(biz.Exam_ct_check_staff_id)))
        sql.AppendLine(String.Format(", model_requested_date = {0}", Common.Utility.ToSqlValue(biz.Model_requested_date)))
        sql.AppendLine(String.Format(", model_estimated_arrival_date = {0}", Common.Utility.ToSqlValue(biz.Model_estimated_arrival_date)))
        sql.AppendLine(String.Format(", model_arrival_date = {0}", Common.Utility.ToSqlValue(biz.Model_arrival_date)))
        sql.AppendLine(String.Format(", model_create_date = {0}", Common.Utility.ToSqlValue(biz.Model_create_date)))
        sql.AppendLine(String.Format(", model_korea_requested_date = {0}", Common.Utility.ToSqlValue(biz.Model_korea_requested_date)))
        sql.AppendLine(String.Format(", model_arrival_date_2 = {0}", Common.Utility.ToSqlValue(biz.Model_arrival_date_2)))
        sql.AppendLine(String.Format(", remarks = {0}", Common.Utility.ToSqlValue(biz.Remarks)))
        sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
        ' The WHERE uses only the key, with no data_state filter, so a soft-deleted row is updated
        ' too. A key that matches no row changes nothing in the table.
        sql.Append(String.Format(" WHERE treatmentcheck_id = {0}", Common.Utility.ToSqlValue(biz.Treatmentcheck_id)))

        ' DataHandler.Update receives the finished text, and this method reports nothing about how
        ' many rows changed.
        Common.DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes a business object from the database with the specified ID
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal treatmentcheck_id As Integer)

        ' This removes the row outright, whatever its data_state; the reads, by contrast, only
        ' hide rows marked Deleted.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM treatmentcheck WHERE ")
        sql.Append(String.Format("treatmentcheck_id = {0}", Common.Utility.ToSqlValue(treatmentcheck_id)))

        ' The statement goes to DataHandler.Delete as built, and there is no check that a row
        ' existed.
        Common.DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes business objects from the database that match the where clause, use "Where" in the where.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Unlike the fetch and count methods, WHERE is always appended here. An empty whereSQL
        ' therefore produces text ending in WHERE with no condition, not a statement over the
        ' whole table.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM treatmentcheck")
        ' whereSQL is inserted unchanged and applies to every matching row, whether deleted or
        ' not.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        Common.DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "General Functions"

    ''' <summary>
    ''' Returns count of all business objects (not marked as deleted)
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' This uses the same filter as GetAll, so CountAll equals GetAll().Count when the table
        ' does not change between the two calls.
        Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns count of business objects matching the where clause, use "Where" in the where.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        ' The trailing space plus the one before WHERE gives a doubled space, which SQL ignores.
        ' An empty whereSQL counts every row, soft-deleted ones included.
        sql.Append("SELECT COUNT(*) FROM treatmentcheck ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' GetScalar returns the single COUNT value as an object, and CInt converts it. A count
        ' above Integer.MaxValue would overflow here.
        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Returns a new ID value that does not someone exist in the same data source
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL is the PostgreSQL sequence function. Each call advances
        ' treatmentcheck_treatmentcheck_id_seq and returns a value no other call receives, even
        ' when the surrounding transaction rolls back, so an ID fetched but never inserted leaves
        ' a gap.
        sql.Append("SELECT NEXTVAL('treatmentcheck_treatmentcheck_id_seq')")

        ' CInt narrows the sequence value to Integer, matching the Integer key that Insert writes;
        ' a value beyond Integer.MaxValue would overflow.
        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function

#End Region

    ''' <summary>
    ''' Returns rows matching patient_id
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of FENDAZA.Business.Treatmentcheck)

        Dim sql As New StringBuilder
        ' patient_id is formatted straight into the text as digits, so for example 42 becomes
        ' patient_id = 42.
        sql.Append(String.Format("patient_id = {0}", patient_id))
        ' The ORDER BY travels inside the where clause, and GetByWhere appends it after WHERE. For
        ' patient 42 the query becomes SELECT * FROM treatmentcheck WHERE patient_id = 42 AND
        ' data_state <> (rendered Deleted value) ORDER BY reservation_date, so the list comes back
        ' sorted by reservation date.
        sql.Append(String.Format(" AND data_state <> {0} ORDER BY reservation_date", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        ' A patient with no non-deleted rows gets an empty list, not Nothing.
        Return GetByWhere(sql.ToString)

    End Function

    ''' <summary>
    ''' Updates the update date, update user and data state of the record with the specified ID
    ''' </summary>
    Public Shared Sub Update(ByVal treatmentcheck_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Integer)

        ' This overload of Update changes only update_date, update_user_id and data_state and
        ' leaves every other column as stored. No IsValid check runs because no business object is
        ' involved.
        Dim sql As New StringBuilder
        sql.Append("UPDATE treatmentcheck SET ")
        ' update_date comes from the argument, not from the database clock, so the caller chooses
        ' the timestamp written.
        sql.AppendLine(String.Format("update_date = {0}", Common.Utility.ToSqlValue(update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(update_user_id)))
        ' data_state is a plain Integer here. Passing the numeric value of DataState.Deleted keeps
        ' the row in the table but hides it from GetByPrimaryKey, GetAll, GetTable, CountAll and
        ' GetByPatient.
        sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(data_state)))
        ' Only the key filters the statement, so a row already marked Deleted can be set back to
        ' another state.
        sql.Append(String.Format(" WHERE treatmentcheck_id = {0}", Common.Utility.ToSqlValue(treatmentcheck_id)))

        ' As with the full Update, the number of rows changed is not reported back.
        Common.DataHandler.Update(sql.ToString)

    End Sub


End Class
End Namespace
