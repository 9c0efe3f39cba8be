Imports Microsoft.VisualBasic
Imports System
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Collections
Imports FENDAZA.Common
Imports FENDAZA.Schema


Namespace Managers


   ''' <summary>
   ''' Provides management functions for Mhlw_list objects.
   ''' </summary>
   Public NotInheritable Class Mhlw_listManager

#Region " Constructor "

      ''' <summary>
      ''' Every public member is Shared, so callers use the class name directly; the empty
      ''' constructor holds no state, and nothing has to be set up before any other call.
      ''' </summary>
      Public Sub New()

      End Sub

#End Region

#Region "Get"

      ''' <summary>
      ''' Provides a strongly-typed instance of Mhlw_list for the supplied criteria.
      ''' </summary>
      ''' <param name="mhlw_list_id">Unique id.</param>
      <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
      Public Shared Function GetByPrimaryKey(ByVal mhlw_list_id As Integer) As Mhlw_list

         Dim dt As DataTable
         Dim dr As DataRow
         Dim biz As Mhlw_list

         ' The id and the deleted-state filter are formatted through Utility.ToSqlValue into one
         ' SQL string, so a row whose data_state equals Deleted counts as absent even when the id
         ' exists.
         Dim sql As New StringBuilder()
         sql.Append("SELECT * FROM mhlw_list WHERE ")
         sql.Append(String.Format("mhlw_list_id = {0}", Utility.ToSqlValue(mhlw_list_id)))
         sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
         dt = DataHandler.GetDataTable(sql.ToString)
         ' An unknown id and a soft-deleted row both give Nothing rather than an exception, so
         ' callers must test the result for Nothing before using it.
         If dt.Rows.Count = 0 Then
            Return Nothing
         End If
         ' Only the first row is read; the filter is on the key column, so one row is expected,
         ' and any extra rows would be ignored.
         dr = dt.Rows(0)
         biz = New Mhlw_list
         ' Each column goes through a Utility Null helper instead of being assigned straight from
         ' the row, so database NULLs do not reach the typed properties as DBNull.
         biz.Mhlw_list_id = Utility.NullToZero(dr("Mhlw_list_id"))
         biz.File_name = Utility.NullToString(dr("File_name"))
         biz.Start_date = Utility.NullToDate(dr("Start_date"))
         biz.Import_date = Utility.NullToDate(dr("Import_date"))
         biz.Create_date = Utility.NullToDate(dr("Create_date"))
         biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
         biz.Update_date = Utility.NullToDate(dr("Update_date"))
         biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
         ' Data_state is stored as a number and cast back to Enums.DataState; CType to an enum
         ' does not check the range, so an unknown number still converts.
         biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
         Return biz

      End Function

      ''' <summary>
      ''' Provides a collection containing every Mhlw_list object.
      ''' </summary>
      <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
      Public Shared Function GetAll() As List(Of Mhlw_list)

         ' "All" means every row not marked Deleted; to include deleted rows, call GetByWhere with
         ' an empty string.
         Return Mhlw_listManager.GetByWhere("data_state <> " & Utility.ToSqlValue(Enums.DataState.Deleted))

      End Function

      ''' <summary>
      ''' Provides a collection containing Mhlw_list objects.
      ''' </summary>
      ''' <param name="whereSQL">A where clause used to filter the query.</param>
      <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
      Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Mhlw_list)

         Dim dt As DataTable
         Dim dr As DataRow
         Dim biz As Mhlw_list
         Dim results As List(Of Mhlw_list)

         Dim sql As New StringBuilder()
         sql.Append("SELECT * FROM mhlw_list")

         ' An empty whereSQL drops the WHERE clause and returns every row, deleted ones included;
         ' Nothing fails on .Length, so pass "" instead.
         If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            ' whereSQL is appended verbatim and must be a complete condition without the WHERE
            ' keyword, as GetAll passes "data_state <> " followed by the formatted Deleted value.
            sql.Append(whereSQL)
         End If
         dt = DataHandler.GetDataTable(sql.ToString)
         results = New List(Of Mhlw_list)
         ' No ORDER BY is added, so the list follows whatever order the database returns.
         For Each dr In dt.Rows
            biz = New Mhlw_list
            ' This column mapping is repeated in GetByPrimaryKey and GetTableByWhere, and the same
            ' columns appear in Insert and Update; a schema change has to touch all five.
            biz.Mhlw_list_id = Utility.NullToZero(dr("Mhlw_list_id"))
            biz.File_name = Utility.NullToString(dr("File_name"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.Import_date = Utility.NullToDate(dr("Import_date"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            results.Add(biz)
         Next
         ' When nothing matches, the result is an empty list, not Nothing.
         Return results

      End Function

      ''' <summary>
      ''' Provides a typed DataTable containing every Mhlw_list object.
      ''' </summary>
      <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
      Public Shared Function GetTable() As Mhlw_listTable

         ' Applies the same non-deleted filter as GetAll but returns a typed DataTable, which
         ' suits data binding.
         Return GetTableByWhere("data_state <> " & Utility.ToSqlValue(Enums.DataState.Deleted))

      End Function

      ''' <summary>
      ''' Provides a typed DataTable containing Mhlw_list objects.
      ''' </summary>
      ''' <param name="whereSQL">A where clause used to filter the query.</param>
      <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
      Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Mhlw_listTable

         Dim dt As DataTable
         Dim dr As DataRow
         Dim biz As Mhlw_listRow
         Dim results As Mhlw_listTable

         Dim sql As New StringBuilder()
         sql.Append("SELECT * FROM mhlw_list")

         If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
         End If
         dt = DataHandler.GetDataTable(sql.ToString)
         results = New Mhlw_listTable
         For Each dr In dt.Rows
            ' Each row is filled completely before AddMhlw_listRow places it in results, so the
            ' table only ever holds fully mapped rows.
            biz = results.NewMhlw_listRow
            biz.Mhlw_list_id = Utility.NullToZero(dr("Mhlw_list_id"))
            biz.File_name = Utility.NullToString(dr("File_name"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.Import_date = Utility.NullToDate(dr("Import_date"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            results.AddMhlw_listRow(biz)
         Next
         Return results

      End Function

#End Region

#Region "Insert"

      ''' <summary>
      ''' Inserts a Mhlw_list object.
      ''' </summary>
      <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
      Public Shared Sub Insert(ByVal biz As Models.Mhlw_list)
         ' Validation runs before any SQL is built; a broken object throws
         ' InvalidBusinessObjectException with the broken-rule text, and nothing is written.
         If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
         End If
         Dim sql As New StringBuilder()
         sql.Append("INSERT INTO mhlw_list (")
         ' The column list and the VALUES list must stay in the same order, position by position;
         ' mhlw_list_id is not generated here, so biz must already carry an id, for instance one
         ' from GetNewID.
         sql.Append("mhlw_list_id")
         sql.Append(",file_name")
         sql.Append(",start_date")
         sql.Append(",import_date")
         sql.Append(",create_date")
         sql.Append(",create_user_id")
         sql.Append(",update_date")
         sql.Append(",update_user_id")
         sql.Append(",data_state")
         sql.Append(")")
         sql.Append(" VALUES (")
         sql.Append(Utility.ToSqlValue(biz.Mhlw_list_id))
         sql.Append(", " & Utility.ToSqlValue(biz.File_name))
         sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
         sql.Append(", " & Utility.ToSqlValue(biz.Import_date))
         sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
         sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
         sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
         sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
         sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
         sql.Append(")")
         DataHandler.Insert(sql.ToString)
      End Sub

#End Region

#Region "Update"

      ''' <summary>
      ''' Updates a Mhlw_list object.
      ''' </summary>
      <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
      Public Shared Sub Update(ByVal biz As Models.Mhlw_list)
         If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
         End If
         Dim sql As New StringBuilder()
         sql.Append("UPDATE mhlw_list SET ")
         ' AppendLine puts each assignment on its own line, and the leading commas keep the SET
         ' list valid across those breaks.
         sql.AppendLine(String.Format("file_name = {0}", Utility.ToSqlValue(biz.File_name)))
         sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
         sql.AppendLine(String.Format(", import_date = {0}", Utility.ToSqlValue(biz.Import_date)))
         ' Every column is overwritten from biz, including create_date and create_user_id, so biz
         ' must still hold the original creation values or they are replaced.
         sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
         sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
         sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
         sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
         sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
         ' The key appears only in WHERE and never in SET, so Update cannot change an id; if no
         ' row has this id, the statement changes nothing.
         sql.Append(String.Format(" WHERE mhlw_list_id = {0}", Utility.ToSqlValue(biz.Mhlw_list_id)))
         DataHandler.Update(sql.ToString)
      End Sub

#End Region

#Region "Delete"

      ''' <summary>
      ''' Delete a Mhlw_list object.
      ''' </summary>
      <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
      Public Shared Sub Delete(ByVal mhlw_list_id As Integer)
         ' The row is removed physically, while every read filters on data_state; to soft-delete,
         ' set Data_state to Deleted and call Update.
         Dim sql As New StringBuilder()
         sql.Append("DELETE FROM mhlw_list WHERE ")
         sql.Append(String.Format("mhlw_list_id = {0}", Utility.ToSqlValue(mhlw_list_id)))
         DataHandler.Delete(sql.ToString)
      End Sub

      ''' <summary>
      ''' Delete Mhlw_list objects.
      ''' </summary>
      ''' <param name="whereSQL">A where clause used to filter the query.</param>
      <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
      Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
         Dim sql As New StringBuilder()
         sql.Append("DELETE FROM mhlw_list")
         ' WHERE is always appended here, unlike in the read methods, so whereSQL must be a
         ' non-empty condition for the statement to be complete.
         sql.Append(String.Format(" WHERE {0}", whereSQL))
         DataHandler.Delete(sql.ToString)
      End Sub

#End Region

#Region "Count"

      ''' <summary>
      ''' Returns a count of all Mhlw_list objects.
      ''' </summary>
      Public Shared Function CountAll() As Integer

         ' Counts the same non-deleted rows that GetAll returns, so CountAll matches
         ' GetAll().Count.
         Return CountByWhere("data_state <> " & Utility.ToSqlValue(Enums.DataState.Deleted))

      End Function

      ''' <summary>
      ''' Returns a count of Mhlw_list objects.
      ''' </summary>
      ''' <param name="whereSQL">A where clause used to filter the query.</param>
      Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

         Dim sql As New StringBuilder()
         ' The trailing space plus " WHERE " leaves a double space in the statement, which SQL
         ' ignores.
         sql.Append("SELECT COUNT(*) FROM mhlw_list ")
         If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
         End If
         ' The scalar is converted with CType to Int32; a count above Int32.MaxValue would raise
         ' an OverflowException instead of wrapping.
         Return CType(DataHandler.GetScalar(sql.ToString), Int32)

      End Function

#End Region

#Region "Utility"

      ' The next available number from the identity column.
      Public Shared Function GetNewID() As Integer

         Dim sql As New StringBuilder()
         ' NEXTVAL advances the sequence on every call, so each call uses up a number even if the
         ' insert that follows fails; ids can therefore have gaps, but two calls never get the
         ' same number.
         sql.Append("SELECT NEXTVAL('mhlw_list_mhlw_list_id_seq')")
         Return CType(DataHandler.GetScalar(sql.ToString), Int32)

      End Function

#End Region

   End Class

End Namespace
