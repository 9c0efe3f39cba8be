Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Stateless gateway to the medicalrecord72 table: every member is Shared, each builds SQL text,
''' runs it through Common.DataHandler and maps rows back into Medicalrecord72 objects or typed
''' table rows. Methods taking whereSQL paste that text after WHERE exactly as given, so callers
''' must pass a complete condition written for this table, with values already rendered as SQL (the
''' methods here use Common.Utility.ToSqlValue for that).
''' </summary>
Public NotInheritable Class Medicalrecord72Manager
#Region "Basic CRUD Select"
    ''' <summary>
    ''' Builds SELECT * and adds the caller's condition only when it is non-empty, so String.Empty
    ''' returns every row; GetAll depends on this. A whereSQL of Nothing throws at .Length before
    ''' any query runs. The attribute exposes the method to design-time data binding as a select
    ''' method that is not the default one.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Medicalrecord72)

        Dim dt As DataTable
        Dim list As List(Of Medicalrecord72)
        Dim biz As Medicalrecord72

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM medicalrecord72")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString)
        list = New List(Of Medicalrecord72)
        For Each dr As DataRow In dt.Rows
            biz = New Medicalrecord72
            ' Columns are copied by name; numeric and flag columns pass through NullToZero and
            ' date columns through NullToDate. A column added to the table must be mapped here, in
            ' GetTableByWhere and in GetByPrimaryKey, or it will not be loaded.
            biz.Medicalrecord72_id = Common.Utility.NullToZero(dr("Medicalrecord72_id"))
            biz.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            biz.Medicalrecord_category_id = Common.Utility.NullToZero(dr("Medicalrecord_category_id"))
            biz.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
            biz.Version = Common.Utility.NullToZero(dr("Version"))
            biz.Doctor = Common.Utility.NullToZero(dr("Doctor"))
            biz.Root_id = Common.Utility.NullToZero(dr("Root_id"))
            biz.Copied_flag_nagoya = Common.Utility.NullToZero(dr("Copied_flag_nagoya"))
            biz.Copied_flag_osaka = Common.Utility.NullToZero(dr("Copied_flag_osaka"))
            biz.Copied_flag_ginza = Common.Utility.NullToZero(dr("Copied_flag_ginza"))
            biz.Copied_flag_shinjuku = Common.Utility.NullToZero(dr("Copied_flag_shinjuku"))
            biz.Not_editable_flag = Common.Utility.NullToZero(dr("Not_editable_flag"))
            biz.Hide_flag = Common.Utility.NullToZero(dr("Hide_flag"))
            biz.Visit_time = Common.Utility.NullToDate(dr("Visit_time"))
            biz.Start_time = Common.Utility.NullToDate(dr("Start_time"))
            biz.End_time = Common.Utility.NullToDate(dr("End_time"))
            biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))
            list.Add(biz)

        Next

        Return list

    End Function

    ''' <summary>
    ''' Runs the same query as GetByWhere but fills a typed Medicalrecord72Table instead of a list;
    ''' GetTable calls it with String.Empty to get every row.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Medicalrecord72Table

        Dim dt As DataTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM medicalrecord72")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString)

        Dim tbl As New Medicalrecord72Table
        Dim row As Medicalrecord72Row
        For Each dr As DataRow In dt.Rows
            ' The row comes from the table's own factory so it carries the table's schema. It
            ' becomes part of the table only at AddMedicalrecord72Row, after every field below has
            ' been set.
            row = tbl.NewMedicalrecord72Row
            row.Medicalrecord72_id = Common.Utility.NullToZero(dr("Medicalrecord72_id"))
            row.Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            row.Medicalrecord_category_id = Common.Utility.NullToZero(dr("Medicalrecord_category_id"))
            row.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
            row.Version = Common.Utility.NullToZero(dr("Version"))
            row.Doctor = Common.Utility.NullToZero(dr("Doctor"))
            row.Root_id = Common.Utility.NullToZero(dr("Root_id"))
            row.Copied_flag_nagoya = Common.Utility.NullToZero(dr("Copied_flag_nagoya"))
            row.Copied_flag_osaka = Common.Utility.NullToZero(dr("Copied_flag_osaka"))
            row.Copied_flag_ginza = Common.Utility.NullToZero(dr("Copied_flag_ginza"))
            row.Copied_flag_shinjuku = Common.Utility.NullToZero(dr("Copied_flag_shinjuku"))
            row.Not_editable_flag = Common.Utility.NullToZero(dr("Not_editable_flag"))
            row.Hide_flag = Common.Utility.NullToZero(dr("Hide_flag"))
            row.Visit_time = Common.Utility.NullToDate(dr("Visit_time"))
            row.Start_time = Common.Utility.NullToDate(dr("Start_time"))
            row.End_time = Common.Utility.NullToDate(dr("End_time"))
            row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Common.Utility.NullToZero(dr("Data_state"))
            tbl.AddMedicalrecord72Row(row)

        Next

        Return tbl

    End Function
#End Region

#Region "Basic CRUD Insert/Update/Delete"
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Medicalrecord72)

        ' Validation comes first: an invalid object raises InvalidBusinessObjectException carrying
        ' the broken-rules text, and no SQL is sent. Update has the same guard; Delete and
        ' DeleteByWhere have none.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        ' The column list and the VALUES list are matched by position, so the nth column receives
        ' the nth value. Adding, removing or reordering a column needs the same edit in both
        ' lists. The key is taken from biz, so the caller must set Medicalrecord72_id first, for
        ' example from GetNewID.
        sql.Append("INSERT INTO medicalrecord72 (")
        sql.Append("medicalrecord72_id")
        sql.Append(",patient_id")
        sql.Append(",medicalrecord_category_id")
        sql.Append(",examination_date")
        sql.Append(",version")
        sql.Append(",doctor")
        sql.Append(",root_id")
        sql.Append(",copied_flag_nagoya")
        sql.Append(",copied_flag_osaka")
        sql.Append(",copied_flag_ginza")
        sql.Append(",copied_flag_shinjuku")
        sql.Append(",not_editable_flag")
        sql.Append(",hide_flag")
        sql.Append(",visit_time")
        sql.Append(",start_time")
        sql.Append(",end_time")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' Each value is rendered into the statement text by ToSqlValue; the statement carries no
        ' parameters.
        sql.Append(Common.Utility.ToSqlValue(biz.Medicalrecord72_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Patient_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Medicalrecord_category_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Examination_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Version))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Doctor))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Root_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Copied_flag_nagoya))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Copied_flag_osaka))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Copied_flag_ginza))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Copied_flag_shinjuku))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Not_editable_flag))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Hide_flag))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Visit_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Start_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.End_time))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")
        Common.DataHandler.Insert(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Medicalrecord72)

        ' Same validity check as Insert; the table is not touched when the object breaks its
        ' rules.
        If Not biz.IsValid Then
            Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As New StringBuilder
        sql.Append("UPDATE medicalrecord72 SET ")
        ' AppendLine puts each assignment on its own line. Each assignment after the first starts
        ' with a comma, so patient_id has to stay first, the one assignment without a leading
        ' comma.
        sql.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(biz.Patient_id)))
        sql.AppendLine(String.Format(", medicalrecord_category_id = {0}", Common.Utility.ToSqlValue(biz.Medicalrecord_category_id)))
        sql.AppendLine(String.Format(", examination_date = {0}", Common.Utility.ToSqlValue(biz.Examination_date)))
        sql.AppendLine(String.Format(", version = {0}", Common.Utility.ToSqlValue(biz.Version)))
        sql.AppendLine(String.Format(", doctor = {0}", Common.Utility.ToSqlValue(biz.Doctor)))
        sql.AppendLine(String.Format(", root_id = {0}", Common.Utility.ToSqlValue(biz.Root_id)))
        sql.AppendLine(String.Format(", copied_flag_nagoya = {0}", Common.Utility.ToSqlValue(biz.Copied_flag_nagoya)))
        sql.AppendLine(String.Format(", copied_flag_osaka = {0}", Common.Utility.ToSqlValue(biz.Copied_flag_osaka)))
        sql.AppendLine(String.Format(", copied_flag_ginza = {0}", Common.Utility.ToSqlValue(biz.Copied_flag_ginza)))
        sql.AppendLine(String.Format(", copied_flag_shinjuku = {0}", Common.Utility.ToSqlValue(biz.Copied_flag_shinjuku)))
        sql.AppendLine(String.Format(", not_editable_flag = {0}", Common.Utility.ToSqlValue(biz.Not_editable_flag)))
        sql.AppendLine(String.Format(", hide_flag = {0}", Common.Utility.ToSqlValue(biz.Hide_flag)))
        sql.AppendLine(String.Format(", visit_time = {0}", Common.Utility.ToSqlValue(biz.Visit_time)))
        sql.AppendLine(String.Format(", start_time = {0}", Common.Utility.ToSqlValue(biz.Start_time)))
        sql.AppendLine(String.Format(", end_time = {0}", Common.Utility.ToSqlValue(biz.End_time)))
        sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
        ' Every column except the key is overwritten from biz, including create_date and
        ' create_user_id. The object should therefore be fully loaded, as GetByPrimaryKey does.
        ' Objects from GetByWhereV or GetByWhereV2 fill only a few properties, and the unfilled
        ' ones would be written back as whatever the new object held.
        sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
        ' The key appears only in the WHERE clause. When no row has that id the statement matches
        ' nothing, and this method reads no result from DataHandler.Update that would show it.
        sql.Append(String.Format(" WHERE medicalrecord72_id = {0}", Common.Utility.ToSqlValue(biz.Medicalrecord72_id)))

        Common.DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Removes at most the row whose key matches; it does no validation and does not check that the
    ''' row exists.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal medicalrecord72_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM medicalrecord72 WHERE ")
        sql.Append(String.Format("medicalrecord72_id = {0}", Common.Utility.ToSqlValue(medicalrecord72_id)))

        Common.DataHandler.Delete(sql.ToString)

    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM medicalrecord72")
        ' Unlike the select and count methods, this always writes WHERE, even for an empty string.
        ' Callers must pass a real condition, and that condition alone decides how many rows are
        ' deleted.
        sql.Append(String.Format(" WHERE {0}", whereSQL))
        Common.DataHandler.Delete(sql.ToString)

    End Sub
