Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers

    ''' <summary>
	''' Provides methods that query and save to the [tooth_state] table.
    ''' </summary>
    Public NotInheritable Class Tooth_stateManager

#Region " Primary Key Methods "

        ''' <summary>
        ''' Gets a Tooth_state object by primary key.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal tooth_state_id As Integer) As FENDAZA.Business.Tooth_state
            ' Reads and writes rows of the tooth_state table by building SQL text and passing it
            ' to DataHandler. Reads turn each result row into a Business Tooth_state object or a
            ' Tooth_stateRow, and writes take a Models Tooth_state, which must pass IsValid first.
            ' Reads that take no filter, and the counts, hide rows whose data_state equals
            ' DataState.Deleted, while Delete and DeleteByWhere remove rows outright. GetNewID and
            ' GetNewSEQ supply fresh id and seq values for callers to put on an object before
            ' calling Insert.
            Dim sql As New StringBuilder
            Dim biz As FENDAZA.Business.Tooth_state
            Dim dt As DataTable
            Dim row As DataRow

            ' The data_state filter makes a soft-deleted row look absent, so a caller gets Nothing
            ' for an id that still exists in the table.
            sql.Append("SELECT * FROM tooth_state WHERE ")
            sql.Append(String.Format("tooth_state_id = {0}", Utility.ToSqlValue(tooth_state_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            dt = DataHandler.GetDataTable(sql.ToString())

            ' No match, whether the id is unknown or the row is marked deleted, returns Nothing
            ' rather than throwing. Callers must test for Nothing before using the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' tooth_state_id is expected to be unique, so only the first row is read and any
            ' further rows are ignored.
            row = dt.Rows(0)
            biz = New FENDAZA.Business.Tooth_state

            ' Columns are looked up by name, and ADO.NET falls back to a case-insensitive match,
            ' so "Tooth_state_id" finds the column tooth_state_id. The same column-to-property
            ' mapping is repeated in GetByWhere and GetTableByWhere, so a new column must be added
            ' in all three readers as well as in Insert and Update.
            biz.Tooth_state_id = Utility.NullToZero(row("Tooth_state_id"))
            ' The stored integer is cast straight to the enum, so a value with no matching member
            ' still becomes a ToothStateKbn holding that number.
            biz.Tooth_state_kbn = CType(Utility.NullToZero(row("Tooth_state_kbn")), ToothStateKbn)
            biz.Tooth_state_code = Utility.NullToString(row("Tooth_state_code"))
            biz.Tooth_state_name = Utility.NullToString(row("Tooth_state_name"))
            biz.Seq = Utility.NullToZero(row("Seq"))
            biz.Expire_date = Utility.NullToDate(row("Expire_date"))
            biz.Base_id = Utility.NullToZero(row("Base_id"))
            biz.Create_date = Utility.NullToDate(row("Create_date"))
            biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            biz.Update_date = Utility.NullToDate(row("Update_date"))
            biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

            Return biz
        End Function

#End Region

#Region " Get Methods "

        ''' <summary>
        ''' Gets a collection of Tooth_state objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Tooth_state)
            ' GetAll supplies the deleted-row filter itself, because GetByWhere adds no filter of
            ' its own.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a collection of Tooth_state objects by a specified WHERE clause.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        ''' <returns>A collection object.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Tooth_state)
            Dim sql As New StringBuilder
            Dim dt As DataTable
            Dim list As List(Of FENDAZA.Business.Tooth_state)

            sql.Append("SELECT * FROM tooth_state")

            ' An empty string selects every row, including soft-deleted ones. A Nothing argument
            ' throws on .Length before any query runs.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                ' The clause is appended verbatim after WHERE, so it may carry trailing clauses
                ' such as ORDER BY. GetByValidToothStateKbn relies on this.
                sql.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sql.ToString())
            list = New List(Of FENDAZA.Business.Tooth_state)

            ' Returned objects keep the order the database returns the rows in. No ordering is
            ' added here unless the caller's clause includes one.
            For Each row As DataRow In dt.Rows
                Dim biz As New FENDAZA.Business.Tooth_state

                biz.Tooth_state_id = Utility.NullToZero(row("Tooth_state_id"))
                biz.Tooth_state_kbn = CType(Utility.NullToZero(row("Tooth_state_kbn")), ToothStateKbn)
                biz.Tooth_state_code = Utility.NullToString(row("Tooth_state_code"))
                biz.Tooth_state_name = Utility.NullToString(row("Tooth_state_name"))
                biz.Seq = Utility.NullToZero(row("Seq"))
                biz.Expire_date = Utility.NullToDate(row("Expire_date"))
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

        ''' <summary>
        ''' Gets a collection of Tooth_stateRow objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Tooth_stateTable
            ' GetTable gives the same result set as GetAll, but as rows of a Tooth_stateTable
            ' instead of a list of objects.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Gets a collection of Tooth_stateRow objects by a specified WHERE clause.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        ''' <returns>A collection object.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Tooth_stateTable
            Dim sql As New StringBuilder
            Dim dt As DataTable
            Dim table As Tooth_stateTable

            sql.Append("SELECT * FROM tooth_state")

            ' This follows the same empty-clause rule as GetByWhere: an empty string reads all
            ' rows, including soft-deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            dt = DataHandler.GetDataTable(sql.ToString())
            table = New Tooth_stateTable

            For Each dr As DataRow In dt.Rows
                ' NewTooth_stateRow creates a row shaped for this table. The row only belongs to
                ' the table once AddTooth_stateRow is called at the end of the loop.
                Dim row As Tooth_stateRow = table.NewTooth_stateRow()

                row.Tooth_state_id = Utility.NullToZero(dr("Tooth_state_id"))
                row.Tooth_state_kbn = CType(Utility.NullToZero(dr("Tooth_state_kbn")), ToothStateKbn)
                row.Tooth_state_code = Utility.NullToString(dr("Tooth_state_code"))
                row.Tooth_state_name = Utility.NullToString(dr("Tooth_state_name"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Expire_date = Utility.NullToDate(dr("Expire_date"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

                table.AddTooth_stateRow(row)
            Next

            Return table
        End Function

#End Region

#Region " Insert Methods "

        ''' <summary>
        ''' Creates a new record in the [tooth_state] table.
        ''' </summary>
        ''' <param name="biz">The Tooth_state to save to the database.</param>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Tooth_state)

            ' Validation runs before any SQL is built, so an invalid object throws
            ' InvalidBusinessObjectException carrying the broken-rules text, and nothing reaches
            ' the database.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            ' The column list and the VALUES list below must stay in the same order, since values
            ' are matched to columns by position.
            sql.Append("INSERT INTO tooth_state (")

            sql.Append("tooth_state_id")
            sql.Append(",tooth_state_kbn")
            sql.Append(",tooth_state_code")
            sql.Append(",tooth_state_name")
            sql.Append(",seq")
            sql.Append(",expire_date")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")

            sql.Append(")")
            sql.Append(" VALUES (")

            ' The id is written exactly as the caller set it, and no value is generated here.
            ' GetNewID is the shown source of a fresh id to assign beforehand.
            sql.Append(Utility.ToSqlValue(biz.Tooth_state_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Tooth_state_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Tooth_state_code))
            sql.Append(", " & Utility.ToSqlValue(biz.Tooth_state_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Expire_date))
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

#Region " Update Methods "

        ''' <summary>
        ''' Saves changes to a row of [tooth_state] table.
        ''' </summary>
        ''' <param name="biz">The Tooth_state to save to the database.</param>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Tooth_state)
            ' The same validation gate as Insert applies here, so an invalid object never produces
            ' an UPDATE.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder

            ' Every column except the key is overwritten, including create_date and
            ' create_user_id. The object passed in must therefore carry the original creation
            ' values, or they are replaced.
            sql.Append("UPDATE tooth_state SET ")

            ' AppendLine puts each assignment on its own line. The line breaks are only whitespace
            ' inside the SQL statement.
            sql.AppendLine(String.Format("tooth_state_kbn = {0}", Utility.ToSqlValue(biz.Tooth_state_kbn)))
            sql.AppendLine(String.Format(", tooth_state_code = {0}", Utility.ToSqlValue(biz.Tooth_state_code)))
            sql.AppendLine(String.Format(", tooth_state_name = {0}", Utility.ToSqlValue(biz.Tooth_state_name)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", expire_date = {0}", Utility.ToSqlValue(biz.Expire_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))


            ' The row to change is chosen only by biz.Tooth_state_id. An id that matches no row
            ' updates nothing, and no error is raised here.
            sql.Append(String.Format(" WHERE tooth_state_id = {0}", Utility.ToSqlValue(biz.Tooth_state_id)))

            ' Soft deletion is done through this method by setting Data_state to
            ' DataState.Deleted, which then hides the row from GetAll, GetByPrimaryKey and
            ' CountAll.
            DataHandler.Update(sql.ToString())
        End Sub

#End Region

#Region " Delete Methods "

        ''' <summary>
        ''' Deletes a row from the [tooth_state] table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal tooth_state_id As Integer)
            Dim sql As New StringBuilder

            ' This removes the row physically rather than marking data_state. It also ignores
            ' whether the row was already soft-deleted.
            sql.Append("DELETE FROM tooth_state WHERE ")
            sql.Append(String.Format("tooth_state_id = {0}", Utility.ToSqlValue(tooth_state_id)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Deletes one or more rows from the [tooth_state] table by a specified WHERE clause.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder

            sql.Append("DELETE FROM tooth_state")
            ' Unlike the read methods, the clause is always prefixed with WHERE, with no check for
            ' an empty string.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

#End Region

#Region " Utility Methods "

        ''' <summary>
        ''' Returns the total number of records from the [tooth_state] table.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            ' Counts the same rows that GetAll returns: only those not marked deleted.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Returns the total number of records from the [tooth_state] table.
        ''' </summary>
        ''' <param name="whereSQL">A string representing a WHERE clause in SQL (Microsoft SQL Server) syntax.</param>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder

            sql.Append("SELECT COUNT(*) FROM tooth_state ")

            ' An empty clause counts every row, including soft-deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns a single integer value, which is converted to Integer here.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        ''' <summary>
        ''' Returns a new id from the [tooth_state] table.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder

            ' NEXTVAL advances the tooth_state_tooth_state_id_seq sequence on each call. Ids are
            ' used up even if the caller never inserts, and two callers never receive the same
            ' value.
            sql.Append("SELECT NEXTVAL('tooth_state_tooth_state_id_seq')")

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

#End Region

#Region " Other Get Methods "

        ''' <summary>
        ''' Returns a new seq from the [tooth_state] table.
        ''' </summary>
        Public Shared Function GetNewSEQ() As Integer
            Dim sql As New StringBuilder

            ' Returns one past the highest seq among rows not marked deleted. For example, seqs 1,
            ' 2 and 5 give 6. With no such rows, MAX is NULL, COALESCE turns it into 0, and the
            ' result is 1. The value is read, not reserved, so two callers can get the same
            ' number.
            sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM tooth_state")
            sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        ''' <summary>
        ''' Gets a collection of Tooth_state objects
        ''' </summary>
        ''' <param name="reference_date">基準日</param>
        ''' <param name="tooth_state">歯状態種別</param>
        ''' <returns>A collection object.</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByValidToothStateKbn(ByVal reference_date As Date, _
                                                       ByVal tooth_state As ToothStateKbn _
                                                       ) As List(Of FENDAZA.Business.Tooth_state)
            Dim sql As New StringBuilder

            ' Builds only the clause that follows WHERE. GetByWhere adds the SELECT and the WHERE
            ' keyword.
            sql.Append(String.Format("tooth_state_kbn = {0}", Utility.ToSqlValue(tooth_state)))
            ' A row counts as valid when it has no expire date, or when its expire date is on or
            ' after the reference date. With a reference date of the 10th, a row expiring on the
            ' 10th is included and one expiring on the 9th is left out.
            sql.Append(String.Format(" AND (expire_date IS NULL OR expire_date >= {0})", Utility.ToSqlValue(reference_date)))
            sql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
            ' ORDER BY is appended to the WHERE text. This works because GetByWhere appends the
            ' clause verbatim at the end of the query, so results come back in seq order.
            sql.Append(String.Format(" ORDER BY seq"))

            Return GetByWhere(sql.ToString())
        End Function

#End Region

    End Class

End Namespace
