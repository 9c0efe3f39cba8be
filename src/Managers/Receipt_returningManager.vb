Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Reads and writes rows of the receipt_returning table through DataHandler by building SQL text,
''' with each value formatted by ToSqlValue. Readers return either Receipt_returning objects or rows
''' of a Receipt_returningTable. The same seventeen columns are mapped in every reader and in Insert
''' and Update, so a column change must be made in all of them. GetByPrimaryKey, GetAll, GetTable
''' and CountAll leave out rows whose data_state equals DataState.Deleted, while the ByWhere methods
''' apply only the caller's condition. Insert writes the id it is given, so the id must be set
''' beforehand, and GetNewID supplies the next value of the table's sequence.
''' </summary>
Public NotInheritable Class Receipt_returningManager

  ''' <summary>
  ''' Every member is Shared, so instances hold no state and this constructor does nothing.
  ''' </summary>
  Public Sub New()
  End Sub

#Region "Select By 主キー"

  ''' <summary>
  ''' Returns Nothing when no row has this id; otherwise only the first returned row is read into a
  ''' new object.
  ''' </summary>
  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetByPrimaryKey(ByVal receipt_returning_id As Integer) As Receipt_returning

    Dim sql As StringBuilder = New StringBuilder

        sql.Append("SELECT * FROM receipt_returning WHERE ")
        sql.Append(String.Format("receipt_returning_id = {0}", Utility.ToSqlValue(receipt_returning_id)))
        ' Because this filter is joined to the id test with AND, a row whose data_state equals
        ' DataState.Deleted reads the same as a missing row: asking for such an id gives Nothing.
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

    Dim dt As DataTable

    dt = DataHandler.GetDataTable(sql.ToString())
    If dt.Rows.Count = 0 Then Return Nothing

    Dim dr As DataRow = dt.Rows(0)

    ' Each column goes through NullToZero, NullToDate or NullToString according to the property;
    ' Start_date and End_date are read as strings, not dates.
    Dim biz As New Receipt_returning
        biz.Receipt_returning_id = NullToZero(dr("Receipt_returning_id"))
        biz.Returning_date = NullToDate(dr("Returning_date"))
        biz.Traceability_no01 = NullToString(dr("Traceability_no01"))
        biz.Traceability_no02 = NullToString(dr("Traceability_no02"))
        biz.Traceability_no03 = NullToString(dr("Traceability_no03"))
        biz.Record_kbn = NullToString(dr("Record_kbn"))
        biz.Patient_id = NullToZero(dr("Patient_id"))
        biz.Examination_wareki = NullToString(dr("Examination_wareki"))
        biz.In_record = NullToZero(dr("In_record"))
        biz.Start_date = NullToString(dr("Start_date"))
        biz.End_date = NullToString(dr("End_date"))
        biz.Base_id = NullToZero(dr("Base_id"))
        biz.Create_date = NullToDate(dr("Create_date"))
        biz.Create_user_id = NullToZero(dr("Create_user_id"))
        biz.Update_date = NullToDate(dr("Update_date"))
        biz.Update_user_id = NullToZero(dr("Update_user_id"))
        biz.Data_state = NullToZero(dr("Data_state"))

    Return biz
  End Function

#End Region

#Region "Select All"

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetAll() As List(Of Receipt_returning)
    ' Same as calling GetByWhere with the not-deleted condition yourself.
    Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
  End Function

#End Region

