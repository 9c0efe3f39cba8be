Imports System.Data
Imports System.ComponentModel
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports System.Text
Imports FENDAZA.Schema

Namespace Managers

'''<summary>
''' Encapsulates access to the revolt1_user database table.
'''</summary>
Public NotInheritable Class Revolt1_userManager

	''' <summary>
	''' Holds no state of its own; every other member is Shared, so callers use the class without
	''' creating an instance.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Returns the single record with the given key, or Nothing. A key that is missing and a record
	''' marked as deleted both give Nothing. If several rows match, only the first is read.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(ByVal revolt_user_id As Integer) As Revolt1_user

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM revolt1_user WHERE ")
		sql.Append(String.Format("revolt_user_id = {0}", Utility.ToSqlValue(revolt_user_id)))
		' The filter compares data_state with the SQL text of the Deleted enum value, so rows
		' removed by setting that state stay hidden here even though they remain in the table.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		If dt.Rows.Count = 0 Then
			Return Nothing
		Else
			Dim row As DataRow = dt.Rows(0)
			Dim revolt1_user As New Revolt1_user()

			' Each column goes through a Utility conversion chosen by the property's type.
			' Henkou_date and Haishi_date use NullToString and are held as text, while the other
			' date columns use NullToDate. The same mapping is repeated in GetByWhere and
			' GetTableByWhere, so a column change must be made in all three places as well as in
			' Insert and Update.
			revolt1_user.Revolt_user_id = Utility.NullToZero(row("Revolt_user_id"))
			revolt1_user.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
			revolt1_user.Master_code1 = Utility.NullToString(row("Master_code1"))
			revolt1_user.Master_name1 = Utility.NullToString(row("Master_name1"))
			revolt1_user.Master_code2 = Utility.NullToString(row("Master_code2"))
			revolt1_user.Master_name2 = Utility.NullToString(row("Master_name2"))
			revolt1_user.Revolt_kbn = Utility.NullToString(row("Revolt_kbn"))
			revolt1_user.Special_case = Utility.NullToString(row("Special_case"))
			revolt1_user.Other1 = Utility.NullToString(row("Other1"))
			revolt1_user.Henkou_date = Utility.NullToString(row("Henkou_date"))
			revolt1_user.Haishi_date = Utility.NullToString(row("Haishi_date"))
			revolt1_user.Start_date = Utility.NullToDate(row("Start_date"))
			revolt1_user.End_date = Utility.NullToDate(row("End_date"))
			revolt1_user.Create_date = Utility.NullToDate(row("Create_date"))
			revolt1_user.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			revolt1_user.Update_date = Utility.NullToDate(row("Update_date"))
			revolt1_user.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			revolt1_user.Data_state = Utility.NullToZero(row("Data_state"))

			Return revolt1_user
		End If
	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Revolt1_user)

		' Reuses GetByWhere with only the not-deleted condition, so the result is every live
		' record in database order, with no sorting applied.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Adds whereSQL verbatim after WHERE, so the caller must pass a complete, already-quoted
	''' condition. For example, "revolt_kbn = '1'" produces SELECT * FROM revolt1_user WHERE
	''' revolt_kbn = '1'. Unlike GetAll, no deleted-state filter is added here.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Revolt1_user)

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM revolt1_user")
		' An empty string leaves the query without a WHERE clause, so every row comes back,
		' deleted ones included. whereSQL must not be Nothing, because its Length is read.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim list As New List(Of Revolt1_user)()

		' Builds one new Revolt1_user per result row. An empty result gives an empty list rather
		' than Nothing.
		For Each row As DataRow In dt.Rows
			Dim revolt1_user As New Revolt1_user()

			revolt1_user.Revolt_user_id = Utility.NullToZero(row("Revolt_user_id"))
			revolt1_user.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
			revolt1_user.Master_code1 = Utility.NullToString(row("Master_code1"))
			revolt1_user.Master_name1 = Utility.NullToString(row("Master_name1"))
			revolt1_user.Master_code2 = Utility.NullToString(row("Master_code2"))
			revolt1_user.Master_name2 = Utility.NullToString(row("Master_name2"))
			revolt1_user.Revolt_kbn = Utility.NullToString(row("Revolt_kbn"))
			revolt1_user.Special_case = Utility.NullToString(row("Special_case"))
			revolt1_user.Other1 = Utility.NullToString(row("Other1"))
			revolt1_user.Henkou_date = Utility.NullToString(row("Henkou_date"))
			revolt1_user.Haishi_date = Utility.NullToString(row("Haishi_date"))
			revolt1_user.Start_date = Utility.NullToDate(row("Start_date"))
			revolt1_user.End_date = Utility.NullToDate(row("End_date"))
			revolt1_user.Create_date = Utility.NullToDate(row("Create_date"))
			revolt1_user.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			revolt1_user.Update_date = Utility.NullToDate(row("Update_date"))
			revolt1_user.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			revolt1_user.Data_state = Utility.NullToZero(row("Data_state"))

			list.Add(revolt1_user)
		Next

		Return list

	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Revolt1_userTable

		' Does the same filtering as GetAll, but returns the typed table form that GetTableByWhere
		' builds.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Revolt1_userTable

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM revolt1_user")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table As New Revolt1_userTable()

		For Each row As DataRow In dt.Rows
			' Rows of the typed table must be created by the table itself and then added with
			' AddRevolt1_userRow. A row that is only created and never added does not appear in
			' the returned table.
			Dim revolt1_userRow As Revolt1_userRow = table.NewRevolt1_userRow()

			revolt1_userRow.Revolt_user_id = Utility.NullToZero(row("Revolt_user_id"))
			revolt1_userRow.Henkou_kbn = Utility.NullToString(row("Henkou_kbn"))
			revolt1_userRow.Master_code1 = Utility.NullToString(row("Master_code1"))
			revolt1_userRow.Master_name1 = Utility.NullToString(row("Master_name1"))
			revolt1_userRow.Master_code2 = Utility.NullToString(row("Master_code2"))
			revolt1_userRow.Master_name2 = Utility.NullToString(row("Master_name2"))
			revolt1_userRow.Revolt_kbn = Utility.NullToString(row("Revolt_kbn"))
			revolt1_userRow.Special_case = Utility.NullToString(row("Special_case"))
			revolt1_userRow.Other1 = Utility.NullToString(row("Other1"))
			revolt1_userRow.Henkou_date = Utility.NullToString(row("Henkou_date"))
			revolt1_userRow.Haishi_date = Utility.NullToString(row("Haishi_date"))
			revolt1_userRow.Start_date = Utility.NullToDate(row("Start_date"))
			revolt1_userRow.End_date = Utility.NullToDate(row("End_date"))
			revolt1_userRow.Create_date = Utility.NullToDate(row("Create_date"))
			revolt1_userRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			revolt1_userRow.Update_date = Utility.NullToDate(row("Update_date"))
			revolt1_userRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			revolt1_userRow.Data_state = Utility.NullToZero(row("Data_state"))

			table.AddRevolt1_userRow(revolt1_userRow)
		Next

		Return table

	End Function

	''' <summary>
	''' Registered as the default Insert method for data-source binding. Validation runs before any
	''' SQL is built, so an invalid object throws InvalidBusinessObjectException carrying the
	''' broken-rule text and nothing is written.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Models.Revolt1_user)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("INSERT INTO revolt1_user (")

		' The column list and the VALUES list below are positional, so both must keep the same
		' order and count of 18 entries.
		sql.Append("revolt_user_id")
		sql.Append(",henkou_kbn")
		sql.Append(",master_code1")
		sql.Append(",master_name1")
		sql.Append(",master_code2")
		sql.Append(",master_name2")
		sql.Append(",revolt_kbn")
		sql.Append(",special_case")
		sql.Append(",other1")
		sql.Append(",henkou_date")
		sql.Append(",haishi_date")
		sql.Append(",start_date")
		sql.Append(",end_date")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")

		' revolt_user_id is inserted explicitly rather than generated by the statement, so the
		' caller must set it first, for example from GetNewID.
		sql.Append(Utility.ToSqlValue(biz.Revolt_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Henkou_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_code1))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_name1))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_code2))
		sql.Append(", " & Utility.ToSqlValue(biz.Master_name2))
		sql.Append(", " & Utility.ToSqlValue(biz.Revolt_kbn))
		sql.Append(", " & Utility.ToSqlValue(biz.Special_case))
		sql.Append(", " & Utility.ToSqlValue(biz.Other1))
		sql.Append(", " & Utility.ToSqlValue(biz.Henkou_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Haishi_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Start_date))
		sql.Append(", " & Utility.ToSqlValue(biz.End_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

	''' <summary>
	''' Rewrites every non-key column of the row whose revolt_user_id matches biz, including
	''' create_date and create_user_id. Those fields must therefore already hold their stored
	''' values, or they will be overwritten.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Models.Revolt1_user)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("UPDATE revolt1_user SET ")

		' AppendLine puts each SET clause on its own line. The SQL treats these line breaks as
		' whitespace, and the leading commas keep the list valid.
		sql.AppendLine(String.Format("henkou_kbn = {0}", Utility.ToSqlValue(biz.Henkou_kbn)))
		sql.AppendLine(String.Format(", master_code1 = {0}", Utility.ToSqlValue(biz.Master_code1)))
		sql.AppendLine(String.Format(", master_name1 = {0}", Utility.ToSqlValue(biz.Master_name1)))
		sql.AppendLine(String.Format(", master_code2 = {0}", Utility.ToSqlValue(biz.Master_code2)))
		sql.AppendLine(String.Format(", master_name2 = {0}", Utility.ToSqlValue(biz.Master_name2)))
		sql.AppendLine(String.Format(", revolt_kbn = {0}", Utility.ToSqlValue(biz.Revolt_kbn)))
		sql.AppendLine(String.Format(", special_case = {0}", Utility.ToSqlValue(biz.Special_case)))
		sql.AppendLine(String.Format(", other1 = {0}", Utility.ToSqlValue(biz.Other1)))
		sql.AppendLine(String.Format(", henkou_date = {0}", Utility.ToSqlValue(biz.Henkou_date)))
		sql.AppendLine(String.Format(", haishi_date = {0}", Utility.ToSqlValue(biz.Haishi_date)))
		sql.AppendLine(String.Format(", start_date = {0}", Utility.ToSqlValue(biz.Start_date)))
		sql.AppendLine(String.Format(", end_date = {0}", Utility.ToSqlValue(biz.End_date)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key only selects the row and is never itself changed. If no row has this ID, the
		' statement changes nothing.
		sql.Append(String.Format(" WHERE revolt_user_id = {0}", Utility.ToSqlValue(biz.Revolt_user_id)))

		DataHandler.Update(sql.ToString())

	End Sub

	''' <summary>
	''' Removes the row physically instead of setting data_state to Deleted, so afterwards it is
	''' gone from every query, including those that would otherwise show deleted rows.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal revolt_user_id As Integer)

		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM revolt1_user WHERE ")
		sql.Append(String.Format("revolt_user_id = {0}", Utility.ToSqlValue(revolt_user_id)))

		DataHandler.Delete(sql.ToString())

	End Sub

	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM revolt1_user")
		' Unlike the select methods, WHERE is always appended, so whereSQL must hold a condition.
		' The text is inserted unchanged, exactly as in GetByWhere.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString())

	End Sub

	Public Shared Function CountAll() As Integer

		' Counts live records by passing the same not-deleted condition that GetAll uses.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Accepts the same whereSQL rules as GetByWhere: an empty string means no filter, and the text
	''' is appended verbatim.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM revolt1_user ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The count comes from loading every matching row into a DataTable and reading Rows.Count,
		' so the cost grows with the number of matching rows.
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Return dt.Rows.Count

	End Function

	Public Shared Function GetNewID() As Integer
		'新規のIDを取得
		Dim sql As New StringBuilder()
		' NEXTVAL advances the PostgreSQL sequence on each call and returns the new value. Each
		' call therefore yields a distinct ID, and a value taken but never inserted is simply
		' skipped.
		sql.Append("SELECT NEXTVAL('revolt1_user_revolt_user_id_seq')")
		' GetScalar returns the sequence value as an Object, and CInt converts it to Integer for
		' use as revolt_user_id in Insert.
		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

End Class
End Namespace
