Option Strict On
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Provides methods for accessing and manipulating objects of type report_template.
''' Encapsulates the report_template table.
''' </summary>
Public NotInheritable Class Report_templateManager

#Region "Retrieve Methods"

    ''' <summary>
    ''' Retrieve a single report_template object.
    ''' </summary>
    ''' <param name="report_template_id">Report_template_id</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal report_template_id As Integer) As Report_template

        ' Maps the report_template table to Report_template objects and Report_templateTable rows
        ' by building SQL text and handing it to DataHandler. Reads go through GetByPrimaryKey,
        ' GetByWhere or GetTableByWhere, which copy the same 21 columns out of a DataTable.
        ' GetAll, GetTable and CountAll add a data_state <> Deleted filter, while the ByWhere
        ' methods use only the caller's clause. Insert and Update check IsValid first and write
        ' every column, so the caller supplies the key, for example from GetNewID, and GetNewSEQ
        ' supplies the next seq. Delete removes rows outright, whereas setting Data_state to
        ' Deleted and calling Update hides a row from the filtered reads.
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM report_template WHERE ")
        sql.Append(String.Format("report_template_id = {0}", Utility.ToSqlValue(report_template_id)))
        ' Rows marked Deleted are excluded, so a soft-deleted id gives the same Nothing result as
        ' an id that was never stored.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' An unmatched id returns Nothing rather than throwing, so callers must test the result
        ' before use; when rows do come back only the first one is mapped.
        If dt.Rows.Count = 0 Then
            Return Nothing
        Else
            Dim row As DataRow = dt.Rows(0)

            Dim biz As New Report_template()
            ' Columns are looked up by name, so DataRow.Item throws ArgumentException if the query
            ' lacks one; this same mapping is repeated in GetByWhere and GetTableByWhere, and a
            ' new column must be added to all three as well as to Insert and Update.
            biz.Report_template_id = Utility.NullToZero(row.Item("Report_template_id"))
            biz.Report_template_name = Utility.NullToString(row.Item("Report_template_name"))
            biz.Institution_id = Utility.NullToZero(row.Item("Institution_id"))
            biz.Zipcode = Utility.NullToString(row.Item("Zipcode"))
            biz.Address1 = Utility.NullToString(row.Item("Address1"))
            biz.Address2 = Utility.NullToString(row.Item("Address2"))
            biz.Doctor = Utility.NullToString(row.Item("Doctor"))
            ' The stored integer is cast straight to the NameTitle enum; CType does not check that
            ' the value is a defined member, so an unknown code passes through as an unnamed enum
            ' value.
            biz.Name_title_kbn = CType(Utility.NullToZero(row.Item("Name_title_kbn")), NameTitle)
            biz.Diseasename = Utility.NullToString(row.Item("Diseasename"))
            biz.Record = Utility.NullToString(row.Item("Record"))
            biz.Remarks = Utility.NullToString(row.Item("Remarks"))
            biz.Seq = Utility.NullToZero(row.Item("Seq"))
            biz.Services = Utility.NullToString(row.Item("Services"))
            biz.Content = Utility.NullToString(row.Item("Content"))
            biz.Institution_name = Utility.NullToString(row.Item("Institution_name"))
            biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
            biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            ' Data_state is cast the same way, and this is the value that the Deleted filters in
            ' the other reads compare against.
            biz.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), DataState)

            Return biz

        End If

    End Function

    ''' <summary>
    ''' Returns all objects of type report_template.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Report_template)

        ' Delegating with only the not-deleted condition keeps GetAll, GetTable and CountAll on
        ' one identical filter, so their results agree when nothing changes between calls.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns the report_template objects that meet the
    ''' provided WHERE clause. Pass in valid WHERE clause SQL, starting with the
    ''' field name (do NOT start with "WHERE").
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Report_template)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM report_template")

        ' The clause is appended verbatim after WHERE, and no data_state filter is added, so the
        ' caller must include one to hide Deleted rows; an empty string returns every row
        ' including Deleted ones, and Nothing throws NullReferenceException on Length.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim bizList As New List(Of Report_template)

        ' Each DataRow becomes a new Report_template in the order the query returns them; the SQL
        ' has no ORDER BY, so that order is left to the database.
        For Each row As DataRow In dt.Rows
            Dim biz As New Report_template()
            biz.Report_template_id = Utility.NullToZero(row.Item("Report_template_id"))
            biz.Report_template_name = Utility.NullToString(row.Item("Report_template_name"))
            biz.Institution_id = Utility.NullToZero(row.Item("Institution_id"))
            biz.Zipcode = Utility.NullToString(row.Item("Zipcode"))
            biz.Address1 = Utility.NullToString(row.Item("Address1"))
            biz.Address2 = Utility.NullToString(row.Item("Address2"))
            biz.Doctor = Utility.NullToString(row.Item("Doctor"))
            biz.Name_title_kbn = CType(Utility.NullToZero(row.Item("Name_title_kbn")), NameTitle)
            biz.Diseasename = Utility.NullToString(row.Item("Diseasename"))
            biz.Record = Utility.NullToString(row.Item("Record"))
            biz.Remarks = Utility.NullToString(row.Item("Remarks"))
            biz.Seq = Utility.NullToZero(row.Item("Seq"))
            biz.Services = Utility.NullToString(row.Item("Services"))
            biz.Content = Utility.NullToString(row.Item("Content"))
            biz.Institution_name = Utility.NullToString(row.Item("Institution_name"))
            biz.Base_id = Utility.NullToZero(row.Item("Base_id"))
            biz.Create_date = Utility.NullToDate(row.Item("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row.Item("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), DataState)
            bizList.Add(biz)
        Next

        Return bizList

    End Function
    ''' <summary>
    ''' Returns all objects of type report_template as a table.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Report_templateTable

        ' Uses the same not-deleted filter as GetAll, but fills a typed table instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns a table of the report_template rows that meet the
    ''' provided WHERE clause. Pass in valid WHERE clause SQL, starting with the
    ''' field name (do NOT start with "WHERE").
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Report_templateTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM report_template")

        ' Same clause rules as GetByWhere: empty means no filter at all, including Deleted rows.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim table As New Report_templateTable()

        For Each row As DataRow In dt.Rows
            ' Each record is filled completely before AddReport_templateRow puts it into the
            ' table, so the returned table holds one row per DataRow read.
            Dim record As Report_templateRow = table.NewReport_templateRow()
            record.Report_template_id = Utility.NullToZero(row.Item("Report_template_id"))
            record.Report_template_name = Utility.NullToString(row.Item("Report_template_name"))
            record.Institution_id = Utility.NullToZero(row.Item("Institution_id"))
            record.Zipcode = Utility.NullToString(row.Item("Zipcode"))
            record.Address1 = Utility.NullToString(row.Item("Address1"))
            record.Address2 = Utility.NullToString(row.Item("Address2"))
            record.Doctor = Utility.NullToString(row.Item("Doctor"))
            record.Name_title_kbn = CType(Utility.NullToZero(row.Item("Name_title_kbn")), NameTitle)
            record.Diseasename = Utility.NullToString(row.Item("Diseasename"))
            record.Record = Utility.NullToString(row.Item("Record"))
            record.Remarks = Utility.NullToString(row.Item("Remarks"))
            record.Seq = Utility.NullToZero(row.Item("Seq"))
            record.Services = Utility.NullToString(row.Item("Services"))
            record.Content = Utility.NullToString(row.Item("Content"))
            record.Institution_name = Utility.NullToString(row.Item("Institution_name"))
            record.Base_id = Utility.NullToZero(row.Item("Base_id"))
            record.Create_date = Utility.NullToDate(row.Item("Create_date"))
            record.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            record.Update_date = Utility.NullToDate(row.Item("Update_date"))
            record.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            record.Data_state = CType(Utility.NullToZero(row.Item("Data_state")), DataState)
            table.AddReport_templateRow(record)
        Next

        Return table

    End Function

