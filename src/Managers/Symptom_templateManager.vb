' Maps rows of the symptom_template table to Business.Symptom_template objects or a typed
' Symptom_templateTable, and writes objects back as SQL text handed to DataHandler. GetAll,
' GetTable, CountAll and GetAll_Line add a filter that skips rows whose data_state is Deleted,
' then pass it to the matching ByWhere method. GetByPrimaryKey builds its own query with the same
' filter. Delete and DeleteByWhere remove rows outright instead of setting data_state. Insert
' writes the id column as given, so callers set it first, for example from GetNewID, and can take
' the next display order from GetNewSEQ.
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.Text
Imports FENDAZA.Models
Imports System.ComponentModel

Namespace Managers
''' <summary>
''' Every member is Shared. The DataObjectMethod attributes let design-time data source tools list
''' these methods, and they mark Insert, Update and Delete as the defaults.
''' </summary>
Public NotInheritable Class Symptom_templateManager

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetByPrimaryKey](ByVal symptom_template_id As Int32) As Business.Symptom_template

    Dim sb As New StringBuilder()

    sb.Append("SELECT * FROM symptom_template WHERE ")
    sb.Append(String.Format("symptom_template_id = {0}", Utility.ToSqlValue(symptom_template_id)))
    ' Because of this filter, a soft-deleted template is reported as not found, even when its id
    ' exists.
    sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

    ' Callers must check for Nothing. When rows come back, only the first one is mapped.
    If dt.Rows.Count = 0 Then
      Return Nothing
    Else
      Dim dr As DataRow = dt.Rows(0)
      Dim biz As New Business.Symptom_template()

      ' The indexer names are capitalized while the SQL is lowercase. This relies on DataRow
      ' falling back to a case-insensitive lookup when the names differ only in case.
      biz.Symptom_template_id = Utility.NullToZero(dr("Symptom_template_id"))
      biz.Symptom_template_name = Utility.NullToString(dr("Symptom_template_name"))
      biz.Symptom_record_kbn = Utility.NullToString(dr("Symptom_record_kbn"))
      biz.Symptom_record_value = Utility.NullToString(dr("Symptom_record_value"))
      biz.Seq = Utility.NullToZero(dr("Seq"))
      biz.Base_id = Utility.NullToZero(dr("Base_id"))
      biz.Create_date = Utility.NullToDate(dr("Create_date"))
      biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      biz.Update_date = Utility.NullToDate(dr("Update_date"))
      biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      ' The state column is read as a number and cast to Enums.DataState. Any stored value that is
      ' not defined in the enum still passes through as is.
      biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

      Return biz
    End If

  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetAll]() As List(Of Business.Symptom_template)
    
    Return Symptom_templateManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetByWhere](ByVal whereSQL As String) As List(Of Business.Symptom_template)

    Dim sb As New StringBuilder()

    sb.Append("SELECT * FROM symptom_template")

    ' An empty whereSQL adds no WHERE, so every row is returned, soft-deleted ones included. A
    ' Nothing value throws when Length is read.
    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      ' The text is appended verbatim, so it can carry trailing clauses such as ORDER BY, as
      ' GetAll_Line does.
      sb.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

    Dim bizList As New List(Of Business.Symptom_template)

    ' List order follows the order in which the database returns rows. There is no ORDER BY unless
    ' whereSQL supplies one.
    For Each dr As DataRow In dt.Rows
      Dim biz As New Business.Symptom_template
      
      biz.Symptom_template_id = Utility.NullToZero(dr("Symptom_template_id"))
      biz.Symptom_template_name = Utility.NullToString(dr("Symptom_template_name"))
      biz.Symptom_record_kbn = Utility.NullToString(dr("Symptom_record_kbn"))
      biz.Symptom_record_value = Utility.NullToString(dr("Symptom_record_value"))
      biz.Seq = Utility.NullToZero(dr("Seq"))
      biz.Base_id = Utility.NullToZero(dr("Base_id"))
      biz.Create_date = Utility.NullToDate(dr("Create_date"))
      biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      biz.Update_date = Utility.NullToDate(dr("Update_date"))
      biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

      bizList.Add(biz)
    Next

    Return bizList
    
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetTable]() As Symptom_templateTable

    Return Symptom_templateManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    
  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetTableByWhere](ByVal whereSQL As String) As Symptom_templateTable

    Dim sb As New StringBuilder()

    sb.Append("SELECT * FROM symptom_template")

    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      sb.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

    Dim tb As New Symptom_templateTable

    For Each dr As DataRow In dt.Rows
      ' Each row is created from the typed table, filled, and then added. The column copying must
      ' stay in step with GetByWhere so that both shapes agree.
      Dim br As Symptom_templateRow = tb.NewSymptom_templateRow
      br.Symptom_template_id = Utility.NullToZero(dr("Symptom_template_id"))
      br.Symptom_template_name = Utility.NullToString(dr("Symptom_template_name"))
      br.Symptom_record_kbn = Utility.NullToString(dr("Symptom_record_kbn"))
      br.Symptom_record_value = Utility.NullToString(dr("Symptom_record_value"))
      br.Seq = Utility.NullToZero(dr("Seq"))
      br.Base_id = Utility.NullToZero(dr("Base_id"))
      br.Create_date = Utility.NullToDate(dr("Create_date"))
      br.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
      br.Update_date = Utility.NullToDate(dr("Update_date"))
      br.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
      br.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

      tb.AddSymptom_templateRow(br)
    Next

    Return tb
    
  End Function

  <DataObjectMethod(DataObjectMethodType.Insert, True)>
  Public Shared Sub [Insert](ByVal biz As Models.Symptom_template)

    ' Validation runs before any SQL is built. A broken rule throws with the rule text, and
    ' nothing is written.
    If (Not biz.IsValid) Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sb As New StringBuilder()

    sb.Append("INSERT INTO symptom_template (")
    ' The column list and the VALUES list below are matched by position, so both must change
    ' together.
    sb.Append("symptom_template_id")
    sb.Append(",symptom_template_name")
    sb.Append(",symptom_record_kbn")
    sb.Append(",symptom_record_value")
    sb.Append(",seq")
    sb.Append(",base_id")
    sb.Append(",create_date")
    sb.Append(",create_user_id")
    sb.Append(",update_date")
    sb.Append(",update_user_id")
    sb.Append(",data_state")
    sb.Append(")")

    sb.Append(" VALUES (")
    ' The id is inserted explicitly rather than defaulted, so a zero or reused id ends up in the
    ' row or fails on the key.
    sb.Append(Utility.ToSqlValue(biz.Symptom_template_id))
    sb.Append(", " & Utility.ToSqlValue(biz.Symptom_template_name))
    sb.Append(", " & Utility.ToSqlValue(biz.Symptom_record_kbn))
    sb.Append(", " & Utility.ToSqlValue(biz.Symptom_record_value))
    sb.Append(", " & Utility.ToSqlValue(biz.Seq))
    sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
    sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
    sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
    sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
    sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
    sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
    sb.Append(")")

    DataHandler.Insert(sb.ToString())
    
  End Sub

  <DataObjectMethod(DataObjectMethodType.Update, True)>
  Public Shared Sub [Update](ByVal biz As Models.Symptom_template)

    If (Not biz.IsValid) Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sb As New StringBuilder()

    sb.Append("UPDATE symptom_template SET ")

    ' AppendLine puts each assignment on its own line. The comma leading each following line keeps
    ' the SET list valid.
    sb.AppendLine(String.Format("symptom_template_name = {0}", Utility.ToSqlValue(biz.Symptom_template_name)))
    sb.AppendLine(String.Format(", symptom_record_kbn = {0}", Utility.ToSqlValue(biz.Symptom_record_kbn)))
    sb.AppendLine(String.Format(", symptom_record_value = {0}", Utility.ToSqlValue(biz.Symptom_record_value)))
    sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
    sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
    ' Create date and user are rewritten from the object too. The object must therefore carry the
    ' values originally loaded, or they are overwritten.
    sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
    sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
    sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
    sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
    sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
    ' Rows are matched by id alone, with no data_state filter, so soft-deleted rows can be updated
    ' as well.
    sb.Append(String.Format(" WHERE symptom_template_id = {0}", Utility.ToSqlValue(biz.Symptom_template_id)))

    DataHandler.Update(sb.ToString())
    
  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)>
  Public Shared Sub [Delete](ByVal symptom_template_id As Int32)

    Dim sb As New StringBuilder()

    ' Unlike the read methods, this ignores data_state and removes the row whatever its state.
    sb.Append("DELETE FROM symptom_template WHERE ")
    sb.Append(String.Format("symptom_template_id = {0}", Utility.ToSqlValue(symptom_template_id)))

    DataHandler.Delete(sb.ToString())

  End Sub

  <DataObjectMethod(DataObjectMethodType.Delete, True)>
  Public Shared Sub [DeleteByWhere](ByVal whereSQL As String)

    Dim sb As New StringBuilder()

    sb.Append("DELETE FROM symptom_template")
    ' WHERE is always appended here, so whereSQL must contain a condition. An empty string leaves
    ' a bare WHERE.
    sb.Append(String.Format(" WHERE {0}", whereSQL))

    DataHandler.Delete(sb.ToString())
    
  End Sub

  Public Shared Function [CountAll]() As Int32

    Return Symptom_templateManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

  End Function

  Public Shared Function [CountByWhere](ByVal whereSQL As String) As Int32

    Dim sb As New StringBuilder()

    ' The count comes from loading every matching row and taking Rows.Count. For the same filter,
    ' this equals the length of the GetByWhere list.
    sb.Append("SELECT * FROM symptom_template ")

    If whereSQL.Length > 0 Then
      sb.Append(" WHERE ")
      sb.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

    Return dt.Rows.Count
  End Function

  Public Shared Function [GetNewID]() As Int32

    Dim sb As New StringBuilder()

    ' NEXTVAL advances the PostgreSQL sequence on each call, even when the insert that follows
    ' never happens. The returned ids are therefore unique but may leave gaps.
    sb.Append("SELECT NEXTVAL('symptom_template_symptom_template_id_seq')")

    Return CInt(DataHandler.GetScalar(sb.ToString()))
    
  End Function

  Public Shared Function [GetNewSEQ]() As Int32

    Dim sb As New StringBuilder()

    ' With no live rows, COALESCE turns the NULL maximum into 0 and the result is 1. With live seq
    ' values 2 and 4, the result is 5.
    sb.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM symptom_template")
    ' Deleted rows are left out. If a deleted row holds seq 9 and the highest live seq is 4, the
    ' next value is still 5.
    sb.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
    Return CInt(DataHandler.GetScalar(sb.ToString()))

  End Function

  <DataObjectMethod(DataObjectMethodType.Select, False)>
  Public Shared Function [GetAll_Line]() As List(Of Business.Symptom_template)

    ' ORDER BY rides inside the where text that GetByWhere appends after WHERE, so the list comes
    ' back sorted by seq.
    Return Symptom_templateManager.GetByWhere(String.Format("data_state <> {0} ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))

  End Function
End Class
End Namespace
