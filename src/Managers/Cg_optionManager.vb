Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility
Imports FENDAZA.Business

Namespace Managers

	''' <summary>
	''' Maps the cg_option table to Cg_option objects and Cg_optionTable rows by building SQL text
	''' and handing it to DataHandler. Every member is Shared, so callers never need an instance.
	''' Rows whose data_state equals DataState.Deleted are treated as removed by the convenience
	''' readers, but they stay in the table.
	''' </summary>
	Public NotInheritable Class Cg_optionManager

		''' <summary>
		''' The class holds no state, so constructing one gives nothing beyond access to the Shared
		''' members.
		''' </summary>
		Public Sub New()
		End Sub

		' Methods
		' Select
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetByPrimaryKey(ByVal option_id As Integer) As Cg_option

			' Returns Nothing both when the id does not exist and when its row is soft-deleted, so
			' callers cannot tell the two cases apart from the result.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_option WHERE ")
			sql.Append(String.Format("option_id = {0}", ToSqlValue(option_id)))
			sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
			If table.Rows.Count = 0 Then
				Return Nothing
			End If
			' Only the first row is read, because option_id is expected to be unique; any further
			' rows would be ignored.
			Dim row As DataRow = table.Rows(0)

			' Each column is passed through the NullTo helpers before assignment, so a database
			' null never reaches a property directly. The same eleven-column mapping is repeated
			' in GetByWhere and GetTableByWhere, so a new column must be added in all three places
			' and in Insert and Update.
			Dim biz As New Cg_option
			biz.Option_id = NullToZero(row.Item("Option_id"))
			biz.Option_name = NullToString(row.Item("Option_name"))
			biz.Seq = NullToZero(row.Item("Seq"))
			biz.Column_id = NullToZero(row.Item("Column_id"))
			biz.Layout_id = NullToZero(row.Item("Layout_id"))
			biz.Base_id = NullToZero(row.Item("Base_id"))
			biz.Create_date = NullToDate(row.Item("Create_date"))
			biz.Create_user_id = NullToZero(row.Item("Create_user_id"))
			biz.Update_date = NullToDate(row.Item("Update_date"))
			biz.Update_user_id = NullToZero(row.Item("Update_user_id"))
			biz.Data_state = NullToZero(row.Item("Data_state"))

			Return biz

		End Function

		''' <summary>
		''' DataObjectMethod exposes these methods to design-time data source tools such as
		''' ObjectDataSource; False marks this one as not the default Select.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetAll() As System.Collections.Generic.List(Of Cg_option)

			' The deleted filter is supplied here because GetByWhere adds no filter of its own.
			Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As System.Collections.Generic.List(Of Cg_option)

			' whereSQL is appended verbatim after WHERE, so it may carry trailing clauses such as
			' ORDER BY, as GetByColumnID does. An empty string selects every row, including
			' soft-deleted ones, and Nothing fails on the Length check.
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_option")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

			' An empty result yields an empty list, never Nothing.
			Dim col As New List(Of Cg_option)
			For Each row As DataRow In table.Rows
				Dim biz As New Cg_option
				biz.Option_id = NullToZero(row.Item("Option_id"))
				biz.Option_name = NullToString(row.Item("Option_name"))
				biz.Seq = NullToZero(row.Item("Seq"))
				biz.Column_id = NullToZero(row.Item("Column_id"))
				biz.Layout_id = NullToZero(row.Item("Layout_id"))
				biz.Base_id = NullToZero(row.Item("Base_id"))
				biz.Create_date = NullToDate(row.Item("Create_date"))
				biz.Create_user_id = NullToZero(row.Item("Create_user_id"))
				biz.Update_date = NullToDate(row.Item("Update_date"))
				biz.Update_user_id = NullToZero(row.Item("Update_user_id"))
				biz.Data_state = NullToZero(row.Item("Data_state"))
				col.Add(biz)
			Next row

			Return col

		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetTable() As Cg_optionTable

			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Overloads Shared Function GetTableByWhere(ByVal whereSQL As String) As Cg_optionTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_option")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)

			Dim objNewTable As New Cg_optionTable
			For Each row As DataRow In table.Rows
				' A row must come from the table's own NewCg_optionRow factory to get the typed
				' schema, and it only becomes part of the table once AddCg_optionRow is called.
				Dim dr As Cg_optionRow = objNewTable.NewCg_optionRow
				dr.Option_id = NullToZero(row.Item("Option_id"))
				dr.Option_name = NullToString(row.Item("Option_name"))
				dr.Seq = NullToZero(row.Item("Seq"))
				dr.Column_id = NullToZero(row.Item("Column_id"))
				dr.Layout_id = NullToZero(row.Item("Layout_id"))
				dr.Base_id = NullToZero(row.Item("Base_id"))
				dr.Create_date = NullToDate(row.Item("Create_date"))
				dr.Create_user_id = NullToZero(row.Item("Create_user_id"))
				dr.Update_date = NullToDate(row.Item("Update_date"))
				dr.Update_user_id = NullToZero(row.Item("Update_user_id"))
				dr.Data_state = NullToZero(row.Item("Data_state"))

				objNewTable.AddCg_optionRow(dr)
			Next

			Return objNewTable

		End Function

		' Insert
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Overloads Shared Sub Insert(ByVal biz As Models.Cg_option)

			' Validation runs before any SQL is built, so an invalid object raises
			' InvalidBusinessObjectException carrying the broken-rule text and nothing reaches the
			' database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			sql.Append("INSERT INTO cg_option (")
			' option_id is written from the object rather than generated by the insert, so the
			' caller must set Option_id first, for example from GetNewID.
			sql.Append("option_id")
			sql.Append(",option_name")
			sql.Append(",seq")
			sql.Append(",column_id")
			sql.Append(",layout_id")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			sql.Append(ToSqlValue(biz.Option_id))
			sql.Append(", " & ToSqlValue(biz.Option_name))
			sql.Append(", " & ToSqlValue(biz.Seq))
			sql.Append(", " & ToSqlValue(biz.Column_id))
			sql.Append(", " & ToSqlValue(biz.Layout_id))
			sql.Append(", " & ToSqlValue(biz.Base_id))
			sql.Append(", " & ToSqlValue(biz.Create_date))
			sql.Append(", " & ToSqlValue(biz.Create_user_id))
			sql.Append(", " & ToSqlValue(biz.Update_date))
			sql.Append(", " & ToSqlValue(biz.Update_user_id))
			sql.Append(", " & ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString)

		End Sub

		' Update
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Overloads Shared Sub Update(ByVal biz As Models.Cg_option)

			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			' Every column except option_id is overwritten, including create_date and
			' create_user_id, so the object should be loaded first (for example with
			' GetByPrimaryKey) to keep the original creation stamps.
			Dim sql As New StringBuilder
			sql.Append("UPDATE cg_option SET ")
			sql.AppendLine(String.Format("option_name = {0}", ToSqlValue(biz.Option_name)))
			sql.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
			sql.AppendLine(String.Format(", column_id = {0}", ToSqlValue(biz.Column_id)))
			sql.AppendLine(String.Format(", layout_id = {0}", ToSqlValue(biz.Layout_id)))
			sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
			' The key filter ignores data_state, so a soft-deleted row can be updated and even
			' restored by setting Data_state.
			sql.Append(String.Format(" WHERE option_id = {0}", ToSqlValue(biz.Option_id)))

			DataHandler.Update(sql.ToString)

		End Sub

		' Delete
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Overloads Shared Sub Delete(ByVal option_id As Integer)

			' Removes the row physically regardless of data_state, unlike LogicalDeleteByItemID,
			' which only flags rows.
			Dim sql As New StringBuilder
			sql.Append("DELETE FROM cg_option WHERE ")
			sql.Append(String.Format("option_id = {0}", ToSqlValue(option_id)))

			DataHandler.Delete(sql.ToString)

		End Sub

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Overloads Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
			' Unlike the readers, this method has no empty check; the caller's condition always
			' follows WHERE.
			sql.Append("DELETE FROM cg_option")
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString)

		End Sub

		' Count
		Public Overloads Shared Function CountAll() As Integer

			' Counts with the same filter as GetAll, so both agree for the same data.
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

		End Function

		Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM cg_option ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' The count is the number of rows fetched into the DataTable, so the whole matching
			' result set is loaded to produce it.
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString)
			Return table.Rows.Count

		End Function

		' NewID
		Public Overloads Shared Function GetNewID() As Integer

			Dim sql As New StringBuilder
			' NEXTVAL advances the PostgreSQL sequence on each call, even if the id is never
			' inserted, so ids can have gaps.
			sql.Append("SELECT NEXTVAL('cg_option_option_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString))

		End Function

		Public Overloads Shared Function GetNewSEQ() As Integer

			Dim sql As New StringBuilder
			' Takes the highest seq among non-deleted rows across the whole table, not per column.
			' With live seq values 1, 2 and 4 it returns 5; with no live rows, COALESCE turns the
			' null maximum into 0 and the result is 1.
			sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM cg_option")
			sql.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted))

			Return CInt(DataHandler.GetScalar(sql.ToString))

		End Function


		Public Overloads Shared Function GetByColumnID(ByVal columnID As Integer) As System.Collections.Generic.List(Of Cg_option)

			' ORDER BY rides inside the where text, which works because GetByWhere places that
			' text at the end of the statement; options come back in seq order.
			Return GetByWhere(String.Format("data_state <> {0} AND column_id = {1} ORDER BY seq", ToSqlValue(Common.Enums.DataState.Deleted), ToSqlValue(columnID)))

		End Function

		''' <summary>
		''' Despite the name, the filter is column_id: every option in that column that is not yet
		''' deleted is flagged Deleted and stamped with the given update date and user.
		''' </summary>
		Public Overloads Shared Sub LogicalDeleteByItemID(ByVal column_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer)

			Dim sql As New StringBuilder
			sql.Append("UPDATE cg_option SET ")
			sql.AppendLine(String.Format("update_date = {0}", ToSqlValue(update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(Common.Enums.DataState.Deleted)))
			sql.Append(String.Format(" WHERE column_id = {0}", ToSqlValue(column_id)))
			' Already-deleted rows are skipped, so their earlier update stamps are kept.
			sql.AppendLine(String.Format(" AND data_state <> {0}", ToSqlValue(Common.Enums.DataState.Deleted)))

			DataHandler.Update(sql.ToString)

		End Sub

	End Class

End Namespace
