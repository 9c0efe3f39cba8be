#Region "Imports..."
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports System.Data

Imports System.Data.SqlClient
Imports System.Text

#End Region

Namespace Managers

	''' <summary>
	''' Every member is Shared and the class keeps no state. Each call builds one SQL string, hands
	''' it to DataHandler, and, for reads, copies every column of each returned row into an
	''' Interview_choice object or a typed table row. Rows whose data_state equals Deleted are left
	''' out by the key lookup, the list and count helpers, and GetNewSeq. Delete and DeleteByWhere
	''' remove rows outright instead of changing data_state.
	''' </summary>
	Public NotInheritable Class Interview_choiceManager

#Region "Select"
#Region "GetByPrimaryKey"
    ''' <summary>
    ''' The DataObjectMethod attributes let designer tools such as ObjectDataSource list these
    ''' methods. False here means this method is not the default Select.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(interview_choice_id As Int32) As Interview_choice
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM interview_choice WHERE ")

		' Both conditions must hold, so an existing row whose data_state is Deleted reads the same
		' as a missing id.
		sb.Append(String.Format("interview_choice_id = {0}", Utility.ToSqlValue(interview_choice_id)))
		sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
		' An absent or deleted id gives Nothing rather than an exception, so callers must check
		' before using the result.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If
		' Only the first row is read. A second row with the same id would be ignored.
		Dim row As DataRow = dt.Rows(0)
		'
		'Construct business object
		Dim biz As New Interview_choice()
		'
		'Map values to business object
		With biz
			' The column names here are mixed case while the SQL uses lower case. The
			' DataColumnCollection indexer matches names without regard to case when only one
			' column fits.
			.Interview_choice_id = Utility.NullToZero(row("Interview_choice_id"))
			.Interview_choice_text = Utility.NullToString(row("Interview_choice_text"))
			.Interview_choice_seq = Utility.NullToZero(row("Interview_choice_seq"))
			.Hidden = Utility.NullToZero(row("Hidden"))
			.With_memo = Utility.NullToZero(row("With_memo"))
			.Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
			.Base_id = Utility.NullToZero(row("Base_id"))
			.Create_date = Utility.NullToDate(row("Create_date"))
			.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			.Update_date = Utility.NullToDate(row("Update_date"))
			.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' The stored integer is cast straight to the enum, so a value with no matching member
			' still passes through as a number.
			.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
		End With
		'
		Return biz
	End Function
#End Region

#Region "GetAll"
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Interview_choice)
        ' The text after WHERE may carry a trailing ORDER BY because GetByWhere appends it
        ' verbatim. Choices come back grouped by question and then in seq order.
        Return GetByWhere(String.Format("data_state <> {0} ORDER BY interview_question_id, interview_choice_seq", _
                                        Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
#End Region

#Region "GetByWhere"
    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Interview_choice)
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM interview_choice")
		' An empty string adds no WHERE clause, so every row comes back, deleted ones included, in
		' no set order. A Nothing argument throws on .Length before any query runs.
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If
		'
		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
		' A query with no matches returns an empty list, never Nothing.
		Dim list As New List(Of Interview_choice)()

        For Each row As DataRow In dt.Rows
            Dim biz As New Interview_choice()
            With biz
                .Interview_choice_id = Utility.NullToZero(row("Interview_choice_id"))
                .Interview_choice_text = Utility.NullToString(row("Interview_choice_text"))
                .Interview_choice_seq = Utility.NullToZero(row("Interview_choice_seq"))
                .Hidden = Utility.NullToZero(row("Hidden"))
                .With_memo = Utility.NullToZero(row("With_memo"))
                .Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
                .Base_id = Utility.NullToZero(row("Base_id"))
                .Create_date = Utility.NullToDate(row("Create_date"))
                .Create_user_id = Utility.NullToZero(row("Create_user_id"))
                .Update_date = Utility.NullToDate(row("Update_date"))
                .Update_user_id = Utility.NullToZero(row("Update_user_id"))
                .Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
            End With
            '
            list.Add(biz)
        Next
		'
		Return list
	End Function
#End Region

#Region "GetTable..."
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Interview_choiceTable
		' The result is the same filter as GetAll but without ORDER BY, returned as a typed table
		' instead of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", _
			Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

    <DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Interview_choiceTable
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM interview_choice")
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If
		'
		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
		Dim table As New Interview_choiceTable()
		For Each row As DataRow In dt.Rows
			' Each row is created by the table so it has the table's schema. It is only part of
			' the table once AddInterview_choiceRow is called below.
			Dim table_row As Interview_choiceRow = table.NewInterview_choiceRow()
			table_row.Interview_choice_id = Utility.NullToZero(row("Interview_choice_id"))
			table_row.Interview_choice_text = Utility.NullToString(row("Interview_choice_text"))
			table_row.Interview_choice_seq = Utility.NullToZero(row("Interview_choice_seq"))
			table_row.Hidden = Utility.NullToZero(row("Hidden"))
			table_row.With_memo = Utility.NullToZero(row("With_memo"))
			table_row.Interview_question_id = Utility.NullToZero(row("Interview_question_id"))
			table_row.Base_id = Utility.NullToZero(row("Base_id"))
			table_row.Create_date = Utility.NullToDate(row("Create_date"))
			table_row.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			table_row.Update_date = Utility.NullToDate(row("Update_date"))
			table_row.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			table_row.Data_state = CType(Utility.NullToZero(row("Data_state")), FENDAZA.Common.Enums.DataState)
			'
			table.AddInterview_choiceRow(table_row)
		Next
		'
		Return table
	End Function
#End Region

#End Region

#Region "Insert"
	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As FENDAZA.Models.Interview_choice)
		' Validation comes before any SQL is built, so an invalid object never reaches the
		' database. The exception message is the text of the broken rules.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		'
		Dim sb As New StringBuilder()
		sb.Append("INSERT INTO interview_choice (")
		' The id column is written from the object rather than left for the database. The caller
		' must set Interview_choice_id first, for example from GetNewID.
		sb.Append("interview_choice_id")
		sb.Append(",interview_choice_text")
		sb.Append(",interview_choice_seq")
		sb.Append(",hidden")
		sb.Append(",with_memo")
		sb.Append(",interview_question_id")
		sb.Append(",base_id")
		sb.Append(",create_date")
		sb.Append(",create_user_id")
		sb.Append(",update_date")
		sb.Append(",update_user_id")
		sb.Append(",data_state")
		sb.Append(")")
		sb.Append(" VALUES (")
		sb.Append(Utility.ToSqlValue(biz.Interview_choice_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Interview_choice_text))
		sb.Append(", " + Utility.ToSqlValue(biz.Interview_choice_seq))
		sb.Append(", " + Utility.ToSqlValue(biz.Hidden))
		sb.Append(", " + Utility.ToSqlValue(biz.With_memo))
		sb.Append(", " + Utility.ToSqlValue(biz.Interview_question_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Base_id))
		' Create and update audit fields are taken as given. Nothing here stamps the current time
		' or user.
		sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
		sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
		sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Data_state))
		sb.Append(")")
		'
		DataHandler.Insert(sb.ToString())
	End Sub
