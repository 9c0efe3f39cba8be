Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Every member is Shared and talks to the diagnosis_template table through DataHandler,
    ''' building SQL text by hand and turning rows into Business objects or typed table rows;
    ''' nothing is kept between calls.
    ''' </summary>
    Public NotInheritable Class Diagnosis_templateManager

        ''' <summary>
        ''' The class keeps no instance state, so creating one gives access to nothing that the
        ''' Shared members don't already provide.
        ''' </summary>
        Public Sub New()
        End Sub

#Region " GetByPrimaryKey "
        ''' <summary>
        ''' DataObjectMethodAttribute tags the method as a Select for design-time data binding;
        ''' False means it is not the default Select method.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal diagnosis_template_id As Integer) As FENDAZA.Business.Diagnosis_template
            Dim biz As FENDAZA.Business.Diagnosis_template
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM diagnosis_template WHERE ")
            ' The id passes through Utility.ToSqlValue before it is spliced into the SQL text, and
            ' every other value written into a statement in this class is handled the same way.
            sql.Append(String.Format("diagnosis_template_id = {0}", Utility.ToSqlValue(diagnosis_template_id)))
            ' A row whose data_state is Deleted is treated as absent, so an id that exists only as
            ' a soft-deleted row also yields Nothing.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' Callers must check for Nothing, because an empty result is not raised as an error.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first returned row is read; any further rows with the same id are ignored.
            Dim dr As DataRow = dt.Rows(0)

            biz = New FENDAZA.Business.Diagnosis_template()
            ' This column-to-property mapping appears here, in GetByWhere and in GetTableByWhere,
            ' so a column added to the table must be added in all three.
            biz.Diagnosis_template_id = Utility.NullToZero(dr("Diagnosis_template_id"))
            biz.Diagnosis_template_name = Utility.NullToString(dr("Diagnosis_template_name"))
            biz.Doctor_id = Utility.NullToZero(dr("Doctor_id"))
            biz.Diseasename = Utility.NullToString(dr("Diseasename"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The stored integer is cast straight to the DataState enum; a value with no matching
            ' member is kept as that raw number.
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

            Return biz

        End Function
#End Region

#Region " GetAll "
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Diagnosis_template)
            ' GetAll only supplies the soft-delete filter; the row mapping is done by GetByWhere.
            Return Diagnosis_templateManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function
#End Region

#Region " GetByWhere "
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Diagnosis_template)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM diagnosis_template")

            ' An empty string gives the whole table, soft-deleted rows included, because the
            ' deleted filter comes only from the caller's text; Nothing would fail on Length
            ' before any query runs.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The condition is appended verbatim, so it must already be valid SQL with its own
                ' quoting, for example "doctor_id = 5 AND data_state <> 9".
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim res As New List(Of FENDAZA.Business.Diagnosis_template)
            Dim biz As FENDAZA.Business.Diagnosis_template
            ' A query that returns no rows yields an empty list, not Nothing.
            For Each dr As DataRow In dt.Rows
                biz = New FENDAZA.Business.Diagnosis_template()
                biz.Diagnosis_template_id = Utility.NullToZero(dr("Diagnosis_template_id"))
                biz.Diagnosis_template_name = Utility.NullToString(dr("Diagnosis_template_name"))
                biz.Doctor_id = Utility.NullToZero(dr("Doctor_id"))
                biz.Diseasename = Utility.NullToString(dr("Diseasename"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                res.Add(biz)
            Next
            Return res
        End Function
#End Region

#Region " GetTable "
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Diagnosis_templateTable
            ' GetTable applies the same soft-delete filter as GetAll but returns a typed table
            ' instead of a list.
            Return Diagnosis_templateManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Diagnosis_templateTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM diagnosis_template")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim res As New Diagnosis_templateTable()
            Dim dr As Diagnosis_templateRow
            For Each tdr As DataRow In dt.Rows
                ' The row is created from res so that it carries that table's schema, and it only
                ' becomes part of the result once AddDiagnosis_templateRow is called below.
                dr = res.NewDiagnosis_templateRow()
                dr.Diagnosis_template_id = Utility.NullToZero(tdr("Diagnosis_template_id"))
                dr.Diagnosis_template_name = Utility.NullToString(tdr("Diagnosis_template_name"))
                dr.Doctor_id = Utility.NullToZero(tdr("Doctor_id"))
                dr.Diseasename = Utility.NullToString(tdr("Diseasename"))
                dr.Seq = Utility.NullToZero(tdr("Seq"))
                dr.Base_id = Utility.NullToZero(tdr("Base_id"))
                dr.Create_date = Utility.NullToDate(tdr("Create_date"))
                dr.Create_user_id = Utility.NullToZero(tdr("Create_user_id"))
                dr.Update_date = Utility.NullToDate(tdr("Update_date"))
                dr.Update_user_id = Utility.NullToZero(tdr("Update_user_id"))
                dr.Data_state = CType(Utility.NullToZero(tdr("Data_state")), DataState)
                res.AddDiagnosis_templateRow(dr)
            Next
            Return res
        End Function

#End Region

#Region " Insert "
        ''' <summary>Inserts a Diagnosis_template.</summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Diagnosis_template)
            ' Validation happens before any SQL is built, so an invalid object reaches the
            ' database in neither Insert nor Update.
            If (Not biz.IsValid) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO diagnosis_template (")
            ' The column list and the VALUES list must stay in the same order; swapping one
            ' without the other would write values into the wrong columns.
            sql.Append("diagnosis_template_id")
            sql.Append(",diagnosis_template_name")
            sql.Append(",doctor_id")
            sql.Append(",diseasename")
            sql.Append(",seq")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The id is taken from the object rather than generated here, so it has to be set
            ' before Insert is called, for instance from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Diagnosis_template_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Diagnosis_template_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Doctor_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Diseasename))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())

        End Sub
#End Region

#Region " Update "
        ''' <summary>Updates a Diagnosis_template.</summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Diagnosis_template)
            If (Not biz.IsValid) Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE diagnosis_template SET ")
            ' AppendLine puts a line break after each assignment, which SQL treats as ordinary
            ' whitespace.
            sql.AppendLine(String.Format("diagnosis_template_name = {0}", Utility.ToSqlValue(biz.Diagnosis_template_name)))
            sql.AppendLine(String.Format(", doctor_id = {0}", Utility.ToSqlValue(biz.Doctor_id)))
            sql.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue(biz.Diseasename)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Every column except the id is overwritten, including create_date and create_user_id,
            ' so the object must still carry the original creation values or they are replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            ' Only the id identifies the target row; data_state is not checked here, so a
            ' soft-deleted row can also be updated.
            sql.Append(String.Format(" WHERE diagnosis_template_id = {0}", Utility.ToSqlValue(biz.Diagnosis_template_id)))

            DataHandler.Update(sql.ToString())

        End Sub
#End Region

#Region " Delete "
        ''' <summary>Delete a Diagnosis_template.</summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal diagnosis_template_id As Integer)
            Dim sql As New StringBuilder

            ' This removes the row physically, unlike the reads, which only hide rows marked
            ' Deleted.
            sql.Append("DELETE FROM diagnosis_template WHERE ")
            sql.Append(String.Format("diagnosis_template_id = {0}", Utility.ToSqlValue(diagnosis_template_id)))

            DataHandler.Delete(sql.ToString())

        End Sub
#End Region

#Region " Delete By Where "
        ''' <summary>Deletes the Diagnosis_templates that match a condition.</summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM diagnosis_template")
            ' WHERE is always added, unlike in GetByWhere, so the caller's condition alone decides
            ' which rows are removed, and soft-deleted rows match it like any others.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())

        End Sub
#End Region

        Public Shared Function CountAll() As Integer
            ' Counts the same rows that GetAll would return.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM diagnosis_template ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' The scalar is converted with CType, so a count too large for Integer raises an
            ' overflow instead of being truncated.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

        End Function

        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' Each call advances the database sequence, and the value is used up even if no row is
            ' inserted with it.
            sql.Append("SELECT NEXTVAL('diagnosis_template_diagnosis_template_id_seq')")
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder
            ' COALESCE turns the MAX of an empty set into 0, so the first value is 1; with a
            ' highest non-deleted seq of 7 the result is 8.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM diagnosis_template")
            ' Deleted rows are left out, so a seq value held only by a soft-deleted row can be
            ' handed out again; the maximum is taken over the whole table, not per doctor.
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
    End Class
End Namespace
