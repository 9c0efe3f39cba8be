Imports FENDAZA.Business
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers

    ''' <summary>
    ''' Data access for the estimation_exam table, whose rows are keyed by the pair estimation_id
    ''' and seq; every member is Shared and builds a SQL string that is passed to DataHandler.
    ''' </summary>
    Public NotInheritable Class Estimation_examManager

        ''' <summary>
        ''' Returns the single non-deleted row for the composite key, or Nothing. The
        ''' DataObjectMethod attribute lets designer data-source controls list this as a Select
        ''' method; False means it is not the default one.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(estimation_id As Integer, seq As Integer) As Business.Estimation_exam
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM estimation_exam WHERE ")
            sql.Append(String.Format("estimation_id = {0}", Utility.ToSqlValue(estimation_id)))
            sql.Append(String.Format(" AND seq = {0}", Utility.ToSqlValue(seq)))
            ' Rows whose data_state equals DataState.Deleted are treated as missing, so a
            ' soft-deleted key returns Nothing here even though the row still exists.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' Callers must check for Nothing: an unknown key and a deleted key both end here.
            If table.Rows.Count = 0 Then Return Nothing

            ' Only the first row is read; any further rows matching the key are ignored.
            Dim row As DataRow = table.Rows(0)
            Dim item As New Business.Estimation_exam()


            ' The column-to-property mapping is written out three times, here, in GetByWhere and
            ' in GetTableByWhere, so a new column has to be added in all three places.
            item.Estimation_id = Utility.NullToZero(row.Item("Estimation_id"))
            item.Seq = Utility.NullToZero(row.Item("Seq"))
            item.Institution_id = Utility.NullToZero(row.Item("Institution_id"))
            item.Payee = Utility.NullToZero(row.Item("Payee"))
            item.Amount_total = Utility.NullToZeroD(row.Item("Amount_total"))
            item.Base_id = Utility.NullToZero(row.Item("Base_id"))
            item.Create_date = Utility.NullToDate(row.Item("Create_date"))
            item.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
            item.Update_date = Utility.NullToDate(row.Item("Update_date"))
            item.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
            item.Data_state = Utility.NullToZero(row.Item("Data_state"))

            Return item

        End Function

        ''' <summary>
        ''' Non-deleted rows as objects; it delegates to GetByWhere with the data_state filter
        ''' already filled in.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Business.Estimation_exam)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' The caller's text is appended after WHERE without change, so it must be a complete SQL
        ''' condition using the table's column names. An empty string selects every row,
        ''' soft-deleted ones included. Nothing fails at whereSQL.Length.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Estimation_exam)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM estimation_exam")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim list As New List(Of Business.Estimation_exam)()

            ' One object is built per row, in the order the database returns them, since no ORDER
            ' BY is added.
            For Each row As DataRow In table.Rows
                Dim item As New Business.Estimation_exam()

                item.Estimation_id = Utility.NullToZero(row.Item("Estimation_id"))
                item.Seq = Utility.NullToZero(row.Item("Seq"))
                item.Institution_id = Utility.NullToZero(row.Item("Institution_id"))
                item.Payee = Utility.NullToZero(row.Item("Payee"))
                item.Amount_total = Utility.NullToZeroD(row.Item("Amount_total"))
                item.Base_id = Utility.NullToZero(row.Item("Base_id"))
                item.Create_date = Utility.NullToDate(row.Item("Create_date"))
                item.Create_user_id = Utility.NullToZero(row.Item("Create_user_id"))
                item.Update_date = Utility.NullToDate(row.Item("Update_date"))
                item.Update_user_id = Utility.NullToZero(row.Item("Update_user_id"))
                item.Data_state = Utility.NullToZero(row.Item("Data_state"))

                list.Add(item)
            Next

            Return list
        End Function

        ''' <summary>
        ''' Same filter as GetAll, but the result comes back as the typed Estimation_examTable
        ''' instead of a list.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Estimation_examTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Runs the same query shape as GetByWhere, with the same empty-string rule, and copies
        ''' each row into a typed table.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Estimation_examTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM estimation_exam")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dataTable As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim table As New Estimation_examTable()

            For Each dataRow As DataRow In dataTable.Rows

                ' NewEstimation_examRow gives a row with the typed table's schema. It belongs to
                ' the table only after AddEstimation_examRow further down.
                Dim row As Estimation_examRow = table.NewEstimation_examRow()

                row.Estimation_id = Utility.NullToZero(dataRow.Item("Estimation_id"))
                row.Seq = Utility.NullToZero(dataRow.Item("Seq"))
                row.Institution_id = Utility.NullToZero(dataRow.Item("Institution_id"))
                row.Payee = Utility.NullToZero(dataRow.Item("Payee"))
                row.Amount_total = Utility.NullToZeroD(dataRow.Item("Amount_total"))
                row.Base_id = Utility.NullToZero(dataRow.Item("Base_id"))
                row.Create_date = Utility.NullToDate(dataRow.Item("Create_date"))
                row.Create_user_id = Utility.NullToZero(dataRow.Item("Create_user_id"))
                row.Update_date = Utility.NullToDate(dataRow.Item("Update_date"))
                row.Update_user_id = Utility.NullToZero(dataRow.Item("Update_user_id"))
                row.Data_state = Utility.NullToZero(dataRow.Item("Data_state"))

                table.AddEstimation_examRow(row)
            Next

            Return table
        End Function

        ''' <summary>
        ''' True marks this as the default Insert method for data-source controls. The caller
        ''' supplies every value, including both key parts; GetNewID is not called here.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Estimation_exam)

            ' Validation runs before any SQL is built, so a model with broken rules never reaches
            ' the database, and the exception text carries BrokenRulesList.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("INSERT INTO estimation_exam (")
            sql.Append("estimation_id")
            sql.Append(",seq")
            sql.Append(",institution_id")
            sql.Append(",payee")
            sql.Append(",amount_total")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The values must stay in the same order as the column list above. Eleven columns and
            ' eleven values; moving one without the other shifts data into the wrong columns.
            sql.Append(Utility.ToSqlValue(biz.Estimation_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Institution_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Payee))
            sql.Append(", " & Utility.ToSqlValue(biz.Amount_total))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())

        End Sub

        ''' <summary>
        ''' Writes every non-key column from the model, including create_date and create_user_id, so
        ''' the model must carry their stored values or they are overwritten.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Estimation_exam)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New StringBuilder()
            sql.Append("UPDATE estimation_exam SET ")
            sql.AppendLine(String.Format("institution_id = {0}", Utility.ToSqlValue(biz.Institution_id)))
            sql.AppendLine(String.Format(", payee = {0}", Utility.ToSqlValue(biz.Payee)))
            sql.AppendLine(String.Format(", amount_total = {0}", Utility.ToSqlValue(biz.Amount_total)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key columns appear only in this WHERE clause and never in SET. An update
            ' therefore cannot move a row to another estimation_id and seq, and a key that matches
            ' no row changes nothing.
            sql.Append(String.Format(" WHERE estimation_id = {0}", Utility.ToSqlValue(biz.Estimation_id)))
            sql.Append(String.Format(" AND seq = {0}", Utility.ToSqlValue(biz.Seq)))

            DataHandler.Update(sql.ToString())

        End Sub

        ''' <summary>
        ''' Removes the row itself instead of setting data_state to DataState.Deleted, so the row
        ''' vanishes even from unfiltered GetByWhere calls.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(estimation_id As Integer, seq As Integer)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM estimation_exam WHERE ")
            sql.Append(String.Format("estimation_id = {0}", Utility.ToSqlValue(estimation_id)))
            sql.Append(String.Format(" AND seq = {0}", Utility.ToSqlValue(seq)))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Physically deletes every row matching the caller's condition, which is inserted after
        ''' WHERE exactly as given.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim sql As New StringBuilder()
            sql.Append("DELETE FROM estimation_exam")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' Counts only non-deleted rows, matching what GetAll would return.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            ' The trailing space here combines with " WHERE " into a double space, which the SQL
            ' parser ignores.
            sql.Append("SELECT COUNT(*) FROM estimation_exam ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) comes back as a boxed number, which CType turns into Integer; a table with
            ' no rows gives 0.
            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

        ''' <summary>
        ''' Each call advances the estimation_exam_estimation_id_seq sequence through NEXTVAL, so
        ''' numbers taken but never inserted are skipped and not handed out again.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT NEXTVAL('estimation_exam_estimation_id_seq')")

            Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
        End Function

    End Class


End Namespace