#End Region

#Region "Update"
	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Interview_choice)
		' This uses the same validation gate as Insert.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If
		'
		Dim sb As New StringBuilder()
		sb.Append("UPDATE interview_choice SET ")
		' AppendLine only puts line breaks between the SET assignments, and SQL treats them as
		' whitespace.
		sb.AppendLine(String.Format("interview_choice_text = {0}", Utility.ToSqlValue(biz.Interview_choice_text)))
		sb.AppendLine(String.Format(", interview_choice_seq = {0}", Utility.ToSqlValue(biz.Interview_choice_seq)))
		sb.AppendLine(String.Format(", hidden = {0}", Utility.ToSqlValue(biz.Hidden)))
		sb.AppendLine(String.Format(", with_memo = {0}", Utility.ToSqlValue(biz.With_memo)))
		sb.AppendLine(String.Format(", interview_question_id = {0}", Utility.ToSqlValue(biz.Interview_question_id)))
		sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' Every column except the key is overwritten, create_date and create_user_id included. The
		' object passed in must still hold the original creation values, or they are replaced.
		sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key selects the row. If no row has that id, the statement changes nothing.
		sb.Append(String.Format(" WHERE interview_choice_id = {0}", _
		   Utility.ToSqlValue(biz.Interview_choice_id)))
		'
		DataHandler.Update(sb.ToString())
	End Sub
#End Region

#Region "Delete..."
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(interview_choice_id As Int32)
		Dim sb As New StringBuilder()
		sb.Append("DELETE FROM interview_choice WHERE ")

		' This removes the row itself, so later reads cannot find it even with a custom filter.
		sb.Append(String.Format("interview_choice_id = {0}", Utility.ToSqlValue(interview_choice_id)))
		'
		DataHandler.Delete(sb.ToString())
	End Sub
	'
	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)
		Dim sb As New StringBuilder()
		sb.Append("DELETE FROM interview_choice")
		' Unlike the select and count methods, there is no empty-string check here. " WHERE " is
		' always appended followed by whatever text is given.
		sb.Append(String.Format(" WHERE {0}", whereSQL))
		'
		DataHandler.Delete(sb.ToString())
	End Sub
#End Region

#Region "CountAll"
	Public Shared Function CountAll() As Int32
        ' This is the same non-deleted filter as GetAll and GetTable, so the count matches the
        ' number of rows GetTable returns.
        Return CountByWhere(String.Format("data_state <> {0}", _
                                          Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
#End Region

#Region "CountByWhere"
    Public Shared Function CountByWhere(whereSQL As String) As Int32
        Dim sb As New StringBuilder()
        sb.Append("SELECT COUNT(*) FROM interview_choice ")
        ' As in GetByWhere, an empty filter counts every row, deleted ones included.
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        '
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function
#End Region

#Region "GetNextID"
    Public Shared Function GetNewID() As Int32
        Dim sb As New StringBuilder()
        ' NEXTVAL is the PostgreSQL sequence function. Each call advances the sequence, so an id
        ' taken but never inserted leaves a gap.
        sb.Append("SELECT NEXTVAL('interview_choice_interview_choice_id_seq')")
        '
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function
#End Region

#Region "GetNextSeq"
    Public Shared Function GetNewSeq() As Int32
        Dim sb As New StringBuilder()
        ' COALESCE makes an empty result give 1. When the highest non-deleted seq is 4, the result
        ' is 5. The maximum is taken over the whole table, not over a single question.
        sb.Append(String.Format( _
           "SELECT COALESCE(MAX(interview_choice_seq), 0) + 1 FROM interview_choice WHERE data_state <> '{0}'", _
               Utility.ToSqlValue(Enums.DataState.Deleted)))
        '
        Return CInt(DataHandler.GetScalar(sb.ToString()))
    End Function
#End Region

#Region "GetByQuestionId"
	Public Shared Function GetByQuestionId(interview_question_id As Int32) As List(Of Interview_choice)
        ' The id is formatted as a plain integer, so 7 yields "interview_question_id = 7 AND
        ' data_state <> ... ORDER BY interview_choice_seq". An unknown id returns an empty list.
        Return GetByWhere(String.Format( _
            "interview_question_id = {0} AND data_state <> {1} ORDER BY interview_choice_seq", _
            interview_question_id, Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function
#End Region

	End Class

End Namespace
