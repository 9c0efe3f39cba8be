Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Managers

Namespace Managers
''' <summary>
''' Moves prescription_remarks rows between the database and Prescription_remarks objects or a typed
''' Prescription_remarksTable, through shared methods that build SQL text and pass it to
''' DataHandler. Rows carry a data_state column. GetByPrimaryKey, GetAll, GetTable and CountAll skip
''' rows whose state equals DataState.Deleted. The ...ByWhere methods apply only the caller's
''' clause, and Delete removes a row outright. Insert does not create a key, so a caller takes one
''' from GetNewID, sets it on the object and then calls Insert; Insert and Update both reject an
''' object whose IsValid is false before any SQL is built.
''' </summary>
Public NotInheritable Class Prescription_remarksManager

#Region "Constructors"

  ''' <summary>
  ''' Every member is Shared, so an instance holds no state and is not needed to call them.
  ''' </summary>
  Public Sub New()
  End Sub

#End Region


#Region "Select Methods"

  ''' <summary>
  ''' Returns Nothing when no row has this id or the matching row is marked deleted, so callers must
  ''' check the result before use; a deleted row can be read back only through GetByWhere.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey( _
      prescription_remarks_id As Integer _
      ) As Prescription_remarks

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("SELECT * FROM prescription_remarks WHERE ")
    sbSQL.Append(String.Format("prescription_remarks_id = {0}", _
      Utility.ToSqlValue(prescription_remarks_id)))
    sbSQL.Append(String.Format(" AND data_state <> {0}", _
      Utility.ToSqlValue(DataState.Deleted)))

    ' Execute and get first datarow
    Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
    If dt.Rows.Count = 0 Then Return Nothing
    ' Only the first row is read; if several rows matched, the rest would be ignored.
    Dim dr As DataRow = dt.Rows(0)

    ' Fill and return object
    Dim biz As New Prescription_remarks
    ' Each column passes through NullToZero, NullToDate or NullToString, so DBNull values never
    ' reach the object's properties. The same column mapping is repeated in GetByWhere and
    ' GetTableByWhere and mirrored in Insert and Update, so a schema change must touch all five.
    biz.Prescription_remarks_id = NullToZero(dr("Prescription_remarks_id"))
    biz.Patient_id = NullToZero(dr("Patient_id"))
    biz.Examination_date = NullToDate(dr("Examination_date"))
    biz.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
    biz.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
    biz.Remarks = NullToString(dr("Remarks"))
    biz.Base_id = NullToZero(dr("Base_id"))
    biz.Create_date = NullToDate(dr("Create_date"))
    biz.Create_user_id = NullToZero(dr("Create_user_id"))
    biz.Update_date = NullToDate(dr("Update_date"))
    biz.Update_user_id = NullToZero(dr("Update_user_id"))
    biz.Data_state = NullToZero(dr("Data_state"))
    Return biz

  End Function


  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetAll() As List(Of Prescription_remarks)
    ' GetByWhere with the soft-delete filter applied; for example, with three stored rows of which
    ' one is deleted, the list holds two objects.
    Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function


  ''' <summary>
  ''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition; an empty
  ''' string selects every row, deleted ones included. When nothing matches, the result is an empty
  ''' list, not Nothing.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetByWhere(whereSQL As String) As List(Of Prescription_remarks)

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("SELECT * FROM prescription_remarks")
    If whereSQL.Length > 0 Then
      sbSQL.Append(" WHERE ")
      sbSQL.Append(whereSQL)
    End If

    ' Execute and fill custom List object 
    Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
    Dim bizList As New List(Of Prescription_remarks)
    For Each dr As DataRow In dt.Rows
      Dim biz As New Prescription_remarks
      biz.Prescription_remarks_id = NullToZero(dr("Prescription_remarks_id"))
      biz.Patient_id = NullToZero(dr("Patient_id"))
      biz.Examination_date = NullToDate(dr("Examination_date"))
      biz.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
      biz.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
      biz.Remarks = NullToString(dr("Remarks"))
      biz.Base_id = NullToZero(dr("Base_id"))
      biz.Create_date = NullToDate(dr("Create_date"))
      biz.Create_user_id = NullToZero(dr("Create_user_id"))
      biz.Update_date = NullToDate(dr("Update_date"))
      biz.Update_user_id = NullToZero(dr("Update_user_id"))
      biz.Data_state = NullToZero(dr("Data_state"))
      bizList.Add(biz)
    Next
    Return bizList

  End Function


  ' Selects all non-deleted records of the table in a datatable.
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As Prescription_remarksTable
    Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function


  ' Selects records of the table matching a custom where clause in a datatable.
  <DataObjectMethod(DataObjectMethodType.Select, False)> _
  Public Shared Function GetTableByWhere(whereSQL As String) As Prescription_remarksTable

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("SELECT * FROM prescription_remarks")
    If whereSQL.Length > 0 Then
      sbSQL.Append(" WHERE ")
      sbSQL.Append(whereSQL)
    End If

    ' Execute and fill datatable
    Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
    ' The result is a new typed table filled row by row from the query's DataTable; each row is
    ' created with NewPrescription_remarksRow, filled, and only then added.
    Dim ta As New Prescription_remarksTable
    For Each dr As DataRow In dt.Rows
      Dim ro As Prescription_remarksRow = ta.NewPrescription_remarksRow
      ro.Prescription_remarks_id = NullToZero(dr("Prescription_remarks_id"))
      ro.Patient_id = NullToZero(dr("Patient_id"))
      ro.Examination_date = NullToDate(dr("Examination_date"))
      ro.Treatment_user_id = NullToZero(dr("Treatment_user_id"))
      ro.Syoho_kbn = NullToZero(dr("Syoho_kbn"))
      ro.Remarks = NullToString(dr("Remarks"))
      ro.Base_id = NullToZero(dr("Base_id"))
      ro.Create_date = NullToDate(dr("Create_date"))
      ro.Create_user_id = NullToZero(dr("Create_user_id"))
      ro.Update_date = NullToDate(dr("Update_date"))
      ro.Update_user_id = NullToZero(dr("Update_user_id"))
      ro.Data_state = NullToZero(dr("Data_state"))
      ta.AddPrescription_remarksRow(ro)
    Next
    Return ta

  End Function

