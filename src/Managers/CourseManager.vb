' Reads, writes, counts and deletes rows of the course table for the rest of the program, using
' SQL text built with StringBuilder and run through DataHandler. Read methods turn each result row
' into a Course object or a CourseRow in a CourseTable. They copy every column through the NullTo…
' helpers in a fixed column order. Rows whose data_state equals DataState.Deleted are hidden by
' GetByPrimaryKey, GetAll, GetTable, CountAll, GetMaxDate and GetByAccountingUnitTreatment, but
' not by the ...ByWhere methods, whose callers must add that condition themselves. Inserting needs
' a key taken beforehand from GetNewID, and Insert and Update refuse objects that fail validation.
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers
    ''' <summary>
    ''' Holds no fields and only Shared members, so every call is independent and the class keeps no
    ''' state between calls. The DataObjectMethodAttribute marks let design-time data sources list
    ''' these methods by kind, and a True second argument makes a method the default for its kind.
    ''' </summary>
    Public NotInheritable Class CourseManager

        ''' <summary>
        ''' Get Course record 
        ''' </summary>
        ''' <param name="course_id">Primary key</param>
        ''' <returns>Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal course_id As Integer) _
            As Course

            '--
            ' SELECT by primary key
            '--
            Dim sbSql As New StringBuilder
            ' The key is rendered through ToSqlValue, the same helper used for every literal in
            ' this class, so values are written into the SQL text the same way everywhere.
            sbSql.Append("SELECT * FROM course WHERE ")
            sbSql.Append(String.Format("course_id = {0}", ToSqlValue(course_id)))
            ' Without this condition a row marked Deleted would still be found by its key, and
            ' callers would treat it as a live course.
            sbSql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' Runs the query and gets the whole result as a DataTable; this method only ever reads
            ' the first row.
            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString())

            ' No match, or a match that is marked Deleted, gives Nothing rather than an empty
            ' Course, so callers must test the result before using it.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' course_id is the primary key, so at most one row can come back.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Course
            ' This column-to-property block is repeated in GetByWhere, GetTableByWhere and
            ' GetByAccountingUnitTreatment; a column added or renamed must be changed in all four
            ' readers, and also in Insert and Update.
            biz.Course_id = NullToZero(dr.Item("Course_id"))
            biz.Patient_id = NullToZero(dr.Item("Patient_id"))
            biz.Accounting_unit_id = NullToZero(dr.Item("Accounting_unit_id"))
            biz.Treatment_id = NullToZero(dr.Item("Treatment_id"))
            biz.Amount = NullToZeroD(dr.Item("Amount"))
            biz.Contract_count = NullToZeroD(dr.Item("Contract_count"))
            biz.All_count = NullToZeroD(dr.Item("All_count"))
            biz.Contract_date = NullToDate(dr.Item("Contract_date"))
            biz.Start_date = NullToDate(dr.Item("Start_date"))
            biz.Expire_date = NullToDate(dr.Item("Expire_date"))
            biz.Tempreg_flag = NullToBool(dr.Item("Tempreg_flag"))
            biz.Cancel_flag = NullToBool(dr.Item("Cancel_flag"))
            biz.Remarks = NullToString(dr.Item("Remarks"))
            biz.Amount_before = NullToZeroD(dr.Item("Amount_before"))
            biz.Discount_rate = NullToZeroD(dr.Item("Discount_rate"))
            biz.Discount_amount = NullToZeroD(dr.Item("Discount_amount"))
            biz.Discount_id = NullToZero(dr.Item("Discount_id"))
            biz.Base_id = NullToZero(dr.Item("Base_id"))
            biz.Create_date = NullToDate(dr.Item("Create_date"))
            biz.Create_user_id = NullToZero(dr.Item("Create_user_id"))
            biz.Update_date = NullToDate(dr.Item("Update_date"))
            biz.Update_user_id = NullToZero(dr.Item("Update_user_id"))
            ' CType converts the stored number to the enum without checking it, so a number that
            ' no DataState member has still gives a value of that number.
            biz.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

            Return biz

        End Function

        ''' <summary>
        ''' Get ALL Course record 
        ''' </summary>
        ''' <returns>List of Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Course)

            ' Passes the standard not-deleted filter to GetByWhere, so the two methods return the
            ' same rows whenever a caller passes that same condition.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Get Course List by WHERE caluse
        ''' </summary>
        ''' <param name="whereSQL">WHERE clause</param>
        ''' <returns>List of Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Course)

            '--
            ' SELECT
            '--
            Dim sbSql As New StringBuilder
            ' The whole table is read with SELECT *, and columns are later found by name, so their
            ' order in the table does not matter.
            sbSql.Append("SELECT * FROM course")

            ' An empty string leaves out the WHERE keyword and returns every row, deleted ones
            ' included; Nothing is not accepted, because reading Length on it throws.
            If whereSQL.Length > 0 Then
                sbSql.Append(" WHERE ")
                sbSql.Append(whereSQL)
            End If

            ' No ORDER BY is added, so the order of the list is whatever order the database
            ' returns; callers that need a fixed order must put it into whereSQL.
            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString())
            Dim bizList As New List(Of Course)

            ' Each row becomes a new Course, so an empty result gives an empty list, never
            ' Nothing.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Course()
                biz.Course_id = NullToZero(dr.Item("Course_id"))
                biz.Patient_id = NullToZero(dr.Item("Patient_id"))
                biz.Accounting_unit_id = NullToZero(dr.Item("Accounting_unit_id"))
                biz.Treatment_id = NullToZero(dr.Item("Treatment_id"))
                biz.Amount = NullToZeroD(dr.Item("Amount"))
                biz.Contract_count = NullToZeroD(dr.Item("Contract_count"))
                biz.All_count = NullToZeroD(dr.Item("All_count"))
                biz.Contract_date = NullToDate(dr.Item("Contract_date"))
                biz.Start_date = NullToDate(dr.Item("Start_date"))
                biz.Expire_date = NullToDate(dr.Item("Expire_date"))
                biz.Tempreg_flag = NullToBool(dr.Item("Tempreg_flag"))
                biz.Cancel_flag = NullToBool(dr.Item("Cancel_flag"))
                biz.Remarks = NullToString(dr.Item("Remarks"))
                biz.Amount_before = NullToZeroD(dr.Item("Amount_before"))
                biz.Discount_rate = NullToZeroD(dr.Item("Discount_rate"))
                biz.Discount_amount = NullToZeroD(dr.Item("Discount_amount"))
                biz.Discount_id = NullToZero(dr.Item("Discount_id"))
                biz.Base_id = NullToZero(dr.Item("Base_id"))
                biz.Create_date = NullToDate(dr.Item("Create_date"))
                biz.Create_user_id = NullToZero(dr.Item("Create_user_id"))
                biz.Update_date = NullToDate(dr.Item("Update_date"))
                biz.Update_user_id = NullToZero(dr.Item("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

                ' Rows are added in the order the DataTable holds them.
                bizList.Add(biz)
            Next

            Return bizList

        End Function


        ''' <summary>
        ''' Table Get ALL Course record 
        ''' </summary>
        ''' <returns>Type Table of Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As CourseTable

            ' Same filter as GetAll, but the result comes from GetTableByWhere as a CourseTable
            ' instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Table Get Course List by WHERE caluse
        ''' </summary>
        ''' <param name="whereSQL">WHERE clause</param>
        ''' <returns>Table of Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As CourseTable

            '--
            ' SELECT
            '--
            Dim sbSql As New StringBuilder
            ' Builds the same query as GetByWhere, so the two methods get the same rows for the
            ' same whereSQL and differ only in the type of the result.
            sbSql.Append("SELECT * FROM course")

            If whereSQL.Length > 0 Then
                sbSql.Append(" WHERE ")
                sbSql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString())
            ' The typed table holds the result; its rows are created by the table itself and
            ' filled in before being added.
            Dim tbl As New CourseTable

            For Each dr As DataRow In dt.Rows
                ' NewCourseRow gives a row that follows this table's schema but is not yet part of
                ' it; the row only counts as part of the table once AddCourseRow is called below.
                Dim row As CourseRow = tbl.NewCourseRow
                row.Course_id = NullToZero(dr.Item("Course_id"))
                row.Patient_id = NullToZero(dr.Item("Patient_id"))
                row.Accounting_unit_id = NullToZero(dr.Item("Accounting_unit_id"))
                row.Treatment_id = NullToZero(dr.Item("Treatment_id"))
                row.Amount = NullToZeroD(dr.Item("Amount"))
                row.Contract_count = NullToZeroD(dr.Item("Contract_count"))
                row.All_count = NullToZeroD(dr.Item("All_count"))
                row.Contract_date = NullToDate(dr.Item("Contract_date"))
                row.Start_date = NullToDate(dr.Item("Start_date"))
                row.Expire_date = NullToDate(dr.Item("Expire_date"))
                row.Tempreg_flag = NullToBool(dr.Item("Tempreg_flag"))
                row.Cancel_flag = NullToBool(dr.Item("Cancel_flag"))
                row.Remarks = NullToString(dr.Item("Remarks"))
                row.Amount_before = NullToZeroD(dr.Item("Amount_before"))
                row.Discount_rate = NullToZeroD(dr.Item("Discount_rate"))
                row.Discount_amount = NullToZeroD(dr.Item("Discount_amount"))
                row.Discount_id = NullToZero(dr.Item("Discount_id"))
                row.Base_id = NullToZero(dr.Item("Base_id"))
                row.Create_date = NullToDate(dr.Item("Create_date"))
                row.Create_user_id = NullToZero(dr.Item("Create_user_id"))
                row.Update_date = NullToDate(dr.Item("Update_date"))
                row.Update_user_id = NullToZero(dr.Item("Update_user_id"))
                row.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)
                ' A row left out of this call would be built but never added, so it would not
                ' appear in the returned table.
                tbl.AddCourseRow(row)
            Next

            Return tbl

        End Function

        ''' <summary>
        ''' Insert Course record 
        ''' </summary>
        ''' <param name="biz">Course object</param>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Course)

            '--
            ' If Not Valid, Throw Exception
            '--
            If biz.IsValid = False Then
                ' An invalid object stops here with its broken rules as the message, and no SQL is
                ' sent, so the table is left unchanged.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            '--
            ' INSERT
            '--
            Dim sbSql As New StringBuilder
            ' The column names here and the values after VALUES are matched by position, so both
            ' lists must keep the same order and the same count.
            sbSql.Append("INSERT INTO course (")
            sbSql.Append("course_id")
            sbSql.Append(",patient_id")
            sbSql.Append(",accounting_unit_id")
            sbSql.Append(",treatment_id")
            sbSql.Append(",amount")
            sbSql.Append(",contract_count")
            sbSql.Append(",all_count")
            sbSql.Append(",contract_date")
            sbSql.Append(",start_date")
            sbSql.Append(",expire_date")
            sbSql.Append(",tempreg_flag")
            sbSql.Append(",cancel_flag")
            sbSql.Append(",remarks")
            sbSql.Append(",amount_before")
            sbSql.Append(",discount_rate")
            sbSql.Append(",discount_amount")
            sbSql.Append(",discount_id")
            sbSql.Append(",base_id")
            sbSql.Append(",create_date")
            sbSql.Append(",create_user_id")
            sbSql.Append(",update_date")
            sbSql.Append(",update_user_id")
            sbSql.Append(",data_state")
            sbSql.Append(")")

            sbSql.Append(" VALUES (")
            ' Insert sets no key of its own, so biz.Course_id must already hold one, for example a
            ' number taken from GetNewID.
            sbSql.Append(ToSqlValue(biz.Course_id))
            sbSql.Append(", " & ToSqlValue(biz.Patient_id))
            sbSql.Append(", " & ToSqlValue(biz.Accounting_unit_id))
            sbSql.Append(", " & ToSqlValue(biz.Treatment_id))
            sbSql.Append(", " & ToSqlValue(biz.Amount))
            sbSql.Append(", " & ToSqlValue(biz.Contract_count))
            sbSql.Append(", " & ToSqlValue(biz.All_count))
            sbSql.Append(", " & ToSqlValue(biz.Contract_date))
            sbSql.Append(", " & ToSqlValue(biz.Start_date))
            sbSql.Append(", " & ToSqlValue(biz.Expire_date))
            sbSql.Append(", " & ToSqlValue(biz.Tempreg_flag))
            sbSql.Append(", " & ToSqlValue(biz.Cancel_flag))
            sbSql.Append(", " & ToSqlValue(biz.Remarks))
            sbSql.Append(", " & ToSqlValue(biz.Amount_before))
            sbSql.Append(", " & ToSqlValue(biz.Discount_rate))
            sbSql.Append(", " & ToSqlValue(biz.Discount_amount))
            sbSql.Append(", " & ToSqlValue(biz.Discount_id))
            sbSql.Append(", " & ToSqlValue(biz.Base_id))
            sbSql.Append(", " & ToSqlValue(biz.Create_date))
            sbSql.Append(", " & ToSqlValue(biz.Create_user_id))
            sbSql.Append(", " & ToSqlValue(biz.Update_date))
            sbSql.Append(", " & ToSqlValue(biz.Update_user_id))
            sbSql.Append(", " & ToSqlValue(biz.Data_state))
            sbSql.Append(")")

            ' The statement is passed to DataHandler.Insert as plain text; the column list and
            ' VALUES list above are used exactly as written.
            DataHandler.Insert(sbSql.ToString())

        End Sub

        ''' <summary>
        ''' Update Course record 
        ''' </summary>
        ''' <param name="biz">Course object</param>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Course)

            '--
            ' If Not Valid, Throw Exception
            '--
            If biz.IsValid = False Then
                ' Same check as in Insert: no UPDATE is sent for an object that fails validation.
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            '--
            ' UPDATE
            '--
            Dim sbSql As New StringBuilder
            ' Every column other than the key is written back, so biz should hold the full record,
            ' as loaded by GetByPrimaryKey; any property left at its default would overwrite the
            ' stored value.
            sbSql.Append("UPDATE course SET ")
            ' AppendLine ends each assignment with a line break, which SQL treats as whitespace,
            ' so the leading commas still join the SET list correctly.
            sbSql.AppendLine(String.Format("patient_id = {0}", ToSqlValue(biz.Patient_id)))
            sbSql.AppendLine(String.Format(", accounting_unit_id = {0}", ToSqlValue(biz.Accounting_unit_id)))
            sbSql.AppendLine(String.Format(", treatment_id = {0}", ToSqlValue(biz.Treatment_id)))
            sbSql.AppendLine(String.Format(", amount = {0}", ToSqlValue(biz.Amount)))
            sbSql.AppendLine(String.Format(", contract_count = {0}", ToSqlValue(biz.Contract_count)))
            sbSql.AppendLine(String.Format(", all_count = {0}", ToSqlValue(biz.All_count)))
            sbSql.AppendLine(String.Format(", contract_date = {0}", ToSqlValue(biz.Contract_date)))
            sbSql.AppendLine(String.Format(", start_date = {0}", ToSqlValue(biz.Start_date)))
            sbSql.AppendLine(String.Format(", expire_date = {0}", ToSqlValue(biz.Expire_date)))
            sbSql.AppendLine(String.Format(", tempreg_flag = {0}", ToSqlValue(biz.Tempreg_flag)))
            sbSql.AppendLine(String.Format(", cancel_flag = {0}", ToSqlValue(biz.Cancel_flag)))
            sbSql.AppendLine(String.Format(", remarks = {0}", ToSqlValue(biz.Remarks)))
            sbSql.AppendLine(String.Format(", amount_before = {0}", ToSqlValue(biz.Amount_before)))
            sbSql.AppendLine(String.Format(", discount_rate = {0}", ToSqlValue(biz.Discount_rate)))
            sbSql.AppendLine(String.Format(", discount_amount = {0}", ToSqlValue(biz.Discount_amount)))
            sbSql.AppendLine(String.Format(", discount_id = {0}", ToSqlValue(biz.Discount_id)))
            sbSql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
            sbSql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sbSql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sbSql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sbSql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sbSql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The key appears only in this condition and is never assigned, so an update cannot
            ' change a course's id; if the key matches no row, nothing is updated.
            sbSql.Append(String.Format(" WHERE course_id = {0}", ToSqlValue(biz.Course_id)))

            DataHandler.Update(sbSql.ToString())

        End Sub

        ''' <summary>
        ''' Delete Course record 
        ''' </summary>
        ''' <param name="course_id">Primary key</param>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal course_id As Integer)

            Dim sbSql As New StringBuilder
            ' This removes the row from the table; it does not set data_state to Deleted as the
            ' read filters in this class expect.
            sbSql.Append("DELETE FROM course WHERE ")
            sbSql.Append(String.Format("course_id = {0}", ToSqlValue(course_id)))

            ' Only the row with this key is affected; a key that matches nothing deletes nothing.
            DataHandler.Delete(sbSql.ToString())

        End Sub

        ''' <summary>
        ''' Delete Course record 
        ''' </summary>
        ''' <param name="whereSQL">WHERE clause</param>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sbSql As New StringBuilder
            sbSql.Append("DELETE FROM course")
            ' Unlike the read and count methods, WHERE is always appended, so whereSQL must hold a
            ' condition and is put into the statement as given.
            sbSql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sbSql.ToString())

        End Sub

        ''' <summary>
        ''' Count of ALL Course records
        ''' </summary>
        ''' <returns>Count</returns>
        Public Shared Function CountAll() As Integer

            ' Counts only rows not marked Deleted, matching the rows that GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Count of Course records 
        ''' </summary>
        ''' <param name="whereSQL">WHERE clause</param>
        ''' <returns>Count</returns>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sbSql As New StringBuilder
            ' COUNT(*) always gives back one row, so the scalar below is never missing, even when
            ' no row matches.
            sbSql.Append("SELECT COUNT(*) FROM course ")
            If whereSQL.Length > 0 Then
                sbSql.Append(" WHERE ")
                sbSql.Append(whereSQL)
            End If

            ' The scalar is converted with CInt; a count that does not fit in an Integer would
            ' make CInt throw.
            Return CInt(DataHandler.GetScalar(sbSql.ToString()))

        End Function

        ''' <summary>
        ''' Create a new id from the sequence
        ''' </summary>
        ''' <returns>New id</returns>
        Public Shared Function GetNewID() As Integer

            Dim sbSql As New StringBuilder
            ' NEXTVAL moves the PostgreSQL sequence forward on each call, so each call gives a new
            ' number, and numbers that are never inserted are not reused.
            sbSql.Append("SELECT NEXTVAL('course_course_id_seq')")

            ' The number returned is meant to be put into Course_id before Insert is called.
            Return CInt(DataHandler.GetScalar(sbSql.ToString()))

        End Function

        ''' <summary>
        ''' Get max date
        ''' </summary>
        ''' <returns>Max date (Nothing if no row)</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetMaxDate(ByVal course_id As Integer) As DateTime

            '--
            ' SELECT
            '--
            Dim sbSql As New StringBuilder
            ' The outer MAX takes the larger of two values: the latest reservation date and the
            ' latest payment date for this course.
            sbSql.AppendLine("SELECT MAX(max_date)")
            sbSql.AppendLine("FROM (")

            ' Reservation
            sbSql.AppendLine("SELECT MAX(reservation_date) AS max_date")
            ' Reservation lines marked Deleted are left out of the reservation maximum.
            sbSql.AppendLine("FROM reservation_line")
            sbSql.AppendLine(String.Format("WHERE course_id = {0}", ToSqlValue(course_id)))
            sbSql.AppendLine(String.Format("AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' Each side gives exactly one row. For example, if the latest reservation is later
            ' than the latest payment, the outer MAX returns the reservation date. If neither
            ' table has a matching line, both sides are NULL, and the outer MAX is NULL too.
            sbSql.AppendLine("UNION")

            ' Account
            sbSql.AppendLine("SELECT MAX(pay_date) AS max_date")
            sbSql.AppendLine("FROM account_line")
            sbSql.AppendLine(String.Format("WHERE course_id = {0}", ToSqlValue(course_id)))
            sbSql.AppendLine(String.Format("AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            ' The subquery must have an alias so it can be used as a derived table; the alias is
            ' used nowhere else.
            sbSql.AppendLine(") AS a")

            ' The scalar is NULL when no live reservation or payment line exists for the course.
            Dim value As Object = DataHandler.GetScalar(sbSql.ToString())

            If IsDate(NullToDate(value)) Then
                Return NullToDate(value)
            Else
                ' Because the function returns DateTime, a value type, returning Nothing gives the
                ' default DateTime value (DateTime.MinValue), so callers test for that rather than
                ' for a null reference.
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' Get Course List by Accounting Unit Treatment
        ''' </summary>
        ''' <param name="accounting_unit_id">accounting_unit_id</param>
        ''' <param name="treatment_id">treatment_id</param>
        ''' <returns>List of Course object</returns>
        <System.ComponentModel.DataObjectMethodAttribute( _
            System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByAccountingUnitTreatment(ByVal accounting_unit_id As Integer, ByVal treatment_id As Integer) As List(Of Course)

            '--
            ' SELECT
            '--
            Dim sbSql As New StringBuilder
            sbSql.Append("SELECT * FROM course")
            ' Both ids are Integers written straight into the text, so they appear as plain
            ' numerals. For example, 3 and 7 give WHERE accounting_unit_id = 3 AND treatment_id =
            ' 7.
            sbSql.Append(String.Format(" WHERE accounting_unit_id = {0} AND treatment_id = {1}", accounting_unit_id, treatment_id))

            sbSql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))
            ' Sorting by key gives callers a fixed, repeatable order, which GetByWhere does not
            ' provide.
            sbSql.Append(" ORDER BY course_id")

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString())
            Dim bizList As New List(Of Course)

            ' Rows are mapped one to one into Course objects in key order, so the first element
            ' has the lowest course_id.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Course()
                biz.Course_id = NullToZero(dr.Item("Course_id"))
                biz.Patient_id = NullToZero(dr.Item("Patient_id"))
                biz.Accounting_unit_id = NullToZero(dr.Item("Accounting_unit_id"))
                biz.Treatment_id = NullToZero(dr.Item("Treatment_id"))
                biz.Amount = NullToZeroD(dr.Item("Amount"))
                biz.Contract_count = NullToZeroD(dr.Item("Contract_count"))
                biz.All_count = NullToZeroD(dr.Item("All_count"))
                biz.Contract_date = NullToDate(dr.Item("Contract_date"))
                biz.Start_date = NullToDate(dr.Item("Start_date"))
                biz.Expire_date = NullToDate(dr.Item("Expire_date"))
                biz.Tempreg_flag = NullToBool(dr.Item("Tempreg_flag"))
                biz.Cancel_flag = NullToBool(dr.Item("Cancel_flag"))
                biz.Remarks = NullToString(dr.Item("Remarks"))
                biz.Amount_before = NullToZeroD(dr.Item("Amount_before"))
                biz.Discount_rate = NullToZeroD(dr.Item("Discount_rate"))
                biz.Discount_amount = NullToZeroD(dr.Item("Discount_amount"))
                biz.Discount_id = NullToZero(dr.Item("Discount_id"))
                biz.Base_id = NullToZero(dr.Item("Base_id"))
                biz.Create_date = NullToDate(dr.Item("Create_date"))
                biz.Create_user_id = NullToZero(dr.Item("Create_user_id"))
                biz.Update_date = NullToDate(dr.Item("Update_date"))
                biz.Update_user_id = NullToZero(dr.Item("Update_user_id"))
                biz.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

                bizList.Add(biz)
            Next

            Return bizList

        End Function

    End Class
End Namespace
