' Reads and writes rows of the patient_anamnesis table by building SQL text, running it through
' DataHandler and copying each returned row, column by column, into a Patient_anamnesis object or
' a typed table row. The convenience readers and counters add a data_state condition that hides
' rows marked Deleted, then hand that condition to the ByWhere variants, which apply only the
' clause they are given. Insert and Update validate the object first and then write every column
' from it. Delete and DeleteByWhere remove rows from the table. Insert writes the object's own
' Anamnesis_id, so the key must be set beforehand, for example from the database sequence through
' GetNewID.
Option Strict On
Option Explicit On

Imports System
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports System.Collections.Generic

Namespace Managers
''' <summary>
''' Controls access to the patient_anamnesis table in the database.
''' </summary>
Public NotInheritable Class Patient_anamnesisManager

#Region "Methods"
    ''' <summary>
    ''' Looks up one record by key and returns Nothing both when no row matches and when the
    ''' matching row is marked Deleted, so callers cannot tell these two cases apart. Only the first
    ''' returned row is read, because the key is expected to match at most one row.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal anamnesis_id As Integer) As Business.Patient_anamnesis

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM patient_anamnesis WHERE ")
        sql.Append(String.Format("anamnesis_id = {0}", _
            Utility.ToSqlValue(anamnesis_id)))
        ' The Deleted filter is part of the query itself, so a record marked Deleted behaves here
        ' exactly as if it did not exist.
        sql.Append(String.Format(" AND data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then Return Nothing

        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Business.Patient_anamnesis
        ' Each column goes through a Utility.NullTo helper, so DBNull is converted before it
        ' reaches a typed property. The same mapping is repeated in GetByWhere and GetTableByWhere
        ' and must be kept in step when a column changes. The mixed-case names still resolve,
        ' because DataRow lookup by name falls back to a case-insensitive match.
        biz.Anamnesis_id = Utility.NullToZero(dr("Anamnesis_id"))
        biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
        biz.Disease_code = Utility.NullToString(dr("Disease_code"))
        biz.Input_date = Utility.NullToDate(dr("Input_date"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' A NULL data_state becomes 0 and is cast to the enum member with that value. The cast
        ' does not check whether the number is a defined member.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz
    End Function

    ''' <summary>
    ''' Retrieves all records from the patient_anamnesis table.
    ''' </summary>
    ''' <returns>A collection of Patient_anamnesis objects.</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Patient_anamnesis)

        ' Uses the same Deleted filter as GetByPrimaryKey, then delegates to GetByWhere so that
        ' the row mapping runs through one method.
        Dim whereSql As String = String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted))
        Return GetByWhere(whereSql)

    End Function

    ''' <summary>
    ''' Retrieves records from the patient_anamnesis table based on a passed
    ''' SQL where clause.
    ''' </summary>
    ''' <returns>A collection of Patient_anamnesis objects</returns>
    ''' <remarks>Intended for internal use only.</remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Patient_anamnesis)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM patient_anamnesis")
        ' An empty clause selects every row, including rows marked Deleted, and a clause of
        ' Nothing throws on .Length. The clause is appended as given, so a caller that wants
        ' deleted rows hidden must include the data_state condition itself, as GetAll and
        ' GetByPatientID do.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim result As New List(Of Business.Patient_anamnesis)
        Dim biz As Business.Patient_anamnesis
        ' When no rows match, the loop never runs and an empty list is returned rather than
        ' Nothing.
        For Each dr As DataRow In dt.Rows
            biz = New Business.Patient_anamnesis
            biz.Anamnesis_id = Utility.NullToZero(dr("Anamnesis_id"))
            biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
            biz.Disease_code = Utility.NullToString(dr("Disease_code"))
            biz.Input_date = Utility.NullToDate(dr("Input_date"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            result.Add(biz)
        Next

        Return result

    End Function

    ''' <summary>
    ''' Retrieves all records from the patient_anamnesis table.
    ''' </summary>
    ''' <returns>A typed DataTable of patient_anamnesis records.</returns>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Patient_anamnesisTable

        ' Applies the same filter as GetAll, but the result is a typed table instead of a list of
        ' objects.
        Dim whereSql As String = String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted))
        Return GetTableByWhere(whereSql)

    End Function

    ''' <summary>
    ''' Retrieves records from the patient_anamnesis table based on a passed
    ''' SQL where clause.
    ''' </summary>
    ''' <returns>A typed DataTable of patient_anamnesis records.</returns>
    ''' <remarks>Intended mostly for internal use only.</remarks>
    <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_anamnesisTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM patient_anamnesis")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim result As New Patient_anamnesisTable
        Dim row As Patient_anamnesisRow
        For Each dr As DataRow In dt.Rows
            ' The new row takes its schema from the table but stays detached until
            ' AddPatient_anamnesisRow, so only fully copied rows become part of the result.
            row = result.NewPatient_anamnesisRow
            row.Anamnesis_id = Utility.NullToZero(dr("Anamnesis_id"))
            row.Patient_id = Utility.NullToZero(dr("Patient_id"))
            row.Disease_code = Utility.NullToString(dr("Disease_code"))
            row.Input_date = Utility.NullToDate(dr("Input_date"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

            result.AddPatient_anamnesisRow(row)
        Next

        Return result

    End Function

    ''' <summary>
    ''' Inserts a record into the patient_anamnesis table.
    ''' </summary>
    ''' <param name="biz">Patient_anamnesis object.</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Patient_anamnesis)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database. The exception carries the text of the broken rules.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("INSERT INTO patient_anamnesis (")
        sql.Append("anamnesis_id")
        sql.Append(",patient_id")
        sql.Append(",disease_code")
        sql.Append(",input_date")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Anamnesis_id is written as supplied rather than generated by the insert, so it must
        ' already hold the intended key. The values must follow the column list above one for one
        ' and in the same order.
        sql.Append(Utility.ToSqlValue(biz.Anamnesis_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Disease_code))
        sql.Append(", " & Utility.ToSqlValue(biz.Input_date))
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
    ''' Updates a record in the patient_anamnesis table.
    ''' </summary>
    ''' <param name="biz">Patient_anamnesis object.</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Patient_anamnesis)

        ' This is the same guard as in Insert: nothing is sent when validation fails.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE patient_anamnesis SET ")
        ' Every column except the key is overwritten from biz, including create_date and
        ' create_user_id, so the object must still carry the original creation values or they are
        ' replaced. The line breaks added by AppendLine are plain whitespace to SQL.
        sql.AppendLine(String.Format("patient_id = {0}", _
            Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", disease_code = {0}", _
            Utility.ToSqlValue(biz.Disease_code)))
        sql.AppendLine(String.Format(", input_date = {0}", _
            Utility.ToSqlValue(biz.Input_date)))
        sql.AppendLine(String.Format(", base_id = {0}", _
            Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", _
            Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", _
            Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", _
            Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", _
            Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", _
            Utility.ToSqlValue(biz.Data_state)))
        ' The key appears only in the WHERE clause, so an update can never change a record's id.
        sql.Append(String.Format(" WHERE anamnesis_id = {0}", _
            Utility.ToSqlValue(biz.Anamnesis_id)))

        DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes a record from the patient_anamnesis table by primary key.
    ''' </summary>
    ''' <param name="anamnesis_id">Primary key of the record.</param>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal anamnesis_id As Integer)

        ' Physical delete.
        Dim sql As New StringBuilder
        ' Removes the row outright, so afterwards no read method returns it, whatever its
        ' data_state. To keep a record but hide it from the filtered readers, call Update with
        ' Data_state set to Deleted.
        sql.Append("DELETE FROM patient_anamnesis WHERE ")
        sql.Append(String.Format("anamnesis_id = {0}", _
            Utility.ToSqlValue(anamnesis_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes a record from the patient_anamnesis table by where clause.
    ''' </summary>
    <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        ' Physical delete.
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM patient_anamnesis")
        ' The clause is inserted as given and is not combined with the data_state filter, so its
        ' own conditions alone decide which rows are removed.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Counts the number of records in the patient_anamnesis table.
    ''' </summary>
    ''' <returns>The count of records.</returns>
    Public Shared Function CountAll() As Integer

        ' Uses the same filter as GetAll and GetTable, so CountAll matches the number of items
        ' they return.
        Dim whereSql As String = String.Format("data_state <> {0}", _
            Utility.ToSqlValue(Enums.DataState.Deleted))
        Return CountByWhere(whereSql)

    End Function

    ''' <summary>
    ''' Counts the number of records in the patient_anamnesis table based on a passed
    ''' SQL where clause.
    ''' </summary>
    ''' <returns>The count of records.</returns>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM patient_anamnesis ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' GetScalar returns an Object, and CInt converts the count to Integer whatever numeric
        ' type the provider returns.
        Return CInt(DataHandler.GetScalar(sql.ToString))

    End Function

    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL is PostgreSQL's sequence function. Each call advances the sequence even if the
        ' id is never inserted, so ids can have gaps, while concurrent callers still each receive
        ' a distinct value.
        sql.Append("SELECT NEXTVAL('patient_anamnesis_anamnesis_id_seq')")

        Return CInt(DataHandler.GetScalar(sql.ToString))
    End Function
#End Region

#Region "Custom Methods"

    Public Shared Function GetByPatientID(patientID As Integer) As List(Of Business.Patient_anamnesis)
        ' For example, GetByPatientID(42) runs "SELECT * FROM patient_anamnesis WHERE data_state
        ' <> … AND patient_id = 42". It returns that patient's records that are not marked
        ' Deleted, or an empty list when there are none.
        Dim whereSql As String = String.Format("data_state <> {0} AND patient_id = {1}", _
            Utility.ToSqlValue(Enums.DataState.Deleted), _
            Utility.ToSqlValue(patientID))
        Return GetByWhere(whereSql)
    End Function

#End Region

End Class
End Namespace