#End Region

#Region "Insert Methods"

  <DataObjectMethod(DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert(biz As FENDAZA.Models.Prescription_remarks)

    ' Validation runs first, so no SQL is sent for an object with broken rules; the exception
    ' message is the text of BrokenRulesList.
    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("INSERT INTO prescription_remarks (")
    ' The column names here and the values below are matched by position, so a new column needs
    ' its name and its value added at the same place in both lists.
    sbSQL.Append("prescription_remarks_id")
    sbSQL.Append(",patient_id")
    sbSQL.Append(",examination_date")
    sbSQL.Append(",treatment_user_id")
    sbSQL.Append(",syoho_kbn")
    sbSQL.Append(",remarks")
    sbSQL.Append(",base_id")
    sbSQL.Append(",create_date")
    sbSQL.Append(",create_user_id")
    sbSQL.Append(",update_date")
    sbSQL.Append(",update_user_id")
    sbSQL.Append(",data_state")
    sbSQL.Append(")")
    sbSQL.Append(" VALUES (")
    ' The key is written from the object and is not generated here, so it must be set beforehand,
    ' for example from GetNewID.
    sbSQL.Append(Utility.ToSqlValue(biz.Prescription_remarks_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Syoho_kbn))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Remarks))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
    sbSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
    sbSQL.Append(")")

    ' Execute query
    DataHandler.Insert(sbSQL.ToString)

  End Sub

#End Region