#End Region

#Region "Basic CRUD Others"
    ''' <summary>
    ''' Same clause rule as GetByWhere: an empty string counts the whole table, which is how
    ''' CountAll uses it. The COUNT(*) scalar is converted with CInt.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM medicalrecord72 ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function

    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' Takes the next value from the table's id sequence. Each call advances the sequence
        ' whether or not an Insert follows, so fetch one id per new record and assign it to
        ' Medicalrecord72_id before calling Insert.
        sql.Append("SELECT NEXTVAL('medicalrecord72_medicalrecord72_id_seq')")

        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Returns Nothing when no row matches, so callers must test the result before using it.
    ''' Otherwise only the first returned row is mapped.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal medicalrecord72_id As Integer) As Medicalrecord72

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM medicalrecord72 WHERE ")
        sql.Append(String.Format("medicalrecord72_id = {0}", Common.Utility.ToSqlValue(medicalrecord72_id)))

        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' All columns are mapped, so the result is complete enough to change and pass back to
        ' Update.
        Dim dr As DataRow = dt.Rows(0)
        Dim biz As New Medicalrecord72

        With biz
            .Medicalrecord72_id = Common.Utility.NullToZero(dr("Medicalrecord72_id"))
            .Patient_id = Common.Utility.NullToZero(dr("Patient_id"))
            .Medicalrecord_category_id = Common.Utility.NullToZero(dr("Medicalrecord_category_id"))
            .Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
            .Version = Common.Utility.NullToZero(dr("Version"))
            .Doctor = Common.Utility.NullToZero(dr("Doctor"))
            .Root_id = Common.Utility.NullToZero(dr("Root_id"))
            .Base_id = Common.Utility.NullToZero(dr("Base_id"))
            .Copied_flag_nagoya = Common.Utility.NullToZero(dr("Copied_flag_nagoya"))
            .Copied_flag_osaka = Common.Utility.NullToZero(dr("Copied_flag_osaka"))
            .Copied_flag_ginza = Common.Utility.NullToZero(dr("Copied_flag_ginza"))
            .Copied_flag_shinjuku = Common.Utility.NullToZero(dr("Copied_flag_shinjuku"))
            .Not_editable_flag = Common.Utility.NullToZero(dr("Not_editable_flag"))
            .Hide_flag = Common.Utility.NullToZero(dr("Hide_flag"))
            .Visit_time = Common.Utility.NullToDate(dr("Visit_time"))
            .Start_time = Common.Utility.NullToDate(dr("Start_time"))
            .End_time = Common.Utility.NullToDate(dr("End_time"))
            .Create_date = Common.Utility.NullToDate(dr("Create_date"))
            .Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            .Update_date = Common.Utility.NullToDate(dr("Update_date"))
            .Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            .Data_state = Common.Utility.NullToZero(dr("Data_state"))
        End With
        Return biz

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Medicalrecord72)

        ' An empty condition makes GetByWhere skip the WHERE clause and return every row.
        Return GetByWhere(String.Empty)

    End Function

    <System.ComponentModel.DataObjectMethodAttribute(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Medicalrecord72Table

        ' Typed-table counterpart of GetAll; same empty-condition rule.
        Return GetTableByWhere(String.Empty)

    End Function

    Public Shared Function CountAll() As Integer

        ' An empty condition counts every row in the table.
        Return CountByWhere(String.Empty)

    End Function
#End Region

    ''' <summary>
    ''' Counts this patient's non-deleted records updated since midnight today whose category is a
    ''' non-deleted medical_record_category row with the given insurance_flag. For patient_id 5 and
    ''' True, the clause reads: patient_id = 5, AND category IN (the subquery with insurance_flag =
    ''' True and category data_state &lt;&gt; Deleted), AND update_date &gt;= today, AND data_state
    ''' &lt;&gt; Deleted. That clause is then passed to CountByWhere.
    ''' </summary>
    Public Shared Function CountByTodaysUpdate(ByVal patient_id As Integer, ByVal insurance_flag As Boolean) As Integer

        Dim sql As New StringBuilder
        sql.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
        sql.AppendLine("AND medicalrecord_category_id IN (SELECT medical_record_category_id")
        sql.AppendLine("FROM medical_record_category")
        sql.AppendLine(String.Format("WHERE insurance_flag = {0}", Common.Utility.ToSqlValue(insurance_flag)))
        ' The closing parenthesis inside this string ends the IN subquery. This data_state test
        ' therefore filters medical_record_category, while the next but one filters
        ' medicalrecord72.
        sql.AppendLine(String.Format("AND data_state <> {0})", Common.Utility.ToSqlValue(DataState.Deleted)))
        ' Today is the current date at 00:00, so a record updated at any time today passes and one
        ' updated at 23:59 yesterday does not.
        sql.AppendLine(String.Format("AND update_date >= {0}", Common.Utility.ToSqlValue(Today)))
        sql.AppendLine(String.Format("AND data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))

        Return CountByWhere(sql.ToString)

    End Function

    ''' <summary>
    ''' Builds the same clause as CountByTodaysUpdate, loads the matching rows through GetByWhere
    ''' and returns the Medicalrecord_category_id of the first one, or 0 when none match. The two
    ''' clauses are written separately, so a change to one must be copied to the other to keep them
    ''' in step.
    ''' </summary>
    Public Shared Function McIdByTodaysUpdate(ByVal patient_id As Integer, ByVal insurance_flag As Boolean) As Integer

        Dim sql As New StringBuilder
        sql.AppendLine(String.Format("patient_id = {0}", Common.Utility.ToSqlValue(patient_id)))
        sql.AppendLine("AND medicalrecord_category_id IN (SELECT medical_record_category_id")
        sql.AppendLine("FROM medical_record_category")
        sql.AppendLine(String.Format("WHERE insurance_flag = {0}", Common.Utility.ToSqlValue(insurance_flag)))
        sql.AppendLine(String.Format("AND data_state <> {0})", Common.Utility.ToSqlValue(DataState.Deleted)))
        sql.AppendLine(String.Format("AND update_date >= {0}", Common.Utility.ToSqlValue(Today)))
        sql.AppendLine(String.Format("AND data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))

        Dim list As List(Of Medicalrecord72) = GetByWhere(sql.ToString)
        ' With no ORDER BY, the database decides which of several matching rows comes first.
        If list.Count <> 0 Then
            Return list(0).Medicalrecord_category_id
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Selects only four columns and sets only those four properties; every other property keeps
    ''' the value a new Medicalrecord72 starts with.
    ''' </summary>
    Public Shared Function GetByWhereV(ByVal whereSQL As String) As List(Of Medicalrecord72)

        Dim dt As DataTable
        Dim list As List(Of Medicalrecord72)
        Dim biz As Medicalrecord72

        Dim sql As New StringBuilder
        sql.Append("SELECT Medicalrecord72_id, Medicalrecord_category_id, Examination_date, Doctor FROM medicalrecord72")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString)
        list = New List(Of Medicalrecord72)
        For Each dr As DataRow In dt.Rows
            biz = New Medicalrecord72
            ' DataRow raises an error for a column missing from the SELECT list above. That list
            ' and these assignments must change together.
            biz.Medicalrecord72_id = Common.Utility.NullToZero(dr("Medicalrecord72_id"))
            biz.Medicalrecord_category_id = Common.Utility.NullToZero(dr("Medicalrecord_category_id"))
            biz.Examination_date = Common.Utility.NullToDate(dr("Examination_date"))
            biz.Doctor = Common.Utility.NullToZero(dr("Doctor"))
            list.Add(biz)

        Next

        Return list

    End Function

    ''' <summary>
    ''' Builds the same statement as CountByWhere, with the same rule: an empty string counts every
    ''' row.
    ''' </summary>
    Public Shared Function CountByWhereV(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder
        sql.Append("SELECT COUNT(*) FROM medicalrecord72 ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function

    ''' <summary>
    ''' Reads only the category id and Hide_flag. The key is not selected, so these objects hold no
    ''' usable Medicalrecord72_id and cannot identify a row for Update or Delete.
    ''' </summary>
    Public Shared Function GetByWhereV2(ByVal whereSQL As String) As List(Of Medicalrecord72)

        Dim dt As DataTable
        Dim list As List(Of Medicalrecord72)
        Dim biz As Medicalrecord72

        Dim sql As New StringBuilder
        sql.Append("SELECT Medicalrecord_category_id, Hide_flag FROM medicalrecord72")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)

        End If

        dt = Common.DataHandler.GetDataTable(sql.ToString)
        list = New List(Of Medicalrecord72)
        For Each dr As DataRow In dt.Rows
            biz = New Medicalrecord72
            ' Only the two selected columns can be read here; mapping any other column would fail
            ' on the DataRow lookup.
            biz.Medicalrecord_category_id = Common.Utility.NullToZero(dr("Medicalrecord_category_id"))
            biz.Hide_flag = Common.Utility.NullToZero(dr("Hide_flag"))
            list.Add(biz)

        Next

        Return list

    End Function

End Class
End Namespace
