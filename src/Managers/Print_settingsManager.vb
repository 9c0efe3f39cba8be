#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

#End Region

Namespace Managers

    ''' <summary>
    ''' Static data access for the print_settings table. The DataObjectMethod attributes let
    ''' data-source designers list these methods; True marks the default insert, update and delete.
    ''' </summary>
    Public NotInheritable Class Print_settingsManager

        ''' <summary>
        ''' Reads one record by id and hides soft-deleted rows. The same column-to-property mapping
        ''' is repeated in GetByWhere and GetTableByWhere, so a new column must be added in all
        ''' three places.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal print_settings_id As Integer) As Print_settings
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM print_settings WHERE ")
            ' The id is turned into a SQL literal by Utility.ToSqlValue and placed straight into
            ' the statement text; no command parameters are used anywhere in this class.
            sb.Append(String.Format("print_settings_id = {0}", Utility.ToSqlValue(print_settings_id)))
            ' Rows whose data_state equals DataState.Deleted are excluded. Every method here that
            ' reads rows by a fixed rule applies this same filter.
            sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)

            ' No row means the id is absent or the record is soft-deleted; both give Nothing, not
            ' an exception.
            If dt.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read. Print_settings_id is matched for equality, so more than
            ' one row would need duplicate ids in the table.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Print_settings()
            ' Null columns become zero, False or the NullToDate default, so a null cannot be told
            ' apart from a stored zero or False.
            biz.Print_settings_id = Utility.NullToZero(dr("Print_settings_id"))
            ' Print_app_kbn is the column that GetByPrintAppKbn searches on.
            biz.Print_app_kbn = Utility.NullToZero(dr("Print_app_kbn"))
            biz.Font_size = Utility.NullToZero(dr("Font_size"))
            biz.Grid_size_is_font_flag = Utility.NullToBool(dr("Grid_size_is_font_flag"))
            biz.All_preview_flag = Utility.NullToBool(dr("All_preview_flag"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            ' NullToDate gives a default for null dates. Update writes Create_date back from the
            ' object, so that default would be stored if the object is saved unchanged.
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state is mapped like any other number, so a caller can change it and save it
            ' through Update.
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            Return biz
        End Function
        ''' <summary>
        ''' GetAll is GetByWhere with only the soft-delete filter. It returns an empty list, never
        ''' Nothing, when no rows match.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Print_settings)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function


        ''' <summary>
        ''' whereSQL is appended as raw SQL after WHERE and is not checked. For example, "font_size
        ''' &gt; 10" gives SELECT * FROM print_settings WHERE font_size &gt; 10. Unlike GetAll, no
        ''' data_state filter is added here, so callers must include it themselves.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Print_settings)
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM print_settings")

            ' An empty string leaves the WHERE out and returns every row, soft-deleted ones
            ' included. Nothing is not accepted, because reading Length on it throws.
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
            Dim list As New List(Of Print_settings)

            ' One new object is built per row in result order. Since no ORDER BY is sent, that
            ' order is whatever the database returns.
            For Each dr As DataRow In dt.Rows
                Dim biz As New Print_settings
                biz.Print_settings_id = Utility.NullToZero(dr("Print_settings_id"))
                biz.Print_app_kbn = Utility.NullToZero(dr("Print_app_kbn"))
                biz.Font_size = Utility.NullToZero(dr("Font_size"))
                biz.Grid_size_is_font_flag = Utility.NullToBool(dr("Grid_size_is_font_flag"))
                biz.All_preview_flag = Utility.NullToBool(dr("All_preview_flag"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))
                list.Add(biz)
            Next

            Return list
        End Function

        ''' <summary>
        ''' GetTable gives the same rows as GetAll, but as a typed Print_settingsTable instead of a
        ''' list of objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Print_settingsTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function


        ''' <summary>
        ''' This builds the same query as GetByWhere and follows the same whereSQL rules: an empty
        ''' string drops the filter, and the text is appended as is.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Print_settingsTable
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM print_settings")

            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString)
            Dim table As New Print_settingsTable
            Dim dr As Print_settingsRow

            For Each rs As DataRow In dt.Rows
                ' Each row is created by the table and filled before it is added. That way the new
                ' row takes the table's schema.
                dr = table.NewPrint_settingsRow()
                dr.Print_settings_id = Utility.NullToZero(rs("Print_settings_id"))
                dr.Print_app_kbn = Utility.NullToZero(rs("Print_app_kbn"))
                dr.Font_size = Utility.NullToZero(rs("Font_size"))
                dr.Grid_size_is_font_flag = Utility.NullToBool(rs("Grid_size_is_font_flag"))
                dr.All_preview_flag = Utility.NullToBool(rs("All_preview_flag"))
                dr.Base_id = Utility.NullToZero(rs("Base_id"))
                dr.Create_date = Utility.NullToDate(rs("Create_date"))
                dr.Create_user_id = Utility.NullToZero(rs("Create_user_id"))
                dr.Update_date = Utility.NullToDate(rs("Update_date"))
                dr.Update_user_id = Utility.NullToZero(rs("Update_user_id"))
                dr.Data_state = Utility.NullToZero(rs("Data_state"))
                ' A row is added only after all of its columns are set, so the table never holds a
                ' half-filled row.
                table.AddPrint_settingsRow(dr)
            Next

            Return table
        End Function

        ''' <summary>
        ''' Insert writes every column from biz, create and update audit fields included. Nothing is
        ''' filled in here, so the caller sets the dates and user ids.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Print_settings)

            ' Validation runs before any SQL is built, so an invalid object throws with its broken
            ' rules and the database is not touched.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sb As New StringBuilder
            sb.Append("INSERT INTO print_settings (")
            ' The id is taken from biz rather than generated here, so the caller sets it first,
            ' for example from GetNewID.
            sb.Append("print_settings_id")
            sb.Append(",print_app_kbn")
            sb.Append(",font_size")
            sb.Append(",grid_size_is_font_flag")
            sb.Append(",all_preview_flag")
            sb.Append(",base_id")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")
            sb.Append(" VALUES (")
            ' The VALUES list has to stay in the same order as the column list above it. Adding a
            ' column means adding it at the same position in both.
            sb.Append(Utility.ToSqlValue(biz.Print_settings_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Print_app_kbn))
            sb.Append(", " & Utility.ToSqlValue(biz.Font_size))
            sb.Append(", " & Utility.ToSqlValue(biz.Grid_size_is_font_flag))
            sb.Append(", " & Utility.ToSqlValue(biz.All_preview_flag))
            sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sb.Append(")")

            ' The statement goes to DataHandler.Insert as built. A duplicate print_settings_id
            ' would be rejected by the database, not checked here.
            DataHandler.Insert(sb.ToString)
        End Sub

        ''' <summary>
        ''' Update runs the same IsValid check as Insert before it builds any SQL. It overwrites
        ''' every column except the id, which only picks the row.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Print_settings)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sb As New StringBuilder
            sb.Append("UPDATE print_settings SET ")
            ' AppendLine puts a line break after each assignment. SQL treats that break as
            ' whitespace, and the leading commas keep the SET list well formed.
            sb.AppendLine(String.Format("print_app_kbn = {0}", Utility.ToSqlValue(biz.Print_app_kbn)))
            sb.AppendLine(String.Format(", font_size = {0}", Utility.ToSqlValue(biz.Font_size)))
            sb.AppendLine(String.Format(", grid_size_is_font_flag = {0}", Utility.ToSqlValue(biz.Grid_size_is_font_flag)))
            sb.AppendLine(String.Format(", all_preview_flag = {0}", Utility.ToSqlValue(biz.All_preview_flag)))
            sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' The create columns are rewritten from biz as well, so biz must carry the values read
            ' from the row, or the original creator and date are lost.
            sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched on id alone, without the data_state filter the reads use, so a
            ' soft-deleted row is still updated.
            sb.Append(String.Format(" WHERE print_settings_id = {0}", Utility.ToSqlValue(biz.Print_settings_id)))

            ' If no row has this id, the UPDATE changes nothing. No check is made here for how
            ' many rows were affected.
            DataHandler.Update(sb.ToString)
        End Sub

        ''' <summary>
        ''' Delete removes the row itself, not just its data_state. Setting Data_state to
        ''' DataState.Deleted and calling Update instead hides the row from all of the filtered
        ''' reads while keeping it in the table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal print_settings_id As Integer)
            Dim sb As New StringBuilder
            sb.Append("DELETE FROM print_settings WHERE ")
            sb.Append(String.Format("print_settings_id = {0}", Utility.ToSqlValue(print_settings_id)))

            ' This is the hard delete that the default Delete attribute points designers to.
            DataHandler.Delete(sb.ToString)
        End Sub


        ''' <summary>
        ''' Like Delete, this removes rows for good, and it applies no data_state filter of its own.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sb As New StringBuilder
            sb.Append("DELETE FROM print_settings")
            ' Unlike the read and count helpers, WHERE is always added here, so callers must pass
            ' a condition.
            sb.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sb.ToString)
        End Sub

        ''' <summary>
        ''' CountAll counts only rows that are not soft-deleted, so it matches the number of items
        ''' GetAll returns.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' An empty whereSQL counts every row, soft-deleted ones included.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sb As New StringBuilder
            sb.Append("SELECT COUNT(*) FROM print_settings ")

            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ' The COUNT(*) result comes back through DataHandler.GetScalar and is returned as the
            ' function's Integer.
            Return DataHandler.GetScalar(sb.ToString)
        End Function

        ''' <summary>
        ''' GetNewID gives the id that Insert expects to find already set on biz. The caller sets
        ''' biz.Print_settings_id before calling Insert.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sb As New StringBuilder
            ' The sequence advances on every call, so an id fetched but never inserted is skipped
            ' for good.
            sb.Append("SELECT NEXTVAL('print_settings_print_settings_id_seq')")
            Return DataHandler.GetScalar(sb.ToString)
        End Function

        ''' <summary>
        ''' This returns the first row that is not soft-deleted for one print_app_kbn value, or
        ''' Nothing when none match.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrintAppKbn(ByVal print_app_kbn As FENDAZA.Common.Enums.PrintAppKbn) As Print_settings
            Dim whereSql As New Text.StringBuilder
            ' The enum value is turned into a SQL literal through Utility.ToSqlValue, the same way
            ' the ids are handled in the other methods.
            whereSql.Append(String.Format("print_app_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(print_app_kbn)))
            whereSql.Append(String.Format(" AND data_state <> '{0}'", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

            ' The rows pass through GetByWhere, so they get the same null-to-default mapping as
            ' every other read.
            Dim list As List(Of FENDAZA.Business.Print_settings) = GetByWhere(whereSql.ToString)

            ' GetByWhere returns an empty list when nothing matches, and that case gives Nothing
            ' here instead of an exception.
            If list Is Nothing OrElse list.Count = 0 Then Return Nothing

            ' With no ORDER BY, the row returned is not fixed when several rows share this
            ' print_app_kbn.
            Return list(0)
        End Function

    End Class

End Namespace
