Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Managers
    '''<summary>
    '''Manager for the patient_disease table
    '''</summary>
    Public NotInheritable Class Patient_diseaseManager

        #Region "Manager Code"

        ''' <summary>
        ''' Returns the one non-deleted row whose patient_disease_id matches, or Nothing when no row
        ''' matches or the only match has data_state equal to Deleted, so callers cannot tell a
        ''' missing row from a soft-deleted one.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(ByVal patient_disease_id As Integer) As Patient_disease

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM patient_disease WHERE ")
            sql.Append(String.Format("patient_disease_id = {0}", Utility.ToSqlValue(patient_disease_id)))
            ' The data_state filter keeps soft-deleted rows out; Delete below removes rows
            ' outright, so this filter only applies to rows whose data_state was changed through
            ' Update or Insert.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty result is the only case that returns Nothing; callers must check for it
            ' before using the object.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read; patient_disease_id is used as the primary key here, so
            ' at most one row is expected.
            Dim row As DataRow = dt.Rows(0)
            Dim biz As New Patient_disease
            ' Each column goes through the Utility.NullTo* helper that matches the property's
            ' type. This mapping is repeated in GetByWhere and GetTableByWhere, so a new column
            ' must be added in all three places, and also in Insert and Update.
            biz.Patient_disease_id = Utility.NullToZero(row.Item("Patient_disease_id"))
            biz.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
            biz.Start_date = Utility.NullToDate(row.Item("Start_date"))
            biz.End_date = Utility.NullToDate(row.Item("End_date"))
            biz.Syu_flag = Utility.NullToBool(row.Item("Syu_flag"))
            biz.Disease_code = Utility.NullToString(row.Item("Disease_code"))
            biz.Patient_disease_name = Utility.NullToString(row.Item("Patient_disease_name"))
            biz.Tokuteitaisyo_kbn = Utility.NullToString(row.Item("Tokuteitaisyo_kbn"))
            biz.Tenki_kbn = Utility.NullToString(row.Item("Tenki_kbn"))
            biz.Utagai_flag = Utility.NullToBool(row.Item("Utagai_flag"))
            biz.Kyuusei_flag = Utility.NullToBool(row.Item("Kyuusei_flag"))
            biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
            biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row.Item("Data_state"))
            Return biz

        End Function

        ''' <summary>
        ''' Returns every non-deleted row, in whatever order the database yields, because no ORDER
        ''' BY is added.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Patient_disease)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' whereSQL is raw SQL placed after WHERE and is not checked or escaped. An empty string
        ''' returns every row, soft-deleted ones included. Nothing throws on the Length check, so
        ''' pass an empty string to mean no filter.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_disease)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM patient_disease")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' Any text after the condition is kept as is, which is how GetByPatientId and
                ' GetByReceiptOn slip an ORDER BY clause in through this parameter.
                sql.Append(whereSQL)
            End If

            ' The list keeps the order of the DataTable rows, so an ORDER BY in whereSQL carries
            ' through to the returned list.
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim list As New List(Of Patient_disease)
            Dim biz As Patient_disease
            For Each row As DataRow In dt.Rows
                ' A new object is created for each row, so the list never holds the same instance
                ' twice.
                biz = New Patient_disease
                biz.Patient_disease_id = Utility.NullToZero(row.Item("Patient_disease_id"))
                biz.Patient_id = Utility.NullToZero(row.Item("Patient_id"))
                biz.Start_date = Utility.NullToDate(row.Item("Start_date"))
                biz.End_date = Utility.NullToDate(row.Item("End_date"))
                biz.Syu_flag = Utility.NullToBool(row.Item("Syu_flag"))
                biz.Disease_code = Utility.NullToString(row.Item("Disease_code"))
                biz.Patient_disease_name = Utility.NullToString(row.Item("Patient_disease_name"))
                biz.Tokuteitaisyo_kbn = Utility.NullToString(row.Item("Tokuteitaisyo_kbn"))
                biz.Tenki_kbn = Utility.NullToString(row.Item("Tenki_kbn"))
                biz.Utagai_flag = Utility.NullToBool(row.Item("Utagai_flag"))
                biz.Kyuusei_flag = Utility.NullToBool(row.Item("Kyuusei_flag"))
                biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
                biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row.Item("Data_state"))
                ' When no rows match, the loop adds nothing and an empty list is returned, never
                ' Nothing.
                list.Add(biz)
            Next
            Return list

        End Function

        ''' <summary>
        ''' Same filter as GetAll, but returns a typed table for data binding instead of a list of
        ''' business objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As Schema.Patient_diseaseTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Builds the same SELECT as GetByWhere and copies each source row into the typed
        ''' Patient_diseaseTable column by column.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Patient_diseaseTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM patient_disease")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim table As New Schema.Patient_diseaseTable
            Dim row As Schema.Patient_diseaseRow
            For Each sourceRow As DataRow In dt.Rows
                ' NewPatient_diseaseRow only creates a row that follows the table's schema; the
                ' row is not part of the table until AddPatient_diseaseRow runs at the end of the
                ' loop.
                row = table.NewPatient_diseaseRow
                row.Patient_disease_id = Utility.NullToZero(sourceRow.Item("Patient_disease_id"))
                row.Patient_id = Utility.NullToZero(sourceRow.Item("Patient_id"))
                row.Start_date = Utility.NullToDate(sourceRow.Item("Start_date"))
                row.End_date = Utility.NullToDate(sourceRow.Item("End_date"))
                row.Syu_flag = Utility.NullToBool(sourceRow.Item("Syu_flag"))
                row.Disease_code = Utility.NullToString(sourceRow.Item("Disease_code"))
                row.Patient_disease_name = Utility.NullToString(sourceRow.Item("Patient_disease_name"))
                row.Tokuteitaisyo_kbn = Utility.NullToString(sourceRow.Item("Tokuteitaisyo_kbn"))
                row.Tenki_kbn = Utility.NullToString(sourceRow.Item("Tenki_kbn"))
                row.Utagai_flag = Utility.NullToBool(sourceRow.Item("Utagai_flag"))
                row.Kyuusei_flag = Utility.NullToBool(sourceRow.Item("Kyuusei_flag"))
                row.Base_id = Utility.NullToZero(sourceRow.Item("Base_id"))
                row.Create_date = Utility.NullToDate(sourceRow.Item("Create_date"))
                row.Create_user_id = Utility.NullToZero(sourceRow.Item("Create_user_id"))
                row.Update_date = Utility.NullToDate(sourceRow.Item("Update_date"))
                row.Update_user_id = Utility.NullToZero(sourceRow.Item("Update_user_id"))
                row.Data_state = Utility.NullToZero(sourceRow.Item("Data_state"))
                table.AddPatient_diseaseRow(row)
            Next
            Return table

        End Function

        ''' <summary>
        ''' The True argument marks this as the default Insert method for design-time data source
        ''' tools, as with Update and the Delete methods.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Patient_disease)

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database; the exception message lists the broken rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO patient_disease (")
            ' The column list and the VALUES list must stay in the same order, because the values
            ' are matched to columns by position only.
            sql.Append("patient_disease_id")
            sql.Append(",patient_id")
            sql.Append(",start_date")
            sql.Append(",end_date")
            sql.Append(",syu_flag")
            sql.Append(",disease_code")
            sql.Append(",patient_disease_name")
            sql.Append(",tokuteitaisyo_kbn")
            sql.Append(",tenki_kbn")
            sql.Append(",utagai_flag")
            sql.Append(",kyuusei_flag")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The id is taken from the object and not generated here, so the caller must set it
            ' first, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Patient_disease_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
            sql.Append(", " & Utility.ToSqlValue(biz.End_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Syu_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Disease_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_disease_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Tokuteitaisyo_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Tenki_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Utagai_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Kyuusei_flag))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

        ''' <summary>
        ''' Overwrites every column of the row with the object's values, matched on
        ''' patient_disease_id.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.Patient_disease)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' AppendLine puts each SET clause on its own line; SQL treats the newlines as
            ' whitespace, so they only affect how the statement reads in logs.
            Dim sql As New StringBuilder
            sql.Append("UPDATE patient_disease SET ")
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
            sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sql.AppendLine(String.Format(", syu_flag = {0}", Utility.ToSqlValue(biz.Syu_flag)))
            sql.AppendLine(String.Format(", disease_code = {0}", Utility.ToSqlValue(biz.Disease_code)))
            sql.AppendLine(String.Format(", patient_disease_name = {0}", Utility.ToSqlValue(biz.Patient_disease_name)))
            sql.AppendLine(String.Format(", tokuteitaisyo_kbn = {0}", Utility.ToSqlValue(biz.Tokuteitaisyo_kbn)))
            sql.AppendLine(String.Format(", tenki_kbn = {0}", Utility.ToSqlValue(biz.Tenki_kbn)))
            sql.AppendLine(String.Format(", utagai_flag = {0}", Utility.ToSqlValue(biz.Utagai_flag)))
            sql.AppendLine(String.Format(", kyuusei_flag = {0}", Utility.ToSqlValue(biz.Kyuusei_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' create_date and create_user_id are written back from the object as well, so the
            ' object should come from an earlier read or these columns get replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' patient_disease_id is not in the SET list; it only picks the row, so changing it on
            ' the object makes the update target a different row.
            sql.Append(String.Format(" WHERE patient_disease_id = {0}", Utility.ToSqlValue(biz.Patient_disease_id)))

            DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Removes the row physically instead of setting data_state to Deleted, so the row is gone
        ''' even for queries that do not filter on data_state.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(ByVal patient_disease_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM patient_disease WHERE ")
            sql.Append(String.Format("patient_disease_id = {0}", Utility.ToSqlValue(patient_disease_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Unlike the readers, the WHERE keyword is always added, so whereSQL must be a non-empty
        ''' condition. Passing an empty string leaves a bare WHERE for the database to reject rather
        ''' than deleting all rows.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM patient_disease")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Counts non-deleted rows using the same filter as GetAll, so the count matches the length
        ''' of GetAll's list if nothing changes between the two calls.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            ' The trailing space here plus the leading space of " WHERE " leaves a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM patient_disease ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The scalar returned by COUNT(*) is returned as the method's Integer result.
            Return DataHandler.GetScalar(sql.ToString)

        End Function

        ''' <summary>
        ''' Each call takes the next value from the PostgreSQL sequence through NEXTVAL. Sequence
        ''' values are not handed back, so an id drawn for an insert that never happens is skipped
        ''' for good.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('patient_disease_patient_disease_id_seq')")

            Return DataHandler.GetScalar(sql.ToString)

        End Function

        ''' <summary>
        ''' Returns a patient's non-deleted rows sorted by syu_flag descending and then start_date
        ''' ascending, so rows with the higher syu_flag value come first.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByReceiptOn(ByVal patient_id As Integer) As List(Of Patient_disease)

            Dim sql As New StringBuilder
            ' No WHERE keyword is written here because GetByWhere adds it. The finished query has
            ' the form SELECT * FROM patient_disease WHERE patient_id = <value> AND data_state <>
            ' <Deleted> ORDER BY syu_flag DESC,start_date ASC.
            sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' The ORDER BY has to be appended after the conditions, because GetByWhere appends the
            ' whole string after WHERE as is.
            sql.Append(" ORDER BY syu_flag DESC,start_date ASC")

            Return GetByWhere(sql.ToString)

        End Function

        ''' <summary>
        ''' Returns the same rows as GetByReceiptOn, sorted only by start_date, which defaults to
        ''' ascending, with no syu_flag grouping.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPatientId(ByVal patient_id As Integer) As List(Of Patient_disease)

            Dim sql As New StringBuilder
            sql.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' Rows that share a start_date have no tie-breaker, so their order within the list is
            ' up to the database.
            sql.Append(" ORDER BY start_date")

            Return GetByWhere(sql.ToString)

        End Function
        #End Region

    End Class
End Namespace
