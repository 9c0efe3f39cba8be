Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Reads rows of the patient_list_view database view and returns them as a list of
''' Patient_list_view objects, as a Patient_list_viewTable, or as a row count. Each of the three
''' shapes has a parameterless entry point. That entry point builds the filter "data_state &lt;&gt;
''' Deleted" and passes it to its ByWhere counterpart, which puts the text after WHERE and runs the
''' query through DataHandler. Both row-reading loops map the same thirty-two columns by name, so a
''' column added to the view must be mapped in both. All members are Shared and stateless, so they
''' can be called in any order.
''' </summary>
Public NotInheritable Class Patient_list_viewManager

  ''' <summary>
  ''' The constructor does nothing, and every member is Shared, so callers never need an instance.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' The attribute lets design-time data-source tooling list this method as a Select operation, and
  ''' False keeps it from being chosen as the default.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function GetAll() As Generic.List(Of Patient_list_view)
    ' Excludes soft-deleted rows by comparing data_state with the Deleted enum value as rendered
    ' by Utility.ToSqlValue.
    Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function GetByWhere(whereSQL As String) As Generic.List(Of Patient_list_view)
    Dim sb As New StringBuilder
    sb.Append("SELECT * FROM patient_list_view")

    ' An empty string skips the WHERE clause, so every row of the view comes back, including
    ' deleted ones, and Nothing throws here. Any other text is inserted verbatim, so it must be a
    ' complete SQL predicate with its literals already formatted.
    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      sb.Append(whereSQL)
    End If

    ' DataHandler runs the finished statement and loads the whole result set into memory before
    ' any mapping begins.
    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
    Dim alist As New Generic.List(Of Patient_list_view)

    ' Creates one object per row, in the order the database returns them, since the query has no
    ' ORDER BY. Zero rows yields an empty list rather than Nothing.
    For Each dr As DataRow In dt.Rows
      Dim a As New Patient_list_view
      ' Columns are read by name, so a column missing from the view makes DataRow.Item throw. Each
      ' column goes through NullToZero, NullToString or NullToDate according to its kind.
      a.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
      a.Medical_no = Utility.NullToString(dr.Item("Medical_no"))
      a.First_name = Utility.NullToString(dr.Item("First_name"))
      a.Last_name = Utility.NullToString(dr.Item("Last_name"))
      a.First_name_kana = Utility.NullToString(dr.Item("First_name_kana"))
      a.Last_name_kana = Utility.NullToString(dr.Item("Last_name_kana"))
      a.Birth_name = Utility.NullToString(dr.Item("Birth_name"))
      a.Sex_kbn = Utility.NullToZero(dr.Item("Sex_kbn"))
      a.Birth_date = Utility.NullToDate(dr.Item("Birth_date"))
      a.Age = Utility.NullToZero(dr.Item("Age"))
      a.Home_phone = Utility.NullToString(dr.Item("Home_phone"))
      a.Mobile_phone = Utility.NullToString(dr.Item("Mobile_phone"))
      a.Mail_personal = Utility.NullToString(dr.Item("Mail_personal"))
      a.Mail_mobile = Utility.NullToString(dr.Item("Mail_mobile"))
      a.Zip_code_home = Utility.NullToString(dr.Item("Zip_code_home"))
      a.Address_home1 = Utility.NullToString(dr.Item("Address_home1"))
      a.Address_home2 = Utility.NullToString(dr.Item("Address_home2"))
      a.Zip_code_other = Utility.NullToString(dr.Item("Zip_code_other"))
      a.Address_other1 = Utility.NullToString(dr.Item("Address_other1"))
      a.Address_other2 = Utility.NullToString(dr.Item("Address_other2"))
      a.First_visit_date = Utility.NullToDate(dr.Item("First_visit_date"))
      a.Point_member_flag = Utility.NullToZero(dr.Item("Point_member_flag"))
      a.Special_id1 = Utility.NullToZero(dr.Item("Special_id1"))
      a.Special_id2 = Utility.NullToZero(dr.Item("Special_id2"))
      a.Special_id3 = Utility.NullToZero(dr.Item("Special_id3"))
      a.Reception_date = Utility.NullToDate(dr.Item("Reception_date"))
      a.Precautions = Utility.NullToString(dr.Item("Precautions"))
      a.Initial_base_id = Utility.NullToZero(dr.Item("Initial_base_id"))
      a.Old_medical_no = Utility.NullToString(dr.Item("Old_medical_no"))
      ' Data_state is copied even though the default filter already uses it, so GetByWhere callers
      ' can tell deleted rows apart.
      a.Data_state = Utility.NullToZero(dr.Item("Data_state"))
      a.Member_id = Utility.NullToZero(dr.Item("Member_id"))
      a.Bpass_id = Utility.NullToString(dr.Item("Bpass_id"))

      alist.Add(a)
    Next

    Return alist
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function GetTable() As Patient_list_viewTable
    ' Uses the same filter as GetAll, so the list and table forms return the same rows.
    Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function GetTableByWhere(whereSQL As String) As Patient_list_viewTable
    Dim sb As New StringBuilder
    sb.Append("SELECT * FROM patient_list_view")

    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      sb.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
    Dim tbl As New Patient_list_viewTable

    For Each dr As DataRow In dt.Rows
      ' The new row has the table's schema but is not attached until AddPatient_list_viewRow runs
      ' after all fields are set.
      Dim row As Patient_list_viewRow = tbl.NewPatient_list_viewRow
      ' This mapping mirrors GetByWhere line for line, so the two must be changed together.
      row.Patient_id = Utility.NullToZero(dr.Item("Patient_id"))
      row.Medical_no = Utility.NullToString(dr.Item("Medical_no"))
      row.First_name = Utility.NullToString(dr.Item("First_name"))
      row.Last_name = Utility.NullToString(dr.Item("Last_name"))
      row.First_name_kana = Utility.NullToString(dr.Item("First_name_kana"))
      row.Last_name_kana = Utility.NullToString(dr.Item("Last_name_kana"))
      row.Birth_name = Utility.NullToString(dr.Item("Birth_name"))
      row.Sex_kbn = Utility.NullToZero(dr.Item("Sex_kbn"))
      row.Birth_date = Utility.NullToDate(dr.Item("Birth_date"))
      row.Age = Utility.NullToZero(dr.Item("Age"))
      row.Home_phone = Utility.NullToString(dr.Item("Home_phone"))
      row.Mobile_phone = Utility.NullToString(dr.Item("Mobile_phone"))
      row.Mail_personal = Utility.NullToString(dr.Item("Mail_personal"))
      row.Mail_mobile = Utility.NullToString(dr.Item("Mail_mobile"))
      row.Zip_code_home = Utility.NullToString(dr.Item("Zip_code_home"))
      row.Address_home1 = Utility.NullToString(dr.Item("Address_home1"))
      row.Address_home2 = Utility.NullToString(dr.Item("Address_home2"))
      row.Zip_code_other = Utility.NullToString(dr.Item("Zip_code_other"))
      row.Address_other1 = Utility.NullToString(dr.Item("Address_other1"))
      row.Address_other2 = Utility.NullToString(dr.Item("Address_other2"))
      row.First_visit_date = Utility.NullToDate(dr.Item("First_visit_date"))
      row.Point_member_flag = Utility.NullToZero(dr.Item("Point_member_flag"))
      row.Special_id1 = Utility.NullToZero(dr.Item("Special_id1"))
      row.Special_id2 = Utility.NullToZero(dr.Item("Special_id2"))
      row.Special_id3 = Utility.NullToZero(dr.Item("Special_id3"))
      row.Reception_date = Utility.NullToDate(dr.Item("Reception_date"))
      row.Precautions = Utility.NullToString(dr.Item("Precautions"))
      row.Initial_base_id = Utility.NullToZero(dr.Item("Initial_base_id"))
      row.Old_medical_no = Utility.NullToString(dr.Item("Old_medical_no"))
      row.Data_state = Utility.NullToZero(dr.Item("Data_state"))
      row.Member_id = Utility.NullToZero(dr.Item("Member_id"))
      row.Bpass_id = Utility.NullToString(dr.Item("Bpass_id"))

      tbl.AddPatient_list_viewRow(row)
    Next

    Return tbl
  End Function

  Public Shared Function CountAll() As Integer
    ' Counts the same rows that GetAll and GetTable would return, without loading them.
    Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function

  Public Shared Function CountByWhere(whereSQL As String) As Integer
    Dim sb As New StringBuilder
    ' This trailing space plus the leading space of " WHERE " gives a doubled space, which SQL
    ' ignores.
    sb.Append("SELECT COUNT(*) FROM patient_list_view ")

    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      sb.Append(whereSQL)
    End If

    ' COUNT(*) comes back as a scalar object and CInt converts it, so an empty view gives 0.
    Return CInt(DataHandler.GetScalar(sb.ToString))
  End Function

End Class
End Namespace
