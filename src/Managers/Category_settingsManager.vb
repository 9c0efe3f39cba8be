' Maps rows of the category_settings table to and from objects by building SQL text and handing it
' to DataHandler. The read methods turn each row into a Business.Category_settings, or into a
' typed Category_settingsTable row, using the same column-by-column mapping. Insert and Update
' validate the object first and then write every column. Rows are soft-deleted by setting
' data_state to Deleted, and the convenience reads skip such rows. Raw where-clause overloads
' leave that filter to the caller.
Imports System.Text
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers

''' <summary>
''' Holds only Shared members, so no instance state is shared between calls.
''' </summary>
Public NotInheritable Class Category_settingsManager
  Public Sub New()
  End Sub

#Region " Get "
  ''' <summary>
  ''' Returns Nothing both when no row has the id and when the row is marked Deleted. For example,
  ''' id 7 with data_state Deleted gives the same result as a missing id 7.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Shared Function GetByPrimaryKey( _
      ByVal category_settings_id As Integer) _
      As Business.Category_settings
    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM category_settings WHERE ")
    sql.Append(String.Format("category_settings_id = {0}", _
        Utility.ToSqlValue(category_settings_id)))
    sql.Append(String.Format(" AND data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    If dt.Rows.Count = 0 Then
      Return Nothing
    Else
      ' Only the first row is read; the id is expected to be unique.
      Dim row As DataRow = dt.Rows(0)
          Dim biz As New Business.Category_settings()
          biz.Category_settings_id = Utility.NullToZero(row("Category_settings_id"))
          biz.Staff_id = Utility.NullToZero(row("Staff_id"))
          biz.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
          biz.Base_id = Utility.NullToZero(row("Base_id"))
          biz.Create_date = Utility.NullToDate(row("Create_date"))
          biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
          biz.Update_date = Utility.NullToDate(row("Update_date"))
          biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
          ' The stored integer is cast straight to the enum, and Visual Basic does not check that
          ' the value is a defined member.
          biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
      Return biz
    End If
  End Function

  ''' <summary>
  ''' Unlike GetByWhere with an empty string, this excludes soft-deleted rows.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetAll() As List(Of Business.Category_settings)
    Return GetByWhere(String.Format("data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' The whereSQL text is pasted into the statement as given. An empty string returns every row,
  ''' including those marked Deleted.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Category_settings)
    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM category_settings")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Dim list As New List(Of Business.Category_settings)()
    ' Each row becomes a new object with the same mapping as GetByPrimaryKey. No rows gives an
    ' empty list rather than Nothing.
    For Each row As DataRow In dt.Rows()
        Dim biz As New Business.Category_settings()
          biz.Category_settings_id = Utility.NullToZero(row("Category_settings_id"))
          biz.Staff_id = Utility.NullToZero(row("Staff_id"))
          biz.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
          biz.Base_id = Utility.NullToZero(row("Base_id"))
          biz.Create_date = Utility.NullToDate(row("Create_date"))
          biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
          biz.Update_date = Utility.NullToDate(row("Update_date"))
          biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
          biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
      list.Add(biz)
    Next
    Return list
  End Function
#End Region

#Region " Get Table "
  ''' <summary>
  ''' Same filter as GetAll, but the result is the typed table instead of a list.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Shared Function GetTable() As Category_settingsTable
    Return GetTableByWhere(String.Format("data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
  End Function

  ''' <summary>
  ''' Mirrors GetByWhere, including the empty-string case, but fills rows created by the typed table
  ''' so they carry its schema.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Category_settingsTable
    Dim sql As New StringBuilder()
    sql.Append("SELECT * FROM category_settings")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
    Dim table As New Category_settingsTable()
    For Each row As DataRow In dt.Rows()
      Dim tRow As Category_settingsRow = table.NewCategory_settingsRow()
      tRow.Category_settings_id = Utility.NullToZero(row("Category_settings_id"))
      tRow.Staff_id = Utility.NullToZero(row("Staff_id"))
      tRow.Medical_record_category_id = Utility.NullToZero(row("Medical_record_category_id"))
      tRow.Base_id = Utility.NullToZero(row("Base_id"))
      tRow.Create_date = Utility.NullToDate(row("Create_date"))
      tRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
      tRow.Update_date = Utility.NullToDate(row("Update_date"))
      tRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
      tRow.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)
      table.AddCategory_settingsRow(tRow)
    Next
    Return table
  End Function
#End Region

#Region " Insert "
  ''' <summary>
  ''' Validation runs before any SQL is built, so an invalid object throws
  ''' InvalidBusinessObjectException with its broken-rule text and nothing is written.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
  Public Shared Sub Insert( _
      ByVal biz As Models.Category_settings)
    If biz.IsValid = False Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder()
    sql.Append("INSERT INTO category_settings (")
    ' The id column is written from the object as given; nothing here generates it. GetNewID is
    ' the method in this class that draws a fresh value.
    sql.Append("category_settings_id")
    sql.Append(",staff_id")
    sql.Append(",medical_record_category_id")
    sql.Append(",base_id")
    sql.Append(",create_date")
    sql.Append(",create_user_id")
    sql.Append(",update_date")
    sql.Append(",update_user_id")
    sql.Append(",data_state")
    sql.Append(")")
    sql.Append(" VALUES (")
    sql.Append(Utility.ToSqlValue(biz.Category_settings_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Staff_id))
    sql.Append(", " & Utility.ToSqlValue(biz.Medical_record_category_id))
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
  ''' <summary>
  ''' Validates like Insert, then overwrites every column except the key, including create_date and
  ''' create_user_id. A caller must load the existing values first, or the creation details are
  ''' replaced.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
  Public Shared Sub Update( _
      ByVal biz As Models.Category_settings)
    If biz.IsValid = False Then
      Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
    End If

    Dim sql As New StringBuilder()
        ' AppendLine puts each assignment on its own line. The leading commas keep the statement
        ' valid regardless of those line breaks.
        sql.Append("UPDATE category_settings SET ")
    sql.AppendLine(String.Format("staff_id = {0}", _
        Utility.ToSqlValue(biz.Staff_id)))
    sql.AppendLine(String.Format(", medical_record_category_id = {0}", _
        Utility.ToSqlValue(biz.Medical_record_category_id)))
    sql.AppendLine(String.Format(", base_id = {0}", _
        Utility.ToSqlValue(biz.Base_id)))
    sql.AppendLine(String.Format(", create_date = {0}", _
        Utility.ToSqlValue(biz.Create_date)))
    sql.AppendLine(String.Format(", create_user_id = {0}", _
        Utility.ToSqlValue(biz.Create_user_id)))
    sql.AppendLine(String.Format(", update_date = {0}", _
        Utility.ToSqlValue(biz.Update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", _
        Utility.ToSqlValue(biz.Update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", _
        Utility.ToSqlValue(biz.Data_state)))
    ' Matches by key only, with no data_state condition, so a soft-deleted row can still be
    ' updated or revived by setting Data_state.
    sql.Append(String.Format(" WHERE category_settings_id = {0}",  _
        Utility.ToSqlValue(biz.Category_settings_id)))
    DataHandler.Update(sql.ToString())
  End Sub
#End Region

#Region " Delete "
  ''' <summary>
  ''' Removes the row physically, unlike LogicalDeleteByStaffId, which only marks rows as Deleted.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
  Public Shared Sub Delete(ByVal category_settings_id As Integer)
    Dim sql As New StringBuilder()
    sql.Append("DELETE FROM category_settings WHERE ")
    sql.Append(String.Format("category_settings_id = {0}", _
        Utility.ToSqlValue(category_settings_id)))
    DataHandler.Delete(sql.ToString())
  End Sub

  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
  Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
    Dim sql As New StringBuilder()
    sql.Append("DELETE FROM category_settings")
    ' WHERE is always appended here, unlike the read methods, so this method expects a non-empty
    ' condition.
    sql.Append(String.Format(" WHERE {0}", whereSQL))
    DataHandler.Delete(sql.ToString())
  End Sub
#End Region

#Region " Count "
  ''' <summary>
  ''' Counts only rows not marked Deleted. CountByWhere with an empty string counts every row.
  ''' </summary>
  Public Shared Function CountAll() As Integer
    Return Category_settingsManager.CountByWhere( _
        String.Format("data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
  End Function

  Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
    Dim sql As New StringBuilder()
    sql.Append("SELECT COUNT(*) FROM category_settings ")
    If whereSQL.Length > 0 Then
      sql.Append(" WHERE ")
      sql.Append(whereSQL)
    End If

    Dim o As Object = DataHandler.GetScalar(sql.ToString())
    ' The scalar from COUNT(*) is converted with CInt, which throws if the value does not fit an
    ' Integer.
    Return CInt(o)
  End Function
#End Region


#Region " GetNewID "
  ''' <summary>
  ''' NEXTVAL advances the named database sequence each time it is called, so every call yields a
  ''' new value even if the id is never inserted.
  ''' </summary>
  Public Shared Function GetNewID() As Integer
    Dim sql As New StringBuilder()
    sql.Append("SELECT NEXTVAL('category_settings_category_settings_id_seq')")
    Dim o As Object = DataHandler.GetScalar(sql.ToString())
    Return CInt(o)
  End Function
#End Region

  ''' <summary>
  ''' Builds only the condition and delegates to GetByWhere. Soft-deleted rows are excluded.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
  Public Shared Function GetByStaff(ByVal staff_id As Integer) As List(Of Business.Category_settings)
    Dim sql As New StringBuilder()
    ' staff_id is formatted directly as an integer rather than through Utility.ToSqlValue.
    sql.Append(String.Format("staff_id = {0}", _
        staff_id))
    sql.Append(String.Format(" AND data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
    Return GetByWhere(sql.ToString())
  End Function

  ''' <summary>
  ''' Returns just the category ids of the staff member's live rows, one entry per row. Duplicate
  ''' rows give duplicate ids, and no rows give an empty list.
  ''' </summary>
  Public Shared Function GetByStaffV(ByVal staff_id As Integer) As List(Of Integer)
    Dim sSQL As New StringBuilder()
    sSQL.Append("SELECT medical_record_category_id FROM category_settings")
    sSQL.Append(" WHERE ")
    sSQL.Append(String.Format("staff_id = {0}", _
        staff_id))
    sSQL.Append(String.Format(" AND data_state <> {0}", _
       Utility.ToSqlValue(DataState.Deleted)))
    Dim dt As DataTable = DataHandler.GetDataTable(sSQL.ToString())

    Dim List As New List(Of Integer)
    For Each row As DataRow In dt.Rows
      ' A null category id is passed through Utility.NullToZero like the other mapped integer
      ' columns.
      List.Add(Utility.NullToZero(row("medical_record_category_id")))
    Next
    Return List
  End Function

  ''' <summary>
  ''' Soft-deletes every live row of one staff member, stamping the supplied update time and user on
  ''' them.
  ''' </summary>
  <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
  Public Shared Sub LogicalDeleteByStaffId(ByVal staff_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer)

    Dim sql As New StringBuilder()
    sql.Append("UPDATE category_settings SET ")
    sql.AppendLine(String.Format("update_date = {0}", _
        Utility.ToSqlValue(update_date)))
    sql.AppendLine(String.Format(", update_user_id = {0}", _
        Utility.ToSqlValue(update_user_id)))
    sql.AppendLine(String.Format(", data_state = {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
    ' WHERE is added with Append after the last AppendLine, so it starts on a new line and the
    ' statement still reads as one UPDATE.
    sql.Append(String.Format(" WHERE staff_id = {0}", _
        Utility.ToSqlValue(staff_id)))
    ' The data_state condition leaves rows that are already deleted untouched, so their earlier
    ' update stamps survive. For example, a staff member with three rows, one already Deleted, has
    ' two rows changed.
    sql.AppendLine(String.Format(" AND data_state <> {0}", _
        Utility.ToSqlValue(DataState.Deleted)))
    Common.DataHandler.Update(sql.ToString())
  End Sub

End Class

End Namespace