#Region "Select By Where句"

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Receipt_returning)

    Dim sql As StringBuilder = New StringBuilder()
    sql.Append("SELECT * FROM receipt_returning")

    ' whereSQL is placed verbatim after WHERE; an empty string returns every row, deleted ones
    ' included, and Nothing throws at the Length check.
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable
    dt = DataHandler.GetDataTable(sql.ToString)

    Dim results As New List(Of Receipt_returning)()

    ' One object per row in whatever order the database returns, since no ORDER BY is added; no
    ' rows gives an empty list, never Nothing.
    For Each dr As DataRow In dt.Rows
      Dim biz As New Receipt_returning
          biz.Receipt_returning_id = NullToZero(dr("Receipt_returning_id"))
          biz.Returning_date = NullToDate(dr("Returning_date"))
          biz.Traceability_no01 = NullToString(dr("Traceability_no01"))
          biz.Traceability_no02 = NullToString(dr("Traceability_no02"))
          biz.Traceability_no03 = NullToString(dr("Traceability_no03"))
          biz.Record_kbn = NullToString(dr("Record_kbn"))
          biz.Patient_id = NullToZero(dr("Patient_id"))
          biz.Examination_wareki = NullToString(dr("Examination_wareki"))
          biz.In_record = NullToZero(dr("In_record"))
          biz.Start_date = NullToString(dr("Start_date"))
          biz.End_date = NullToString(dr("End_date"))
          biz.Base_id = NullToZero(dr("Base_id"))
          biz.Create_date = NullToDate(dr("Create_date"))
          biz.Create_user_id = NullToZero(dr("Create_user_id"))
          biz.Update_date = NullToDate(dr("Update_date"))
          biz.Update_user_id = NullToZero(dr("Update_user_id"))
          biz.Data_state = NullToZero(dr("Data_state"))

      results.Add(biz)
    Next

    Return results
  End Function

#End Region

#Region "Select Schema Tableを返す"

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetTable() As Receipt_returningTable
    ' Mirrors GetAll, but fills a typed table instead of a list.
    Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
  End Function

#End Region

#Region "Select Schema Table By Where句"

  <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Receipt_returningTable

    Dim sql As StringBuilder = New StringBuilder()
    sql.Append("SELECT * FROM receipt_returning")

    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable
    dt = DataHandler.GetDataTable(sql.ToString)

    Dim results As New Receipt_returningTable()

    For Each dr As DataRow In dt.Rows
      ' The row is created from results but only joins it through AddReceipt_returningRow after
      ' every column is set.
      Dim row As Receipt_returningRow = results.NewReceipt_returningRow()
          row.Receipt_returning_id = NullToZero(dr("Receipt_returning_id"))
          row.Returning_date = NullToDate(dr("Returning_date"))
          row.Traceability_no01 = NullToString(dr("Traceability_no01"))
          row.Traceability_no02 = NullToString(dr("Traceability_no02"))
          row.Traceability_no03 = NullToString(dr("Traceability_no03"))
          row.Record_kbn = NullToString(dr("Record_kbn"))
          row.Patient_id = NullToZero(dr("Patient_id"))
          row.Examination_wareki = NullToString(dr("Examination_wareki"))
          row.In_record = NullToZero(dr("In_record"))
          row.Start_date = NullToString(dr("Start_date"))
          row.End_date = NullToString(dr("End_date"))
          row.Base_id = NullToZero(dr("Base_id"))
          row.Create_date = NullToDate(dr("Create_date"))
          row.Create_user_id = NullToZero(dr("Create_user_id"))
          row.Update_date = NullToDate(dr("Update_date"))
          row.Update_user_id = NullToZero(dr("Update_user_id"))
          row.Data_state = NullToZero(dr("Data_state"))

      results.AddReceipt_returningRow(row)
    Next

    Return results
  End Function

#End Region

#Region "Insert"

  <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
  Public Overloads Shared Sub Insert(ByVal biz As Models.Receipt_returning)

    ' Validation runs before any SQL is built; on failure the broken-rules text becomes the
    ' exception message and nothing is written.
    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder

    ' Values are matched to columns by position, so this column list and the VALUES list below
    ' must stay in the same order.
    sql.Append("INSERT INTO receipt_returning (")
    sql.Append("receipt_returning_id")
    sql.Append(",returning_date")
    sql.Append(",traceability_no01")
    sql.Append(",traceability_no02")
    sql.Append(",traceability_no03")
    sql.Append(",record_kbn")
    sql.Append(",patient_id")
    sql.Append(",examination_wareki")
    sql.Append(",in_record")
    sql.Append(",start_date")
    sql.Append(",end_date")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
    sql.Append(")")
    sql.Append(" VALUES (")
    ' The key comes from biz, so it must already hold a fresh id; create and update fields are
    ' also taken from biz, not filled in here.
    sql.Append(Utility.ToSqlValue(biz.Receipt_returning_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Returning_date))
    sql.Append(", " & Utility.ToSqlValue(biz.Traceability_no01))
    sql.Append(", " & Utility.ToSqlValue(biz.Traceability_no02))
    sql.Append(", " & Utility.ToSqlValue(biz.Traceability_no03))
    sql.Append(", " & Utility.ToSqlValue(biz.Record_kbn))
    sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Examination_wareki))
    sql.Append(", " & Utility.ToSqlValue(biz.In_record))
    sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
    sql.Append(", " & Utility.ToSqlValue(biz.End_date))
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