#Region "Update Methods"

  <DataObjectMethod(DataObjectMethodType.Update, True)> _
  Public Shared Sub Update(biz As FENDAZA.Models.Prescription_remarks)

    ' Every column except the key is overwritten, including create_date and create_user_id. The
    ' object must therefore carry the stored values, for example by loading it with
    ' GetByPrimaryKey, changing fields, then calling Update.
    If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("UPDATE prescription_remarks SET ")
    ' The first assignment has no leading comma and each later one starts with one, which keeps
    ' the SET list valid; AppendLine only adds line breaks between the assignments.
    sbSQL.AppendLine(String.Format("patient_id = {0}", _
      Utility.ToSqlValue(biz.Patient_id)))
    sbSQL.AppendLine(String.Format(", examination_date = {0}", _
      Utility.ToSqlValue(biz.Examination_date)))
    sbSQL.AppendLine(String.Format(", treatment_user_id = {0}", _
      Utility.ToSqlValue(biz.Treatment_user_id)))
    sbSQL.AppendLine(String.Format(", syoho_kbn = {0}", _
      Utility.ToSqlValue(biz.Syoho_kbn)))
    sbSQL.AppendLine(String.Format(", remarks = {0}", _
      Utility.ToSqlValue(biz.Remarks)))
    sbSQL.AppendLine(String.Format(", base_id = {0}", _
      Utility.ToSqlValue(biz.Base_id)))
    sbSQL.AppendLine(String.Format(", create_date = {0}", _
      Utility.ToSqlValue(biz.Create_date)))
    sbSQL.AppendLine(String.Format(", create_user_id = {0}", _
      Utility.ToSqlValue(biz.Create_user_id)))
    sbSQL.AppendLine(String.Format(", update_date = {0}", _
      Utility.ToSqlValue(biz.Update_date)))
    sbSQL.AppendLine(String.Format(", update_user_id = {0}", _
      Utility.ToSqlValue(biz.Update_user_id)))
    sbSQL.AppendLine(String.Format(", data_state = {0}", _
      Utility.ToSqlValue(biz.Data_state)))
    ' The row is found by the object's own key with no data_state condition, so a row marked
    ' deleted can still be updated, for example to change its Data_state back.
    sbSQL.Append(String.Format(" WHERE prescription_remarks_id = {0}", _
      Utility.ToSqlValue(biz.Prescription_remarks_id)))

    ' Execute query
    DataHandler.Update(sbSQL.ToString)

  End Sub

#End Region

#Region "Delete Methods"

  ''' <summary>
  ''' Removes the row from the table whatever its data_state. Marking a row deleted so that the
  ''' filtered reads skip it is done by setting Data_state and calling Update.
  ''' </summary>
  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(prescription_remarks_id As Integer)

    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("DELETE FROM prescription_remarks WHERE ")
    sbSQL.Append(String.Format("prescription_remarks_id = {0}", _
      Utility.ToSqlValue(prescription_remarks_id)))

    ' Execute query
    DataHandler.Delete(sbSQL.ToString)

  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
    ' Build sql
    Dim sbSQL As New StringBuilder
    sbSQL.Append("DELETE FROM prescription_remarks")
    ' whereSQL follows WHERE verbatim, so one call removes every row the condition matches.
    sbSQL.Append(String.Format(" WHERE {0}", whereSQL))

    ' Execute query
    DataHandler.Delete(sbSQL.ToString)
  End Sub

#End Region

#Region "Utility Methods"

  Public Shared Function CountAll() As Integer
    ' Counts the same rows GetAll would return.
    Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
  End Function


  Public Shared Function CountByWhere(whereSQL As String) As Integer

    ' Build sql
    Dim sbSQL As New StringBuilder
    ' The trailing space plus the one in " WHERE " give a double space, which SQL ignores; with an
    ' empty whereSQL every row is counted, deleted ones included.
    sbSQL.Append("SELECT COUNT(*) FROM prescription_remarks ")
    If whereSQL.Length > 0 Then
      sbSQL.Append(" WHERE ")
      sbSQL.Append(whereSQL)
    End If

    ' Execute and return result
    Return CInt(DataHandler.GetScalar(sbSQL.ToString))

  End Function


  ' Returns the next available ID
  Public Shared Function GetNewID() As Integer
    Dim sbSql As New StringBuilder
    ' Each call advances the database sequence, so a number is used up even when no Insert
    ' follows; keys can have gaps, but the sequence does not return the same number twice.
    sbSql.Append("SELECT NEXTVAL('prescription_remarks_prescription_remarks_id_seq')")
    Return CInt(DataHandler.GetScalar(sbSql.ToString))
  End Function

#End Region


End Class
End Namespace
