Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports System.Text

Namespace Managers
    ''' <summary>
    ''' Reads and writes the prescription_glasses table by building SQL text, with values formatted
    ''' by ToSqlValue, and sending it through DataHandler. Each read maps every column into a
    ''' Prescription_glasses object or a Prescription_glassesTable row. GetByPrimaryKey, GetAll,
    ''' GetTable, CountAll and GetNewSeq leave out rows whose data_state equals DataState.Deleted,
    ''' while the ByWhere variants apply only the filter the caller passes. Insert and Update check
    ''' the object's validity before any SQL runs, and Insert writes the id it is given, so a caller
    ''' normally gets that id from GetNewID and a per-patient sequence number from GetNewSeq before
    ''' inserting. Delete and DeleteByWhere remove rows outright rather than changing data_state.
    ''' </summary>
    Public NotInheritable Class Prescription_glassesManager
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal prescription_glasses_id As Integer) As Prescription_glasses

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_glasses WHERE ")
            sql.Append(String.Format("prescription_glasses_id = {0}", ToSqlValue(prescription_glasses_id)))
            ' This filter makes a deleted record look the same as a missing id: both give Nothing
            ' below.
            sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))
            Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' Callers must check for Nothing here, because no exception is raised for an unknown
            ' or deleted id.
            If dataTable.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read. A lookup by prescription_glasses_id is expected to match
            ' at most one row.
            Dim dataRow As DataRow = dataTable.Rows(0)

            Dim biz As New Prescription_glasses
            ' Each column passes through a NullTo helper that fits its type: NullToZero for ids
            ' and numbers, NullToDate for dates, NullToString for prescription text and NullToBool
            ' for flags. A database null therefore becomes that helper's default, and after
            ' loading it cannot be told apart from a stored default. The same mapping is repeated
            ' in GetByWhere and GetTableByWhere, so adding a column means editing all three, as
            ' well as Insert and Update.
            biz.Prescription_glasses_id = NullToZero(dataRow("Prescription_glasses_id"))
            biz.Patient_id = NullToZero(dataRow("Patient_id"))
            biz.Examination_date = NullToDate(dataRow("Examination_date"))
            biz.Prescription_glasses_seq = NullToZero(dataRow("Prescription_glasses_seq"))
            biz.Limit_date = NullToDate(dataRow("Limit_date"))
            biz.Docter_id = NullToZero(dataRow("Docter_id"))
            ' The right and left eye values are read as strings with no numeric conversion, so
            ' whatever text was stored comes back unchanged.
            biz.Pwr_r_1 = NullToString(dataRow("Pwr_r_1"))
            biz.C_r_1 = NullToString(dataRow("C_r_1"))
            biz.Ax_r_1 = NullToString(dataRow("Ax_r_1"))
            biz.Add_r_1 = NullToString(dataRow("Add_r_1"))
            biz.Pwr_l_1 = NullToString(dataRow("Pwr_l_1"))
            biz.C_l_1 = NullToString(dataRow("C_l_1"))
            biz.Ax_l_1 = NullToString(dataRow("Ax_l_1"))
            biz.Add_l_1 = NullToString(dataRow("Add_l_1"))
            biz.Pd_1 = NullToString(dataRow("Pd_1"))
            biz.Far_1 = NullToBool(dataRow("Far_1"))
            biz.Near_1 = NullToBool(dataRow("Near_1"))
            biz.Tilting_1 = NullToString(dataRow("Tilting_1"))
            biz.Prism_r_1 = NullToString(dataRow("Prism_r_1"))
            biz.Prism_l_1 = NullToString(dataRow("Prism_l_1"))
            biz.Comment_1 = NullToString(dataRow("Comment_1"))
            ' The _2 fields are a second set with the same names and types as the _1 set above,
            ' mapped the same way.
            biz.Pwr_r_2 = NullToString(dataRow("Pwr_r_2"))
            biz.C_r_2 = NullToString(dataRow("C_r_2"))
            biz.Ax_r_2 = NullToString(dataRow("Ax_r_2"))
            biz.Add_r_2 = NullToString(dataRow("Add_r_2"))
            biz.Pwr_l_2 = NullToString(dataRow("Pwr_l_2"))
            biz.C_l_2 = NullToString(dataRow("C_l_2"))
            biz.Ax_l_2 = NullToString(dataRow("Ax_l_2"))
            biz.Add_l_2 = NullToString(dataRow("Add_l_2"))
            biz.Pd_2 = NullToString(dataRow("Pd_2"))
            biz.Far_2 = NullToBool(dataRow("Far_2"))
            biz.Near_2 = NullToBool(dataRow("Near_2"))
            biz.Tilting_2 = NullToString(dataRow("Tilting_2"))
            biz.Prism_r_2 = NullToString(dataRow("Prism_r_2"))
            biz.Prism_l_2 = NullToString(dataRow("Prism_l_2"))
            biz.Comment_2 = NullToString(dataRow("Comment_2"))
            ' The audit fields and Data_state are loaded along with the rest, so Update can write
            ' them back unchanged when it is given this object.
            biz.Base_id = NullToZero(dataRow("Base_id"))
            biz.Create_date = NullToDate(dataRow("Create_date"))
            biz.Create_user_id = NullToZero(dataRow("Create_user_id"))
            biz.Update_date = NullToDate(dataRow("Update_date"))
            biz.Update_user_id = NullToZero(dataRow("Update_user_id"))
            biz.Data_state = NullToZero(dataRow("Data_state"))

            Return biz
        End Function

        ''' <summary>
        ''' Delegates to GetByWhere with the not-deleted filter, so its result matches GetTable and
        ''' CountAll.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As System.Collections.Generic.List(Of Prescription_glasses)
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE. For example, "patient_id = 5" gives "SELECT *
        ''' FROM prescription_glasses WHERE patient_id = 5". An empty string returns every row,
        ''' including deleted ones, so the caller must add the data_state condition to hide them. A
        ''' Nothing argument fails on .Length.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of Prescription_glasses)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_glasses")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty list, never Nothing, is returned when no rows match. With no ORDER BY, the
            ' order is whatever the database returns.
            Dim bizList As New System.Collections.Generic.List(Of Prescription_glasses)

            For Each dataRow As DataRow In dataTable.Rows
                Dim biz As New Prescription_glasses
                biz.Prescription_glasses_id = NullToZero(dataRow("Prescription_glasses_id"))
                biz.Patient_id = NullToZero(dataRow("Patient_id"))
                biz.Examination_date = NullToDate(dataRow("Examination_date"))
                biz.Prescription_glasses_seq = NullToZero(dataRow("Prescription_glasses_seq"))
                biz.Limit_date = NullToDate(dataRow("Limit_date"))
                biz.Docter_id = NullToZero(dataRow("Docter_id"))
                biz.Pwr_r_1 = NullToString(dataRow("Pwr_r_1"))
                biz.C_r_1 = NullToString(dataRow("C_r_1"))
                biz.Ax_r_1 = NullToString(dataRow("Ax_r_1"))
                biz.Add_r_1 = NullToString(dataRow("Add_r_1"))
                biz.Pwr_l_1 = NullToString(dataRow("Pwr_l_1"))
                biz.C_l_1 = NullToString(dataRow("C_l_1"))
                biz.Ax_l_1 = NullToString(dataRow("Ax_l_1"))
                biz.Add_l_1 = NullToString(dataRow("Add_l_1"))
                biz.Pd_1 = NullToString(dataRow("Pd_1"))
                biz.Far_1 = NullToBool(dataRow("Far_1"))
                biz.Near_1 = NullToBool(dataRow("Near_1"))
                biz.Tilting_1 = NullToString(dataRow("Tilting_1"))
                biz.Prism_r_1 = NullToString(dataRow("Prism_r_1"))
                biz.Prism_l_1 = NullToString(dataRow("Prism_l_1"))
                biz.Comment_1 = NullToString(dataRow("Comment_1"))
                biz.Pwr_r_2 = NullToString(dataRow("Pwr_r_2"))
                biz.C_r_2 = NullToString(dataRow("C_r_2"))
                biz.Ax_r_2 = NullToString(dataRow("Ax_r_2"))
                biz.Add_r_2 = NullToString(dataRow("Add_r_2"))
                biz.Pwr_l_2 = NullToString(dataRow("Pwr_l_2"))
                biz.C_l_2 = NullToString(dataRow("C_l_2"))
                biz.Ax_l_2 = NullToString(dataRow("Ax_l_2"))
                biz.Add_l_2 = NullToString(dataRow("Add_l_2"))
                biz.Pd_2 = NullToString(dataRow("Pd_2"))
                biz.Far_2 = NullToBool(dataRow("Far_2"))
                biz.Near_2 = NullToBool(dataRow("Near_2"))
                biz.Tilting_2 = NullToString(dataRow("Tilting_2"))
                biz.Prism_r_2 = NullToString(dataRow("Prism_r_2"))
                biz.Prism_l_2 = NullToString(dataRow("Prism_l_2"))
                biz.Comment_2 = NullToString(dataRow("Comment_2"))
                biz.Base_id = NullToZero(dataRow("Base_id"))
                biz.Create_date = NullToDate(dataRow("Create_date"))
                biz.Create_user_id = NullToZero(dataRow("Create_user_id"))
                biz.Update_date = NullToDate(dataRow("Update_date"))
                biz.Update_user_id = NullToZero(dataRow("Update_user_id"))
                biz.Data_state = NullToZero(dataRow("Data_state"))
                bizList.Add(biz)
            Next

            Return bizList
        End Function

        ''' <summary>
        ''' Same not-deleted filter as GetAll, but the result is the typed table instead of a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Prescription_glassesTable
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Filtering follows the same rules as GetByWhere: the text is used verbatim, and an empty
        ''' string means no WHERE clause. The rows go into a typed table, so the result can be bound
        ''' where a DataTable is expected.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Prescription_glassesTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_glasses")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Prescription_glassesTable

            For Each dataRow As DataRow In dataTable.Rows
                ' NewPrescription_glassesRow gives a row with this table's schema that is not yet
                ' part of the table. It is added only after every field is set.
                Dim row As Prescription_glassesRow = table.NewPrescription_glassesRow
                row.Prescription_glasses_id = NullToZero(dataRow("Prescription_glasses_id"))
                row.Patient_id = NullToZero(dataRow("Patient_id"))
                row.Examination_date = NullToDate(dataRow("Examination_date"))
                row.Prescription_glasses_seq = NullToZero(dataRow("Prescription_glasses_seq"))
                row.Limit_date = NullToDate(dataRow("Limit_date"))
                row.Docter_id = NullToZero(dataRow("Docter_id"))
                row.Pwr_r_1 = NullToString(dataRow("Pwr_r_1"))
                row.C_r_1 = NullToString(dataRow("C_r_1"))
                row.Ax_r_1 = NullToString(dataRow("Ax_r_1"))
                row.Add_r_1 = NullToString(dataRow("Add_r_1"))
                row.Pwr_l_1 = NullToString(dataRow("Pwr_l_1"))
                row.C_l_1 = NullToString(dataRow("C_l_1"))
                row.Ax_l_1 = NullToString(dataRow("Ax_l_1"))
                row.Add_l_1 = NullToString(dataRow("Add_l_1"))
                row.Pd_1 = NullToString(dataRow("Pd_1"))
                row.Far_1 = NullToBool(dataRow("Far_1"))
                row.Near_1 = NullToBool(dataRow("Near_1"))
                row.Tilting_1 = NullToString(dataRow("Tilting_1"))
                row.Prism_r_1 = NullToString(dataRow("Prism_r_1"))
                row.Prism_l_1 = NullToString(dataRow("Prism_l_1"))
                row.Comment_1 = NullToString(dataRow("Comment_1"))
                row.Pwr_r_2 = NullToString(dataRow("Pwr_r_2"))
                row.C_r_2 = NullToString(dataRow("C_r_2"))
                row.Ax_r_2 = NullToString(dataRow("Ax_r_2"))
                row.Add_r_2 = NullToString(dataRow("Add_r_2"))
                row.Pwr_l_2 = NullToString(dataRow("Pwr_l_2"))
                row.C_l_2 = NullToString(dataRow("C_l_2"))
                row.Ax_l_2 = NullToString(dataRow("Ax_l_2"))
                row.Add_l_2 = NullToString(dataRow("Add_l_2"))
                row.Pd_2 = NullToString(dataRow("Pd_2"))
                row.Far_2 = NullToBool(dataRow("Far_2"))
                row.Near_2 = NullToBool(dataRow("Near_2"))
                row.Tilting_2 = NullToString(dataRow("Tilting_2"))
                row.Prism_r_2 = NullToString(dataRow("Prism_r_2"))
                row.Prism_l_2 = NullToString(dataRow("Prism_l_2"))
                row.Comment_2 = NullToString(dataRow("Comment_2"))
                row.Base_id = NullToZero(dataRow("Base_id"))
                row.Create_date = NullToDate(dataRow("Create_date"))
                row.Create_user_id = NullToZero(dataRow("Create_user_id"))
                row.Update_date = NullToDate(dataRow("Update_date"))
                row.Update_user_id = NullToZero(dataRow("Update_user_id"))
                row.Data_state = NullToZero(dataRow("Data_state"))
                ' Attaching the row here, inside the loop, keeps the table's row order the same as
                ' the query result.
                table.AddPrescription_glassesRow(row)
            Next

            Return table
        End Function

        ''' <summary>
        ''' An invalid object raises InvalidBusinessObjectException carrying the text of
        ''' BrokenRulesList, and no SQL is sent. The id and all audit fields are written exactly as
        ''' the object holds them, so the caller must set Prescription_glasses_id (for example from
        ''' GetNewID) and the create and update values first.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Prescription_glasses)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Else

                Dim sql As New StringBuilder
                sql.Append("INSERT INTO prescription_glasses (")
                ' The column list and the VALUES list below must stay in the same order, one to
                ' one. A column added to one list but not the other shifts every later value into
                ' the wrong column or breaks the statement.
                sql.Append("prescription_glasses_id")
                sql.Append(",patient_id")
                sql.Append(",examination_date")
                sql.Append(",prescription_glasses_seq")
                sql.Append(",limit_date")
                sql.Append(",docter_id")
                sql.Append(",pwr_r_1")
                sql.Append(",c_r_1")
                sql.Append(",ax_r_1")
                sql.Append(",add_r_1")
                sql.Append(",pwr_l_1")
                sql.Append(",c_l_1")
                sql.Append(",ax_l_1")
                sql.Append(",add_l_1")
                sql.Append(",pd_1")
                sql.Append(",far_1")
                sql.Append(",near_1")
                sql.Append(",tilting_1")
                sql.Append(",prism_r_1")
                sql.Append(",prism_l_1")
                sql.Append(",comment_1")
                sql.Append(",pwr_r_2")
                sql.Append(",c_r_2")
                sql.Append(",ax_r_2")
                sql.Append(",add_r_2")
                sql.Append(",pwr_l_2")
                sql.Append(",c_l_2")
                sql.Append(",ax_l_2")
                sql.Append(",add_l_2")
                sql.Append(",pd_2")
                sql.Append(",far_2")
                sql.Append(",near_2")
                sql.Append(",tilting_2")
                sql.Append(",prism_r_2")
                sql.Append(",prism_l_2")
                sql.Append(",comment_2")
                sql.Append(",base_id")
                sql.Append(",create_date")
                sql.Append(",create_user_id")
                sql.Append(",update_date")
                sql.Append(",update_user_id")
                sql.Append(",data_state")
                sql.Append(")")
                sql.Append(" VALUES (")
                ' The first value has no leading comma, and each later value is prefixed with ",
                ' ". Every value goes through ToSqlValue, which turns it into SQL literal text.
                sql.Append(ToSqlValue(biz.Prescription_glasses_id))
                sql.Append(", " & ToSqlValue(biz.Patient_id))
                sql.Append(", " & ToSqlValue(biz.Examination_date))
                sql.Append(", " & ToSqlValue(biz.Prescription_glasses_seq))
                sql.Append(", " & ToSqlValue(biz.Limit_date))
                sql.Append(", " & ToSqlValue(biz.Docter_id))
                sql.Append(", " & ToSqlValue(biz.Pwr_r_1))
                sql.Append(", " & ToSqlValue(biz.C_r_1))
                sql.Append(", " & ToSqlValue(biz.Ax_r_1))
                sql.Append(", " & ToSqlValue(biz.Add_r_1))
                sql.Append(", " & ToSqlValue(biz.Pwr_l_1))
                sql.Append(", " & ToSqlValue(biz.C_l_1))
                sql.Append(", " & ToSqlValue(biz.Ax_l_1))
                sql.Append(", " & ToSqlValue(biz.Add_l_1))
                sql.Append(", " & ToSqlValue(biz.Pd_1))
                sql.Append(", " & ToSqlValue(biz.Far_1))
                sql.Append(", " & ToSqlValue(biz.Near_1))
                sql.Append(", " & ToSqlValue(biz.Tilting_1))
                sql.Append(", " & ToSqlValue(biz.Prism_r_1))
                sql.Append(", " & ToSqlValue(biz.Prism_l_1))
                sql.Append(", " & ToSqlValue(biz.Comment_1))
                sql.Append(", " & ToSqlValue(biz.Pwr_r_2))
                sql.Append(", " & ToSqlValue(biz.C_r_2))
                sql.Append(", " & ToSqlValue(biz.Ax_r_2))
                sql.Append(", " & ToSqlValue(biz.Add_r_2))
                sql.Append(", " & ToSqlValue(biz.Pwr_l_2))
                sql.Append(", " & ToSqlValue(biz.C_l_2))
                sql.Append(", " & ToSqlValue(biz.Ax_l_2))
                sql.Append(", " & ToSqlValue(biz.Add_l_2))
                sql.Append(", " & ToSqlValue(biz.Pd_2))
                sql.Append(", " & ToSqlValue(biz.Far_2))
                sql.Append(", " & ToSqlValue(biz.Near_2))
                sql.Append(", " & ToSqlValue(biz.Tilting_2))
                sql.Append(", " & ToSqlValue(biz.Prism_r_2))
                sql.Append(", " & ToSqlValue(biz.Prism_l_2))
                sql.Append(", " & ToSqlValue(biz.Comment_2))
                sql.Append(", " & ToSqlValue(biz.Base_id))
                sql.Append(", " & ToSqlValue(biz.Create_date))
                sql.Append(", " & ToSqlValue(biz.Create_user_id))
                sql.Append(", " & ToSqlValue(biz.Update_date))
                sql.Append(", " & ToSqlValue(biz.Update_user_id))
                sql.Append(", " & ToSqlValue(biz.Data_state))
                sql.Append(")")

                ' The statement is only built and run inside the Else branch, so a failed
                ' validation leaves the table untouched.
                DataHandler.Insert(sql.ToString())
            End If
        End Sub

        ''' <summary>
        ''' Validation works as in Insert. Every column except prescription_glasses_id is
        ''' overwritten, including create_date and create_user_id. The object should therefore come
        ''' from GetByPrimaryKey or a similar load, or those fields will be replaced with whatever
        ''' it holds, such as default dates and zeros.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Prescription_glasses)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            Else
                Dim sql As New StringBuilder
                sql.Append("UPDATE prescription_glasses SET ")
                ' AppendLine adds a newline after each assignment, and SQL reads that as
                ' whitespace. The first assignment has no leading comma, and every later one
                ' starts with ", ".
                sql.AppendLine(String.Format("patient_id = {0}", ToSqlValue(biz.Patient_id)))
                sql.AppendLine(String.Format(", examination_date = {0}", ToSqlValue(biz.Examination_date)))
                sql.AppendLine(String.Format(", prescription_glasses_seq = {0}", ToSqlValue(biz.Prescription_glasses_seq)))
                sql.AppendLine(String.Format(", limit_date = {0}", ToSqlValue(biz.Limit_date)))
                sql.AppendLine(String.Format(", docter_id = {0}", ToSqlValue(biz.Docter_id)))
                sql.AppendLine(String.Format(", pwr_r_1 = {0}", ToSqlValue(biz.Pwr_r_1)))
                sql.AppendLine(String.Format(", c_r_1 = {0}", ToSqlValue(biz.C_r_1)))
                sql.AppendLine(String.Format(", ax_r_1 = {0}", ToSqlValue(biz.Ax_r_1)))
                sql.AppendLine(String.Format(", add_r_1 = {0}", ToSqlValue(biz.Add_r_1)))
                sql.AppendLine(String.Format(", pwr_l_1 = {0}", ToSqlValue(biz.Pwr_l_1)))
                sql.AppendLine(String.Format(", c_l_1 = {0}", ToSqlValue(biz.C_l_1)))
                sql.AppendLine(String.Format(", ax_l_1 = {0}", ToSqlValue(biz.Ax_l_1)))
                sql.AppendLine(String.Format(", add_l_1 = {0}", ToSqlValue(biz.Add_l_1)))
                sql.AppendLine(String.Format(", pd_1 = {0}", ToSqlValue(biz.Pd_1)))
                sql.AppendLine(String.Format(", far_1 = {0}", ToSqlValue(biz.Far_1)))
                sql.AppendLine(String.Format(", near_1 = {0}", ToSqlValue(biz.Near_1)))
                sql.AppendLine(String.Format(", tilting_1 = {0}", ToSqlValue(biz.Tilting_1)))
                sql.AppendLine(String.Format(", prism_r_1 = {0}", ToSqlValue(biz.Prism_r_1)))
                sql.AppendLine(String.Format(", prism_l_1 = {0}", ToSqlValue(biz.Prism_l_1)))
                sql.AppendLine(String.Format(", comment_1 = {0}", ToSqlValue(biz.Comment_1)))
                sql.AppendLine(String.Format(", pwr_r_2 = {0}", ToSqlValue(biz.Pwr_r_2)))
                sql.AppendLine(String.Format(", c_r_2 = {0}", ToSqlValue(biz.C_r_2)))
                sql.AppendLine(String.Format(", ax_r_2 = {0}", ToSqlValue(biz.Ax_r_2)))
                sql.AppendLine(String.Format(", add_r_2 = {0}", ToSqlValue(biz.Add_r_2)))
                sql.AppendLine(String.Format(", pwr_l_2 = {0}", ToSqlValue(biz.Pwr_l_2)))
                sql.AppendLine(String.Format(", c_l_2 = {0}", ToSqlValue(biz.C_l_2)))
                sql.AppendLine(String.Format(", ax_l_2 = {0}", ToSqlValue(biz.Ax_l_2)))
                sql.AppendLine(String.Format(", add_l_2 = {0}", ToSqlValue(biz.Add_l_2)))
                sql.AppendLine(String.Format(", pd_2 = {0}", ToSqlValue(biz.Pd_2)))
                sql.AppendLine(String.Format(", far_2 = {0}", ToSqlValue(biz.Far_2)))
                sql.AppendLine(String.Format(", near_2 = {0}", ToSqlValue(biz.Near_2)))
                sql.AppendLine(String.Format(", tilting_2 = {0}", ToSqlValue(biz.Tilting_2)))
                sql.AppendLine(String.Format(", prism_r_2 = {0}", ToSqlValue(biz.Prism_r_2)))
                sql.AppendLine(String.Format(", prism_l_2 = {0}", ToSqlValue(biz.Prism_l_2)))
                sql.AppendLine(String.Format(", comment_2 = {0}", ToSqlValue(biz.Comment_2)))
                sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
                sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
                sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
                sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
                sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
                ' Because data_state is written here, calling Update with Data_state set to
                ' DataState.Deleted hides the row from GetByPrimaryKey, GetAll, GetTable, CountAll
                ' and GetNewSeq while keeping it in the table.
                sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
                ' Only the id chooses the row. Append with a leading space joins the WHERE clause
                ' to the last line of assignments.
                sql.Append(String.Format(" WHERE prescription_glasses_id = {0}", ToSqlValue(biz.Prescription_glasses_id)))

                DataHandler.Update(sql.ToString())
            End If
        End Sub

        ''' <summary>
        ''' Removes the row physically whatever its data_state. This differs from hiding a row by
        ''' setting Data_state to Deleted through Update.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal prescription_glasses_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM prescription_glasses WHERE ")
            sql.Append(String.Format("prescription_glasses_id = {0}", ToSqlValue(prescription_glasses_id)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' whereSQL is inserted verbatim, and unlike the select methods there is no branch for an
        ''' empty string: WHERE is always written, so a condition is always expected. The data_state
        ''' filter is not added, so rows in any state that match are removed.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM prescription_glasses")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Counts the same rows that GetAll would return.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' The count comes from loading every matching row and reading Rows.Count. The filter rules
        ''' are the same as in GetByWhere, and an empty string counts all rows including deleted
        ''' ones. The extra space after the table name only gives a double space before WHERE.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM prescription_glasses ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString)

            Return dataTable.Rows.Count
        End Function

        ''' <summary>
        ''' NEXTVAL is the PostgreSQL sequence function. Each call uses up a value even if no insert
        ''' follows, so ids can have gaps. CInt converts the scalar result to Integer.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('prescription_glasses_prescription_glasses_id_seq')")

            Dim newID As Integer = CInt(DataHandler.GetScalar(sql.ToString))
            Return newID
        End Function

        ''' <summary>
        ''' Returns one more than the highest prescription_glasses_seq among non-deleted rows for
        ''' the same patient and examination date. For example, stored sequences 1 and 2 give 3, and
        ''' no rows give 1. Deleted rows are ignored, so if 2 was deleted the call returns 2 again.
        ''' </summary>
        Public Shared Function GetNewSeq(ByVal patientID As Integer, ByVal ExaminationDate As Date) As Integer
            Dim sql As New StringBuilder
            ' MAX over no rows is NULL, and NULL + 1 stays NULL. That is the case the IsDBNull
            ' check below turns into 1.
            sql.Append("SELECT MAX(prescription_glasses_seq) + 1 FROM prescription_glasses")
            sql.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(DataState.Deleted))
            sql.AppendFormat(" AND patient_id = {0}", patientID)
            ' The date passes through ToSqlValue, so the match is exact equality on whatever
            ' literal it produces, not a range over the day.
            sql.AppendFormat(" AND examination_date = {0}", ToSqlValue(ExaminationDate))

            ' The scalar is fetched once for the null test. In the Else branch the same query runs
            ' again and that second result is converted with CInt.
            If IsDBNull(DataHandler.GetScalar(sql.ToString)) Then
                Return 1
            Else
                Dim newID As Integer = CInt(DataHandler.GetScalar(sql.ToString))
                Return newID
            End If

        End Function

    End Class
End Namespace
