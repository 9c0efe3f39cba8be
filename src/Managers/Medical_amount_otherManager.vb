Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.Data.SqlTypes
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Maps rows of the medical_amount_other table to and from business objects by building SQL
	''' text and passing it to DataHandler. All members are shared, so there is no instance state;
	''' every method builds its own query. The read and count methods that take no filter add a
	''' condition that skips rows whose data_state is Deleted, and then hand off to their ByWhere
	''' counterparts. Those counterparts, and DeleteByWhere, append the caller's whereSQL text
	''' unchanged. New rows take their key from the caller's object, so GetNewID is meant to supply
	''' medical_amount_other_id before Insert is called.
	''' </summary>
	Public NotInheritable Class Medical_amount_otherManager
        ''' <summary>
        ''' The DataObjectMethod attributes mark these methods for design-time data-source binding;
        ''' the True flag on Insert, Update and Delete makes each the default for its operation.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(medical_amount_other_id As Integer) As Medical_amount_other

            Dim biz As Medical_amount_other
            Dim elem As DataRow
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_amount_other WHERE ")
            sql.Append(String.Format("medical_amount_other_id = {0}", Utility.ToSqlValue(medical_amount_other_id)))
            ' Filtering on data_state means a row that was soft-deleted is treated as absent. For
            ' example, asking for id 42 when row 42 holds the Deleted state returns Nothing, not
            ' the row.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' A missing or soft-deleted key gives Nothing rather than an exception, so callers
            ' must check the result.
            If table.Rows.Count = 0 Then
                Return Nothing
            End If

            ' The key is expected to be unique, so only the first row is read.
            elem = table.Rows(0)

            ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A new
            ' column must be added in all three places, as well as in Insert and Update.
            biz = New Medical_amount_other()
            biz.Medical_amount_other_id = Utility.NullToZero(elem("Medical_amount_other_id"))
            biz.Patient_id = Utility.NullToZero(elem("Patient_id"))
            biz.Patient_public_money_id = Utility.NullToZero(elem("Patient_public_money_id"))
            biz.Examination_month = Utility.NullToString(elem("Examination_month"))
            biz.Examination_date = Utility.NullToDate(elem("Examination_date"))
            biz.Clinic_name = Utility.NullToString(elem("Clinic_name"))
            biz.Amount = Utility.NullToZeroD(elem("Amount"))
            biz.Base_id = Utility.NullToZero(elem("Base_id"))
            biz.Create_date = Utility.NullToDate(elem("Create_date"))
            biz.Create_user_id = Utility.NullToZero(elem("Create_user_id"))
            biz.Update_date = Utility.NullToDate(elem("Update_date"))
            biz.Update_user_id = Utility.NullToZero(elem("Update_user_id"))
            biz.Data_state = Utility.NullToZero(elem("Data_state"))

            Return biz

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Medical_amount_other)

            ' Passes the soft-delete filter as the whole WHERE clause, so every row not marked
            ' Deleted is returned.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Medical_amount_other)

            Dim biz As Medical_amount_other
            Dim elem As DataRow
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_amount_other")
            ' An empty whereSQL drops the WHERE clause and returns every row, including
            ' soft-deleted ones. Passing Nothing throws a NullReferenceException on Length. Unlike
            ' GetAll, this method does not exclude Deleted rows unless the caller's text does.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim collection As New List(Of Medical_amount_other)
            ' Each DataRow becomes a fresh business object. An empty result gives an empty list,
            ' never Nothing.
            For Each elem In table.Rows
                biz = New Medical_amount_other()
                biz.Medical_amount_other_id = Utility.NullToZero(elem("Medical_amount_other_id"))
                biz.Patient_id = Utility.NullToZero(elem("Patient_id"))
                biz.Patient_public_money_id = Utility.NullToZero(elem("Patient_public_money_id"))
                biz.Examination_month = Utility.NullToString(elem("Examination_month"))
                biz.Examination_date = Utility.NullToDate(elem("Examination_date"))
                biz.Clinic_name = Utility.NullToString(elem("Clinic_name"))
                biz.Amount = Utility.NullToZeroD(elem("Amount"))
                biz.Base_id = Utility.NullToZero(elem("Base_id"))
                biz.Create_date = Utility.NullToDate(elem("Create_date"))
                biz.Create_user_id = Utility.NullToZero(elem("Create_user_id"))
                biz.Update_date = Utility.NullToDate(elem("Update_date"))
                biz.Update_user_id = Utility.NullToZero(elem("Update_user_id"))
                biz.Data_state = Utility.NullToZero(elem("Data_state"))

                collection.Add(biz)
            Next
            Return collection

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Medical_amount_otherTable

            ' Same soft-delete filter as GetAll, but the result is the typed table instead of a
            ' list.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Medical_amount_otherTable

            Dim row As Medical_amount_otherRow
            Dim elem As DataRow
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM medical_amount_other")
            ' The empty-string and Nothing cases behave as in GetByWhere.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim dataTable As New Medical_amount_otherTable
            For Each elem In table.Rows
                ' Rows are created through the typed table and must be added back with
                ' AddMedical_amount_otherRow, or they will not appear in the returned table.
                row = dataTable.NewMedical_amount_otherRow
                row.Medical_amount_other_id = Utility.NullToZero(elem("Medical_amount_other_id"))
                row.Patient_id = Utility.NullToZero(elem("Patient_id"))
                row.Patient_public_money_id = Utility.NullToZero(elem("Patient_public_money_id"))
                row.Examination_month = Utility.NullToString(elem("Examination_month"))
                row.Examination_date = Utility.NullToDate(elem("Examination_date"))
                row.Clinic_name = Utility.NullToString(elem("Clinic_name"))
                row.Amount = Utility.NullToZeroD(elem("Amount"))
                row.Base_id = Utility.NullToZero(elem("Base_id"))
                row.Create_date = Utility.NullToDate(elem("Create_date"))
                row.Create_user_id = Utility.NullToZero(elem("Create_user_id"))
                row.Update_date = Utility.NullToDate(elem("Update_date"))
                row.Update_user_id = Utility.NullToZero(elem("Update_user_id"))
                row.Data_state = Utility.NullToZero(elem("Data_state"))

                dataTable.AddMedical_amount_otherRow(row)
            Next
            Return dataTable

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Medical_amount_other)

            ' Validation runs before any SQL is built. A broken rule raises
            ' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is
            ' written.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO medical_amount_other (")
            ' The key column is written explicitly from biz, so Medical_amount_other_id must
            ' already be set, for example from GetNewID.
            sql.Append("medical_amount_other_id")
            sql.Append(",patient_id")
            sql.Append(",patient_public_money_id")
            sql.Append(",examination_month")
            sql.Append(",examination_date")
            sql.Append(",clinic_name")
            sql.Append(",amount")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The order of values here must match the column list above one for one, since the
            ' INSERT pairs them by position.
            sql.Append(Utility.ToSqlValue(biz.Medical_amount_other_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Patient_public_money_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Examination_month))
            sql.Append(", " + Utility.ToSqlValue(biz.Examination_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Clinic_name))
            sql.Append(", " + Utility.ToSqlValue(biz.Amount))
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.Medical_amount_other)

            ' Same validation gate as Insert.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE medical_amount_other SET ")
            ' AppendLine puts each assignment on its own line; SQL ignores these line breaks.
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", patient_public_money_id = {0}", Utility.ToSqlValue(biz.Patient_public_money_id)))
            sql.AppendLine(String.Format(", examination_month = {0}", Utility.ToSqlValue(biz.Examination_month)))
            sql.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
            sql.AppendLine(String.Format(", clinic_name = {0}", Utility.ToSqlValue(biz.Clinic_name)))
            sql.AppendLine(String.Format(", amount = {0}", Utility.ToSqlValue(biz.Amount)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Every column is rewritten, including create_date and create_user_id. The object
            ' passed in must therefore carry the original creation values, or they will be
            ' replaced with whatever biz holds.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only to find the row, never to change it. If no row has that id, the
            ' UPDATE statement matches nothing.
            sql.Append(String.Format(" WHERE medical_amount_other_id = {0}", Utility.ToSqlValue(biz.Medical_amount_other_id)))

            DataHandler.Update(sql.ToString)

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(medical_amount_other_id As Integer)

            Dim sql As New StringBuilder
            ' This removes the row physically, whereas the read methods only hide rows whose
            ' data_state is Deleted. A soft delete would go through Update with Data_state set
            ' instead.
            sql.Append("DELETE FROM medical_amount_other WHERE ")
            sql.Append(String.Format("medical_amount_other_id = {0}", Utility.ToSqlValue(medical_amount_other_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM medical_amount_other")
            ' WHERE is always appended here, unlike the select and count methods, so whereSQL must
            ' contain a condition. An empty string leaves a bare WHERE in the statement.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub

        Public Shared Function CountAll() As Integer

            ' Counts only rows not marked Deleted, matching what GetAll would return.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        Public Shared Function CountByWhere(whereSQL As String) As Integer

            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM medical_amount_other ")
            ' An empty whereSQL counts every row, soft-deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The scalar from COUNT(*) is converted with CInt. For example, three matching rows
            ' give 3.
            Return CInt(DataHandler.GetScalar(sql.ToString))

        End Function

		Public Shared Function GetNewID() As Integer
			
			Dim sql As New StringBuilder
			' NEXTVAL advances the sequence on every call, even if the id is never used in an
			' Insert. Values taken this way are not handed out again, so gaps in the ids are
			' expected.
			sql.Append("SELECT NEXTVAL('medical_amount_other_medical_amount_other_id_seq')")
			
			Return CInt(DataHandler.GetScalar(sql.ToString))
			
		End Function

	End Class
End Namespace
