Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
    Public NotInheritable Class Calculate_limitManager
#Region "CRUD Method"
        ''' <summary>
        ''' Looks up one record by its three key columns (master_code, calculate_code, start_date)
        ''' and skips rows whose data_state equals DataState.Deleted. It returns Nothing when no row
        ''' qualifies, so callers must check for Nothing before using the result. The key values
        ''' pass through Utility.ToSqlValue and are written straight into the SQL text.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal master_code As String, ByVal calculate_code As Integer, ByVal start_date As Date) As Calculate_limit
            Dim sb As New StringBuilder()
            ' The clause order matters only in that the first condition follows WHERE directly and
            ' each later one brings its own leading AND.
            sb.Append("SELECT * FROM calculate_limit WHERE ")
            sb.Append(String.Format("master_code = {0}", Utility.ToSqlValue(master_code)))
            sb.Append(String.Format(" AND calculate_code = {0}", Utility.ToSqlValue(calculate_code)))
            sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
            sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

            ' An empty result is the only path that returns Nothing; a lookup that finds no row
            ' does not throw.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is mapped. If the key columns ever match more than one row, the
            ' others are silently ignored.
            Dim dr As DataRow = dt.Rows(0)
            Dim biz As New Calculate_limit()
            ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, and
            ' the same columns are listed in Insert and Update. A new or renamed column must be
            ' changed in all five places, or some paths will drop or misread it.
            biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
            biz.Master_code = Utility.NullToString(dr("Master_code"))
            biz.Master_name = Utility.NullToString(dr("Master_name"))
            biz.Calculate_code = Utility.NullToZero(dr("Calculate_code"))
            biz.Calculate_name = Utility.NullToString(dr("Calculate_name"))
            biz.Calculate_limit = Utility.NullToZero(dr("Calculate_limit"))
            biz.Special_case = Utility.NullToString(dr("Special_case"))
            biz.Other1 = Utility.NullToZero(dr("Other1"))
            biz.Other2 = Utility.NullToZero(dr("Other2"))
            biz.Other3 = Utility.NullToString(dr("Other3"))
            biz.Other4 = Utility.NullToString(dr("Other4"))
            biz.Other5 = Utility.NullToString(dr("Other5"))
            biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
            biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
            biz.Start_date = Utility.NullToDate(dr("Start_date"))
            biz.End_date = Utility.NullToDate(dr("End_date"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))
            Return biz
        End Function

        ''' <summary>
        ''' Get all records
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Calculate_limit)
            ' GetByWhere applies no deletion filter of its own, so GetAll passes one in to hide
            ' rows marked DataState.Deleted.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get data by condition
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Calculate_limit)
            ' whereSQL is appended verbatim after WHERE. An empty string skips the WHERE clause
            ' and returns every row, deleted ones included. Passing Nothing throws a
            ' NullReferenceException on the Length check.
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM calculate_limit")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString())
            Dim bizList As New List(Of Calculate_limit)()

            ' Each result row becomes one new Calculate_limit, in the order the data handler
            ' returns them. The query has no ORDER BY, so that order is not fixed here.
            For Each dr As DataRow In tbl.Rows
                Dim biz As New Calculate_limit()
                biz.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                biz.Master_code = Utility.NullToString(dr("Master_code"))
                biz.Master_name = Utility.NullToString(dr("Master_name"))
                biz.Calculate_code = Utility.NullToZero(dr("Calculate_code"))
                biz.Calculate_name = Utility.NullToString(dr("Calculate_name"))
                biz.Calculate_limit = Utility.NullToZero(dr("Calculate_limit"))
                biz.Special_case = Utility.NullToString(dr("Special_case"))
                biz.Other1 = Utility.NullToZero(dr("Other1"))
                biz.Other2 = Utility.NullToZero(dr("Other2"))
                biz.Other3 = Utility.NullToString(dr("Other3"))
                biz.Other4 = Utility.NullToString(dr("Other4"))
                biz.Other5 = Utility.NullToString(dr("Other5"))
                biz.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                biz.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                biz.Start_date = Utility.NullToDate(dr("Start_date"))
                biz.End_date = Utility.NullToDate(dr("End_date"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                biz.Data_state = Utility.NullToZero(dr("Data_state"))

                bizList.Add(biz)
            Next

            Return bizList
        End Function

#Region "Return Calculate_limitTable"
        ''' <summary>
        ''' Get all records
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Calculate_limitTable
            ' This mirrors GetAll but returns the typed Calculate_limitTable instead of a list,
            ' again filtering out rows marked DataState.Deleted.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Get data by condition
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Calculate_limitTable
            ' The query building and the empty-where rule are the same as in GetByWhere. Only the
            ' target differs: rows go into a typed table rather than business objects.
            Dim sb As New StringBuilder()
            sb.Append("SELECT * FROM calculate_limit")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString())
            Dim ret As New Calculate_limitTable()

            For Each dr As DataRow In tbl.Rows
                ' NewCalculate_limitRow only creates a row that follows the table's schema. The
                ' row becomes part of the returned table only after AddCalculate_limitRow below.
                Dim row As Calculate_limitRow = ret.NewCalculate_limitRow()
                row.Henkou_kbn = Utility.NullToString(dr("Henkou_kbn"))
                row.Master_code = Utility.NullToString(dr("Master_code"))
                row.Master_name = Utility.NullToString(dr("Master_name"))
                row.Calculate_code = Utility.NullToZero(dr("Calculate_code"))
                row.Calculate_name = Utility.NullToString(dr("Calculate_name"))
                row.Calculate_limit = Utility.NullToZero(dr("Calculate_limit"))
                row.Special_case = Utility.NullToString(dr("Special_case"))
                row.Other1 = Utility.NullToZero(dr("Other1"))
                row.Other2 = Utility.NullToZero(dr("Other2"))
                row.Other3 = Utility.NullToString(dr("Other3"))
                row.Other4 = Utility.NullToString(dr("Other4"))
                row.Other5 = Utility.NullToString(dr("Other5"))
                row.Henkou_date = Utility.NullToString(dr("Henkou_date"))
                row.Haishi_date = Utility.NullToString(dr("Haishi_date"))
                row.Start_date = Utility.NullToDate(dr("Start_date"))
                row.End_date = Utility.NullToDate(dr("End_date"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = Utility.NullToZero(dr("Data_state"))

                ret.AddCalculate_limitRow(row)
            Next

            Return ret
        End Function
#End Region

        ''' <summary>
        ''' Insert
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Calculate_limit)
            ' Validation runs before any SQL is built. An invalid object throws
            ' InvalidBusinessObjectException carrying the broken-rules text, and nothing is
            ' written.
            If Not biz.IsValid Then
                Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()))
            End If

            Dim sb As New StringBuilder()
            ' The column list and the VALUES list must stay in the same order, 21 entries each.
            ' Inserting or moving a name in one list without the other would store values in the
            ' wrong columns.
            sb.Append("INSERT INTO calculate_limit (")
            sb.Append("henkou_kbn")
            sb.Append(",master_code")
            sb.Append(",master_name")
            sb.Append(",calculate_code")
            sb.Append(",calculate_name")
            sb.Append(",calculate_limit")
            sb.Append(",special_case")
            sb.Append(",other1")
            sb.Append(",other2")
            sb.Append(",other3")
            sb.Append(",other4")
            sb.Append(",other5")
            sb.Append(",henkou_date")
            sb.Append(",haishi_date")
            sb.Append(",start_date")
            sb.Append(",end_date")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")
            sb.Append(" VALUES (")
            ' The first value has no leading comma; every later value is prefixed with ", " to
            ' match the column list.
            sb.Append(Utility.ToSqlValue(biz.Henkou_kbn))
            sb.Append(", " + Utility.ToSqlValue(biz.Master_code))
            sb.Append(", " + Utility.ToSqlValue(biz.Master_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Calculate_code))
            sb.Append(", " + Utility.ToSqlValue(biz.Calculate_name))
            sb.Append(", " + Utility.ToSqlValue(biz.Calculate_limit))
            sb.Append(", " + Utility.ToSqlValue(biz.Special_case))
            sb.Append(", " + Utility.ToSqlValue(biz.Other1))
            sb.Append(", " + Utility.ToSqlValue(biz.Other2))
            sb.Append(", " + Utility.ToSqlValue(biz.Other3))
            sb.Append(", " + Utility.ToSqlValue(biz.Other4))
            sb.Append(", " + Utility.ToSqlValue(biz.Other5))
            sb.Append(", " + Utility.ToSqlValue(biz.Henkou_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Haishi_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Start_date))
            sb.Append(", " + Utility.ToSqlValue(biz.End_date))
            ' Create and update stamps are taken from the object as given. This method sets no
            ' dates or user ids itself.
            sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sb.Append(")")

            DataHandler.Insert(sb.ToString())
        End Sub

        ''' <summary>
        ''' Update
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Calculate_limit)
            ' The same validity check as Insert guards the update, so a failing object leaves the
            ' stored row untouched.
            If Not biz.IsValid Then
                Throw (New InvalidBusinessObjectException(biz.BrokenRulesList.ToString()))
            End If

            Dim sb As New StringBuilder()
            ' Every non-key column is overwritten with the object's current values. The object
            ' should therefore be fully populated, for example loaded through GetByPrimaryKey
            ' first, or unset fields will replace stored data. This includes create_date and
            ' create_user_id.
            sb.Append("UPDATE calculate_limit SET ")
            ' AppendLine puts a line break after each assignment. That is only whitespace in the
            ' SQL; the leading commas keep the SET list well formed.
            sb.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
            sb.AppendLine(String.Format(", master_name = {0}", Utility.ToSqlValue(biz.Master_name)))
            sb.AppendLine(String.Format(", calculate_name = {0}", Utility.ToSqlValue(biz.Calculate_name)))
            sb.AppendLine(String.Format(", calculate_limit = {0}", Utility.ToSqlValue(biz.Calculate_limit)))
            sb.AppendLine(String.Format(", special_case = {0}", Utility.ToSqlValue(biz.Special_case)))
            sb.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
            sb.AppendLine(String.Format(", other2 = {0}", Utility.ToSqlValue(biz.Other2)))
            sb.AppendLine(String.Format(", other3 = {0}", Utility.ToSqlValue(biz.Other3)))
            sb.AppendLine(String.Format(", other4 = {0}", Utility.ToSqlValue(biz.Other4)))
            sb.AppendLine(String.Format(", other5 = {0}", Utility.ToSqlValue(biz.Other5)))
            sb.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
            sb.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
            sb.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
            sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' master_code, calculate_code and start_date appear only in the WHERE clause, so
            ' Update cannot change a record's key. Changing a key means deleting the old row and
            ' inserting a new one. There is no data_state condition, so rows marked
            ' DataState.Deleted can still be updated.
            sb.Append(String.Format(" WHERE master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
            sb.Append(String.Format(" AND calculate_code = {0}", Utility.ToSqlValue(biz.Calculate_code)))
            sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(biz.Start_date)))

            DataHandler.Update(sb.ToString())
        End Sub

        ''' <summary>
        ''' Delete
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal master_code As String, ByVal calculate_code As Integer, ByVal start_date As Date)
            ' This issues a real DELETE on the three key columns, whatever the row's data_state.
            ' To hide a row from GetAll, GetTable and CountAll instead, set Data_state to
            ' DataState.Deleted and call Update.
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM calculate_limit WHERE ")
            sb.Append(String.Format("master_code = {0}", Utility.ToSqlValue(master_code)))
            sb.Append(String.Format(" AND calculate_code = {0}", Utility.ToSqlValue(calculate_code)))
            sb.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))

            DataHandler.Delete(sb.ToString())
        End Sub

        ''' <summary>
        ''' Delete by condition
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sb As New StringBuilder()
            sb.Append("DELETE FROM calculate_limit")
            ' Unlike GetByWhere, there is no empty-string branch; WHERE is always prepended, so
            ' whereSQL must hold a condition.
            sb.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sb.ToString())
        End Sub
#End Region

#Region "Other method"
        ''' <summary>
        ''' Count all records
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts only rows not marked DataState.Deleted, matching what GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Count records by condition
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sb As New StringBuilder()
            ' The count is got by loading every matching row and reading Rows.Count, so the work
            ' grows with the number of matches. An empty whereSQL counts the whole table.
            sb.Append("SELECT * FROM calculate_limit ")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString())
            Return tbl.Rows.Count
        End Function
#End Region

        ''' <summary>
        ''' Finds the record for a code and calculate_code whose start_date to end_date period
        ''' contains reference_date, with both ends inclusive. For example, a row starting on day 1
        ''' and ending on day 10 matches reference dates 1 through 10, but not day 11.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByValidCode(ByVal code As String, ByVal calculate_code As String, ByVal reference_date As Date) As Calculate_limit
            Dim whereSQL As New StringBuilder()
            whereSQL.Append(String.Format("master_code = {0}", Utility.ToSqlValue(code)))
            whereSQL.Append(String.Format(" AND calculate_code = {0}", Utility.ToSqlValue(calculate_code)))
            whereSQL.Append(String.Format(" AND start_date <= {0}", Utility.ToSqlValue(reference_date)))
            whereSQL.Append(String.Format(" AND end_date >= {0}", Utility.ToSqlValue(reference_date)))
            whereSQL.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))

            ' The conditions are built here and passed to GetByWhere, so the result goes through
            ' the same row mapping as the other list reads.
            Dim coll As List(Of Calculate_limit) = GetByWhere(whereSQL.ToString())

            ' If several rows have periods covering reference_date, the first one GetByWhere
            ' returns is used. With no ORDER BY, which one that is is not fixed by this query.
            If (coll.Count > 0) Then
                Return coll(0)
            End If

            ' Nothing means no current record exists for that code and date.
            Return Nothing
        End Function
    End Class
End Namespace
