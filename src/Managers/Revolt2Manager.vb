Namespace Managers


	''' <summary>
	''' Revolt2テーブルのデータを取得するためのクラス
	''' </summary>
	Public NotInheritable Class Revolt2Manager
#Region "主キーによる取得"

		''' <summary>
		''' 主キーを指定してRevolt2オブジェクトを一件取得します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal master_code1 As String, ByVal master_code2 As String, ByVal start_date As Date) As FENDAZA.Business.Revolt2

			' Looks up one row by its composite key (master_code1, master_code2, start_date), with
			' each value rendered into the SQL text by Common.Utility.ToSqlValue rather than
			' passed as a parameter.
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM revolt2 WHERE ")
			sql.Append(String.Format("master_code1 = {0}", Common.Utility.ToSqlValue(master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Common.Utility.ToSqlValue(master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(start_date)))
			' Rows flagged with the Deleted data state are excluded, so a row that is still
			' physically in the table but logically deleted makes this method return Nothing, the
			' same as a missing key.
			sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			' Nothing is the not-found signal, so callers must check for it before touching any
			' property.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read; the three key columns are expected to identify at most
			' one row.
			Dim dr As DataRow = dt.Rows(0)
			Dim biz As New FENDAZA.Business.Revolt2
			' The column-to-property mapping here is repeated in GetByWhere and GetTableByWhere,
			' so adding or renaming a column means changing all three blocks the same way. The
			' helper is chosen by property kind: NullToString for text columns, NullToDate for
			' date columns and NullToZero for numeric ones.
			biz.Henkou_kbn = Common.Utility.NullToString(dr("Henkou_kbn"))
			biz.Master_code1 = Common.Utility.NullToString(dr("Master_code1"))
			biz.Master_name1 = Common.Utility.NullToString(dr("Master_name1"))
			biz.Master_code2 = Common.Utility.NullToString(dr("Master_code2"))
			biz.Master_name2 = Common.Utility.NullToString(dr("Master_name2"))
			biz.Revolt_kbn = Common.Utility.NullToString(dr("Revolt_kbn"))
			biz.Special_case = Common.Utility.NullToString(dr("Special_case"))
			biz.Other1 = Common.Utility.NullToString(dr("Other1"))
			' Henkou_date and Haishi_date are read as strings, unlike Start_date and End_date
			' below, which go through NullToDate.
			biz.Henkou_date = Common.Utility.NullToString(dr("Henkou_date"))
			biz.Haishi_date = Common.Utility.NullToString(dr("Haishi_date"))
			biz.Start_date = Common.Utility.NullToDate(dr("Start_date"))
			biz.End_date = Common.Utility.NullToDate(dr("End_date"))
			biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))
			Return biz
		End Function

#End Region

#Region "全件取得"

		''' <summary>
		''' Revolt2オブジェクトのリストを取得します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As System.Collections.Generic.List(Of FENDAZA.Business.Revolt2)

			' Passes the non-deleted filter to GetByWhere, which adds no filter of its own, so
			' this is the only place in the list path where deleted rows are dropped.
			Return Revolt2Manager.GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Revolt2オブジェクトのリストを取得します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of FENDAZA.Business.Revolt2)

			' whereSQL is appended verbatim after WHERE, so callers must supply a complete,
			' correctly quoted condition and must add the data_state condition themselves if
			' deleted rows should be hidden.
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM revolt2")
			' An empty string means no WHERE clause, so every row is returned. Nothing is not
			' accepted, because .Length is read on it.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The query has no ORDER BY, so the order of the returned list is whatever order the
			' database returns.
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Dim list As New System.Collections.Generic.List(Of FENDAZA.Business.Revolt2)
			' Builds one new business object per result row, so an empty result gives an empty
			' list rather than Nothing.
			For Each dr As DataRow In dt.Rows
				Dim biz As New FENDAZA.Business.Revolt2
				biz.Henkou_kbn = Common.Utility.NullToString(dr("Henkou_kbn"))
				biz.Master_code1 = Common.Utility.NullToString(dr("Master_code1"))
				biz.Master_name1 = Common.Utility.NullToString(dr("Master_name1"))
				biz.Master_code2 = Common.Utility.NullToString(dr("Master_code2"))
				biz.Master_name2 = Common.Utility.NullToString(dr("Master_name2"))
				biz.Revolt_kbn = Common.Utility.NullToString(dr("Revolt_kbn"))
				biz.Special_case = Common.Utility.NullToString(dr("Special_case"))
				biz.Other1 = Common.Utility.NullToString(dr("Other1"))
				biz.Henkou_date = Common.Utility.NullToString(dr("Henkou_date"))
				biz.Haishi_date = Common.Utility.NullToString(dr("Haishi_date"))
				biz.Start_date = Common.Utility.NullToDate(dr("Start_date"))
				biz.End_date = Common.Utility.NullToDate(dr("End_date"))
				biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))
				list.Add(biz)
			Next
			Return list
		End Function

#End Region

#Region "DataTableを利用して取得する"

		''' <summary>
		''' Revolt2DataTableを返します。(全件)
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As FENDAZA.Schema.Revolt2Table

			' Same non-deleted filter as GetAll, but the result is the typed Revolt2Table instead
			' of a list.
			Return Revolt2Manager.GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Revolt2DataTableを返します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Revolt2Table

			' Builds the same SELECT as GetByWhere, with the same rules for an empty condition and
			' a verbatim condition.
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM revolt2")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

			' Fills a fresh typed table row by row rather than returning the raw DataTable from
			' DataHandler, so the column types follow the Revolt2Row properties.
			Dim t As New FENDAZA.Schema.Revolt2Table
			For Each dr As DataRow In dt.Rows
				' NewRevolt2Row creates a row shaped for this table. It becomes part of the table
				' only when AddRevolt2Row is called after all of its fields are set.
				Dim r As FENDAZA.Schema.Revolt2Row = t.NewRevolt2Row
				r.Henkou_kbn = Common.Utility.NullToString(dr("Henkou_kbn"))
				r.Master_code1 = Common.Utility.NullToString(dr("Master_code1"))
				r.Master_name1 = Common.Utility.NullToString(dr("Master_name1"))
				r.Master_code2 = Common.Utility.NullToString(dr("Master_code2"))
				r.Master_name2 = Common.Utility.NullToString(dr("Master_name2"))
				r.Revolt_kbn = Common.Utility.NullToString(dr("Revolt_kbn"))
				r.Special_case = Common.Utility.NullToString(dr("Special_case"))
				r.Other1 = Common.Utility.NullToString(dr("Other1"))
				r.Henkou_date = Common.Utility.NullToString(dr("Henkou_date"))
				r.Haishi_date = Common.Utility.NullToString(dr("Haishi_date"))
				r.Start_date = Common.Utility.NullToDate(dr("Start_date"))
				r.End_date = Common.Utility.NullToDate(dr("End_date"))
				r.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				r.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				r.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				r.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				r.Data_state = Common.Utility.NullToZero(dr("Data_state"))
				t.AddRevolt2Row(r)
			Next

			Return t
		End Function

#End Region

#Region "Insert/Update/Delete"

		''' <summary>
		''' Revolt2オブジェクトをデータベースに挿入します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Revolt2)
			' Validation runs before any SQL is built, so an invalid object raises
			' InvalidBusinessObjectException with its broken-rule text and nothing is written.
			If biz.IsValid = False Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			' The column list and the VALUES list below are matched by position. Both hold 17
			' entries in the same order, so a column added to one list must be added at the same
			' position in the other.
			Dim sbInsColumn As New System.Text.StringBuilder
			sbInsColumn.Append("INSERT INTO revolt2 (")
			sbInsColumn.Append("henkou_kbn")
			sbInsColumn.Append(",master_code1")
			sbInsColumn.Append(",master_name1")
			sbInsColumn.Append(",master_code2")
			sbInsColumn.Append(",master_name2")
			sbInsColumn.Append(",revolt_kbn")
			sbInsColumn.Append(",special_case")
			sbInsColumn.Append(",other1")
			sbInsColumn.Append(",henkou_date")
			sbInsColumn.Append(",haishi_date")
			sbInsColumn.Append(",start_date")
			sbInsColumn.Append(",end_date")
			sbInsColumn.Append(",create_date")
			sbInsColumn.Append(",create_user_id")
			sbInsColumn.Append(",update_date")
			sbInsColumn.Append(",update_user_id")
			sbInsColumn.Append(",data_state")
			sbInsColumn.Append(")")

			' Every value, including the key columns and the audit fields, comes from biz. This
			' method fills in no defaults, so dates, user ids and Data_state must already be set
			' by the caller.
			Dim sbInsValues As New System.Text.StringBuilder
			sbInsValues.Append(" VALUES (")
			sbInsValues.Append(Common.Utility.ToSqlValue(biz.Henkou_kbn))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Master_code1))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Master_name1))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Master_code2))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Master_name2))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Revolt_kbn))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Special_case))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Other1))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Henkou_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Haishi_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Start_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.End_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Create_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Create_user_id))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Update_date))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Update_user_id))
			sbInsValues.Append(", " + Common.Utility.ToSqlValue(biz.Data_state))
			sbInsValues.Append(")")

			' The column part and the value part are joined into one INSERT statement and handed
			' to DataHandler.Insert.
			Common.DataHandler.Insert(sbInsColumn.ToString & sbInsValues.ToString)
		End Sub

		''' <summary>
		''' Revolt2オブジェクトをデータベースに更新します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Revolt2)
			' Same validation gate as Insert; an invalid object stops the update before the
			' database is touched.
			If biz.IsValid = False Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			' The three key columns are left out of SET and used only in WHERE, so changing
			' Master_code1, Master_code2 or Start_date on biz points the update at a different row
			' instead of moving the existing one.
			Dim sql As New System.Text.StringBuilder
			sql.Append("UPDATE revolt2 SET ")
			' AppendLine puts each SET item on its own line of SQL text; the line breaks are only
			' whitespace inside the statement.
			sql.AppendLine(String.Format("henkou_kbn = {0}", Common.Utility.ToSqlValue(biz.Henkou_kbn)))
			sql.AppendLine(String.Format(", master_name1 = {0}", Common.Utility.ToSqlValue(biz.Master_name1)))
			sql.AppendLine(String.Format(", master_name2 = {0}", Common.Utility.ToSqlValue(biz.Master_name2)))
			sql.AppendLine(String.Format(", revolt_kbn = {0}", Common.Utility.ToSqlValue(biz.Revolt_kbn)))
			sql.AppendLine(String.Format(", special_case = {0}", Common.Utility.ToSqlValue(biz.Special_case)))
			sql.AppendLine(String.Format(", other1 = {0}", Common.Utility.ToSqlValue(biz.Other1)))
			sql.AppendLine(String.Format(", henkou_date = {0}", Common.Utility.ToSqlValue(biz.Henkou_date)))
			sql.AppendLine(String.Format(", haishi_date = {0}", Common.Utility.ToSqlValue(biz.Haishi_date)))
			sql.AppendLine(String.Format(", end_date = {0}", Common.Utility.ToSqlValue(biz.End_date)))
			' Create_date and Create_user_id are overwritten from biz as well, so biz must carry
			' the values originally stored or the creation audit data is replaced.
			sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
			' Data_state is written as given, so an update can also set the Deleted state. The
			' WHERE clause has no data_state condition, so rows already marked deleted can be
			' updated too.
			sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
			' All three key parts must match. If no row matches, this method makes no row-count
			' check of its own.
			sql.Append(String.Format(" WHERE master_code1 = {0}", Common.Utility.ToSqlValue(biz.Master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Common.Utility.ToSqlValue(biz.Master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(biz.Start_date)))

			Common.DataHandler.Update(sql.ToString)
		End Sub

		''' <summary>
		''' Revolt2オブジェクトをデータベースから削除します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal master_code1 As String, ByVal master_code2 As String, ByVal start_date As Date)

			' Unlike the read methods, this removes the row physically rather than setting the
			' Deleted data state, and it matches the key whatever that row's data_state is.
			Dim sql As New System.Text.StringBuilder
			sql.Append("DELETE FROM revolt2 WHERE ")
			sql.Append(String.Format("master_code1 = {0}", Common.Utility.ToSqlValue(master_code1)))
			sql.Append(String.Format(" AND master_code2 = {0}", Common.Utility.ToSqlValue(master_code2)))
			sql.Append(String.Format(" AND start_date = {0}", Common.Utility.ToSqlValue(start_date)))

			' The whole statement is executed by DataHandler.Delete; no existence check is made
			' first.
			Common.DataHandler.Delete(sql.ToString)
		End Sub

		''' <summary>
		''' Revolt2オブジェクトをデータベースから削除します。
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			' whereSQL is placed after WHERE exactly as given, so its content alone decides which
			' rows are removed. There is no data_state filter, and no empty-string branch like the
			' one in the SELECT methods.
			Dim sql As New System.Text.StringBuilder
			sql.Append("DELETE FROM revolt2")
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			Common.DataHandler.Delete(sql.ToString)
		End Sub

#End Region

#Region "レコード数を取得する"

		''' <summary>
		''' Revolt2オブジェクトの全レコード数を取得します。
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts only rows that are not marked deleted, using the same filter text as GetAll
			' and GetTable.
			Return Revolt2Manager.CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' 条件に一致するRevolt2オブジェクトのレコード数を取得します。
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			' Selects every column of every matching row and counts them on the client side rather
			' than running a COUNT query, so the work grows with the number of matching rows.
			Dim sql As New System.Text.StringBuilder
			sql.Append("SELECT * FROM revolt2 ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The count is the row count of the fetched table; an empty result gives 0.
			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Return dt.Rows.Count
		End Function

#End Region

		''' <summary>
		''' 有効データを取得
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByValidCode(ByVal code1 As String, ByVal code2 As String, ByVal reference_date As Date) As FENDAZA.Business.Revolt2

			' Builds a condition for the row of a code pair whose validity period contains
			' reference_date. It is passed through GetByWhere, so the same verbatim-SQL rules
			' apply.
			Dim whereSQL As New System.Text.StringBuilder
			whereSQL.Append(String.Format("master_code1 = {0}", Common.Utility.ToSqlValue(code1)))
			whereSQL.Append(String.Format(" AND master_code2 = {0}", Common.Utility.ToSqlValue(code2)))
			' Both bounds are inclusive: a reference_date equal to start_date or to end_date still
			' matches, and one day past end_date does not.
			whereSQL.Append(String.Format(" AND start_date <= {0}", Common.Utility.ToSqlValue(reference_date)))
			whereSQL.Append(String.Format(" AND end_date >= {0}", Common.Utility.ToSqlValue(reference_date)))
			whereSQL.Append(String.Format(" AND data_state <> '{0}'", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

			' More than one period can match if periods overlap. GetByWhere has no ORDER BY, so
			' which one comes first is up to the database.
			Dim list = GetByWhere(whereSQL.ToString)
			' Returns the first match or Nothing, following the same not-found convention as
			' GetByPrimaryKey.
			If list.Count > 0 Then
				Return list.Item(0)
			Else
				Return Nothing
			End If
		End Function

	End Class

End Namespace
