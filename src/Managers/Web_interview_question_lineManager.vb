Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
Public NotInheritable Class Web_interview_question_lineManager

		#Region "GetByPrimaryKey"
		''' <summary>
		''' Looks up one line by its key but skips rows whose data_state marks them as deleted, so a
		''' soft-deleted row gives Nothing just as a missing row does.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(question_line_id As Integer) As Business.Web_interview_question_line

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_line WHERE ")
            sql.Append(String.Format("question_line_id = {0}", Utility.ToSqlValue(question_line_id)))
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

            ' Only the first row is mapped; if the key matched more than one row the rest would be
            ' ignored.
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                Dim dr As DataRow = dt.Rows(0)
                Dim biz As New Business.Web_interview_question_line
                ' The NullTo helpers turn database nulls into defaults, so a caller cannot tell a
                ' null column from a stored zero or empty name.
                biz.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
                biz.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                biz.Version_id = Utility.NullToZero(dr("Version_id"))
                biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                biz.Question_name = Utility.NullToString(dr("Question_name"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                Return biz
            End If

        End Function
		#End Region

		#Region "GetAll"
		''' <summary>
		''' Hides soft-deleted rows by passing the data_state filter to GetByWhere, which adds no
		''' filter of its own.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.Web_interview_question_line)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function
		#End Region

		#Region "GetByWhere"
		''' <summary>
		''' whereSQL is raw SQL text placed after WHERE as given, so the caller must write the whole
		''' condition, including any data_state test. For example, "question_header_id = 5" runs
		''' SELECT * FROM web_interview_question_line WHERE question_header_id = 5, which also
		''' returns deleted rows.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Web_interview_question_line)

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_line")
            ' An empty string leaves out the WHERE clause and returns every row, deleted ones
            ' included. Nothing (a null string) fails here, because Length is read on it.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim biz As Business.Web_interview_question_line
            Dim dr As DataRow
            Dim list As New List(Of Business.Web_interview_question_line)
            ' Each row becomes a new business object, mapped with the same column-to-property
            ' steps as GetByPrimaryKey. A column added to the table must be mapped in all three
            ' readers.
            For Each dr In dt.Rows
                biz = New Business.Web_interview_question_line
                biz.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
                biz.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                biz.Version_id = Utility.NullToZero(dr("Version_id"))
                biz.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                biz.Question_name = Utility.NullToString(dr("Question_name"))
                biz.Seq = Utility.NullToZero(dr("Seq"))
                biz.Base_id = Utility.NullToZero(dr("Base_id"))
                biz.Create_date = Utility.NullToDate(dr("Create_date"))
                biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                biz.Update_date = Utility.NullToDate(dr("Update_date"))
                biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                list.Add(biz)
            Next

            Return list

        End Function
		#End Region

		#Region "GetTable"
		''' <summary>
		''' This is the typed-table version of GetAll, with the same soft-delete filter, for callers
		''' that bind to a DataTable rather than a list.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Web_interview_question_lineTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

		''' <summary>
		''' Builds the same query as GetByWhere, with the same empty and null rules for whereSQL,
		''' but fills a typed table instead of a list.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Web_interview_question_lineTable

            Dim sql As New StringBuilder
            sql.Append("SELECT * FROM web_interview_question_line")
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
            Dim t As New Web_interview_question_lineTable
            Dim dr As DataRow
            Dim row As Web_interview_question_lineRow
            For Each dr In dt.Rows
                ' A row must be created by the table's own factory so it has the table's schema,
                ' and it is only part of the table after AddWeb_interview_question_lineRow.
                row = t.NewWeb_interview_question_lineRow()
                row.Question_line_id = Utility.NullToZero(dr("Question_line_id"))
                row.Question_header_id = Utility.NullToZero(dr("Question_header_id"))
                row.Version_id = Utility.NullToZero(dr("Version_id"))
                row.Question_type_id = Utility.NullToZero(dr("Question_type_id"))
                row.Question_name = Utility.NullToString(dr("Question_name"))
                row.Seq = Utility.NullToZero(dr("Seq"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                t.AddWeb_interview_question_lineRow(row)
            Next

            Return t

        End Function
		#End Region

		#Region "Insert"
		''' <summary>
		''' Validation runs before any SQL is built. An invalid object throws with its broken-rule
		''' text and nothing is written.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As Models.Web_interview_question_line)

			If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
			sql.Append("INSERT INTO web_interview_question_line (")
            ' The key question_line_id is written from the object rather than produced by the
            ' database, so the caller must set a key that is not already in use. data_state is not
            ' in the column list.
            sql.Append("question_line_id")
            sql.Append(",question_header_id")
            sql.Append(",version_id")
            sql.Append(",question_type_id")
            sql.Append(",question_name")
            sql.Append(",seq")
            sql.Append(",base_id")
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(")")
            sql.Append(" VALUES (")
			' Each value goes through ToSqlValue to turn it into SQL literal text. The values must
			' follow the same order as the column list above.
			sql.Append(Utility.ToSqlValue(biz.Question_line_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Question_header_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Version_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Question_type_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Question_name))
            sql.Append(", " & Utility.ToSqlValue(biz.Seq))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(")")

            DataHandler.Insert(sql.ToString)

        End Sub
		#End Region

		#Region "Update"
		''' <summary>
		''' Uses the same validation as Insert, so a failing object throws before the database is
		''' touched.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As Models.Web_interview_question_line)

			If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sql As New StringBuilder
            sql.Append("UPDATE web_interview_question_line SET ")
            ' Every column except the key is overwritten, create_date and create_user_id too. The
            ' caller must pass an object holding the stored values, such as one from
            ' GetByPrimaryKey, or those fields are replaced by whatever the object holds.
            ' AppendLine only adds line breaks between the SET items.
            sql.AppendLine(String.Format("question_header_id = {0}", Utility.ToSqlValue(biz.Question_header_id)))
            sql.AppendLine(String.Format(", version_id = {0}", Utility.ToSqlValue(biz.Version_id)))
            sql.AppendLine(String.Format(", question_type_id = {0}", Utility.ToSqlValue(biz.Question_type_id)))
            sql.AppendLine(String.Format(", question_name = {0}", Utility.ToSqlValue(biz.Question_name)))
            sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			' The row is found by key alone, with no data_state test, so soft-deleted rows can be
			' updated too. A key with no row matches nothing.
			sql.Append(String.Format(" WHERE question_line_id = {0}", Utility.ToSqlValue(biz.Question_line_id)))

            DataHandler.Update(sql.ToString)

        End Sub
		#End Region

		#Region "Delete"
		''' <summary>
		''' Removes the row physically rather than setting data_state. The row is gone even for the
		''' read methods that would return deleted rows.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(question_line_id As Integer)

            Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_question_line WHERE ")
            sql.Append(String.Format("question_line_id = {0}", Utility.ToSqlValue(question_line_id)))

            DataHandler.Delete(sql.ToString)

        End Sub

		''' <summary>
		''' Unlike the read methods, this always writes WHERE, so whereSQL must be a non-empty
		''' condition. An empty string leaves a bare WHERE with nothing after it.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
            sql.Append("DELETE FROM web_interview_question_line")
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            DataHandler.Delete(sql.ToString)

        End Sub
		#End Region

		#Region "Count"
		''' <summary>
		''' Counts the same rows GetAll returns by passing it the same data_state filter.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Follows the same whereSQL rules as GetByWhere: an empty string counts all rows, deleted
		''' ones included, and Nothing fails on Length.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			sql.Append("SELECT COUNT(*) FROM web_interview_question_line ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) returns one scalar, which CInt turns into an Integer. This assumes the
			' count fits in an Integer.
			Return CInt(DataHandler.GetScalar(sql.ToString))
		End Function
		#End Region

End Class
End Namespace
