' Reads and writes rows of the medicalrecord table by building SQL text, passing it to
' DataHandler, and copying each result row column by column into Medicalrecord objects or a
' MedicalrecordTable. Most readers exclude rows whose data_state equals Enums.DataState.Deleted.
' The ByWhere and BySQL methods apply only the condition they receive, so callers must add that
' filter themselves. Insert and Update validate the object first and write every column, while
' Delete removes the row outright rather than marking it. GetNewID draws the next value of a
' database sequence, which Insert needs because it writes medicalrecord_id from the object instead
' of letting the database assign it.
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Holds only shared methods and no fields, so each call builds its own SQL and nothing carries
    ''' over between calls.
    ''' </summary>
    Public NotInheritable Class MedicalrecordManager

        ''' <summary>
        ''' Returns Nothing both when the id does not exist and when the row exists but is marked
        ''' Deleted, so callers cannot tell those two cases apart. Only the first row is mapped,
        ''' which is enough for a lookup by id.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal medicalrecord_id As Integer) As Medicalrecord
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medicalrecord WHERE ")
            sql.Append(String.Format("medicalrecord_id = {0}", Utility.ToSqlValue(medicalrecord_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim row As DataRow = dt.Rows(0)

            Dim biz As New Medicalrecord
            ' Columns are read by name from the SELECT * result, so renaming a table column makes
            ' the DataRow indexer throw. The same assignments are repeated in GetByWhere,
            ' GetTableByWhere and GetBySQL, and the column lists in Insert and Update, so a new
            ' column must be added in all of them.
            biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.File_id = Utility.NullToZero(row("File_id"))
            biz.First_date = Utility.NullToDate(row("First_date"))
            biz.Active_page = Utility.NullToZero(row("Active_page"))
            biz.Extra_path = Utility.NullToString(row("Extra_path"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            Return biz

        End Function

        ''' <summary>
        ''' The live-record filter is the only condition and no ORDER BY is added, so records come
        ''' back in whatever order the database yields.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Medicalrecord)

            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition with
        ''' its values already formatted, for example by Utility.ToSqlValue as GetByCategory does.
        ''' An empty string selects the whole table, including Deleted rows. Nothing fails at
        ''' whereSQL.Length with a NullReferenceException.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalrecord)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medicalrecord")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim bizs As New List(Of Medicalrecord)

            For Each row As DataRow In dt.Rows
                Dim biz As New Medicalrecord
                biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
                biz.Patient_id = Utility.NullToZero(row("Patient_id"))
                biz.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.File_id = Utility.NullToZero(row("File_id"))
                biz.First_date = Utility.NullToDate(row("First_date"))
                biz.Active_page = Utility.NullToZero(row("Active_page"))
                biz.Extra_path = Utility.NullToString(row("Extra_path"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))

                bizs.Add(biz)
            Next

            Return bizs

        End Function

        ''' <summary>
        ''' Uses the same live-record filter as GetAll, but returns the result as a typed
        ''' MedicalrecordTable instead of a list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As MedicalrecordTable

            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Follows the same whereSQL rules as GetByWhere. Each row is created through
        ''' NewMedicalrecordRow so it carries the table's schema, then attached with
        ''' AddMedicalrecordRow; without that call the filled row would not appear in the returned
        ''' table.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As MedicalrecordTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medicalrecord")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim t As New MedicalrecordTable

            For Each row As DataRow In dt.Rows
                Dim r As MedicalrecordRow = t.NewMedicalrecordRow
                r.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
                r.Patient_id = Utility.NullToZero(row("Patient_id"))
                r.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
                r.Seq = Utility.NullToZero(row("Seq"))
                r.File_id = Utility.NullToZero(row("File_id"))
                r.First_date = Utility.NullToDate(row("First_date"))
                r.Active_page = Utility.NullToZero(row("Active_page"))
                r.Extra_path = Utility.NullToString(row("Extra_path"))
                r.Base_id = Utility.NullToZero(row("Base_id"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = Utility.NullToZero(row("Data_state"))

                t.AddMedicalrecordRow(r)
            Next

            Return t

        End Function

        ''' <summary>
        ''' Debug.Assert runs only in debug builds, so in release a Nothing argument fails at
        ''' biz.IsValid instead. Validation happens before any SQL is built, so an invalid object
        ''' never reaches the database, and the exception message carries the broken-rules text.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Medicalrecord)

            Debug.Assert(biz IsNot Nothing)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            sql.Append("INSERT INTO medicalrecord (")
            ' medicalrecord_id is written explicitly, so the object must already hold its key;
            ' GetNewID supplies the next sequence value for it.
            sql.Append("medicalrecord_id")
            sql.Append(",patient_id")
            sql.Append(",medicalrecord_category_id")
            sql.Append(",seq")
            sql.Append(",file_id")
            sql.Append(",first_date")
            sql.Append(",active_page")
            sql.Append(",extra_path")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")

            ' The VALUES list must keep the same order as the column list above, since the
            ' database pairs them by position.
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Medicalrecord_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_category_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.File_id))
            sql.Append(", " & Utility.ToSqlValue(biz.First_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Active_page))
            sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            FENDAZA.Common.DataHandler.Insert(sql.ToString)

        End Sub

        ''' <summary>
        ''' Every column except the key is overwritten, including create_date and create_user_id, so
        ''' the object must still carry its original creation values, for example as loaded by
        ''' GetByPrimaryKey. There is no data_state filter, so a Deleted row can still be updated.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Medicalrecord)

            Debug.Assert(biz IsNot Nothing)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder

            sql.Append("UPDATE medicalrecord SET ")
            ' AppendLine adds a line break after each assignment. SQL treats the break as
            ' whitespace, and each following assignment supplies its own leading comma.
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", medicalrecord_category_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_category_id)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
            sql.AppendLine(String.Format(", first_date = {0}", Utility.ToSqlValue(biz.First_date)))
            sql.AppendLine(String.Format(", active_page = {0}", Utility.ToSqlValue(biz.Active_page)))
            sql.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' If no row has this id, the statement changes nothing, and no result from
            ' DataHandler.Update is examined.
            sql.Append(String.Format(" WHERE medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))

            FENDAZA.Common.DataHandler.Update(sql.ToString)

        End Sub

        ''' <summary>
        ''' Physically removes the row, unlike the readers, which only hide rows whose data_state is
        ''' Deleted. Setting Data_state to Deleted and calling Update would instead keep the row
        ''' while hiding it from the filtered readers.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal medicalrecord_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM medicalrecord WHERE ")
            sql.Append(String.Format("medicalrecord_id = {0}", Utility.ToSqlValue(medicalrecord_id)))

            FENDAZA.Common.DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Unlike the readers, this method has no empty-string branch: WHERE is always added, so
        ''' whereSQL must hold a condition. Every row matching that condition is removed regardless
        ''' of its data_state.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM medicalrecord")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            FENDAZA.Common.DataHandler.Delete(sql.ToString)

        End Sub

        ''' <summary>
        ''' Counts only live records, matching the rows GetAll returns.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Follows the same whereSQL rules as GetByWhere. The trailing space after the table name
        ''' only doubles the space before WHERE. The COUNT(*) scalar is converted with CInt.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM medicalrecord ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

        ''' <summary>
        ''' NEXTVAL advances the sequence on every call, so two calls never receive the same value.
        ''' An id obtained but never inserted is simply skipped, leaving a gap.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT NEXTVAL('medicalrecord_medicalrecord_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

        ''' <summary>
        ''' The LEFT JOIN keeps records whose category row is missing, so they still appear in the
        ''' result. Rows are ordered by the category's seq, then by the record's own seq. The
        ''' category seq is aliased so the Seq column read by GetBySQL stays medicalrecord.seq;
        ''' GetBySQL never reads the alias.
        ''' </summary>
        Public Shared Function GetByPatientID(ByVal patientID As Integer) As List(Of Medicalrecord)
            Dim sql As New StringBuilder
            sql.Append("SELECT")
            sql.Append(" medicalrecord.*")
            sql.Append(", medical_record_category.seq AS medical_record_category_seq")
            sql.Append(" FROM  medicalrecord")
            sql.Append(" LEFT JOIN medical_record_category ON (medical_record_category.medical_record_category_id = medicalrecord.medicalrecord_category_id)")
            sql.Append(" WHERE")
            sql.Append(String.Format(" medicalrecord.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' patientID is formatted directly rather than through Utility.ToSqlValue; as an
            ' Integer it becomes plain digits, so 42 gives patient_id = 42.
            sql.Append(String.Format(" AND medicalrecord.patient_id = {0}", patientID))
            sql.Append(" ORDER BY medical_record_category.seq, medicalrecord.seq")

            ' String.Format with no arguments returns the text unchanged only while that text
            ' contains no braces.
            Return GetBySQL(String.Format(sql.ToString))

        End Function

        ''' <summary>
        ''' first_date is compared with =, so only records whose first_date equals firstDate as
        ''' formatted by Utility.ToSqlValue are returned; no date range is applied.
        ''' </summary>
        Public Shared Function GetByCategory(ByVal patientID As Integer, ByVal categoryID As Integer, ByVal firstDate As Date) As List(Of Medicalrecord)
            Return GetByWhere(String.Format("data_state <> {0}" & _
                                            " AND patient_id = {1}" & _
                                            " AND medicalrecord_category_id = {2}" & _
                                            " AND first_date = {3}", _
                                             Utility.ToSqlValue(Enums.DataState.Deleted), _
                                             Utility.ToSqlValue(patientID), _
                                             Utility.ToSqlValue(categoryID), _
                                             Utility.ToSqlValue(firstDate)))

        End Function

        ''' <summary>
        ''' Despite its name, this maps rows into Medical_record_category objects, so sql must
        ''' select the medical_record_category columns named below. The text runs as given, with no
        ''' data_state filter added.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetMedicalRecordBySQL(ByVal sql As String) As List(Of Medical_record_category)

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim bizs As New List(Of Medical_record_category)

            For Each row As DataRow In dt.Rows
                Dim biz As New Medical_record_category
                biz.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
                biz.Medical_record_category_name = Utility.NullToString(row("Medical_record_category_name"))
                biz.Insurance_flag = Utility.NullToBool(row("Insurance_flag"))
                biz.Treatment_user_id = Utility.NullToZero(row("Treatment_user_id"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.Expire_date = Utility.NullToDate(row("Expire_date"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))

                bizs.Add(biz)
            Next

            Return bizs

        End Function

        ''' <summary>
        ''' Returns one more than the highest seq among rows matching the condition. For example,
        ''' seqs 1, 2 and 5 give a MAX of 5 and a result of 6, so gaps are never reused. When
        ''' nothing matches, MAX yields NULL and the result is NullToZero of it plus one. The
        ''' condition is required because WHERE is always prefixed, and Deleted rows count unless it
        ''' excludes them.
        ''' </summary>
        Public Shared Function GetNewSEQByWhere(ByVal sql As String) As Integer

            Return Utility.NullToZero(DataHandler.GetScalar("SELECT MAX(seq) FROM medicalrecord WHERE " & sql)) + 1

        End Function

        ''' <summary>
        ''' Counts a patient's live records whose category has the given insurance_flag and is not
        ''' Deleted, and that were updated on or after midnight today, since Today() carries no time
        ''' of day. So a record updated yesterday at 23:59 is excluded, while one updated today at
        ''' 00:00 counts.
        ''' </summary>
        Public Shared Function CountByTodaysUpdate(ByVal patient_id As Integer, ByVal insurance_flag As Boolean) As Integer

            Dim sql As New StringBuilder

            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sql.AppendLine("AND medicalrecord_category_id IN (SELECT medical_record_category_id")
            sql.AppendLine("FROM medical_record_category")
            sql.AppendLine(String.Format("WHERE insurance_flag = {0}", Utility.ToSqlValue(insurance_flag)))
            ' This data_state test sits inside the subquery, so it applies to
            ' medical_record_category, and its closing parenthesis ends the IN list. The
            ' data_state test two lines below applies to medicalrecord itself.
            sql.AppendLine(String.Format("AND data_state <> {0})", Utility.ToSqlValue(Enums.DataState.Deleted)))

            sql.AppendLine(String.Format("AND update_date >= {0}", Utility.ToSqlValue(Today())))
            sql.AppendLine(String.Format("AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return CountByWhere(sql.ToString)

        End Function


        ''' <summary>
        ''' Runs sql exactly as given and maps each row as GetByWhere does. The query must return
        ''' every medicalrecord column named below, since a missing one makes the DataRow indexer
        ''' throw; extra columns are ignored.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetBySQL(ByVal sql As String) As List(Of Medicalrecord)

            Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sql.ToString)

            Dim bizs As New List(Of Medicalrecord)

            For Each row As DataRow In dt.Rows
                Dim biz As New Medicalrecord
                biz.Medicalrecord_id = Utility.NullToZero(row("Medicalrecord_id"))
                biz.Patient_id = Utility.NullToZero(row("Patient_id"))
                biz.Medicalrecord_category_id = Utility.NullToZero(row("Medicalrecord_category_id"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.File_id = Utility.NullToZero(row("File_id"))
                biz.First_date = Utility.NullToDate(row("First_date"))
                biz.Active_page = Utility.NullToZero(row("Active_page"))
                biz.Extra_path = Utility.NullToString(row("Extra_path"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))


                bizs.Add(biz)
            Next

            Return bizs

        End Function

    End Class
End Namespace
