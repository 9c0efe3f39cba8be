Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Maps the bloodinspection table to objects with hand-built SQL text, passing every value
    ''' through Utility.ToSqlValue and sending the statement to DataHandler. Reads follow one path:
    ''' compose a SELECT, fetch a DataTable, then copy each column into a Business.Bloodinspection_t
    ''' object or a typed Bloodinspection_tTable row. Except for GetByWhere, GetTableByWhere and
    ''' CountByWhere, which take the caller's condition as given, and the Seq lookups, every read
    ''' excludes rows whose data_state equals DataState.Deleted. Insert and Update take the Models
    ''' type, validate it before building any SQL, and write every column. Insert also writes the
    ''' key itself, so the id must be set first, for example from GetNewID.
    ''' </summary>
    Public NotInheritable Class Bloodinspection_tManager
        ''' <summary>
        ''' The DataObjectMethod attributes let component-model data sources such as an
        ''' ObjectDataSource list these methods under their select, insert, update or delete role.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(bloodinspection_id As Integer) As FENDAZA.Business.Bloodinspection_t
    
            Dim selectSQL As New StringBuilder
            selectSQL.Append("SELECT * FROM bloodinspection WHERE ")
            ' The key alone is not enough: a row marked Deleted is treated as absent, so callers
            ' get Nothing for it just as for a missing id.
            selectSQL.Append(String.Format("bloodinspection_id = {0}", Utility.ToSqlValue(bloodinspection_id)))
            selectSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            Dim Bloodinspection_tTable As DataTable = DataHandler.GetDataTable(selectSQL.ToString)
           ' Callers must check for Nothing, because an unknown or deleted id is not an exception
           ' here.
           If Bloodinspection_tTable.Rows.Count = 0 Then Return Nothing

            ' Only the first row is used, since the key filter is expected to match at most one.
            Dim row As DataRow = Bloodinspection_tTable.Rows(0)
            Dim rtn As New FENDAZA.Business.Bloodinspection_t()

            ' Columns are read by name from SELECT *. ADO.NET falls back to a case-insensitive
            ' match, so these mixed-case names find the lowercase columns. A column missing from
            ' the table would throw when the row is read.
            rtn.Bloodinspection_id = Utility.NullToZero(row("Bloodinspection_id"))
            rtn.Patient_id = Utility.NullToZero(row("Patient_id"))
            rtn.Examination_date = Utility.NullToDate(row("Examination_date"))
            rtn.Seq = Utility.NullToZero(row("Seq"))
            rtn.Nyubi = Utility.NullToString(row("Nyubi"))
            rtn.Yoketsu = Utility.NullToString(row("Yoketsu"))
            rtn.Inspection_code = Utility.NullToString(row("Inspection_code"))
            rtn.Inspection_name = Utility.NullToString(row("Inspection_name"))
            rtn.Inspection_result = Utility.NullToString(row("Inspection_result"))
            rtn.Komento1 = Utility.NullToString(row("Komento1"))
            rtn.Komento2 = Utility.NullToString(row("Komento2"))
            rtn.Standard = Utility.NullToString(row("Standard"))
            rtn.Unit = Utility.NullToString(row("Unit"))
            rtn.Base_id = Utility.NullToZero(row("Base_id"))
            rtn.Create_date = Utility.NullToDate(row("Create_date"))
            rtn.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            rtn.Update_date = Utility.NullToDate(row("Update_date"))
            rtn.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            rtn.Data_state = Utility.NullToZero(row("Data_state"))
            Return rtn

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Bloodinspection_t)

            ' Routes through GetByWhere with the same Deleted filter that GetByPrimaryKey applies,
            ' so both agree on which rows exist.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.Bloodinspection_t)
    
            Dim selectSQL As New StringBuilder
            selectSQL.Append("SELECT * FROM bloodinspection")
            ' An empty condition appends no WHERE, so every row comes back, including Deleted
            ' ones. A Nothing condition throws on .Length, so callers pass an empty string rather
            ' than Nothing.
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                ' The condition text is inserted verbatim, so callers must supply valid SQL over
                ' the table's lowercase column names.
                selectSQL.Append(whereSQL)
            End If
            Dim Bloodinspection_tTable As DataTable = DataHandler.GetDataTable(selectSQL.ToString)
            Dim rtn As New List(Of FENDAZA.Business.Bloodinspection_t)
            ' One new object is built per row, with the same column-to-property mapping as
            ' GetByPrimaryKey. A change to the columns has to be made in GetByPrimaryKey,
            ' GetByWhere and GetTableByWhere together.
            For Each row As DataRow In Bloodinspection_tTable.Rows
                Dim obj As New FENDAZA.Business.Bloodinspection_t()
                obj.Bloodinspection_id = Utility.NullToZero(row("Bloodinspection_id"))
                obj.Patient_id = Utility.NullToZero(row("Patient_id"))
                obj.Examination_date = Utility.NullToDate(row("Examination_date"))
                obj.Seq = Utility.NullToZero(row("Seq"))
                obj.Nyubi = Utility.NullToString(row("Nyubi"))
                obj.Yoketsu = Utility.NullToString(row("Yoketsu"))
                obj.Inspection_code = Utility.NullToString(row("Inspection_code"))
                obj.Inspection_name = Utility.NullToString(row("Inspection_name"))
                obj.Inspection_result = Utility.NullToString(row("Inspection_result"))
                obj.Komento1 = Utility.NullToString(row("Komento1"))
                obj.Komento2 = Utility.NullToString(row("Komento2"))
                obj.Standard = Utility.NullToString(row("Standard"))
                obj.Unit = Utility.NullToString(row("Unit"))
                obj.Base_id = Utility.NullToZero(row("Base_id"))
                obj.Create_date = Utility.NullToDate(row("Create_date"))
                obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                obj.Update_date = Utility.NullToDate(row("Update_date"))
                obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                obj.Data_state = Utility.NullToZero(row("Data_state"))
                rtn.Add(obj)
            Next
            Return rtn

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Bloodinspection_tTable

            ' Gives the same row set as GetAll, but as a typed table for binding code that expects
            ' a DataTable.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Bloodinspection_tTable
    
            Dim selectSQL As New StringBuilder
            selectSQL.Append("SELECT * FROM bloodinspection")
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If
            Dim resultTable As DataTable = DataHandler.GetDataTable(selectSQL.ToString)
            ' The result is a fresh typed table, not the table returned by DataHandler, so its
            ' rows carry the typed accessors.
            Dim rtn As New Bloodinspection_tTable()
            For Each row As DataRow In resultTable.Rows
                ' NewBloodinspection_tRow creates a row shaped to this table but detached from it.
                ' It only becomes part of the result once AddBloodinspection_tRow runs after every
                ' field is set.
                Dim rtnRow As Bloodinspection_tRow = rtn.NewBloodinspection_tRow()
                rtnRow.Bloodinspection_id = Utility.NullToZero(row("Bloodinspection_id"))
                rtnRow.Patient_id = Utility.NullToZero(row("Patient_id"))
                rtnRow.Examination_date = Utility.NullToDate(row("Examination_date"))
                rtnRow.Seq = Utility.NullToZero(row("Seq"))
                rtnRow.Nyubi = Utility.NullToString(row("Nyubi"))
                rtnRow.Yoketsu = Utility.NullToString(row("Yoketsu"))
                rtnRow.Inspection_code = Utility.NullToString(row("Inspection_code"))
                rtnRow.Inspection_name = Utility.NullToString(row("Inspection_name"))
                rtnRow.Inspection_result = Utility.NullToString(row("Inspection_result"))
                rtnRow.Komento1 = Utility.NullToString(row("Komento1"))
                rtnRow.Komento2 = Utility.NullToString(row("Komento2"))
                rtnRow.Standard = Utility.NullToString(row("Standard"))
                rtnRow.Unit = Utility.NullToString(row("Unit"))
                rtnRow.Base_id = Utility.NullToZero(row("Base_id"))
                rtnRow.Create_date = Utility.NullToDate(row("Create_date"))
                rtnRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                rtnRow.Update_date = Utility.NullToDate(row("Update_date"))
                rtnRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                rtnRow.Data_state = Utility.NullToZero(row("Data_state"))
                rtn.AddBloodinspection_tRow(rtnRow)
            Next
            Return rtn

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.Bloodinspection_t)

            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database. The exception text is the object's list of broken rules.
            If Not biz.IsValid() Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim insertSQL As New StringBuilder

            insertSQL.Append("INSERT INTO bloodinspection (")
            ' The key column is written explicitly, so Bloodinspection_id must already hold a
            ' unique value; an unset id goes in as whatever the property holds.
            insertSQL.Append("bloodinspection_id")
            insertSQL.Append(",patient_id")
            insertSQL.Append(",examination_date")
            insertSQL.Append(",seq")
            insertSQL.Append(",nyubi")
            insertSQL.Append(",yoketsu")
            insertSQL.Append(",inspection_code")
            insertSQL.Append(",inspection_name")
            insertSQL.Append(",inspection_result")
            insertSQL.Append(",komento1")
            insertSQL.Append(",komento2")
            insertSQL.Append(",standard")
            insertSQL.Append(",unit")
            insertSQL.Append(",base_id")
            insertSQL.Append(",create_date")
            insertSQL.Append(",create_user_id")
            insertSQL.Append(",update_date")
            insertSQL.Append(",update_user_id")
            insertSQL.Append(",data_state")
            insertSQL.Append(")")
            insertSQL.Append(" VALUES (")
            ' Each value's position must match its column in the list above; adding a column means
            ' adding it in both places in the same order.
            insertSQL.Append(Utility.ToSqlValue(biz.Bloodinspection_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Seq))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Nyubi))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Yoketsu))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Inspection_code))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Inspection_name))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Inspection_result))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Komento1))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Komento2))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Standard))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Unit))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            insertSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
            insertSQL.Append(")")
            DataHandler.Insert(insertSQL.ToString())

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
         Public Shared Sub Update(biz As FENDAZA.Models.Bloodinspection_t)
    
            ' This is the same validation gate as Insert, so an update with broken rules throws
            ' before anything is sent.
            If Not biz.IsValid() Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
            Dim updateSQL As New StringBuilder
    
            updateSQL.Append("UPDATE bloodinspection SET ")
            ' AppendLine puts a line break after each assignment. SQL treats it as whitespace, and
            ' the commas that lead each following line keep the list well formed.
            updateSQL.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            updateSQL.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
            updateSQL.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            updateSQL.AppendLine(String.Format(", nyubi = {0}", Utility.ToSqlValue(biz.Nyubi)))
            updateSQL.AppendLine(String.Format(", yoketsu = {0}", Utility.ToSqlValue(biz.Yoketsu)))
            updateSQL.AppendLine(String.Format(", inspection_code = {0}", Utility.ToSqlValue(biz.Inspection_code)))
            updateSQL.AppendLine(String.Format(", inspection_name = {0}", Utility.ToSqlValue(biz.Inspection_name)))
            updateSQL.AppendLine(String.Format(", inspection_result = {0}", Utility.ToSqlValue(biz.Inspection_result)))
            updateSQL.AppendLine(String.Format(", komento1 = {0}", Utility.ToSqlValue(biz.Komento1)))
            updateSQL.AppendLine(String.Format(", komento2 = {0}", Utility.ToSqlValue(biz.Komento2)))
            updateSQL.AppendLine(String.Format(", standard = {0}", Utility.ToSqlValue(biz.Standard)))
            updateSQL.AppendLine(String.Format(", unit = {0}", Utility.ToSqlValue(biz.Unit)))
            updateSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Every column is overwritten, including the create date and creator. Callers must
            ' load the existing record and keep those values, or they are replaced with whatever
            ' the object holds.
            updateSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            updateSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            updateSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            updateSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Setting Data_state to DataState.Deleted here hides the row from the filtered reads
            ' while leaving it in the table.
            updateSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only to find the row, never to change it, so an id with no matching
            ' row updates nothing.
            updateSQL.Append(String.Format(" WHERE bloodinspection_id = {0}", _
                Utility.ToSqlValue(biz.Bloodinspection_id)))
            DataHandler.Update(updateSQL.ToString)
    
        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(bloodinspection_id As Integer)

            Dim deleteSQL As New StringBuilder()
            ' This removes the row outright, unlike the Deleted state the reads filter on, so the
            ' record cannot be found by any method afterwards.
            deleteSQL.Append("DELETE FROM bloodinspection WHERE ")
            deleteSQL.Append(String.Format("bloodinspection_id = {0}", Utility.ToSqlValue(bloodinspection_id)))
            DataHandler.Delete(deleteSQL.ToString)

        End Sub

        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)

            Dim deleteSQL As New StringBuilder()
            deleteSQL.Append("DELETE FROM bloodinspection")
            ' WHERE is always appended here, unlike the read methods, so the caller has to pass a
            ' non-empty condition.
            deleteSQL.Append(String.Format(" WHERE {0}", _
                whereSQL))
            DataHandler.Delete(deleteSQL.ToString)

        End Sub

        Public Shared Function CountAll() As Integer

            ' Counts the same rows GetAll would return, without fetching them.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

        End Function

        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim selectSQL As New StringBuilder
            ' The trailing space here plus the leading space of " WHERE " gives a doubled space,
            ' which SQL ignores.
            selectSQL.Append("SELECT COUNT(*) FROM bloodinspection ")
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If
            ' COUNT(*) always yields one value, so the scalar can be cast directly without a null
            ' check.
            Return CType(DataHandler.GetScalar(selectSQL.ToString()), Integer)

        End Function

        Public Shared Function GetNewID() As Integer

            Dim selectSQL As New StringBuilder
            ' NEXTVAL draws the next number from the table's database sequence. Each call consumes
            ' a value even if it is never inserted, so ids can have gaps.
            selectSQL.Append("SELECT NEXTVAL('bloodinspection_bloodinspection_id_seq')")
            Return CType(DataHandler.GetScalar(selectSQL.ToString()), Integer)

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetInspectionData(patient_id As Integer, examination_date As DateTime, inspection_code As String) As List(Of FENDAZA.Business.Bloodinspection_t)

            Dim whereSQL As New StringBuilder()
            ' All three criteria must match together, and Deleted rows are excluded, before
            ' GetByWhere builds the objects.
            whereSQL.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' Here the date arrives as a DateTime, so it is rendered through ToSqlValue's date
            ' handling. The equality test only matches rows stored with that exact value.
            whereSQL.Append(String.Format(" AND examination_date = {0}", Utility.ToSqlValue(examination_date)))
            whereSQL.Append(String.Format(" AND inspection_code = {0}", Utility.ToSqlValue(inspection_code)))
            whereSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Return GetByWhere(whereSQL.ToString)

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetMaxSeq(patient_id As Integer) As Integer

            Dim selectSQL As New StringBuilder
            ' MAX covers all of the patient's live rows across every date and code. For example,
            ' with seq values 1, 2 and 5 the result is 5, and a Deleted row with seq 7 is ignored.
            selectSQL.Append("SELECT MAX(seq) from bloodinspection")
            selectSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            selectSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' MAX yields NULL when the patient has no live rows. That is why the scalar passes
            ' through NullToZero here instead of the direct cast used by CountByWhere.
            Return Utility.NullToZero(DataHandler.GetScalar(selectSQL.ToString()))

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetInspectionDataSeq(patient_id As Integer, examination_date As String) As List(Of FENDAZA.Business.Bloodinspection_t)

            ' Passing Nothing for the code drops the inspection_code filter in the overload below,
            ' so seq values for every code on that date are returned.
            Return Bloodinspection_tManager.GetInspectionDataSeq(patient_id, examination_date, Nothing)

        End Function

        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetInspectionDataSeq(patient_id As Integer, examination_date As String, inspection_code As String) As List(Of FENDAZA.Business.Bloodinspection_t)

            Dim selectSQL As New StringBuilder
            ' Only seq is selected, so each returned object has just Seq filled; every other
            ' property keeps the default of a new object.
            selectSQL.Append("SELECT seq FROM bloodInspection")
            selectSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' Unlike GetInspectionData, this date is a String, so it goes to ToSqlValue as text
            ' and its format is up to the caller.
            selectSQL.Append(String.Format(" AND examination_date = {0}", Utility.ToSqlValue(examination_date)))
            If inspection_code IsNot Nothing Then
                selectSQL.Append(String.Format(" AND inspection_code = {0}", Utility.ToSqlValue(inspection_code)))
            End If
            selectSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            ' Descending order puts the highest seq first. For example, stored seqs 3, 1 and 2
            ' come back as 3, 2, 1, and rtn(0) holds the latest.
            selectSQL.Append(" ORDER BY seq DESC")
            Dim Bloodinspection_tTable As DataTable = DataHandler.GetDataTable(selectSQL.ToString)
            Dim rtn As New List(Of FENDAZA.Business.Bloodinspection_t)
            For Each row As DataRow In Bloodinspection_tTable.Rows
                Dim obj As New FENDAZA.Business.Bloodinspection_t()
                obj.Seq = Utility.NullToZero(row("Seq"))
                rtn.Add(obj)
            Next
            Return rtn

        End Function

    End Class
End Namespace
