Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Shared, stateless data access for the diagnosis table: each method builds a SQL string with
    ''' StringBuilder, runs it through DataHandler and, for reads, copies each column into a
    ''' Diagnosis, a DiagnosisRow or a count, with Utility.NullTo* turning database nulls into zero,
    ''' date or string defaults.
    ''' </summary>
    Public NotInheritable Class DiagnosisManager

        ''' <summary>
        ''' The DataObjectMethod attributes let data-source designers list these methods by kind;
        ''' False here means this select is not the default one, while Insert, Update and Delete
        ''' pass True.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal diagnosis_id As Integer) As Diagnosis
            Dim query As New StringBuilder()

            query.Append("SELECT * FROM diagnosis WHERE ")

            query.Append(String.Format("diagnosis_id = {0}", Utility.ToSqlValue(diagnosis_id)))
            ' Soft-deleted rows are filtered out, so an id whose data_state is Deleted gives
            ' Nothing just like an id that does not exist.
            query.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))


            Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

            ' Nothing is the not-found signal, so callers must check for it before using the
            ' result.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read; any further rows that match are ignored.
            Dim dr As DataRow = dt.Rows(0)

            Dim result As New Diagnosis()

            result.Diagnosis_id = Utility.NullToZero(dr("Diagnosis_id"))

            result.Patient_id = Utility.NullToZero(dr("Patient_id"))

            result.Created_date = Utility.NullToDate(dr("Created_date"))

            result.Examination_date = Utility.NullToDate(dr("Examination_date"))

            result.Doctor_id = Utility.NullToZero(dr("Doctor_id"))

            result.Diseasename = Utility.NullToString(dr("Diseasename"))

            result.Base_id = Utility.NullToZero(dr("Base_id"))

            result.Create_date = Utility.NullToDate(dr("Create_date"))

            result.Create_user_id = Utility.NullToZero(dr("Create_user_id"))

            result.Update_date = Utility.NullToDate(dr("Update_date"))

            result.Update_user_id = Utility.NullToZero(dr("Update_user_id"))

            result.Data_state = Utility.NullToZero(dr("Data_state"))


            Return result

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Diagnosis)
            ' Same soft-delete filter as GetByPrimaryKey, so deleted rows never appear in the
            ' list.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Diagnosis)
            Dim query As New StringBuilder()

            query.Append("SELECT * FROM diagnosis")
            If whereSQL.Length > 0 Then
                query.Append(" WHERE ")
                query.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)
            Dim result As New List(Of Diagnosis)

            ' An empty result set gives an empty list, never Nothing.
            For Each dr As DataRow In dt.Rows

                Dim tmp As New Diagnosis()
                tmp.Diagnosis_id = Utility.NullToZero(dr("Diagnosis_id"))

                tmp.Patient_id = Utility.NullToZero(dr("Patient_id"))

                tmp.Created_date = Utility.NullToDate(dr("Created_date"))

                tmp.Examination_date = Utility.NullToDate(dr("Examination_date"))

                tmp.Doctor_id = Utility.NullToZero(dr("Doctor_id"))

                tmp.Diseasename = Utility.NullToString(dr("Diseasename"))

                tmp.Base_id = Utility.NullToZero(dr("Base_id"))

                tmp.Create_date = Utility.NullToDate(dr("Create_date"))

                tmp.Create_user_id = Utility.NullToZero(dr("Create_user_id"))

                tmp.Update_date = Utility.NullToDate(dr("Update_date"))

                tmp.Update_user_id = Utility.NullToZero(dr("Update_user_id"))

                tmp.Data_state = Utility.NullToZero(dr("Data_state"))

                result.Add(tmp)
            Next

            Return result

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As DiagnosisTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As DiagnosisTable
            Dim query As New StringBuilder()

            query.Append("SELECT * FROM diagnosis")
            If whereSQL.Length > 0 Then
                query.Append(" WHERE ")
                query.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)
            Dim result As New DiagnosisTable()

            For Each dr As DataRow In dt.Rows

                ' NewDiagnosisRow only creates a row with the table's schema; it does not belong
                ' to the table until AddDiagnosisRow below.
                Dim tmp As DiagnosisRow = result.NewDiagnosisRow()
                tmp.Diagnosis_id = Utility.NullToZero(dr("Diagnosis_id"))

                tmp.Patient_id = Utility.NullToZero(dr("Patient_id"))

                tmp.Created_date = Utility.NullToDate(dr("Created_date"))

                tmp.Examination_date = Utility.NullToDate(dr("Examination_date"))

                tmp.Doctor_id = Utility.NullToZero(dr("Doctor_id"))

                tmp.Diseasename = Utility.NullToString(dr("Diseasename"))

                tmp.Base_id = Utility.NullToZero(dr("Base_id"))

                tmp.Create_date = Utility.NullToDate(dr("Create_date"))

                tmp.Create_user_id = Utility.NullToZero(dr("Create_user_id"))

                tmp.Update_date = Utility.NullToDate(dr("Update_date"))

                tmp.Update_user_id = Utility.NullToZero(dr("Update_user_id"))

                tmp.Data_state = Utility.NullToZero(dr("Data_state"))

                result.AddDiagnosisRow(tmp)
            Next

            Return result

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Diagnosis)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database and the exception text carries its broken rules.
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim query As New StringBuilder()

            query.Append("INSERT INTO diagnosis (")
            ' The column list and the VALUES list below must stay in the same order and count;
            ' adding a column means adding it in both places.
            query.Append("diagnosis_id")

            query.Append(",patient_id")

            query.Append(",created_date")

            query.Append(",examination_date")

            query.Append(",doctor_id")

            query.Append(",diseasename")

            query.Append(",base_id")

            query.Append(",create_date")

            query.Append(",create_user_id")

            query.Append(",update_date")

            query.Append(",update_user_id")

            query.Append(",data_state")


            query.Append(")")

            query.Append(" VALUES (")
            ' diagnosis_id is written from the object rather than generated here, so the caller
            ' must set it first, for example from GetNewID.
            query.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Diagnosis_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Patient_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Created_date))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Examination_date))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Doctor_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Diseasename))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Base_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))

            query.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))


            query.Append(")")

            DataHandler.[Insert](query.ToString)
        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Diagnosis)
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim query As New StringBuilder()

            ' Every column except diagnosis_id is overwritten, so callers should pass a fully
            ' loaded object, usually one from GetByPrimaryKey, or unset fields will replace the
            ' stored values.
            query.Append("UPDATE diagnosis SET ")

            ' AppendLine adds line breaks between assignments, which SQL treats as ordinary
            ' whitespace.
            query.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))

            query.AppendLine(String.Format(", created_date = {0}", Utility.ToSqlValue(biz.Created_date)))

            query.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))

            query.AppendLine(String.Format(", doctor_id = {0}", Utility.ToSqlValue(biz.Doctor_id)))

            query.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue(biz.Diseasename)))

            query.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))

            query.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))

            query.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))

            query.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))

            query.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))

            query.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))


            ' The leading space keeps WHERE apart from the last assignment; the key is used only
            ' to match the row and is never changed.
            query.Append(String.Format(" WHERE diagnosis_id = {0}", Utility.ToSqlValue(biz.Diagnosis_id)))


            DataHandler.Update(query.ToString)
        End Sub

        ''' <summary>
        ''' This removes the row physically whatever its data_state, unlike the reads, which only
        ''' hide rows marked Deleted.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal diagnosis_id As Integer)
            Dim query As New StringBuilder()

            query.Append("DELETE FROM diagnosis WHERE ")

            query.Append(String.Format("diagnosis_id = {0}", Utility.ToSqlValue(diagnosis_id)))

            DataHandler.Delete(query.ToString)

        End Sub


        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim query As New StringBuilder()

            query.Append("DELETE FROM diagnosis")

            ' WHERE is always added, so an empty whereSQL leaves a statement that ends in WHERE
            ' with no condition, and the text is inserted without any escaping.
            query.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(query.ToString)

        End Sub


        Public Shared Function CountAll() As Integer
            ' Counts with the same soft-delete filter as GetAll, so CountAll matches
            ' GetAll().Count.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim query As New StringBuilder()

            ' The count comes from fetching every matching row and reading Rows.Count, not from
            ' SELECT COUNT, so its cost grows with the number of rows; the trailing space followed
            ' by " WHERE " only doubles the whitespace.
            query.Append("SELECT * FROM diagnosis ")
            If whereSQL.Length > 0 Then
                query.Append(" WHERE ")
                query.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(query.ToString)

            Return dt.Rows.Count

        End Function

        Public Shared Function GetNewID() As Integer
            Dim query As New StringBuilder()

            ' NEXTVAL is the PostgreSQL sequence call; each call moves the sequence forward, so a
            ' number fetched for an insert that never runs is not handed out again.
            query.Append("SELECT NEXTVAL('diagnosis_diagnosis_id_seq')")

            ' GetScalar returns an Object, which CInt converts to the new id.
            Return CInt(DataHandler.GetScalar(query.ToString))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Diagnosis)
            Dim condition As New StringBuilder()
            ' patient_id is formatted straight into the text, which yields a plain integer
            ' literal, such as patient_id = 42.
            condition.Append(String.Format("patient_id = {0}", patient_id))
            condition.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' ORDER BY is placed inside the condition because GetByWhere appends it after WHERE
            ' as-is; for patient 42 the final query reads SELECT * FROM diagnosis WHERE patient_id
            ' = 42 AND data_state <> (the Deleted value) ORDER BY created_date.
            condition.Append(" ORDER BY created_date")

            Return GetByWhere(condition.ToString)
        End Function


    End Class
End Namespace
