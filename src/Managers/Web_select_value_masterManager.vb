Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers 
    Public NotInheritable Class Web_select_value_masterManager

#Region "Finder methods"
  
    ''' <summary>
    ''' Looks up one row by select_value_id. A row whose data_state equals Deleted returns Nothing,
    ''' just like a missing one. The attribute marks this for data-source designers as a Select
    ''' method that is not the default.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal select_value_id As Integer) As Business.Web_select_value_master
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM web_select_value_master WHERE ")
        ' The id passes through Utility.ToSqlValue, the same formatter every method here uses for
        ' literals. For id 7 the query reads "... WHERE select_value_id = " followed by the text
        ' of ToSqlValue(7), then the data_state filter.
        sql.Append(String.Format("select_value_id = {0}", Utility.ToSqlValue(select_value_id)))
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
   	
        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' An empty result gives Nothing rather than an exception, so callers must test for Nothing
        ' before using the object.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first returned row is read; any further rows are ignored.
        Dim dr As DataRow = dt.Rows.Item(0)
        Dim biz As Business.Web_select_value_master = New Business.Web_select_value_master()
        ' Each column goes through a Null helper, so database NULLs arrive as the helper's default
        ' number, string or date instead of DBNull. GetByWhere and GetTableByWhere repeat this
        ' same mapping, so a column change must be made in all three places.
        biz.Select_value_id = Utility.NullToZero(dr("Select_value_id"))
        biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
        biz.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
        biz.Select_value_name = Utility.NullToString(dr("Select_value_name"))
        biz.Seq = Utility.NullToZero(dr("Seq"))
        biz.Patient_table_value = Utility.NullToZero(dr("Patient_table_value"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        ' A NULL data_state is read as 0 and cast to whatever Enums.DataState member has that
        ' value.
        biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

        Return biz
    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Web_select_value_master)
    
        ' Uses the same "not Deleted" condition as GetByPrimaryKey, GetTable and CountAll, so all
        ' four agree on which rows are live.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    
    End Function

    ''' <summary>
    ''' Returns every row matching the caller's raw SQL condition. No data_state filter is added, so
    ''' the Deleted exclusion must be part of whereSQL if soft-deleted rows should be hidden.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Web_select_value_master)

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM web_select_value_master")

        ' An empty string leaves out WHERE and returns the whole table, soft-deleted rows
        ' included. Nothing throws here because Length is read directly. For whereSQL "seq > 2"
        ' the query is "SELECT * FROM web_select_value_master WHERE seq > 2".
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim list As List(Of Business.Web_select_value_master) = New List(Of Business.Web_select_value_master)

        ' Objects are added in the order the database returns the rows. The query asks for no
        ' ordering, so callers that need seq order must sort the list themselves.
        For Each dr As DataRow In dt.Rows
            Dim biz As Business.Web_select_value_master = New Business.Web_select_value_master()
            biz.Select_value_id = Utility.NullToZero(dr("Select_value_id"))
            biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
            biz.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
            biz.Select_value_name = Utility.NullToString(dr("Select_value_name"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Patient_table_value = Utility.NullToZero(dr("Patient_table_value"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            list.Add(biz)
        Next
        Return list

    End Function
    
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Web_select_value_masterTable
        ' Applies the same live-row filter as GetAll, but returns the typed
        ' Web_select_value_masterTable instead of a list of business objects.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Runs the same query as GetByWhere and copies each result row into the typed table. No
    ''' matches yield an empty table, not Nothing.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Web_select_value_masterTable

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT * FROM web_select_value_master")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        Dim table As Web_select_value_masterTable = New Web_select_value_masterTable

        For Each dr As DataRow In dt.Rows
            ' NewWeb_select_value_masterRow creates a detached row with the table's schema. The
            ' row joins the table only when AddWeb_select_value_masterRow runs at the end of the
            ' iteration.
            Dim row As Web_select_value_masterRow = table.NewWeb_select_value_masterRow()
            row.Select_value_id = Utility.NullToZero(dr("Select_value_id"))
            row.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
            row.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
            row.Select_value_name = Utility.NullToString(dr("Select_value_name"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Patient_table_value = Utility.NullToZero(dr("Patient_table_value"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
            table.AddWeb_select_value_masterRow(row)
        Next
        Return table

    End Function

#End Region

#Region "CRUD methods"

    ''' <summary>
    ''' An invalid object is rejected before any SQL is built: InvalidBusinessObjectException
    ''' carries the text of BrokenRulesList and nothing reaches the database. The caller supplies
    ''' select_value_id, and it is written exactly as given.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> Public Shared Sub Insert(ByVal biz As Models.Web_select_value_master)
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        sql.Append("INSERT INTO web_select_value_master (")
        sql.Append("select_value_id")
        sql.Append(",question_type_id")
        sql.Append(",question_line_id")
        sql.Append(",select_value_name")
        sql.Append(",seq")
        sql.Append(",patient_table_value")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        ' The VALUES list is matched to the column list above by position. Adding a column means
        ' appending it at the same place in both lists.
        sql.Append(" VALUES (")
        sql.Append(Utility.ToSqlValue(biz.Select_value_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Question_type_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Question_line_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Select_value_name))
        sql.Append(", " & Utility.ToSqlValue(biz.Seq))
        sql.Append(", " & Utility.ToSqlValue(biz.Patient_table_value))
        sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        DataHandler.Insert(sql.ToString)
    End Sub

	''' <summary>
	''' After the same validity check as Insert, every column is overwritten with the values in biz,
	''' including create_date and create_user_id. The object should therefore carry the stored
	''' creation fields.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> Public Shared Sub Update(ByVal biz As Models.Web_select_value_master)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As StringBuilder = New StringBuilder
		sql.Append("UPDATE web_select_value_master SET ")
        ' AppendLine only puts a line break after each assignment; it is whitespace inside the
        ' statement.
        sql.AppendLine(String.Format("question_type_id = {0}", Utility.ToSqlValue(biz.Question_type_id)))
        sql.AppendLine(String.Format(", question_line_id = {0}", Utility.ToSqlValue(biz.Question_line_id)))
        sql.AppendLine(String.Format(", select_value_name = {0}", Utility.ToSqlValue(biz.Select_value_name)))
        sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", patient_table_value = {0}", Utility.ToSqlValue(biz.Patient_table_value)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' select_value_id is used only to find the row and is never in the SET list, so this
		' method cannot change an id. If no row has that id, the statement changes nothing.
		sql.Append(String.Format(" WHERE select_value_id = {0}", Utility.ToSqlValue(biz.Select_value_id)))

		DataHandler.Update(sql.ToString)

    End Sub

    ''' <summary>
    ''' Removes the row physically, whereas the finders only hide rows whose data_state is Deleted.
    ''' To soft-delete, set Data_state and call Update instead.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> Public Shared Sub Delete(ByVal select_value_id As Integer)
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("DELETE FROM web_select_value_master WHERE ")
		sql.Append(String.Format("select_value_id = {0}", Utility.ToSqlValue(select_value_id)))

        DataHandler.Delete(sql.ToString)
    End Sub

    ''' <summary>
    ''' The condition goes in verbatim after WHERE. For example, "base_id = 3" yields "DELETE FROM
    ''' web_select_value_master WHERE base_id = 3".
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As StringBuilder = New StringBuilder
		sql.Append("DELETE FROM web_select_value_master")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString)
    End Sub
	
#End Region
#Region "Count methods"

	''' <summary>
    ''' Returns a count of all the Web_select_value_master objects in the database.
    ''' </summary>
    ''' <returns>
    ''' An Integer value.
    ''' </returns>
    Public Shared Function CountAll() As Integer
        ' Counts only live rows, the same set GetAll returns.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns the count of Web_select_value_master objects in the database according to the where clause.
    ''' </summary>
    ''' <param name="whereSQL">The where clause SQL code that will be appended to the query.</param>
    ''' <returns>
    ''' An Integer value.
    ''' </returns>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As StringBuilder = New StringBuilder
        sql.Append("SELECT COUNT(*) FROM web_select_value_master ")
        ' As in GetByWhere, an empty whereSQL counts every row, soft-deleted ones included. The
        ' trailing space after the table name only doubles the space before WHERE.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' CInt converts the scalar that DataHandler.GetScalar returns.
        Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function
	
#End Region
End Class
End Namespace