#End Region

#Region "Insert Methods"

    ''' <summary>
    ''' Inserts a new report_template object in the database.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Report_template)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception message is the text of BrokenRulesList.
        If Not biz.IsValid Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("INSERT INTO report_template (")
        ' The column list here and the VALUES list below must stay in the same order, 21 entries
        ' each; report_template_id is written explicitly, so the caller must set it beforehand,
        ' for example with GetNewID.
        sql.Append("report_template_id")
        sql.Append(",report_template_name")
        sql.Append(",institution_id")
        sql.Append(",zipcode")
        sql.Append(",address1")
        sql.Append(",address2")
        sql.Append(",doctor")
        sql.Append(",name_title_kbn")
        sql.Append(",diseasename")
        sql.Append(",record")
        sql.Append(",remarks")
        sql.Append(",seq")
        sql.Append(",services")
        sql.Append(",content")
        sql.Append(",institution_name")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Report_template_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Report_template_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Institution_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Zipcode))
        sql.Append(", " & Utility.ToSqlValue(biz.Address1))
        sql.Append(", " & Utility.ToSqlValue(biz.Address2))
        sql.Append(", " & Utility.ToSqlValue(biz.Doctor))
        sql.Append(", " & Utility.ToSqlValue(biz.Name_title_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Diseasename))
        sql.Append(", " & Utility.ToSqlValue(biz.Record))
        sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
        sql.Append(", " & Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Services))
        sql.Append(", " & Utility.ToSqlValue(biz.Content))
        sql.Append(", " & Utility.ToSqlValue(biz.Institution_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        ' Create and update dates and user ids are taken from the object as they are; Insert does
        ' not stamp them itself.
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)

    End Sub

#End Region

#Region "Update Methods"

    ''' <summary>
    ''' Saves changes to an existing report_template object.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Report_template)

        ' Same validation gate as Insert: on failure the exception is thrown and no UPDATE is
        ' sent.
        If Not biz.IsValid Then
            Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("UPDATE report_template SET ")
        ' Every non-key column is overwritten, including create_date and create_user_id, so the
        ' object should first be loaded with GetByPrimaryKey and then changed, or whatever unset
        ' properties hold replaces the stored values.
        sql.AppendLine(String.Format("report_template_name = {0}", Utility.ToSqlValue(biz.Report_template_name)))
        sql.AppendLine(String.Format(", institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))
        sql.AppendLine(String.Format(", zipcode = {0}", Utility.ToSqlValue(biz.Zipcode)))
        sql.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
        sql.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
        sql.AppendLine(String.Format(", doctor = {0}", Utility.ToSqlValue(biz.Doctor)))
        sql.AppendLine(String.Format(", name_title_kbn = {0}", Utility.ToSqlValue(biz.Name_title_kbn)))
        sql.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue(biz.Diseasename)))
        sql.AppendLine(String.Format(", record = {0}", Utility.ToSqlValue(biz.Record)))
        sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
        sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", services = {0}", Utility.ToSqlValue(biz.Services)))
        sql.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue(biz.Content)))
        sql.AppendLine(String.Format(", institution_name = {0}", Utility.ToSqlValue(biz.Institution_name)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' Writing Data_state here is how a row can be marked Deleted without removing it;
        ' afterwards GetByPrimaryKey, GetAll, GetTable and CountAll all skip it.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key appears only in WHERE, never in SET, so an id cannot be changed through Update;
        ' there is no data_state condition, so rows already marked Deleted can still be updated,
        ' and an unmatched id changes nothing.
        sql.Append(String.Format(" WHERE report_template_id = {0}", Utility.ToSqlValue(biz.Report_template_id)))

        DataHandler.Update(sql.ToString)

    End Sub

#End Region

#Region "Delete Methods"

    ''' <summary>
    ''' Deletes an existing report_template from the database.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal report_template_id As Integer)

        ' This removes the row physically whatever its data_state, unlike the Deleted marking that
        ' the read methods filter on.
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM report_template WHERE ")
        sql.Append(String.Format("report_template_id = {0}", Utility.ToSqlValue(report_template_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Deletes all report_template objects that meet the criteria 
    ''' defined in the WHERE clause. Pass in valid WHERE clause SQL, starting
    ''' with the field name (do NOT start with "WHERE").
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("DELETE FROM report_template")
        ' The WHERE keyword is added unconditionally, so whereSQL must hold only the condition
        ' itself, written as for GetByWhere.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

#End Region

#Region "Count Methods"

    ''' <summary>
    ''' Counts all objects of type report_template.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        ' Shares the not-deleted condition with GetAll, so the count equals the length of GetAll's
        ' list when the table is unchanged between the two calls.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Returns a count of report_template objects.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT COUNT(*) FROM report_template ")

        ' Same empty-clause rule as GetByWhere; the doubled space before WHERE does not affect the
        ' SQL.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' GetScalar returns an Object; CType converts the boxed number to Integer, which also
        ' accepts a 64-bit count, but a value above Int32.MaxValue throws OverflowException.
        Dim count As Integer = CType(DataHandler.GetScalar(sql.ToString), Integer)

        Return count

    End Function

#End Region

#Region "Extended Methods"

    ''' <summary>
    ''' SEQUENCEから採番する
    ''' </summary>
    Public Shared Function GetNewID() As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' NEXTVAL advances the PostgreSQL sequence on every call, and the value is not given back
        ' if the insert never happens or is rolled back; for example, if calls return 41 and 42
        ' and only 42 is inserted, 41 never appears in the table.
        sql.Append("SELECT NEXTVAL('report_template_report_template_id_seq')")
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

    ''' <summary>
    ''' SQLから新規シーケンス取得
    ''' </summary>
    ''' <returns>SEQ</returns>
    Public Shared Function GetNewSEQ() As Integer
        Dim sql As StringBuilder = New StringBuilder
        ' COALESCE makes a table with no non-deleted rows return 1. Example: non-deleted seq
        ' values 1, 2 and 5 give 6. Deleted rows are ignored, so if the row holding seq 6 is later
        ' marked Deleted the next call returns 6 again. No institution filter is applied, so the
        ' maximum is taken across all institutions.
        sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM report_template")
        sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
        ' The number is only computed, not reserved, so two calls made before an insert return the
        ' same value.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#End Region


End Class
End Namespace