#Region "Update"

  <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
  Public Overloads Shared Sub Update(ByVal biz As Models.Receipt_returning)

    If Not biz.IsValid Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder

    ' Every column except the key is overwritten, including create_date and create_user_id, so biz
    ' must carry the values loaded earlier or they are replaced; AppendLine only adds line breaks,
    ' which SQL treats as whitespace.
    sql.Append("UPDATE receipt_returning SET ")
      sql.AppendLine(String.Format("returning_date = {0}", Utility.ToSqlValue(biz.Returning_date)))
      sql.AppendLine(String.Format(", traceability_no01 = {0}", Utility.ToSqlValue(biz.Traceability_no01)))
      sql.AppendLine(String.Format(", traceability_no02 = {0}", Utility.ToSqlValue(biz.Traceability_no02)))
      sql.AppendLine(String.Format(", traceability_no03 = {0}", Utility.ToSqlValue(biz.Traceability_no03)))
      sql.AppendLine(String.Format(", record_kbn = {0}", Utility.ToSqlValue(biz.Record_kbn)))
      sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
      sql.AppendLine(String.Format(", examination_wareki = {0}", Utility.ToSqlValue(biz.Examination_wareki)))
      sql.AppendLine(String.Format(", in_record = {0}", Utility.ToSqlValue(biz.In_record)))
      sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
      sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
      sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
      sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
      sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
      sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
    ' The key picks the row and is not in the SET list, so Update cannot change an id.
    sql.Append(String.Format(" WHERE receipt_returning_id = {0}", Utility.ToSqlValue(biz.Receipt_returning_id)))

    DataHandler.Update(sql.ToString())

  End Sub

#End Region

#Region "Delete"

  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Overloads Shared Sub Delete(ByVal receipt_returning_id As Integer)
    Dim sql As New StringBuilder

    sql.Append("DELETE FROM receipt_returning WHERE ")
    sql.Append(String.Format("receipt_returning_id = {0}", Utility.ToSqlValue(receipt_returning_id)))

    DataHandler.Delete(sql.ToString())
  End Sub

#End Region

#Region "Delete By Where句"

  <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
  Public Overloads Shared Sub DeleteByWhere(ByVal whereSQL As String)
    Dim sql As New StringBuilder

    sql.Append("DELETE FROM receipt_returning")
    ' Unlike the select methods, WHERE is always added, so whereSQL must hold a condition; every
    ' row it matches is removed regardless of data_state.
    sql.Append(String.Format(" WHERE {0}", whereSQL))

    DataHandler.Delete(sql.ToString())
  End Sub

#End Region

#Region "Count"

  Public Overloads Shared Function CountAll() As Integer
    Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' Counts by loading all matching rows and returning how many there are, so CountAll equals
  ''' GetAll().Count over the same data; an empty whereSQL counts deleted rows too.
  ''' </summary>
  Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    Dim sql As New StringBuilder
    sql.Append("SELECT * FROM receipt_returning ")

    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable
    dt = DataHandler.GetDataTable(sql.ToString)

    Return dt.Rows.Count
  End Function

#End Region

#Region "GetNewID"

  Public Shared Function GetNewID() As Integer
    Dim sql As New StringBuilder

    ' NEXTVAL advances the sequence on every call, even if the returned id is never inserted, so
    ' ids can have gaps but are not handed out twice.
    sql.Append("SELECT NEXTVAL('receipt_returning_receipt_returning_id_seq')")

    ' The scalar is converted with CInt, so the sequence value must fit in an Integer.
    Return CInt(DataHandler.GetScalar(sql.ToString()))
  End Function

#End Region

End Class
End Namespace
