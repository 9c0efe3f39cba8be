Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common

Namespace Managers

    ''' <summary>
    ''' ToDoクラスのデータタスククラス
    ''' </summary>
    Public NotInheritable Class TodoManager

#Region " Read "

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPrimaryKey(ByVal todo_id As Integer) As Todo

            Dim biz As Todo
            Dim row As DataRow
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM todo WHERE ")
            sql.Append(String.Format("todo_id = {0}", Utility.ToSqlValue(todo_id)))
            ' Rows marked Deleted are excluded, so a logically deleted id returns Nothing just as
            ' a missing id does.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                row = dt.Rows(0)
                biz = New Todo
                biz.Todo_id = Utility.NullToZero(row("Todo_id"))
                biz.Patient_id = Utility.NullToZero(row("Patient_id"))
                biz.Todo_date = Utility.NullToDate(row("Todo_date"))
                biz.Staff_id = Utility.NullToZero(row("Staff_id"))
                biz.Content = Utility.NullToString(row("Content"))
                biz.Content_text = Utility.NullToString(row("Content_text"))
                biz.Priority_kbn = Utility.NullToZero(row("Priority_kbn"))
                biz.Completion_flag = Utility.NullToBool(row("Completion_flag"))
                biz.Base_id = Utility.NullToZero(row("Base_id"))
                biz.Create_date = Utility.NullToDate(row("Create_date"))
                biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                biz.Update_date = Utility.NullToDate(row("Update_date"))
                biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                biz.Data_state = Utility.NullToZero(row("Data_state"))
                Return biz
            End If

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetAll() As List(Of Todo)

            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return GetByWhere(whereSQL)

        End Function

        ''' <summary>
        ''' whereSQL is pasted verbatim after WHERE, so it may also carry ORDER BY, as GetByPatient
        ''' does; an empty string returns every row including deleted ones, and Nothing throws on
        ''' .Length.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Todo)

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM todo")
            Dim business As Todo
            Dim row As DataRow
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' データテーブル取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' データテーブルをList(Of Business)に変換する
            Dim list As List(Of Todo) = New List(Of Todo)
            ' This column mapping is repeated in GetByPrimaryKey and GetTableByWhere; a column
            ' change must be made in all three places.
            For Each row In dt.Rows
                business = New Todo
                business.Todo_id = Utility.NullToZero(row("Todo_id"))
                business.Patient_id = Utility.NullToZero(row("Patient_id"))
                business.Todo_date = Utility.NullToDate(row("Todo_date"))
                business.Staff_id = Utility.NullToZero(row("Staff_id"))
                business.Content = Utility.NullToString(row("Content"))
                business.Content_text = Utility.NullToString(row("Content_text"))
                business.Priority_kbn = Utility.NullToZero(row("Priority_kbn"))
                business.Completion_flag = Utility.NullToBool(row("Completion_flag"))
                business.Base_id = Utility.NullToZero(row("Base_id"))
                business.Create_date = Utility.NullToDate(row("Create_date"))
                business.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                business.Update_date = Utility.NullToDate(row("Update_date"))
                business.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                business.Data_state = Utility.NullToZero(row("Data_state"))
                list.Add(business)
            Next

            ' No matching rows yields an empty list, never Nothing.
            Return list

        End Function

        ''' <summary>
        ''' Typed-table counterpart of GetAll, with the same deleted-row filter.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As TodoTable

            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return GetTableByWhere(whereSQL)

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As TodoTable

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT * FROM todo")
            Dim tb As TodoTable
            Dim bs As TodoRow
            Dim row As DataRow
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' データテーブル取得
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' データテーブルをTypedTableに変換する
            tb = New TodoTable
            For Each row In dt.Rows
                ' NewTodoRow gives a row shaped by the table's schema that is not part of the
                ' table until AddTodoRow runs below.
                bs = tb.NewTodoRow()
                bs.Todo_id = Utility.NullToZero(row("Todo_id"))
                bs.Patient_id = Utility.NullToZero(row("Patient_id"))
                bs.Todo_date = Utility.NullToDate(row("Todo_date"))
                bs.Staff_id = Utility.NullToZero(row("Staff_id"))
                bs.Content = Utility.NullToString(row("Content"))
                bs.Content_text = Utility.NullToString(row("Content_text"))
                bs.Priority_kbn = Utility.NullToZero(row("Priority_kbn"))
                bs.Completion_flag = Utility.NullToBool(row("Completion_flag"))
                bs.Base_id = Utility.NullToZero(row("Base_id"))
                bs.Create_date = Utility.NullToDate(row("Create_date"))
                bs.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                bs.Update_date = Utility.NullToDate(row("Update_date"))
                bs.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                bs.Data_state = Utility.NullToZero(row("Data_state"))

                tb.AddTodoRow(bs)
            Next

            ' データテーブルを返す
            Return tb

        End Function

#End Region

#Region " Save "

        ''' <summary>
        ''' Throws InvalidBusinessObjectException carrying the broken rules before any SQL is built,
        ''' so an invalid object never reaches the database.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Todo)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As StringBuilder = New StringBuilder

            ' The column list and the VALUES list are matched by position, so a column added here
            ' must be added at the same place below.
            sql.Append("INSERT INTO todo (")
            sql.Append("todo_id")
            sql.Append(",patient_id")
            sql.Append(",todo_date")
            sql.Append(",staff_id")
            sql.Append(",content")
            sql.Append(",content_text")
            sql.Append(",priority_kbn")
            sql.Append(",completion_flag")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            sql.Append(Utility.ToSqlValue(biz.Todo_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Todo_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Content))
            sql.Append(", " + Utility.ToSqlValue(biz.Content_text))
            sql.Append(", " + Utility.ToSqlValue(biz.Priority_kbn))
            sql.Append(", " + Utility.ToSqlValue(biz.Completion_flag))
            sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            DataHandler.Insert(sql.ToString())

        End Sub

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As FENDAZA.Models.Todo)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As StringBuilder = New StringBuilder

            sql.Append("UPDATE todo SET ")
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", todo_date = {0}", Utility.ToSqlValue(biz.Todo_date)))
            sql.AppendLine(String.Format(", staff_id = {0}", Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", content = {0}", Utility.ToSqlValue(biz.Content)))
            sql.AppendLine(String.Format(", content_text = {0}", Utility.ToSqlValue(biz.Content_text)))
            sql.AppendLine(String.Format(", priority_kbn = {0}", Utility.ToSqlValue(biz.Priority_kbn)))
            sql.AppendLine(String.Format(", completion_flag = {0}", Utility.ToSqlValue(biz.Completion_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Create_date and Create_user_id are rewritten too, so the object should come from a
            ' read; a freshly built one would replace them with its zero or default values.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

            sql.Append(String.Format(" WHERE todo_id = {0}", Utility.ToSqlValue(biz.Todo_id)))

            DataHandler.Update(sql.ToString())

        End Sub

        ''' <summary>
        ''' Removes the row outright instead of setting data_state, so the row is also gone for code
        ''' that reads deleted rows.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal todo_id As Integer)

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM todo WHERE ")
            sql.Append(String.Format("todo_id = {0}", Utility.ToSqlValue(todo_id)))

            DataHandler.Delete(sql.ToString())

        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("DELETE FROM todo")
            ' whereSQL is inserted verbatim after WHERE and its conditions decide which rows are
            ' removed.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString())

        End Sub

        Public Shared Function CountAll() As Integer

            Dim whereSQL As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
            Return CountByWhere(whereSQL)

        End Function

        ''' <summary>
        ''' Same whereSQL rules as GetByWhere; the trailing space before WHERE only adds whitespace
        ''' to the SQL text.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT COUNT(*) FROM todo ")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' 取得
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

        ''' <summary>
        ''' NEXTVAL is the PostgreSQL sequence function, so each call consumes a value even when no
        ''' insert follows, and ids may have gaps.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            ' SQL文を作成
            Dim sql As StringBuilder = New StringBuilder
            sql.Append("SELECT NEXTVAL('todo_todo_id_seq')")

            ' 取得
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function

#End Region

#Region " Original functions "

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Todo)

            Dim sb As StringBuilder = New StringBuilder
            sb.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sb.Append(String.Format(" AND data_state <> {0} ORDER BY completion_flag, priority_kbn, todo_date", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return GetByWhere(sb.ToString)

        End Function

        Public Shared Function CountByNonCompletion(ByVal patient_id As Integer, ByVal isHighPriority As Boolean, Optional ByVal [date] As Date = Nothing) As Integer

            Dim sb As StringBuilder = New StringBuilder
            sb.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))

            If isHighPriority Then
                sb.Append(String.Format(" AND priority_kbn = '{0}'", Utility.ToSqlValue(Enums.Priority.High)))
            End If

            If [date] <> Nothing Then
                sb.Append(String.Format(" AND todo_date <= {0}", Utility.ToSqlValue([date])))
            End If

            sb.Append(String.Format(" AND completion_flag = '{0}'", Utility.ToSqlValue(False)))
            sb.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return CountByWhere(sb.ToString)

        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByPatientDate(ByVal patient_id As Integer, ByVal [date] As Date) As List(Of Todo)

            Dim sb As StringBuilder = New StringBuilder
            sb.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
            sb.Append(String.Format(" AND todo_date = {0}", Utility.ToSqlValue([date])))
            sb.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return GetByWhere(sb.ToString)

        End Function

        Public Shared Function CountByDate(ByVal [date] As Date) As Integer

            Dim sb As StringBuilder = New StringBuilder
            sb.Append(String.Format(" todo_date <= {0}", Utility.ToSqlValue([date])))
            sb.Append(String.Format(" AND completion_flag = {0}", Utility.ToSqlValue(False)))
            sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Return CountByWhere(sb.ToString)

        End Function

#End Region

    End Class

End Namespace
