' Reads and writes rows of the patient_take_drug table by building SQL text and handing it to
' DataHandler, which runs it and returns a table, a scalar or nothing. Every reader copies the
' same ten columns, either into a list of model objects or into a typed Patient_take_drugTable.
' The parameterless readers and the counter add a filter that leaves out rows whose data_state
' equals the Deleted value. Insert and Update check the model first and write nothing when it
' reports broken rules. New keys come from a database sequence through GetNewID, because Insert
' writes whatever take_drug_id the model already carries.
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports Models = FENDAZA.Models
Namespace Managers

    ''' <summary>
    ''' Holds no state, and every member is Shared, so callers never need an instance.
    ''' </summary>
    Public NotInheritable Class Patient_take_drugManager

        Public Sub New()
        End Sub

        ''' <summary>
        ''' DataObjectMethodAttribute marks this as a select method for design-time data-source
        ''' binding.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal take_drug_id As Integer) As Patient_take_drug
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM patient_take_drug WHERE ")
            sql.Append(String.Format("take_drug_id = {0}", Utility.ToSqlValue(take_drug_id)))
            ' The key and the state are both required, so a soft-deleted row looks absent: id 7
            ' with data_state Deleted gives Nothing, just like an unknown id.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim tb As DataTable = DataHandler.GetDataTable(sql.ToString)

            If tb.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first returned row is mapped, and any further rows are ignored.
            Dim dr As DataRow = tb.Rows(0)
            Dim biz As New Patient_take_drug

            ' Columns are looked up by name, so a renamed or missing column makes Item throw. Each
            ' value passes through a Utility conversion that matches the property type.
            biz.Take_drug_id = Utility.NullToZero(dr.Item("Take_drug_id"))
            biz.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
            biz.Drug_code = Utility.NullToString(dr.Item("Drug_code"))
            biz.Input_date = Utility.NullToDate(dr.Item("Input_date"))
            biz.Base_id = Utility.NullToZero(dr.Item("Base_id"))
            biz.Create_date = Utility.NullToDate(dr.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr.Item("Data_state"))
            Return biz
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Patient_take_drug)
            ' GetAll uses the same deleted-row filter as GetTable and CountAll, so their results
            ' agree.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Patient_take_drug)
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM patient_take_drug")
            ' An empty string adds no WHERE, so every row comes back, soft-deleted ones included.
            ' A Nothing argument throws, because Length is read before any check. The text is
            ' appended verbatim, so it must be a complete condition on this table's columns.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim Tb As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim Result As New List(Of Patient_take_drug)

            For Each Row As DataRow In Tb.Rows
                Dim Biz As New Patient_take_drug

                ' This is the same mapping as GetByPrimaryKey and GetTableByWhere. A new column
                ' has to be added to all three readers and to Insert and Update.
                Biz.Take_drug_id = Utility.NullToZero(Row.Item("Take_drug_id"))
                Biz.Patient_id = Utility.NullToZero(Row.Item("Patient_id"))
                Biz.Drug_code = Utility.NullToString(Row.Item("Drug_code"))
                Biz.Input_date = Utility.NullToDate(Row.Item("Input_date"))
                Biz.Base_id = Utility.NullToZero(Row.Item("Base_id"))
                Biz.Create_date = Utility.NullToDate(Row.Item("Create_date"))
                Biz.Create_user_id = Utility.NullToZero(Row.Item("Create_user_id"))
                Biz.Update_date = Utility.NullToDate(Row.Item("Update_date"))
                Biz.Update_user_id = Utility.NullToZero(Row.Item("Update_user_id"))
                Biz.Data_state = Utility.NullToZero(Row.Item("Data_state"))
                Result.Add(Biz)
            Next

            Return Result
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Patient_take_drugTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Patient_take_drugTable
            Dim sql As New StringBuilder

            sql.Append("SELECT * FROM patient_take_drug")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim tb As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim result As New Patient_take_drugTable

            For Each dr As DataRow In tb.Rows
                ' NewPatient_take_drugRow gives a detached row with the table's schema. The row
                ' joins the table only when AddPatient_take_drugRow runs after its fields are set.
                Dim r As Patient_take_drugRow = result.NewPatient_take_drugRow

                r.Take_drug_id = Utility.NullToZero(dr.Item("Take_drug_id"))
                r.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
                r.Drug_code = Utility.NullToString(dr.Item("Drug_code"))
                r.Input_date = Utility.NullToDate(dr.Item("Input_date"))
                r.Base_id = Utility.NullToZero(dr.Item("Base_id"))
                r.Create_date = Utility.NullToDate(dr.Item("Create_date"))
                r.Create_user_id = Utility.NullToZero(dr.Item("Create_user_id"))
                r.Update_date = Utility.NullToDate(dr.Item("Update_date"))
                r.Update_user_id = Utility.NullToZero(dr.Item("Update_user_id"))
                r.Data_state = Utility.NullToZero(dr.Item("Data_state"))
                result.AddPatient_take_drugRow(r)
            Next

            Return result
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Patient_take_drug)
            ' Validation runs before any SQL is built, and the exception carries the model's
            ' broken-rule list.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            ' The column list and the VALUES list are matched by position, so both must keep the
            ' same ten entries in the same order.
            sql.Append("INSERT INTO patient_take_drug (")
            sql.Append("take_drug_id")
            sql.Append(",patient_id")
            sql.Append(",drug_code")
            sql.Append(",input_date")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written as the model holds it. A caller that needs a fresh key takes one
            ' from GetNewID before calling Insert.
            sql.Append(Utility.ToSqlValue(biz.Take_drug_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Drug_code))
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

        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Patient_take_drug)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id. The model must therefore still carry the original creation values,
            ' or they are replaced. The line breaks from AppendLine only separate the clauses.
            sql.Append("UPDATE patient_take_drug SET ")
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
            sql.AppendLine(String.Format(", input_date = {0}", Utility.ToSqlValue(biz.Input_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Writing the Deleted state here hides the row from the filtered readers while keeping
            ' it in the table.
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key match has no data_state condition, so soft-deleted rows can be updated as
            ' well.
            sql.Append(String.Format(" WHERE take_drug_id = {0}", Utility.ToSqlValue(biz.Take_drug_id)))

            DataHandler.Update(sql.ToString)
        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal take_drug_id As Integer)
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM patient_take_drug WHERE ")
            sql.Append(String.Format("take_drug_id = {0}", Utility.ToSqlValue(take_drug_id)))
            DataHandler.Delete(sql.ToString)
        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM patient_take_drug")
            ' WHERE is always appended, so whereSQL must be a non-empty condition. A condition
            ' true for all rows, such as 1=1, removes the whole table.
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(sql.ToString)
        End Sub

        Public Shared Function CountAll() As Integer
            ' Counts with the same filter as GetAll, so the result equals that list's length.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder

            sql.Append("SELECT COUNT(*) FROM patient_take_drug ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) comes back as a single scalar, and CInt converts it to Integer.
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder

            ' NEXTVAL advances the sequence on every call, even when the value is never inserted,
            ' so gaps in take_drug_id are normal. Separate sessions calling it at once still
            ' receive distinct values.
            sql.Append("SELECT NEXTVAL('patient_take_drug_take_drug_id_seq')")

            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function


        ''' <summary>
        ''' Combines the deleted-row filter with the patient match, and returns an empty list when
        ''' the patient has no rows.
        ''' </summary>
        Public Shared Function GetByPatientID(ByVal patientID As Integer) As List(Of Patient_take_drug)
            Return GetByWhere(String.Format("data_state <> {0} AND patient_id = {1}", Utility.ToSqlValue(Common.Enums.DataState.Deleted), Utility.ToSqlValue(patientID)))
        End Function

    End Class

End Namespace
