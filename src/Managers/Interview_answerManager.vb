Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Common

Namespace Managers
	''' <summary>
	''' Every member is Shared and builds SQL text for the interview_answer table, so the public
	''' constructor is never needed to use it. The DataObjectMethod attributes let data-source
	''' controls find the select, insert, update and delete methods.
	''' </summary>
	Public NotInheritable Class Interview_answerManager

		Public Sub New()
		End Sub
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal interview_answer_id As Integer) As Interview_answer
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM interview_answer WHERE ")
			sbSQL.Append(String.Format("interview_answer_id = {0}", Utility.ToSqlValue(interview_answer_id)))
			sbSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
			' Only the first row is read; the id is expected to match at most one row.
			If dt.Rows.Count = 0 Then Return Nothing
			Dim dr As DataRow = dt.Rows(0)
			Dim biz As New Interview_answer
			' The column-to-property mapping here is repeated in GetByWhere and GetTableByWhere; a
			' column added to the table must be added in all three places.
			biz.Interview_answer_id = Utility.NullToZero(dr("Interview_answer_id"))
			biz.Interview_answer_value = Utility.NullToZero(dr("Interview_answer_value"))
			biz.Memo = Utility.NullToString(dr("Memo"))
			biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
			biz.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
			biz.Interview_question_id = Utility.NullToZero(dr("Interview_question_id"))
			biz.Interview_choice_id = Utility.NullToZero(dr("Interview_choice_id"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			Return biz
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Interview_answer)
			' The query text after the WHERE keyword goes through GetByWhere, so the ORDER BY
			' clause rides inside the where string.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY interview_question_id, interview_choice_seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Interview_answer)
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM interview_answer")
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
			Dim bizList As New List(Of Interview_answer)
			' Builds one business object per result row in the order the database returns them; an
			' empty result gives an empty list, never Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz As New Interview_answer
				biz.Interview_answer_id = Utility.NullToZero(dr("Interview_answer_id"))
				biz.Interview_answer_value = Utility.NullToZero(dr("Interview_answer_value"))
				biz.Memo = Utility.NullToString(dr("Memo"))
				biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
				biz.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
				biz.Interview_question_id = Utility.NullToZero(dr("Interview_question_id"))
				biz.Interview_choice_id = Utility.NullToZero(dr("Interview_choice_id"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				bizList.Add(biz)
			Next
			Return bizList
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Interview_answerTable
			' Same Deleted filter as GetAll but without ordering, so row order is whatever the
			' database returns.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Interview_answerTable
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM interview_answer")
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString)
			Dim tbl As New Interview_answerTable
			For Each dr As DataRow In dt.Rows
				' Each row is created from tbl and then added back to it, so the result holds one
				' row per result row.
				Dim row As Interview_answerRow = tbl.NewInterview_answerRow
				row.Interview_answer_id = Utility.NullToZero(dr("Interview_answer_id"))
				row.Interview_answer_value = Utility.NullToZero(dr("Interview_answer_value"))
				row.Memo = Utility.NullToString(dr("Memo"))
				row.Patient_no = Utility.NullToZero(dr("Patient_no"))
				row.Interview_sheet_id = Utility.NullToZero(dr("Interview_sheet_id"))
				row.Interview_question_id = Utility.NullToZero(dr("Interview_question_id"))
				row.Interview_choice_id = Utility.NullToZero(dr("Interview_choice_id"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
				tbl.AddInterview_answerRow(row)
			Next
			Return tbl
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Interview_answer)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sbInsert As New StringBuilder
			sbInsert.Append("INSERT INTO interview_answer (")
			sbInsert.Append("interview_answer_id")
			sbInsert.Append(",interview_answer_value")
			sbInsert.Append(",memo")
			sbInsert.Append(",patient_no")
			sbInsert.Append(",interview_sheet_id")
			sbInsert.Append(",interview_question_id")
			sbInsert.Append(",interview_choice_id")
			sbInsert.Append(",base_id")
			sbInsert.Append(",create_date")
			sbInsert.Append(",create_user_id")
			sbInsert.Append(",update_date")
			sbInsert.Append(",update_user_id")
			sbInsert.Append(",data_state")
			sbInsert.Append(")")
			' Values must stay in the same order as the column list above; each is rendered by
			' Utility.ToSqlValue.
			sbInsert.Append(" VALUES (")
			sbInsert.Append(Utility.ToSqlValue(biz.Interview_answer_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Interview_answer_value))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Memo))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Patient_no))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Interview_sheet_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Interview_question_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Interview_choice_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sbInsert.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sbInsert.Append(")")
			DataHandler.Insert(sbInsert.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Interview_answer)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If
			Dim sbUpdate As New StringBuilder
			sbUpdate.Append("UPDATE interview_answer SET ")
			' AppendLine puts a line break between assignments, which the SQL text treats as
			' whitespace; each later assignment starts with its own comma.
			sbUpdate.AppendLine(String.Format("interview_answer_value = {0}", Utility.ToSqlValue(biz.Interview_answer_value)))
			sbUpdate.AppendLine(String.Format(", memo = {0}", Utility.ToSqlValue(biz.Memo)))
			sbUpdate.AppendLine(String.Format(", patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))
			sbUpdate.AppendLine(String.Format(", interview_sheet_id = {0}", Utility.ToSqlValue(biz.Interview_sheet_id)))
			sbUpdate.AppendLine(String.Format(", interview_question_id = {0}", Utility.ToSqlValue(biz.Interview_question_id)))
			sbUpdate.AppendLine(String.Format(", interview_choice_id = {0}", Utility.ToSqlValue(biz.Interview_choice_id)))
			sbUpdate.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sbUpdate.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sbUpdate.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sbUpdate.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sbUpdate.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sbUpdate.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key identifies the row to change; if no row has this id the statement affects
			' nothing, and no error is raised here.
			sbUpdate.Append(String.Format(" WHERE interview_answer_id = {0}", Utility.ToSqlValue(biz.Interview_answer_id)))
			DataHandler.Update(sbUpdate.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal interview_answer_id As Integer)
			Dim sbDelete As New StringBuilder
			sbDelete.Append("DELETE FROM interview_answer WHERE ")
			sbDelete.Append(String.Format("interview_answer_id = {0}", Utility.ToSqlValue(interview_answer_id)))
			DataHandler.Delete(sbDelete.ToString)
		End Sub

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sbDelete As New StringBuilder
			sbDelete.Append("DELETE FROM interview_answer")
			sbDelete.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(sbDelete.ToString)
		End Sub

		Public Shared Function CountAll() As Integer
			' Counts the same rows GetTable returns: all rows not marked Deleted.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		''' <summary>
		''' An empty whereSQL counts every row, Deleted ones included. The scalar is converted with
		''' CInt.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT COUNT(*) FROM interview_answer ")
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If
			Return CInt(DataHandler.GetScalar(sbSQL.ToString))
		End Function

		''' <summary>
		''' Each call advances the sequence and consumes a value even if no insert follows, so ids
		''' can have gaps.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT NEXTVAL('interview_answer_interview_answer_id_seq')")
			Return CInt(DataHandler.GetScalar(sbSQL.ToString))
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetBySql(ByVal sql As String) As List(Of Interview_answer)
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
			Dim bizList As New List(Of Interview_answer)
			For Each dr As DataRow In dt.Rows
				Dim biz As New Interview_answer
				biz.Interview_answer_value = Utility.NullToZero(dr("Interview_answer_value"))
				biz.Memo = Utility.NullToString(dr("Memo"))
				biz.Interview_question_id = Utility.NullToZero(dr("Interview_question_id"))
				biz.Interview_choice_id = Utility.NullToZero(dr("Interview_choice_id"))
				bizList.Add(biz)
			Next
			Return bizList
		End Function

		'数え上げ

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetCount() As Integer
			' Counts answers whose patient_no matches a patient_id in patient_search_view. Both
			' rows must have data_state 0, so an answer whose patient is absent from the view is
			' not counted. An answer matching several view rows is counted once per match.
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT count(*)")
			sbSQL.Append(" FROM interview_answer ia, patient_search_view psv")
			sbSQL.Append(" WHERE ia.patient_no = psv.patient_id")
			sbSQL.Append(" AND ia.data_state = 0 ")
			sbSQL.Append(" AND psv.data_state = 0")
			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function

	End Class
End Namespace
