Namespace Managers
''' <summary>
''' Reads and writes rows of the comment table by building SQL text in a StringBuilder and passing
''' it to DataHandler. Each typed argument is rendered through Utility.ToSqlValue, while any
''' whereSQL string is appended as given. Selected rows are copied column by column into
''' Business.Comment objects or into a typed CommentTable, and these mappings must match the table's
''' columns. A row is identified by comment_code plus start_date, and rows in the DataState.Deleted
''' state are hidden from most reads but are physically removed by Delete and DeleteByWhere. Every
''' method is Shared and keeps no state between calls, so no call order is required.
''' </summary>
Public NotInheritable Class CommentManager


#Region "Select"
	''' <summary>
	''' 主キーのレコードを取得します。該当するレコードがない場合は null を返します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(ByVal comment_code As String, ByVal start_date As DateTime) As FENDAZA.Business.Comment
		' Matches both key columns and also filters on data_state, so a row that exists but is in
		' the Deleted state gives Nothing, the same as a missing row.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("SELECT * FROM comment WHERE ")
		sb.Append(String.Format("comment_code = {0}", FENDAZA.Common.Utility.ToSqlValue(comment_code)))
		sb.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(start_date)))
		' The Deleted value is rendered through ToSqlValue, which is the same literal form that
		' GetTable, CountAll and UpdateHiddenFlag use for this filter.
		sb.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		' GetDataTable receives the whole statement, and an empty result table is the only path
		' that returns Nothing.
		Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sb.ToString())
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read; if the query returned more rows, the extra ones would be
		' ignored.
		Dim row As DataRow = dt.Rows(0)

		' Copies each of the 39 columns into the object through the NullTo* converter that matches
		' the property's type. The same block appears in GetByWhere and GetTableByWhere, so a
		' column renamed or dropped in the table must be changed in all three. Otherwise the
		' DataRow name indexer throws for the missing column.
		Dim ret As New FENDAZA.Business.Comment()
		ret.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
		ret.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
		ret.Comment_kbn = FENDAZA.Common.Utility.NullToString(row("Comment_kbn"))
		ret.Comment_pattern = FENDAZA.Common.Utility.NullToZero(row("Comment_pattern"))
		ret.Comment_no = FENDAZA.Common.Utility.NullToZero(row("Comment_no"))
		ret.Kanji_keta = FENDAZA.Common.Utility.NullToZero(row("Kanji_keta"))
		ret.Kanji_name = FENDAZA.Common.Utility.NullToString(row("Kanji_name"))
		ret.Kana_keta = FENDAZA.Common.Utility.NullToZero(row("Kana_keta"))
		ret.Kana_name = FENDAZA.Common.Utility.NullToString(row("Kana_name"))
		ret.Clm1 = FENDAZA.Common.Utility.NullToZero(row("Clm1"))
		ret.Clm1_digits = FENDAZA.Common.Utility.NullToZero(row("Clm1_digits"))
		ret.Clm2 = FENDAZA.Common.Utility.NullToZero(row("Clm2"))
		ret.Clm2_digits = FENDAZA.Common.Utility.NullToZero(row("Clm2_digits"))
		ret.Clm3 = FENDAZA.Common.Utility.NullToZero(row("Clm3"))
		ret.Clm3_digits = FENDAZA.Common.Utility.NullToZero(row("Clm3_digits"))
		ret.Clm4 = FENDAZA.Common.Utility.NullToZero(row("Clm4"))
		ret.Clm4_digits = FENDAZA.Common.Utility.NullToZero(row("Clm4_digits"))
		ret.Kanjinamehenko_kbn = FENDAZA.Common.Utility.NullToString(row("Kanjinamehenko_kbn"))
		ret.Kananamehenkou_kbn = FENDAZA.Common.Utility.NullToString(row("Kananamehenkou_kbn"))
		ret.Comment_code = FENDAZA.Common.Utility.NullToString(row("Comment_code"))
		ret.Comment_shikibetsu = FENDAZA.Common.Utility.NullToString(row("Comment_shikibetsu"))
		ret.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
		ret.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
		ret.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
		ret.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
		ret.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
		ret.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
		ret.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
		ret.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
		ret.Yobi7 = FENDAZA.Common.Utility.NullToString(row("Yobi7"))
		ret.Yobi8 = FENDAZA.Common.Utility.NullToString(row("Yobi8"))
		' Start_date and End_date are read as dates, while Henkou_date and Haishi_date above go
		' through NullToString. Those two are therefore handled as text here and in the other two
		' mappings.
		ret.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
		ret.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
		' Hidden_flag is the one column that UpdateHiddenFlag changes without going through a full
		' Update.
		ret.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
		ret.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
		ret.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
		ret.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
		ret.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
		ret.Data_state = FENDAZA.Common.Utility.NullToZero(row("Data_state"))

		Return ret
	End Function

	''' <summary>
	''' 指定されたWHERE条件に一致するレコードを取得します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Comment)
		' whereSQL is appended verbatim after WHERE, so it may also carry trailing clauses such as
		' ORDER BY, which GetAll relies on. Example: "" gives "SELECT * FROM comment", and "x = 1"
		' gives "SELECT * FROM comment WHERE x = 1". An empty string returns Deleted rows too, and
		' passing Nothing throws at the Length check.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("SELECT * FROM comment")
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sb.ToString())

		' An empty result gives an empty list, never Nothing, so callers test Count, as
		' GetByValidCode does.
		Dim ret As New List(Of FENDAZA.Business.Comment)
		' Rows are added in the order the database returns them; only an ORDER BY inside whereSQL
		' fixes that order.
		For Each row As DataRow In dt.Rows
			Dim biz As New FENDAZA.Business.Comment()
			biz.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
			biz.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
			biz.Comment_kbn = FENDAZA.Common.Utility.NullToString(row("Comment_kbn"))
			biz.Comment_pattern = FENDAZA.Common.Utility.NullToZero(row("Comment_pattern"))
			biz.Comment_no = FENDAZA.Common.Utility.NullToZero(row("Comment_no"))
			biz.Kanji_keta = FENDAZA.Common.Utility.NullToZero(row("Kanji_keta"))
			biz.Kanji_name = FENDAZA.Common.Utility.NullToString(row("Kanji_name"))
			biz.Kana_keta = FENDAZA.Common.Utility.NullToZero(row("Kana_keta"))
			biz.Kana_name = FENDAZA.Common.Utility.NullToString(row("Kana_name"))
			biz.Clm1 = FENDAZA.Common.Utility.NullToZero(row("Clm1"))
			biz.Clm1_digits = FENDAZA.Common.Utility.NullToZero(row("Clm1_digits"))
			biz.Clm2 = FENDAZA.Common.Utility.NullToZero(row("Clm2"))
			biz.Clm2_digits = FENDAZA.Common.Utility.NullToZero(row("Clm2_digits"))
			biz.Clm3 = FENDAZA.Common.Utility.NullToZero(row("Clm3"))
			biz.Clm3_digits = FENDAZA.Common.Utility.NullToZero(row("Clm3_digits"))
			biz.Clm4 = FENDAZA.Common.Utility.NullToZero(row("Clm4"))
			biz.Clm4_digits = FENDAZA.Common.Utility.NullToZero(row("Clm4_digits"))
			biz.Kanjinamehenko_kbn = FENDAZA.Common.Utility.NullToString(row("Kanjinamehenko_kbn"))
			biz.Kananamehenkou_kbn = FENDAZA.Common.Utility.NullToString(row("Kananamehenkou_kbn"))
			biz.Comment_code = FENDAZA.Common.Utility.NullToString(row("Comment_code"))
			biz.Comment_shikibetsu = FENDAZA.Common.Utility.NullToString(row("Comment_shikibetsu"))
			biz.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
			biz.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
			biz.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
			biz.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
			biz.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
			biz.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
			biz.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
			biz.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
			biz.Yobi7 = FENDAZA.Common.Utility.NullToString(row("Yobi7"))
			biz.Yobi8 = FENDAZA.Common.Utility.NullToString(row("Yobi8"))
			biz.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
			biz.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
			biz.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
			biz.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = FENDAZA.Common.Utility.NullToZero(row("Data_state"))

			ret.Add(biz)
		Next row

		Return ret
	End Function

	''' <summary>
	''' データが存在する場合は DataState が 削除 (Deleted) 以外の全てのレコードからなる Comment テーブルを返します。データが存在しない場合は空の Comment テーブルを返します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As FENDAZA.Schema.CommentTable
		' Passes only the data_state filter with no ORDER BY, so the row order of the returned
		' table is left to the database.
		Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' データが存在する場合は指定されたWHERE条件に一致する全てのレコードからなる Comment テーブルを返します。データが存在しない場合は空の Comment テーブルを返します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.CommentTable
		' Builds the statement the same way as GetByWhere, with the same rules for an empty or
		' Nothing whereSQL; only the result container differs.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("SELECT * FROM comment")
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim dt As DataTable = FENDAZA.Common.DataHandler.GetDataTable(sb.ToString())

		Dim ret As New FENDAZA.Schema.CommentTable()
		For Each row As DataRow In dt.Rows
			' NewCommentRow creates a row with the table's schema but does not attach it.
			' AddCommentRow at the end of the loop is what places the row in the table, so without
			' that call an empty table would come back.
			Dim tb As FENDAZA.Schema.CommentRow = ret.NewCommentRow()
			tb.Henkou_kbn = FENDAZA.Common.Utility.NullToString(row("Henkou_kbn"))
			tb.Master_kind = FENDAZA.Common.Utility.NullToString(row("Master_kind"))
			tb.Comment_kbn = FENDAZA.Common.Utility.NullToString(row("Comment_kbn"))
			tb.Comment_pattern = FENDAZA.Common.Utility.NullToZero(row("Comment_pattern"))
			tb.Comment_no = FENDAZA.Common.Utility.NullToZero(row("Comment_no"))
			tb.Kanji_keta = FENDAZA.Common.Utility.NullToZero(row("Kanji_keta"))
			tb.Kanji_name = FENDAZA.Common.Utility.NullToString(row("Kanji_name"))
			tb.Kana_keta = FENDAZA.Common.Utility.NullToZero(row("Kana_keta"))
			tb.Kana_name = FENDAZA.Common.Utility.NullToString(row("Kana_name"))
			tb.Clm1 = FENDAZA.Common.Utility.NullToZero(row("Clm1"))
			tb.Clm1_digits = FENDAZA.Common.Utility.NullToZero(row("Clm1_digits"))
			tb.Clm2 = FENDAZA.Common.Utility.NullToZero(row("Clm2"))
			tb.Clm2_digits = FENDAZA.Common.Utility.NullToZero(row("Clm2_digits"))
			tb.Clm3 = FENDAZA.Common.Utility.NullToZero(row("Clm3"))
			tb.Clm3_digits = FENDAZA.Common.Utility.NullToZero(row("Clm3_digits"))
			tb.Clm4 = FENDAZA.Common.Utility.NullToZero(row("Clm4"))
			tb.Clm4_digits = FENDAZA.Common.Utility.NullToZero(row("Clm4_digits"))
			tb.Kanjinamehenko_kbn = FENDAZA.Common.Utility.NullToString(row("Kanjinamehenko_kbn"))
			tb.Kananamehenkou_kbn = FENDAZA.Common.Utility.NullToString(row("Kananamehenkou_kbn"))
			tb.Comment_code = FENDAZA.Common.Utility.NullToString(row("Comment_code"))
			tb.Comment_shikibetsu = FENDAZA.Common.Utility.NullToString(row("Comment_shikibetsu"))
			tb.Henkou_date = FENDAZA.Common.Utility.NullToString(row("Henkou_date"))
			tb.Haishi_date = FENDAZA.Common.Utility.NullToString(row("Haishi_date"))
			tb.Yobi1 = FENDAZA.Common.Utility.NullToString(row("Yobi1"))
			tb.Yobi2 = FENDAZA.Common.Utility.NullToString(row("Yobi2"))
			tb.Yobi3 = FENDAZA.Common.Utility.NullToString(row("Yobi3"))
			tb.Yobi4 = FENDAZA.Common.Utility.NullToString(row("Yobi4"))
			tb.Yobi5 = FENDAZA.Common.Utility.NullToString(row("Yobi5"))
			tb.Yobi6 = FENDAZA.Common.Utility.NullToString(row("Yobi6"))
			tb.Yobi7 = FENDAZA.Common.Utility.NullToString(row("Yobi7"))
			tb.Yobi8 = FENDAZA.Common.Utility.NullToString(row("Yobi8"))
			tb.Start_date = FENDAZA.Common.Utility.NullToDate(row("Start_date"))
			tb.End_date = FENDAZA.Common.Utility.NullToDate(row("End_date"))
			tb.Hidden_flag = FENDAZA.Common.Utility.NullToBool(row("Hidden_flag"))
			tb.Create_date = FENDAZA.Common.Utility.NullToDate(row("Create_date"))
			tb.Create_user_id = FENDAZA.Common.Utility.NullToZero(row("Create_user_id"))
			tb.Update_date = FENDAZA.Common.Utility.NullToDate(row("Update_date"))
			tb.Update_user_id = FENDAZA.Common.Utility.NullToZero(row("Update_user_id"))
			tb.Data_state = FENDAZA.Common.Utility.NullToZero(row("Data_state"))

			ret.AddCommentRow(tb)
		Next row

		' Rows added through AddCommentRow keep the Added row state because AcceptChanges is never
		' called here. Code that inspects RowState on this table must allow for that.
		Return ret
	End Function

	''' <summary>
	''' DataState が 削除 (Deleted) 以外の全てのデータを検索する
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of FENDAZA.Business.Comment)
		' Puts ORDER BY inside the condition string, which GetByWhere appends after WHERE. This
		' gives "SELECT * FROM comment WHERE data_state <> ... ORDER BY comment_code, start_date",
		' so each code's periods come out together in start order.
		Return CommentManager.GetByWhere(String.Format("data_state <> {0} ORDER BY comment_code, start_date",
		  FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
	End Function

#End Region

#Region "Insert"
	''' <summary>
	''' 与えられたビジネスクラスのデータを追加します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Comment)
		' Validation runs before any SQL is built, so an invalid object throws
		' InvalidBusinessObjectException with the BrokenRulesList text and the table is left
		' unchanged. Insert and Update take Models.Comment, not the Business.Comment type that the
		' Select methods return.
		If Not biz.IsValid Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		' The column list and the VALUES list are two runs of 39 entries that are matched only by
		' position. Adding or removing an entry in one but not at the same place in the other
		' shifts every later value into the wrong column.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("INSERT INTO comment (")
		sb.Append("henkou_kbn")
		sb.Append(",master_kind")
		sb.Append(",comment_kbn")
		sb.Append(",comment_pattern")
		sb.Append(",comment_no")
		sb.Append(",kanji_keta")
		sb.Append(",kanji_name")
		sb.Append(",kana_keta")
		sb.Append(",kana_name")
		sb.Append(",clm1")
		sb.Append(",clm1_digits")
		sb.Append(",clm2")
		sb.Append(",clm2_digits")
		sb.Append(",clm3")
		sb.Append(",clm3_digits")
		sb.Append(",clm4")
		sb.Append(",clm4_digits")
		sb.Append(",kanjinamehenko_kbn")
		sb.Append(",kananamehenkou_kbn")
		sb.Append(",comment_code")
		sb.Append(",comment_shikibetsu")
		sb.Append(",henkou_date")
		sb.Append(",haishi_date")
		sb.Append(",yobi1")
		sb.Append(",yobi2")
		sb.Append(",yobi3")
		sb.Append(",yobi4")
		sb.Append(",yobi5")
		sb.Append(",yobi6")
		sb.Append(",yobi7")
		sb.Append(",yobi8")
		sb.Append(",start_date")
		sb.Append(",end_date")
		sb.Append(",hidden_flag")
		sb.Append(",create_date")
		sb.Append(",create_user_id")
		sb.Append(",update_date")
		sb.Append(",update_user_id")
		sb.Append(",data_state")
		sb.Append(")")
		sb.Append(" VALUES (")
		' Only the first value has no leading comma; each later value is prefixed with ", " so the
		' list mirrors the column list.
		sb.Append(FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_kbn))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Master_kind))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Comment_kbn))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Comment_pattern))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Comment_no))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kanji_keta))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kanji_name))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kana_keta))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kana_name))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm1))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm1_digits))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm2))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm2_digits))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm3))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm3_digits))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm4))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Clm4_digits))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kanjinamehenko_kbn))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Kananamehenkou_kbn))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Comment_code))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Comment_shikibetsu))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Haishi_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi1))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi2))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi3))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi4))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi5))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi6))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi7))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Yobi8))
		' Start_date together with Comment_code forms the key that GetByPrimaryKey, Update and
		' Delete later match on, so these two values decide which row those methods find.
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Start_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.End_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Hidden_flag))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_date))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id))
		sb.Append(", " & FENDAZA.Common.Utility.ToSqlValue(biz.Data_state))
		sb.Append(")")

		' Nothing here catches errors, so any exception raised while executing the insert reaches
		' the caller.
		FENDAZA.Common.DataHandler.Insert(sb.ToString())
	End Sub
#End Region

#Region "Update"
	''' <summary>
	''' 指定されたビジネスクラスのデータを更新します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Comment)
		' Applies the same validation gate as Insert, so nothing is written when the object
		' reports broken rules.
		If Not biz.IsValid Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sb As New System.Text.StringBuilder()
		' The SET list writes 37 columns, which is every column except comment_code and
		' start_date, the WHERE key below. Changing a row's code or start date therefore takes
		' Delete followed by Insert. create_date and create_user_id are also written from the
		' object, so it must hold the values originally read or they are replaced.
		sb.Append("UPDATE comment SET ")
		' AppendLine ends each assignment with a line break, which SQL treats as whitespace. The
		' leading comma on each later entry keeps the list well formed.
		sb.AppendLine(String.Format("henkou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_kbn)))
		sb.AppendLine(String.Format(", master_kind = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Master_kind)))
		sb.AppendLine(String.Format(", comment_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Comment_kbn)))
		sb.AppendLine(String.Format(", comment_pattern = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Comment_pattern)))
		sb.AppendLine(String.Format(", comment_no = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Comment_no)))
		sb.AppendLine(String.Format(", kanji_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kanji_keta)))
		sb.AppendLine(String.Format(", kanji_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kanji_name)))
		sb.AppendLine(String.Format(", kana_keta = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kana_keta)))
		sb.AppendLine(String.Format(", kana_name = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kana_name)))
		sb.AppendLine(String.Format(", clm1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm1)))
		sb.AppendLine(String.Format(", clm1_digits = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm1_digits)))
		sb.AppendLine(String.Format(", clm2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm2)))
		sb.AppendLine(String.Format(", clm2_digits = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm2_digits)))
		sb.AppendLine(String.Format(", clm3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm3)))
		sb.AppendLine(String.Format(", clm3_digits = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm3_digits)))
		sb.AppendLine(String.Format(", clm4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm4)))
		sb.AppendLine(String.Format(", clm4_digits = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Clm4_digits)))
		sb.AppendLine(String.Format(", kanjinamehenko_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kanjinamehenko_kbn)))
		sb.AppendLine(String.Format(", kananamehenkou_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Kananamehenkou_kbn)))
		sb.AppendLine(String.Format(", comment_shikibetsu = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Comment_shikibetsu)))
		sb.AppendLine(String.Format(", henkou_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Henkou_date)))
		sb.AppendLine(String.Format(", haishi_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Haishi_date)))
		sb.AppendLine(String.Format(", yobi1 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi1)))
		sb.AppendLine(String.Format(", yobi2 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi2)))
		sb.AppendLine(String.Format(", yobi3 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi3)))
		sb.AppendLine(String.Format(", yobi4 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi4)))
		sb.AppendLine(String.Format(", yobi5 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi5)))
		sb.AppendLine(String.Format(", yobi6 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi6)))
		sb.AppendLine(String.Format(", yobi7 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi7)))
		sb.AppendLine(String.Format(", yobi8 = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Yobi8)))
		sb.AppendLine(String.Format(", end_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.End_date)))
		' hidden_flag is written here too, so a full Update sets it back to whatever the object
		' holds, even after a later UpdateHiddenFlag call.
		sb.AppendLine(String.Format(", hidden_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Hidden_flag)))
		sb.AppendLine(String.Format(", create_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_date)))
		sb.AppendLine(String.Format(", create_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Create_user_id)))
		sb.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Update_user_id)))
		sb.AppendLine(String.Format(", data_state = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Data_state)))
		' Matches both key columns with no data_state filter, so a row in the Deleted state is
		' updated as well. This method does not check how many rows the statement changed.
		sb.Append(String.Format(" WHERE comment_code = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Comment_code)))
		sb.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(biz.Start_date)))

		FENDAZA.Common.DataHandler.Update(sb.ToString())
	End Sub

#End Region

#Region "UpdateHiddenFlag"
	''' <summary>
	''' フラグを変更する
	''' </summary>
	''' <param name="hidden_flag">True:非表示/False:再表示</param>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub UpdateHiddenFlag(ByVal hidden_flag As Boolean, _
	 ByVal comment_code As String, ByVal update_date As Date, ByVal update_user_id As Integer)

		' There is no IsValid check and no start_date in the WHERE, so every non-deleted row for
		' comment_code gets the same hidden_flag, update_date and update_user_id, across all start
		' dates. Example: a code with three periods, one of them Deleted, has two rows changed.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("UPDATE comment SET ")
		sb.AppendLine(String.Format("hidden_flag = {0}", FENDAZA.Common.Utility.ToSqlValue(hidden_flag)))
		sb.AppendLine(String.Format(", update_date = {0}", FENDAZA.Common.Utility.ToSqlValue(update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}", FENDAZA.Common.Utility.ToSqlValue(update_user_id)))
		sb.Append(String.Format(" WHERE comment_code = {0}", FENDAZA.Common.Utility.ToSqlValue(comment_code)))
		' Rows in the Deleted state keep their previous flag and audit values.
		sb.AppendLine(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		FENDAZA.Common.DataHandler.Update(sb.ToString())
	End Sub

	''' <summary>
	''' 指定されたコードと基準日に有効な単一のデータを検索する
	''' </summary>
	''' <param name="code">コメントコード</param>
	''' <param name="reference_date">基準日</param>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByValidCode(ByVal code As String, ByVal reference_date As Date) As Business.Comment
		' Builds only the condition text and hands it to GetByWhere, which supplies the SELECT and
		' the row mapping. Both date bounds are inclusive: a row matches when start_date <=
		' reference_date <= end_date, so a reference_date equal to either end still finds the row.
		Dim sb As New System.Text.StringBuilder()
		sb.Append(String.Format("comment_code = {0}", _
		 FENDAZA.Common.Utility.ToSqlValue(code)))
		sb.Append(String.Format(" AND start_date <= {0}", _
		 FENDAZA.Common.Utility.ToSqlValue(reference_date)))
		sb.Append(String.Format(" AND end_date >= {0}", _
		 FENDAZA.Common.Utility.ToSqlValue(reference_date)))
		sb.Append(String.Format(" AND data_state <> '{0}'", _
		 FENDAZA.Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

		' No ORDER BY is added, so when several non-deleted periods of the code cover
		' reference_date, which one comes first depends on the database.
		Dim list As List(Of Business.Comment) = GetByWhere(sb.ToString())

		' An empty list gives Nothing, the same result GetByPrimaryKey gives when nothing matches.
		If list.Count > 0 Then
			Return list(0)
		End If

		Return Nothing
	End Function

#End Region

#Region "Delete"
	''' <summary>
	''' 主キーのレコードを削除します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Delete], True)> _
	Public Shared Sub Delete(ByVal comment_code As String, ByVal start_date As DateTime)
		' Physically removes the row with this key whatever its data_state, unlike the reads that
		' only hide Deleted rows. A key with no row simply matches nothing.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("DELETE FROM comment WHERE ")
		sb.Append(String.Format("comment_code = {0}", FENDAZA.Common.Utility.ToSqlValue(comment_code)))
		sb.Append(String.Format(" AND start_date = {0}", FENDAZA.Common.Utility.ToSqlValue(start_date)))
		FENDAZA.Common.DataHandler.Delete(sb.ToString())
	End Sub

	''' <summary>
	''' 指定されたWHERE条件に一致するレコードを削除します。
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Delete], True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		' Unlike the Select and Count builders, this always appends WHERE, so whereSQL must
		' contain a condition. The text is used verbatim and may match many rows, non-deleted ones
		' included.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("DELETE FROM comment")
		sb.Append(String.Format(" WHERE {0}", whereSQL))
		FENDAZA.Common.DataHandler.Delete(sb.ToString())
	End Sub

#End Region

#Region "Count"
	''' <summary>
	''' DataState が 削除 (Deleted) 以外のデータ数をカウントします。
	''' </summary>
	''' <returns>count</returns>
	Public Shared Function CountAll() As Integer
		' Uses the same data_state filter as GetTable, so at the same moment CountAll equals the
		' number of rows GetTable would return.
		Return FENDAZA.Managers.CommentManager.CountByWhere(String.Format("data_state <> {0}", _
		  FENDAZA.Common.Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' 指定されたWHERE条件に一致するデータ数をカウントします。
	''' </summary>
	''' <returns>count</returns>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		' An empty whereSQL counts every row, Deleted ones included, and passing Nothing throws at
		' the Length check. The space after the table name plus " WHERE " leaves a double space,
		' which SQL ignores.
		Dim sb As New System.Text.StringBuilder()
		sb.Append("SELECT COUNT(*) FROM comment ")
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		' COUNT(*) yields a single value, which GetScalar returns as Object. CInt converts that
		' value and throws if it cannot be read as an Integer.
		Return CInt(FENDAZA.Common.DataHandler.GetScalar(sb.ToString()))
	End Function

#End Region

End Class
End Namespace
