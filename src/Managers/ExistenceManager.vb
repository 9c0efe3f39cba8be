' Reads and writes rows of the existence table by building SQL text with StringBuilder, handing it
' to DataHandler, and mapping each result column onto a Business.Existence object or an
' ExistenceTable row. The methods that take whereSQL do the real work. GetAll, GetTable and
' CountAll only pass them a data_state filter that hides rows marked DataState.Deleted, and
' GetByPrimaryKey adds the same filter to its key lookup. Insert and Update take a
' Models.Existence and reject it before any SQL is built if it fails IsValid. Insert expects the
' caller to have set existence_id already, for example from GetNewID. Every value placed into SQL
' goes through ToSqlValue, except the whereSQL fragments, which are appended as given.
Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Managers
    ''' <summary>
    ''' All members are Shared and keep no state, so each method makes its own DataHandler call and
    ''' nothing is cached between calls.
    ''' </summary>
    Public NotInheritable Class ExistenceManager

        ''' <summary>
        ''' The constructor is empty; because every method is Shared, callers never need an
        ''' instance.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Existenceオブジェクトを1件取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal existence_id As Integer) As Business.Existence

            ' Both the key and the deleted-state filter go through ToSqlValue. A row that exists
            ' but is marked Deleted is therefore treated the same as a missing one.
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM existence WHERE ")
            sb.Append(String.Format("existence_id = {0}", ToSqlValue(existence_id)))
            sb.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString)

            ' No match is signalled by Nothing, not by an empty object, so callers must check for
            ' it before reading any property.
            If tbl.Rows.Count = 0 Then
                ' データなし
                Return Nothing
            End If

            ' Only the first row is mapped; any further rows with the same existence_id are
            ' ignored.
            Dim row As DataRow = tbl.Rows(0)

            Dim biz As New Business.Existence

            ' Each column is converted by the NullTo helper that matches the property's type
            ' rather than assigned directly. Henkou_date and Haishi_date are read as strings,
            ' while the other date columns use NullToDate. This mapping is repeated in GetByWhere
            ' and GetTableByWhere, so a new column must be added in all three places.
            biz.Existence_id = NullToZero(row("Existence_id"))
            biz.Henkou_kbn = NullToString(row("Henkou_kbn"))
            biz.Master_code1 = NullToString(row("Master_code1"))
            biz.Master_name1 = NullToString(row("Master_name1"))
            biz.Check_code = NullToString(row("Check_code"))
            biz.Check_name = NullToString(row("Check_name"))
            biz.Other1 = NullToString(row("Other1"))
            biz.Henkou_date = NullToString(row("Henkou_date"))
            biz.Haishi_date = NullToString(row("Haishi_date"))
            biz.Start_date = NullToDate(row("Start_date"))
            biz.End_date = NullToDate(row("End_date"))
            biz.Create_date = NullToDate(row("Create_date"))
            biz.Create_user_id = NullToZero(row("Create_user_id"))
            biz.Update_date = NullToDate(row("Update_date"))
            biz.Update_user_id = NullToZero(row("Update_user_id"))
            biz.Data_state = NullToZero(row("Data_state"))

            Return biz

        End Function

        ''' <summary>
        ''' Existenceオブジェクトをすべて取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.Existence)

            ' The soft-delete filter is passed as the whole WHERE clause, because GetByWhere adds
            ' no data_state condition of its own. Direct callers of GetByWhere must include one if
            ' deleted rows should stay hidden.
            Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' 指定した条件に合致するExistenceオブジェクトを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Existence)

            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM existence")
            ' An empty whereSQL gives an unfiltered SELECT that also returns Deleted rows, and
            ' Nothing throws at .Length. Example: "master_code1 = 'A'" becomes SELECT * FROM
            ' existence WHERE master_code1 = 'A'.
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString)

            ' When no rows match, the result is an empty list, never Nothing.
            Dim list As New List(Of Business.Existence)
            For Each row As DataRow In tbl.Rows
                Dim biz As New Business.Existence

                biz.Existence_id = NullToZero(row("Existence_id"))
                biz.Henkou_kbn = NullToString(row("Henkou_kbn"))
                biz.Master_code1 = NullToString(row("Master_code1"))
                biz.Master_name1 = NullToString(row("Master_name1"))
                biz.Check_code = NullToString(row("Check_code"))
                biz.Check_name = NullToString(row("Check_name"))
                biz.Other1 = NullToString(row("Other1"))
                biz.Henkou_date = NullToString(row("Henkou_date"))
                biz.Haishi_date = NullToString(row("Haishi_date"))
                biz.Start_date = NullToDate(row("Start_date"))
                biz.End_date = NullToDate(row("End_date"))
                biz.Create_date = NullToDate(row("Create_date"))
                biz.Create_user_id = NullToZero(row("Create_user_id"))
                biz.Update_date = NullToDate(row("Update_date"))
                biz.Update_user_id = NullToZero(row("Update_user_id"))
                biz.Data_state = NullToZero(row("Data_state"))

                list.Add(biz)
            Next

            Return list

        End Function

        ''' <summary>
        ''' ExistenceオブジェクトのDataTableを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As ExistenceTable

            ' Uses the same filter as GetAll but returns the typed ExistenceTable instead of a
            ' list.
            Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' 指定した条件に合致するExistenceオブジェクトのDataTableを取得します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As ExistenceTable

            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM existence")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString)

            ' Rows are created with NewExistenceRow so they carry the typed table's columns. They
            ' only become part of the table when AddExistenceRow runs at the end of each loop
            ' pass.
            Dim existencetable As New ExistenceTable
            For Each row As DataRow In tbl.Rows
                Dim existencerow As ExistenceRow = existencetable.NewExistenceRow

                existencerow.Existence_id = NullToZero(row("Existence_id"))
                existencerow.Henkou_kbn = NullToString(row("Henkou_kbn"))
                existencerow.Master_code1 = NullToString(row("Master_code1"))
                existencerow.Master_name1 = NullToString(row("Master_name1"))
                existencerow.Check_code = NullToString(row("Check_code"))
                existencerow.Check_name = NullToString(row("Check_name"))
                existencerow.Other1 = NullToString(row("Other1"))
                existencerow.Henkou_date = NullToString(row("Henkou_date"))
                existencerow.Haishi_date = NullToString(row("Haishi_date"))
                existencerow.Start_date = NullToDate(row("Start_date"))
                existencerow.End_date = NullToDate(row("End_date"))
                existencerow.Create_date = NullToDate(row("Create_date"))
                existencerow.Create_user_id = NullToZero(row("Create_user_id"))
                existencerow.Update_date = NullToDate(row("Update_date"))
                existencerow.Update_user_id = NullToZero(row("Update_user_id"))
                existencerow.Data_state = NullToZero(row("Data_state"))

                existencetable.AddExistenceRow(existencerow)
            Next

            Return existencetable

        End Function

        ''' <summary>
        ''' ExistenceオブジェクトをDBに挿入します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Existence)

            ' Validation runs before any SQL is built, so an invalid object never reaches
            ' DataHandler. The exception message is the text of its broken rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' existence_id is written explicitly, so it must be set beforehand, for example from
            ' GetNewID. The column list and the VALUES list hold sixteen entries each and must
            ' stay in the same order, or values land in the wrong columns.
            Dim sb As New StringBuilder
            sb.Append("INSERT INTO existence (")
            sb.Append("existence_id")
            sb.Append(",henkou_kbn")
            sb.Append(",master_code1")
            sb.Append(",master_name1")
            sb.Append(",check_code")
            sb.Append(",check_name")
            sb.Append(",other1")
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
            sb.Append(ToSqlValue(biz.Existence_id))
            sb.Append(", " + ToSqlValue(biz.Henkou_kbn))
            sb.Append(", " + ToSqlValue(biz.Master_code1))
            sb.Append(", " + ToSqlValue(biz.Master_name1))
            sb.Append(", " + ToSqlValue(biz.Check_code))
            sb.Append(", " + ToSqlValue(biz.Check_name))
            sb.Append(", " + ToSqlValue(biz.Other1))
            sb.Append(", " + ToSqlValue(biz.Henkou_date))
            sb.Append(", " + ToSqlValue(biz.Haishi_date))
            sb.Append(", " + ToSqlValue(biz.Start_date))
            sb.Append(", " + ToSqlValue(biz.End_date))
            sb.Append(", " + ToSqlValue(biz.Create_date))
            sb.Append(", " + ToSqlValue(biz.Create_user_id))
            sb.Append(", " + ToSqlValue(biz.Update_date))
            sb.Append(", " + ToSqlValue(biz.Update_user_id))
            sb.Append(", " + ToSqlValue(biz.Data_state))
            sb.Append(")")

            DataHandler.Insert(sb.ToString)

        End Sub

        ''' <summary>
        ''' ExistenceオブジェクトをDBに更新します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Existence)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            ' Each assignment is written with AppendLine, so the statement spans several lines,
            ' which SQL treats as plain whitespace. create_date and create_user_id are overwritten
            ' as well, so the object passed in must still hold the original creation values.
            Dim sb As New StringBuilder
            sb.Append("UPDATE existence SET ")
            sb.AppendLine(String.Format("henkou_kbn = {0}", ToSqlValue(biz.Henkou_kbn)))
            sb.AppendLine(String.Format(", master_code1 = {0}", ToSqlValue(biz.Master_code1)))
            sb.AppendLine(String.Format(", master_name1 = {0}", ToSqlValue(biz.Master_name1)))
            sb.AppendLine(String.Format(", check_code = {0}", ToSqlValue(biz.Check_code)))
            sb.AppendLine(String.Format(", check_name = {0}", ToSqlValue(biz.Check_name)))
            sb.AppendLine(String.Format(", other1 = {0}", ToSqlValue(biz.Other1)))
            sb.AppendLine(String.Format(", henkou_date = {0}", ToSqlValue(biz.Henkou_date)))
            sb.AppendLine(String.Format(", haishi_date = {0}", ToSqlValue(biz.Haishi_date)))
            sb.AppendLine(String.Format(", start_date = {0}", ToSqlValue(biz.Start_date)))
            sb.AppendLine(String.Format(", end_date = {0}", ToSqlValue(biz.End_date)))
            sb.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
            sb.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
            ' The row is matched on existence_id alone, with no data_state condition, so a row
            ' marked Deleted can still be updated. existence_id itself is never in the SET list.
            sb.Append(String.Format(" WHERE existence_id = {0}", ToSqlValue(biz.Existence_id)))

            DataHandler.Update(sb.ToString)

        End Sub

        ''' <summary>
        ''' DBから該当する1件のExistenceオブジェクトを削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal existence_id As Integer)

            ' The row is removed outright rather than having its data_state set to Deleted.
            ' Afterwards it is gone from every query here, including the whereSQL variants that
            ' would otherwise still return it.
            Dim sb As New StringBuilder
            sb.Append("DELETE FROM existence WHERE ")
            sb.Append(String.Format("existence_id = {0}", ToSqlValue(existence_id)))

            DataHandler.Delete(sb.ToString)

        End Sub

        ''' <summary>
        ''' 指定した条件に合致するExistenceオブジェクトをDBから削除します。
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' Unlike the select variants, this method does not check whereSQL's length and always
            ' writes the WHERE keyword, so the caller must supply a condition.
            Dim sb As New StringBuilder
            sb.Append("DELETE FROM existence")
            sb.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sb.ToString)

        End Sub

        ''' <summary>
        ''' Existenceオブジェクトの総数を取得します。
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' Uses the same Deleted filter as GetAll, so CountAll equals the length of the list
            ' GetAll returns at the same moment.
            Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' 指定した条件に合致するExistenceオブジェクトの総数を取得します。
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' The count comes from fetching every matching row and reading Rows.Count, not from
            ' COUNT(*), so the cost grows with the number of matching rows. The trailing space in
            ' the FROM text followed by " WHERE " only produces a double space.
            Dim sb As New StringBuilder
            sb.Append("SELECT * FROM existence ")
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If
            Dim tbl As DataTable = DataHandler.GetDataTable(sb.ToString)
            Return tbl.Rows.Count

        End Function

        ''' <summary>
        ''' Existenceオブジェクトの新しいID値を取得します。
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            ' NEXTVAL advances the existence_existence_id_seq sequence on every call. Each call
            ' therefore returns a new number even if the matching Insert never runs, which can
            ' leave gaps. The scalar result is converted with CInt.
            Dim sb As New StringBuilder
            sb.Append("SELECT NEXTVAL('existence_existence_id_seq')")
            Return CInt(DataHandler.GetScalar(sb.ToString))

        End Function

    End Class
End Namespace
