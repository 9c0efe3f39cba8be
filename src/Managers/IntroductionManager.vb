' Reads and writes rows of the introduction table as Introduction objects or as rows of a typed
' IntroductionTable. Each method builds SQL text by hand, formats values with Utility.ToSqlValue,
' and hands the statement to DataHandler. Reads convert DBNull columns through the Utility.NullTo
' helpers. The no-argument Get and Count methods skip rows whose data_state equals
' DataState.Deleted, while Delete and DeleteByWhere remove rows physically. Insert writes
' introduction_id explicitly, so callers take an id from GetNewID first and set it on the object
' before inserting.
Imports System
Imports System.Data
Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Holds only Shared members and no fields, so calls share no state beyond the database reached
''' through DataHandler.
''' </summary>
Public NotInheritable Class IntroductionManager

    #Region "Methods - Get"

    ''' <summary>
    ''' The DataObjectMethod attributes let designer tools such as ObjectDataSource list these
    ''' methods; the Boolean marks the default method for each operation kind.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
        ByVal introduction_id As Integer) _
     As Introduction

        Dim sql As New StringBuilder
        ' The data_state filter makes a soft-deleted record behave as missing, so the lookup
        ' returns Nothing even though the row still exists in the table.
        sql.Append("SELECT * FROM introduction WHERE ")
        sql.Append(String.Format("introduction_id = {0}", _
            Utility.ToSqlValue(introduction_id)))
        sql.Append(String.Format(" AND data_state <> {0}", _
            Utility.ToSqlValue(DataState.Deleted)))
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Nothing, not an exception, signals "no live record"; callers must check for it before
        ' using the result.
        If dt.Rows.Count = 0 Then Return Nothing

        ' Only the first row is mapped; the id is expected to match at most one row.
        Dim row As DataRow = dt.Rows(0)
        Dim biz As Introduction = New Introduction

        ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a new
        ' column must be added to all three copies as well as to Insert and Update.
        biz.Introduction_id = Utility.NullToZero(row("Introduction_id"))
        biz.Patient_id = Utility.NullToZero(row("Patient_id"))
        biz.Created_date = Utility.NullToDate(row("Created_date"))
        biz.Institution_id = Utility.NullToZero(row("Institution_id"))
        biz.Zipcode = Utility.NullToString(row("Zipcode"))
        biz.Address1 = Utility.NullToString(row("Address1"))
        biz.Address2 = Utility.NullToString(row("Address2"))
        biz.Doctor = Utility.NullToString(row("Doctor"))
        biz.Name_title_kbn = Utility.NullToZero(row("Name_title_kbn"))
        biz.Diseasename = Utility.NullToString(row("Diseasename"))
        biz.Introduction_goal = Utility.NullToString(row("Introduction_goal"))
        biz.Anamnesis = Utility.NullToString(row("Anamnesis"))
        biz.Condition = Utility.NullToString(row("Condition"))
        biz.Meidcal = Utility.NullToString(row("Meidcal"))
        biz.Drug_now = Utility.NullToString(row("Drug_now"))
        biz.Remarks = Utility.NullToString(row("Remarks"))
        biz.Services = Utility.NullToString(row("Services"))
        biz.Content = Utility.NullToString(row("Content"))
        biz.Institution_name = Utility.NullToString(row("Institution_name"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row("Data_state"))

        Return biz

    End Function

    ''' <summary>
    ''' Delegates to GetByWhere with the soft-delete filter, so the result has every live
    ''' introduction in whatever order the database returns them.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() _
     As List(Of Introduction)

        Return GetByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' whereSQL is inserted verbatim after WHERE and may carry extra clauses. For example,
    ''' GetByPatient passes a fragment ending in ORDER BY. An empty string means no filter, which
    ''' also returns soft-deleted rows, and Nothing throws on the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Introduction)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM introduction")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Dim bizList As List(Of Introduction) = New List(Of Introduction)

        ' Each row becomes a new Introduction object. With no matching rows the list comes back
        ' empty, never Nothing.
        For Each row As DataRow In dt.Rows
            Dim biz As Introduction = New Introduction

            biz.Introduction_id = Utility.NullToZero(row("Introduction_id"))
            biz.Patient_id = Utility.NullToZero(row("Patient_id"))
            biz.Created_date = Utility.NullToDate(row("Created_date"))
            biz.Institution_id = Utility.NullToZero(row("Institution_id"))
            biz.Zipcode = Utility.NullToString(row("Zipcode"))
            biz.Address1 = Utility.NullToString(row("Address1"))
            biz.Address2 = Utility.NullToString(row("Address2"))
            biz.Doctor = Utility.NullToString(row("Doctor"))
            biz.Name_title_kbn = Utility.NullToZero(row("Name_title_kbn"))
            biz.Diseasename = Utility.NullToString(row("Diseasename"))
            biz.Introduction_goal = Utility.NullToString(row("Introduction_goal"))
            biz.Anamnesis = Utility.NullToString(row("Anamnesis"))
            biz.Condition = Utility.NullToString(row("Condition"))
            biz.Meidcal = Utility.NullToString(row("Meidcal"))
            biz.Drug_now = Utility.NullToString(row("Drug_now"))
            biz.Remarks = Utility.NullToString(row("Remarks"))
            biz.Services = Utility.NullToString(row("Services"))
            biz.Content = Utility.NullToString(row("Content"))
            biz.Institution_name = Utility.NullToString(row("Institution_name"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = Utility.NullToZero(row("Data_state"))

            bizList.Add(biz)

        Next

        Return bizList

    End Function

    ''' <summary>
    ''' Same filter as GetAll, but the result is an IntroductionTable for callers that bind to a
    ''' DataTable instead of a list.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() _
     As IntroductionTable

        Return GetTableByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(DataState.Deleted)))

    End Function

    ''' <summary>
    ''' Builds its WHERE clause the same way as GetByWhere, so the same rules apply to an empty or
    ''' Nothing whereSQL.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) _
     As IntroductionTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM introduction")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        Dim schema As IntroductionTable = New IntroductionTable
        Dim schemaRow As IntroductionRow

        For Each row As DataRow In dt.Rows
            ' NewIntroductionRow only creates a row that has the table's schema; the row joins the
            ' table at AddIntroductionRow after all fields are set.
            schemaRow = schema.NewIntroductionRow

            schemaRow.Introduction_id = Utility.NullToZero(row("Introduction_id"))
            schemaRow.Patient_id = Utility.NullToZero(row("Patient_id"))
            schemaRow.Created_date = Utility.NullToDate(row("Created_date"))
            schemaRow.Institution_id = Utility.NullToZero(row("Institution_id"))
            schemaRow.Zipcode = Utility.NullToString(row("Zipcode"))
            schemaRow.Address1 = Utility.NullToString(row("Address1"))
            schemaRow.Address2 = Utility.NullToString(row("Address2"))
            schemaRow.Doctor = Utility.NullToString(row("Doctor"))
            schemaRow.Name_title_kbn = Utility.NullToZero(row("Name_title_kbn"))
            schemaRow.Diseasename = Utility.NullToString(row("Diseasename"))
            schemaRow.Introduction_goal = Utility.NullToString(row("Introduction_goal"))
            schemaRow.Anamnesis = Utility.NullToString(row("Anamnesis"))
            schemaRow.Condition = Utility.NullToString(row("Condition"))
            schemaRow.Meidcal = Utility.NullToString(row("Meidcal"))
            schemaRow.Drug_now = Utility.NullToString(row("Drug_now"))
            schemaRow.Remarks = Utility.NullToString(row("Remarks"))
            schemaRow.Services = Utility.NullToString(row("Services"))
            schemaRow.Content = Utility.NullToString(row("Content"))
            schemaRow.Institution_name = Utility.NullToString(row("Institution_name"))
            schemaRow.Base_id = Utility.NullToZero(row("Base_id"))
            schemaRow.Create_date = Utility.NullToDate(row("Create_date"))
            schemaRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            schemaRow.Update_date = Utility.NullToDate(row("Update_date"))
            schemaRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            schemaRow.Data_state = Utility.NullToZero(row("Data_state"))

            schema.AddIntroductionRow(schemaRow)

        Next

        Return schema

    End Function

    #End Region

    #Region "Methods - Insert"

    ''' <summary>
    ''' Persists a new record exactly as the object holds it; nothing here assigns the id, create or
    ''' update fields, or data_state.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Introduction)

        ' Validation runs before any SQL is built, so an invalid object never reaches the
        ' database; the exception text is the object's broken-rules list.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sql As StringBuilder = New StringBuilder
        ' The column names here and the values below are matched by position, so any column added
        ' or removed must change both lists at the same place.
        sql.Append("INSERT INTO introduction (")
        sql.Append("introduction_id")
        sql.Append(",patient_id")
        sql.Append(",created_date")
        sql.Append(",institution_id")
        sql.Append(",zipcode")
        sql.Append(",address1")
        sql.Append(",address2")
        sql.Append(",doctor")
        sql.Append(",name_title_kbn")
        sql.Append(",diseasename")
        sql.Append(",introduction_goal")
        sql.Append(",anamnesis")
        sql.Append(",condition")
        sql.Append(",meidcal")
        sql.Append(",drug_now")
        sql.Append(",remarks")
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
        sql.Append(Utility.ToSqlValue(biz.Introduction_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Created_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Institution_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Zipcode))
        sql.Append(", " & Utility.ToSqlValue(biz.Address1))
        sql.Append(", " & Utility.ToSqlValue(biz.Address2))
        sql.Append(", " & Utility.ToSqlValue(biz.Doctor))
        sql.Append(", " & Utility.ToSqlValue(biz.Name_title_kbn))
        sql.Append(", " & Utility.ToSqlValue(biz.Diseasename))
        sql.Append(", " & Utility.ToSqlValue(biz.Introduction_goal))
        sql.Append(", " & Utility.ToSqlValue(biz.Anamnesis))
        sql.Append(", " & Utility.ToSqlValue(biz.Condition))
        sql.Append(", " & Utility.ToSqlValue(biz.Meidcal))
        sql.Append(", " & Utility.ToSqlValue(biz.Drug_now))
        sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
        sql.Append(", " & Utility.ToSqlValue(biz.Services))
        sql.Append(", " & Utility.ToSqlValue(biz.Content))
        sql.Append(", " & Utility.ToSqlValue(biz.Institution_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' The finished statement looks like INSERT INTO introduction
        ' (introduction_id,...,data_state) VALUES (v1, ..., v25).
        DataHandler.Insert(sql.ToString)

    End Sub

    #End Region

    #Region "Methods - Update"

    ''' <summary>
    ''' Overwrites every column except introduction_id with the object's values, create_date and
    ''' create_user_id included. A caller that loaded only some fields would blank the others, so
    ''' update a fully loaded object.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As FENDAZA.Models.Introduction)

        ' Same validation gate as Insert; nothing is sent when the object is invalid.
        If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("UPDATE introduction SET ")
        ' AppendLine only adds line breaks between assignments, and SQL treats them as whitespace.
        sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", created_date = {0}", Utility.ToSqlValue(biz.Created_date)))
        sql.AppendLine(String.Format(", institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))
        sql.AppendLine(String.Format(", zipcode = {0}", Utility.ToSqlValue(biz.Zipcode)))
        sql.AppendLine(String.Format(", address1 = {0}", Utility.ToSqlValue(biz.Address1)))
        sql.AppendLine(String.Format(", address2 = {0}", Utility.ToSqlValue(biz.Address2)))
        sql.AppendLine(String.Format(", doctor = {0}", Utility.ToSqlValue(biz.Doctor)))
        sql.AppendLine(String.Format(", name_title_kbn = {0}", Utility.ToSqlValue(biz.Name_title_kbn)))
        sql.AppendLine(String.Format(", diseasename = {0}", Utility.ToSqlValue(biz.Diseasename)))
        sql.AppendLine(String.Format(", introduction_goal = {0}", Utility.ToSqlValue(biz.Introduction_goal)))
        sql.AppendLine(String.Format(", anamnesis = {0}", Utility.ToSqlValue(biz.Anamnesis)))
        sql.AppendLine(String.Format(", condition = {0}", Utility.ToSqlValue(biz.Condition)))
        sql.AppendLine(String.Format(", meidcal = {0}", Utility.ToSqlValue(biz.Meidcal)))
        sql.AppendLine(String.Format(", drug_now = {0}", Utility.ToSqlValue(biz.Drug_now)))
        sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
        sql.AppendLine(String.Format(", services = {0}", Utility.ToSqlValue(biz.Services)))
        sql.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue(biz.Content)))
        sql.AppendLine(String.Format(", institution_name = {0}", Utility.ToSqlValue(biz.Institution_name)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The row is chosen by introduction_id alone and data_state is not checked, so a
        ' soft-deleted record can still be updated.
        sql.Append(String.Format(" WHERE introduction_id = {0}", Utility.ToSqlValue(biz.Introduction_id)))

        DataHandler.Update(sql.ToString())

    End Sub

    #End Region

    #Region "Methods - Delete"

    ''' <summary>
    ''' Removes the row physically, unlike the reads, which only hide rows whose data_state is
    ''' Deleted; calling it with an unknown id runs a statement that matches no row.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal introduction_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM introduction WHERE ")
        sql.Append(String.Format("introduction_id = {0}", Utility.ToSqlValue(introduction_id)))

        DataHandler.Delete(sql.ToString)

    End Sub

    ''' <summary>
    ''' Unlike the Get and Count methods, WHERE is added even when whereSQL is empty, so callers
    ''' must always pass a condition.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM introduction")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString)

    End Sub

    #End Region

    #Region "Methods - Count"

    ''' <summary>
    ''' Counts live rows with the same filter as GetAll, so CountAll matches GetAll().Count.
    ''' </summary>
    Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", _
            Utility.ToSqlValue(DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The count comes from loading every matching row into a DataTable and reading Rows.Count, so
    ''' the cost grows with the number of matching rows. whereSQL follows the same empty and Nothing
    ''' rules as GetByWhere.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM introduction ")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

        Return dt.Rows.Count

    End Function

    #End Region

    #Region "New ID for Insert instead of Autonumber"

    ''' <summary>
    ''' NEXTVAL is the PostgreSQL sequence function. Each call advances
    ''' introduction_introduction_id_seq and returns a value no other call gets, even if that value
    ''' is never inserted.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT NEXTVAL('introduction_introduction_id_seq')")

        ' GetScalar returns an Object; CType converts it to Integer and throws if the value does
        ' not fit.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)

    End Function

    #End Region

    #Region "Special Fetch"

    ''' <summary>
    ''' Passes a WHERE fragment that also carries the sort. For patient 7 the final text is SELECT *
    ''' FROM introduction WHERE patient_id = 7 AND data_state &lt;&gt; (Deleted value) ORDER BY
    ''' created_date.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Introduction)

        Dim sql As StringBuilder = New StringBuilder
        ' The integer is formatted directly rather than through Utility.ToSqlValue, which gives
        ' the plain decimal digits.
        sql.Append(String.Format("patient_id = {0}", patient_id))
        sql.Append(String.Format(" AND data_state <> {0}", _
            Utility.ToSqlValue(DataState.Deleted)))
        ' ORDER BY works inside the fragment only because GetByWhere places whereSQL last in the
        ' statement; adding anything after it there would break this call.
        sql.Append(" ORDER BY created_date")

        Return GetByWhere(sql.ToString)

    End Function

    #End Region

End Class
End Namespace
