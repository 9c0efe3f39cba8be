Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Namespace Managers
    ''' <summary>
    ''' Maps the schemamst table to objects by building SQL text and handing it to DataHandler for
    ''' reading, inserting, updating, deleting and counting. The read paths exclude rows whose
    ''' data_state is Deleted, and every mapper converts the same twelve columns through Utility
    ''' null converters, so a column added to the table must be added to each mapper and to Insert
    ''' and Update. GetAll, GetTable and CountAll add that filter and pass it to the matching
    ''' ByWhere method. Callers of GetByWhere, GetTableByWhere, CountByWhere and DeleteByWhere
    ''' supply raw condition text that is put into the statement as written. Delete and
    ''' DeleteByWhere remove rows physically rather than setting data_state.
    ''' </summary>
    Public NotInheritable Class SchemamstManager

#Region " Select Methods "

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal schema_id As Integer) As Business.Schemamst
            ' A row that exists but is marked Deleted is treated the same as a missing key, so the
            ' caller gets Nothing for both.
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM schemamst WHERE ")
            sql.Append(String.Format("schema_id = {0}", Utility.ToSqlValue(schema_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                ' Only the first row is mapped, because schema_id is expected to identify a single
                ' row.
                Dim dr As DataRow = dt.Rows(0)

                Dim biz As New Business.Schemamst
                biz.Schema_id = Utility.NullToZero(dr("Schema_id"))
                biz.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
                biz.Tag = Utility.NullToString(dr("Tag"))
                biz.Label = Utility.NullToString(dr("Label"))
                biz.Schema_tag_id = Utility.NullToZero(dr("Schema_tag_id"))
                biz.Extra_path = Utility.NullToString(dr("Extra_path"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                Return biz
            End If
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Schemamst)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function


        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Schemamst)
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM schemamst")
            ' The text is appended after WHERE unchanged, so it can also carry trailing clauses
            ' such as ORDER BY, which GetValidData relies on.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            ' An empty result gives an empty list, never Nothing.
            Dim col As New List(Of Business.Schemamst)
            for each dr As DataRow in dt.Rows
                Dim biz As New Business.Schemamst
            biz.Schema_id = Utility.NullToZero(dr("Schema_id"))
            biz.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
            biz.Tag = Utility.NullToString(dr("Tag"))
            biz.Label = Utility.NullToString(dr("Label"))
            biz.Schema_tag_id = Utility.NullToZero(dr("Schema_tag_id"))
            biz.Extra_path = Utility.NullToString(dr("Extra_path"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
                col.Add(biz)
            Next
            Return col
        End Function


        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As SchemamstTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As SchemamstTable
            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM schemamst")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim tbl As New SchemamstTable

            For Each dr As DataRow In dt.Rows
                ' NewSchemamstRow only creates a row with the table's schema. The row becomes part
                ' of tbl only through the AddSchemamstRow call below.
                Dim row As SchemamstRow = tbl.NewSchemamstRow
            row.Schema_id = Utility.NullToZero(dr("Schema_id"))
            row.Thumbnail_id = Utility.NullToZero(dr("Thumbnail_id"))
            row.Tag = Utility.NullToString(dr("Tag"))
            row.Label = Utility.NullToString(dr("Label"))
            row.Schema_tag_id = Utility.NullToZero(dr("Schema_tag_id"))
            row.Extra_path = Utility.NullToString(dr("Extra_path"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))
                tbl.AddSchemamstRow(row)
            Next
            Return tbl
        End Function

#End Region

#Region " Insert Methods "

        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Schemamst)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database. The broken-rule text becomes the exception message.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("INSERT INTO schemamst (")
            ' schema_id is written explicitly, so the caller must set it before calling, for
            ' example from GetNewID. The column order here must match the order of the values
            ' appended below.
            sql.Append("schema_id")
            sql.Append(",thumbnail_id")
            sql.Append(",tag")
            sql.Append(",label")
            sql.Append(",schema_tag_id")
            sql.Append(",extra_path")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Schema_id))
sql.Append(", " & Utility.ToSqlValue(biz.Thumbnail_id))
sql.Append(", " & Utility.ToSqlValue(biz.Tag))
sql.Append(", " & Utility.ToSqlValue(biz.Label))
sql.Append(", " & Utility.ToSqlValue(biz.Schema_tag_id))
sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)
        End Sub


#End Region

#Region " Update Methods "

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Schemamst)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE schemamst SET ")
            ' AppendLine puts each assignment on its own line, which is still valid SQL because
            ' whitespace between the SET items does not matter.
            sql.AppendLine(String.Format("thumbnail_id = {0}", Utility.ToSqlValue(biz.Thumbnail_id)))
sql.AppendLine(String.Format(", tag = {0}", Utility.ToSqlValue(biz.Tag)))
sql.AppendLine(String.Format(", label = {0}", Utility.ToSqlValue(biz.Label)))
sql.AppendLine(String.Format(", schema_tag_id = {0}", Utility.ToSqlValue(biz.Schema_tag_id)))
sql.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key is used only in the WHERE clause and is never changed. If no row has that
            ' schema_id, nothing is updated and no error is raised here.
            sql.Append(String.Format(" WHERE schema_id = {0}", Utility.ToSqlValue(biz.Schema_id)))

            DataHandler.Update(sql.ToString)
        End Sub

#End Region

#Region " Delete Methods "

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal schema_id As Integer)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM schemamst WHERE ")
            sql.Append(String.Format("schema_id = {0}", Utility.ToSqlValue(schema_id)))

            DataHandler.Delete(sql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder
            sql.Append("DELETE FROM schemamst")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)
        End Sub

#End Region

#Region " Other Methods "

        ''' <summary>
        ''' Counts the same rows that GetAll returns.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' With an empty whereSQL the count covers every row, including rows marked Deleted. The
        ''' scalar from COUNT(*) is converted with CInt.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder
            sql.Append("SELECT COUNT(*) FROM schemamst ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If
            Return CInt(DataHandler.GetScalar(sql.ToString))
        End Function

        ''' <summary>
        ''' Filters on the literal data_state 0 rather than on the Deleted enum. ORDER BY rides
        ''' inside the where text, so the query becomes "SELECT * FROM schemamst WHERE data_state =
        ''' 0 ORDER BY schema_id".
        ''' </summary>
        Public Shared Function GetValidData() As List(Of Business.Schemamst)
            Dim whereSQL As String = String.Format("data_state = {0} ORDER BY schema_id", 0)
            Return GetByWhere(whereSQL.ToString)
        End Function

        ''' <summary>
        ''' Delegates to Patient_imageManager.GetNewID, so the id supplied for a new schemamst row
        ''' comes from that manager's logic.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Return Patient_imageManager.GetNewID()
        End Function

#End Region


    End Class
End Namespace
