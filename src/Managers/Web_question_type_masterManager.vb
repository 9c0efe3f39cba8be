Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility

Namespace Managers
''' <summary>
''' Reads and writes rows of the web_question_type_master table through shared methods that build
''' SQL text and pass it to DataHandler. The read methods turn each result row into either a
''' Web_question_type_master object or a row of the typed Schema table, filling the same twelve
''' columns the same way in each place. The no-argument readers and CountAll add a filter that drops
''' rows whose data_state equals Enums.DataState.Deleted, while the ...ByWhere forms apply only the
''' caller's filter. Insert and Update reject an object whose IsValid is false before any SQL is
''' built, and the delete methods remove rows outright rather than changing data_state. The
''' DataObjectMethod attributes expose these methods to data-source controls, with True marking the
''' default insert, update and delete.
''' </summary>
Public NotInheritable Class Web_question_type_masterManager
    #Region "Select"
	''' <summary>
	''' Returns Nothing both when no row has this id and when the matching row is soft-deleted, so
	''' callers cannot tell these cases apart; if several rows matched, only the first would be
	''' read.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(question_type_id As Integer) As Web_question_type_master
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM web_question_type_master WHERE ")
		sql.Append(String.Format("question_type_id = {0}", ToSqlValue(question_type_id)))
		sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		If dt.Rows.Count = 0 Then Return Nothing

		Dim dr As DataRow = dt.Rows(0)
		Dim biz As New Web_question_type_master()
		' The same column-to-property mapping is repeated in GetByWhere and GetTableByWhere, and
		' the same columns are listed in Insert and Update, so a new column must be added in all
		' five places.
		biz.Question_type_id = NullToZero(dr("Question_type_id"))
		biz.Question_name = NullToString(dr("Question_name"))
		biz.Input_type_code = NullToString(dr("Input_type_code"))
		biz.Value_master_kbn = NullToString(dr("Value_master_kbn"))
		biz.Patient_teble_update_item = NullToString(dr("Patient_teble_update_item"))
		biz.Ray_asw_break_flag = NullToString(dr("Ray_asw_break_flag"))
		biz.Base_id = NullToZero(dr("Base_id"))
		biz.Create_date = NullToDate(dr("Create_date"))
		biz.Create_user_id = NullToZero(dr("Create_user_id"))
		biz.Update_date = NullToDate(dr("Update_date"))
		biz.Update_user_id = NullToZero(dr("Update_user_id"))
		biz.Data_state = NullToZero(dr("Data_state"))
		Return biz
	End Function

	''' <summary>
	''' Reuses GetByWhere's mapping by passing the soft-delete filter as its where clause, so it
	''' returns the same rows GetByPrimaryKey would find one at a time.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Web_question_type_master)
		Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' whereSQL is placed after WHERE as raw text and must be a complete condition without the
	''' keyword; an empty string returns every row, soft-deleted ones included, and Nothing raises
	''' NullReferenceException at the Length check.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Web_question_type_master)
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM web_question_type_master")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' An empty result gives an empty list, never Nothing.
		Dim bizList As New List(Of Web_question_type_master)()
		For Each dr As DataRow In dt.Rows
			Dim biz As New Web_question_type_master()
			biz.Question_type_id = NullToZero(dr("Question_type_id"))
			biz.Question_name = NullToString(dr("Question_name"))
			biz.Input_type_code = NullToString(dr("Input_type_code"))
			biz.Value_master_kbn = NullToString(dr("Value_master_kbn"))
			biz.Patient_teble_update_item = NullToString(dr("Patient_teble_update_item"))
			biz.Ray_asw_break_flag = NullToString(dr("Ray_asw_break_flag"))
			biz.Base_id = NullToZero(dr("Base_id"))
			biz.Create_date = NullToDate(dr("Create_date"))
			biz.Create_user_id = NullToZero(dr("Create_user_id"))
			biz.Update_date = NullToDate(dr("Update_date"))
			biz.Update_user_id = NullToZero(dr("Update_user_id"))
			biz.Data_state = NullToZero(dr("Data_state"))
			bizList.Add(biz)
		Next

		Return bizList
	End Function

    ''' <summary>
    ''' Gives the same rows as GetAll, but as a typed table for data binding instead of a list of
    ''' objects.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Web_question_type_masterTable
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Web_question_type_masterTable
        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM web_question_type_master")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        Dim table As New Schema.Web_question_type_masterTable()
        For Each dr As DataRow In dt.Rows
            ' The row is created from the table so it has the right columns, but it joins the
            ' table only when AddWeb_question_type_masterRow runs after every field is set.
            Dim row As Schema.Web_question_type_masterRow = table.NewWeb_question_type_masterRow()
            row.Question_type_id = NullToZero(dr("Question_type_id"))
            row.Question_name = NullToString(dr("Question_name"))
            row.Input_type_code = NullToString(dr("Input_type_code"))
            row.Value_master_kbn = NullToString(dr("Value_master_kbn"))
            row.Patient_teble_update_item = NullToString(dr("Patient_teble_update_item"))
            row.Ray_asw_break_flag = NullToString(dr("Ray_asw_break_flag"))
            row.Base_id = NullToZero(dr("Base_id"))
            row.Create_date = NullToDate(dr("Create_date"))
            row.Create_user_id = NullToZero(dr("Create_user_id"))
            row.Update_date = NullToDate(dr("Update_date"))
            row.Update_user_id = NullToZero(dr("Update_user_id"))
            row.Data_state = NullToZero(dr("Data_state"))
            table.AddWeb_question_type_masterRow(row)
        Next

        Return table
    End Function
    #End Region

    #Region "Insert"
	''' <summary>
	''' The caller must supply question_type_id because the key column is part of the INSERT list.
	''' Validation runs first, so an invalid object throws InvalidBusinessObjectException with the
	''' broken-rule text and no SQL is sent.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As Models.Web_question_type_master)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("INSERT INTO web_question_type_master (")
		sql.Append("question_type_id")
        sql.Append(",question_name")
        sql.Append(",input_type_code")
        sql.Append(",value_master_kbn")
        sql.Append(",patient_teble_update_item")
        sql.Append(",ray_asw_break_flag")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' Values must stay in the same order as the column list above; shifting one would store
		' each later value in the wrong column.
		sql.Append(ToSqlValue(biz.Question_type_id))
        sql.Append(", " & ToSqlValue(biz.Question_name))
        sql.Append(", " & ToSqlValue(biz.Input_type_code))
        sql.Append(", " & ToSqlValue(biz.Value_master_kbn))
        sql.Append(", " & ToSqlValue(biz.Patient_teble_update_item))
        sql.Append(", " & ToSqlValue(biz.Ray_asw_break_flag))
		sql.Append(", " & ToSqlValue(biz.Base_id))
		sql.Append(", " & ToSqlValue(biz.Create_date))
		sql.Append(", " & ToSqlValue(biz.Create_user_id))
		sql.Append(", " & ToSqlValue(biz.Update_date))
		sql.Append(", " & ToSqlValue(biz.Update_user_id))
		sql.Append(", " & ToSqlValue(biz.Data_state))
		sql.Append(")")

        DataHandler.Insert(sql.ToString())
    End Sub
    #End Region

    #Region "Update"
	''' <summary>
	''' Every column except question_type_id is overwritten from biz, including create_date and
	''' create_user_id, so the object must still carry the values first read from the table.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As Models.Web_question_type_master)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("UPDATE web_question_type_master SET ")
		' AppendLine puts a line break between the SET items, which SQL treats as whitespace; the
		' WHERE clause carries its own leading space.
		sql.AppendLine(String.Format("question_name = {0}", ToSqlValue(biz.Question_name)))
		sql.AppendLine(String.Format(", input_type_code = {0}", ToSqlValue(biz.Input_type_code)))
		sql.AppendLine(String.Format(", value_master_kbn = {0}", ToSqlValue(biz.Value_master_kbn)))
		sql.AppendLine(String.Format(", patient_teble_update_item = {0}", ToSqlValue(biz.Patient_teble_update_item)))
		sql.AppendLine(String.Format(", ray_asw_break_flag = {0}", ToSqlValue(biz.Ray_asw_break_flag)))
		sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
		' The key appears only in WHERE, so Update cannot change a row's id; an id with no row
		' makes a statement that matches nothing.
		sql.Append(String.Format(" WHERE question_type_id = {0}", ToSqlValue(biz.Question_type_id)))

        DataHandler.Update(sql.ToString())
    End Sub
    #End Region

    #Region "Delete"
	''' <summary>
	''' Removes the row from the table, including a row already marked Deleted in data_state,
	''' whereas the readers only hide such rows.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(question_type_id As Integer)
		Dim sql As New StringBuilder
		sql.Append("DELETE FROM web_question_type_master WHERE ")
		sql.Append(String.Format("question_type_id = {0}", ToSqlValue(question_type_id)))

		DataHandler.Delete(sql.ToString())
    End Sub

    ''' <summary>
    ''' Unlike the select methods, this one always adds WHERE, so whereSQL must hold a condition; it
    ''' is inserted as raw text.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(whereSQL As String)
        Dim sql As New StringBuilder()
        sql.Append("DELETE FROM web_question_type_master")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())
    End Sub
    #End Region

    #Region "Count"
	''' <summary>
	''' Counts the same rows that GetAll and GetTable return.
	''' </summary>
	Public Shared Function CountAll() As Integer
		Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' An empty whereSQL counts every row, soft-deleted ones included; the trailing space in the
	''' FROM text only adds a second space before WHERE.
	''' </summary>
	Public Shared Function CountByWhere(whereSQL As String) As Integer
		Dim sql As New StringBuilder()
		sql.Append("SELECT COUNT(*) FROM web_question_type_master ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function
	#End Region
End Class
End Namespace
