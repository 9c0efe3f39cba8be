Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Namespace Managers
    Public NotInheritable Class Patient_disease_viewManager
        ''' <summary>
        ''' Only Shared members follow, and all of them read from patient_disease_view, so callers
        ''' use the class name directly and never create an instance.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(patient_disease_id As Integer) As Patient_disease_view
            Dim sQL As New StringBuilder()
            ' The query combines two conditions: the row must match the key, and it must not be in
            ' the Deleted state.
            sQL.Append("SELECT * FROM patient_disease_view WHERE ")
            sQL.Append(String.Format("patient_disease_id = {0}", Utility.ToSqlValue(patient_disease_id)))
            ' Rows marked Deleted are filtered out here, so a deleted record returns Nothing, just
            ' as an unknown id does.
            sQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sQL.ToString())
            ' Callers must check for Nothing before they use the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is mapped, so if more rows come back for the key, the rest
                ' are ignored.
                Dim row As DataRow = dt.Rows(0)
                Dim patient_disease_view As New Patient_disease_view()
                ' The view's columns are read by name, so renaming or dropping one in the view
                ' makes the DataRow indexer throw an ArgumentException at this point.
                patient_disease_view.Patient_disease_id = Utility.NullToZero(row("Patient_disease_id"))
                patient_disease_view.Patient_id = Utility.NullToZero(row("Patient_id"))
                patient_disease_view.Medical_no = Utility.NullToString(row("Medical_no"))
                patient_disease_view.First_name = Utility.NullToString(row("First_name"))
                patient_disease_view.Last_name = Utility.NullToString(row("Last_name"))
                patient_disease_view.Start_date = Utility.NullToDate(row("Start_date"))
                patient_disease_view.End_date = Utility.NullToDate(row("End_date"))
                patient_disease_view.Syu_flag = Utility.NullToBool(row("Syu_flag"))
                patient_disease_view.Disease_code = Utility.NullToString(row("Disease_code"))
                patient_disease_view.Patient_disease_name = Utility.NullToString(row("Patient_disease_name"))
                patient_disease_view.Tokuteitaisyo_kbn = Utility.NullToString(row("Tokuteitaisyo_kbn"))
                patient_disease_view.Tenki_kbn = Utility.NullToString(row("Tenki_kbn"))
                patient_disease_view.Utagai_flag = Utility.NullToBool(row("Utagai_flag"))
                patient_disease_view.Kyuusei_flag = Utility.NullToBool(row("Kyuusei_flag"))
                patient_disease_view.Base_id = Utility.NullToZero(row("Base_id"))
                patient_disease_view.Create_date = Utility.NullToDate(row("Create_date"))
                patient_disease_view.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                patient_disease_view.Update_date = Utility.NullToDate(row("Update_date"))
                patient_disease_view.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                ' Data_state is read as a number and cast to the enum; CType does not check that
                ' the number is a defined member of the enum.
                patient_disease_view.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                Return patient_disease_view
            End If
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Patient_disease_view)
            ' GetAll passes GetByWhere the same not-Deleted condition that GetByPrimaryKey uses,
            ' so the two methods hide the same records.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Patient_disease_view)
            Dim sQL As New StringBuilder()
            sQL.Append("SELECT * FROM patient_disease_view")

            ' An empty string gives an unfiltered query that also returns Deleted rows, and
            ' Nothing throws at .Length; to hide deleted rows, the caller must add the data_state
            ' condition itself.
            If whereSQL.Length > 0 Then
                sQL.Append(" WHERE ")
                sQL.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sQL.ToString())
            ' The list follows the order of the rows the query returns and is empty, not Nothing,
            ' when no rows match.
            Dim huList As New List(Of Patient_disease_view)()
            For Each row As DataRow In dt.Rows
                ' This block repeats the same column-to-property mapping as GetByPrimaryKey and
                ' GetTableByWhere, so a column added to the view must be added in all three
                ' places.
                Dim patient_disease_view As New Patient_disease_view()
                patient_disease_view.Patient_disease_id = Utility.NullToZero(row("Patient_disease_id"))
                patient_disease_view.Patient_id = Utility.NullToZero(row("Patient_id"))
                patient_disease_view.Medical_no = Utility.NullToString(row("Medical_no"))
                patient_disease_view.First_name = Utility.NullToString(row("First_name"))
                patient_disease_view.Last_name = Utility.NullToString(row("Last_name"))
                patient_disease_view.Start_date = Utility.NullToDate(row("Start_date"))
                patient_disease_view.End_date = Utility.NullToDate(row("End_date"))
                patient_disease_view.Syu_flag = Utility.NullToBool(row("Syu_flag"))
                patient_disease_view.Disease_code = Utility.NullToString(row("Disease_code"))
                patient_disease_view.Patient_disease_name = Utility.NullToString(row("Patient_disease_name"))
                patient_disease_view.Tokuteitaisyo_kbn = Utility.NullToString(row("Tokuteitaisyo_kbn"))
                patient_disease_view.Tenki_kbn = Utility.NullToString(row("Tenki_kbn"))
                patient_disease_view.Utagai_flag = Utility.NullToBool(row("Utagai_flag"))
                patient_disease_view.Kyuusei_flag = Utility.NullToBool(row("Kyuusei_flag"))
                patient_disease_view.Base_id = Utility.NullToZero(row("Base_id"))
                patient_disease_view.Create_date = Utility.NullToDate(row("Create_date"))
                patient_disease_view.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                patient_disease_view.Update_date = Utility.NullToDate(row("Update_date"))
                patient_disease_view.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                patient_disease_view.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                huList.Add(patient_disease_view)
            Next
            Return huList
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Patient_disease_viewTable
            ' GetTable uses the same not-Deleted condition as GetAll but returns a typed table
            ' instead of a list, which suits binding.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As Patient_disease_viewTable
            Dim sQL As New StringBuilder()
            sQL.Append("SELECT * FROM patient_disease_view")
            If whereSQL.Length > 0 Then
                sQL.Append(" WHERE ")
                sQL.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sQL.ToString())
            Dim stable As New Patient_disease_viewTable()
            For Each row As DataRow In dt.Rows
                ' NewPatient_disease_viewRow creates a row that follows the table's schema but is
                ' not in the table yet; it only appears in the table after
                ' AddPatient_disease_viewRow below.
                Dim srow As Patient_disease_viewRow = stable.NewPatient_disease_viewRow()
                srow.Patient_disease_id = Utility.NullToZero(row("Patient_disease_id"))
                srow.Patient_id = Utility.NullToZero(row("Patient_id"))
                srow.Medical_no = Utility.NullToString(row("Medical_no"))
                srow.First_name = Utility.NullToString(row("First_name"))
                srow.Last_name = Utility.NullToString(row("Last_name"))
                srow.Start_date = Utility.NullToDate(row("Start_date"))
                srow.End_date = Utility.NullToDate(row("End_date"))
                srow.Syu_flag = Utility.NullToBool(row("Syu_flag"))
                srow.Disease_code = Utility.NullToString(row("Disease_code"))
                srow.Patient_disease_name = Utility.NullToString(row("Patient_disease_name"))
                srow.Tokuteitaisyo_kbn = Utility.NullToString(row("Tokuteitaisyo_kbn"))
                srow.Tenki_kbn = Utility.NullToString(row("Tenki_kbn"))
                srow.Utagai_flag = Utility.NullToBool(row("Utagai_flag"))
                srow.Kyuusei_flag = Utility.NullToBool(row("Kyuusei_flag"))
                srow.Base_id = Utility.NullToZero(row("Base_id"))
                srow.Create_date = Utility.NullToDate(row("Create_date"))
                srow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                srow.Update_date = Utility.NullToDate(row("Update_date"))
                srow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                srow.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                ' Rows are added in the order the query returns them, so the table's order matches
                ' the list that GetByWhere would return.
                stable.AddPatient_disease_viewRow(srow)
            Next
            Return stable
        End Function

        Public Shared Function CountAll() As Integer
            ' CountAll counts with the same not-Deleted condition, so its result matches the
            ' number of items GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Same rules for whereSQL as GetByWhere: it is inserted verbatim, an empty string counts
        ''' every row including Deleted ones, and Nothing throws at .Length.
        ''' </summary>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sQL As New StringBuilder()
            ' The trailing space here plus the leading space of " WHERE " leaves two spaces in the
            ' statement, which SQL accepts.
            sQL.Append("SELECT * FROM patient_disease_view ")
            If whereSQL.Length > 0 Then
                sQL.Append(" WHERE ")
                sQL.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sQL.ToString())
            ' The count is taken from the rows loaded into memory, so every matching row is
            ' fetched first; for example, if 500 rows match, all 500 are loaded and the method
            ' returns 500.
            Return dt.Rows.Count
        End Function
    End Class
End Namespace
