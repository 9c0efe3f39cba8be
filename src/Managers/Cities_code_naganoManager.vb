Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Data
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Cities_code_naganoテーブルへのアクセスを管理する静的クラスです。
	''' </summary>
Public NotInheritable Class Cities_code_naganoManager

#Region "SELECT"

#Region "GetByPrimaryKey"

	''' <summary>
	''' Looks up one record by cities_code_nagano_id and returns Nothing when no row matches or the
	''' only match has data_state Deleted, so callers must test for Nothing before use.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey( _
				cities_code_nagano_id As Integer _
				) As Business.Cities_code_nagano

		'SQL文の作成
		Dim where As New StringBuilder

		where.Append("SELECT * FROM cities_code_nagano WHERE ")
		where.Append(String.Format("cities_code_nagano_id = {0}", Utility.ToSqlValue(cities_code_nagano_id)))
		' The deleted filter is part of the lookup, so a soft-deleted record cannot be fetched
		' here even though it still exists and Update or Delete can still reach it by id.
		where.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		'SQL文の実行
		Dim table As DataTable = DataHandler.GetDataTable(where.ToString())

		' If the query returns more than one row, only the first is copied.
		If table.Rows.Count = 0 Then Return Nothing

		'DataRowをビジネスオブジェクトにコピーする
		Dim row As DataRow = table.Rows(0)

		Dim biz As New Business.Cities_code_nagano

		' Columns are mapped by name with the same helpers used in GetByWhere and GetTableByWhere,
		' so a change to one mapping has to be repeated in all three readers to keep them
		' consistent.
		biz.Cities_code_nagano_id = Utility.NullToZero(row("Cities_code_nagano_id"))
		biz.Cities_code = Utility.NullToString(row("Cities_code"))
		biz.Cities_name = Utility.NullToString(row("Cities_name"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

		Return biz
	End Function


#End Region

#Region "GetAll"

	''' <summary>
	''' Returns every row whose data_state is not Deleted; with no such rows the list is empty, not
	''' Nothing.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Business.Cities_code_nagano)

		' 削除されていないデータをすべて返す

		Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

		Return GetByWhere(where)

	End Function

#End Region

#Region "GetByWhere"

	''' <summary>
	''' whereSQL is appended verbatim after WHERE and must not be Nothing; an empty string skips the
	''' WHERE clause and returns deleted rows as well.
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Cities_code_nagano)

		'SQL文の作成
		Dim sql As New StringBuilder

		sql.Append("SELECT * FROM cities_code_nagano")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		'SQL文の実行
		Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())

		'DataTableをビジネスオブジェクトコレクションにコピーする
		Dim list As List(Of Business.Cities_code_nagano) = New List(Of Business.Cities_code_nagano)

		' Rows are copied in the order returned; no ORDER BY is added here, so any ordering has to
		' come from the caller's query text or from sorting the list.
		For Each row As DataRow In table.Rows
			Dim biz As New Business.Cities_code_nagano

			'Cities_code_nagano_id
			biz.Cities_code_nagano_id = Utility.NullToZero(row("Cities_code_nagano_id"))

			'Cities_code
			biz.Cities_code = Utility.NullToString(row("Cities_code"))

			'Cities_name
			biz.Cities_name = Utility.NullToString(row("Cities_name"))

			'Base_id
			biz.Base_id = Utility.NullToZero(row("Base_id"))

			'Create_date
			biz.Create_date = Utility.NullToDate(row("Create_date"))

			'Create_user_id
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))

			'Update_date
			biz.Update_date = Utility.NullToDate(row("Update_date"))

			'Update_user_id
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))

			'Data_state
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

			list.Add(biz)
		Next

		Return list

	End Function

#End Region

#Region "GetTable"

	''' <summary>
	''' Cities_code_nagano
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As Schema.Cities_code_naganoTable

		' 削除されていないデータをすべて返す

		Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

		' Same deleted filter as GetAll, returned as a typed Cities_code_naganoTable instead of a
		' list.
		Return GetTableByWhere(where)

	End Function

#End Region

#Region "GetTableByWhere"

	''' <summary>
	''' Cities_code_naganoテーブルからレコードを読み取ります。
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As Schema.Cities_code_naganoTable

		' SQL文の作成
		Dim sql As New StringBuilder

		sql.Append("SELECT * FROM cities_code_nagano")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' SQL文の実行
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		' DataTableにコピー
		Dim table As New Schema.Cities_code_naganoTable

		For Each row As DataRow In dt.Rows
			' NewCities_code_naganoRow gives a detached row carrying the table's schema; it joins
			' the table only at AddCities_code_naganoRow, after all nine columns are set.
			Dim rec As Schema.Cities_code_naganoRow = table.NewCities_code_naganoRow()

			' Cities_code_nagano_id
			rec.Cities_code_nagano_id = Utility.NullToZero(row("Cities_code_nagano_id"))

			' Cities_code
			rec.Cities_code = Utility.NullToString(row("Cities_code"))

			' Cities_name
			rec.Cities_name = Utility.NullToString(row("Cities_name"))

			' Base_id
			rec.Base_id = Utility.NullToZero(row("Base_id"))

			' Create_date
			rec.Create_date = Utility.NullToDate(row("Create_date"))

			' Create_user_id
			rec.Create_user_id = Utility.NullToZero(row("Create_user_id"))

			' Update_date
			rec.Update_date = Utility.NullToDate(row("Update_date"))

			' Update_user_id
			rec.Update_user_id = Utility.NullToZero(row("Update_user_id"))

			' Data_state
			rec.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)

			table.AddCities_code_naganoRow(rec)
		Next

		Return table

	End Function

#End Region

#End Region

#Region "INSERT"

	''' <summary>
	''' Cities_code_naganoへの登録処理を行います。
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As Models.Cities_code_nagano)

		' 入力チェック
		If Not biz.IsValid Then
			' Validation runs before any SQL is built, so an invalid object raises
			' InvalidBusinessObjectException carrying the broken-rules text and nothing is
			' written.
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		'SQL文の作成
		Dim sql As New StringBuilder

		' The column list and the VALUES list must stay in the same order, one value per column;
		' adding a column means editing both.
		sql.Append("INSERT INTO cities_code_nagano (")
		sql.Append("cities_code_nagano_id")
		sql.Append(",cities_code")
		sql.Append(",cities_name")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' The id is written explicitly, so the caller must fill it in before calling Insert, for
		' example with a value from GetNewID.
		sql.Append(Utility.ToSqlValue(biz.Cities_code_nagano_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Cities_code))
		sql.Append(", " + Utility.ToSqlValue(biz.Cities_name))
		sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		'SQL文の実行
		DataHandler.Insert(sql.ToString())

	End Sub

#End Region

#Region "UPDATE"

	''' <summary>
	''' Cities_code_naganoを更新します。
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As Models.Cities_code_nagano)

		' 入力チェック
		If Not biz.IsValid Then
			' Same validation as Insert; an invalid object stops the update before the database is
			' contacted.
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		' SQL文の作成
		Dim sql As New StringBuilder

		' Every non-key column is overwritten, create_date and create_user_id included, so the
		' object passed in must carry the original creation values or they are replaced.
		sql.Append("UPDATE cities_code_nagano SET ")
		' AppendLine puts each assignment on its own line; the line breaks are only whitespace to
		' SQL.
		sql.AppendLine(String.Format("cities_code = {0}", Utility.ToSqlValue(biz.Cities_code)))
		sql.AppendLine(String.Format(", cities_name = {0}", Utility.ToSqlValue(biz.Cities_name)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The WHERE matches on the id alone, without the data_state filter, so a soft-deleted row
		' can be updated, for example restored by setting another data_state; an id with no row
		' changes nothing.
		sql.Append(String.Format(" WHERE cities_code_nagano_id = {0}", Utility.ToSqlValue(biz.Cities_code_nagano_id)))

		' SQL文の実行
		DataHandler.Update(sql.ToString())

	End Sub

#End Region

#Region "DELETE"

	''' <summary>
	''' Cities_code_naganoを削除します。
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete( _
			cities_code_nagano_id As Integer _
			)

		' SQL文の作成
		Dim sql As New StringBuilder

		' Removes the row physically instead of setting data_state to Deleted, so the record also
		' disappears from queries that do not filter on data_state.
		sql.Append("DELETE FROM cities_code_nagano WHERE ")
		sql.Append(String.Format("cities_code_nagano_id = {0}", Utility.ToSqlValue(cities_code_nagano_id)))

		' SQL文の実行
		DataHandler.Delete(sql.ToString())

	End Sub

	''' <summary>
	''' Cities_code_naganoを削除します。
	''' </summary>
	<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		' SQL文の作成
		Dim sql As New StringBuilder

		sql.Append("DELETE FROM cities_code_nagano")
		' WHERE is always appended, unlike in the select and count methods, so whereSQL must hold
		' a condition.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		' SQL文の実行
		DataHandler.Delete(sql.ToString())

	End Sub

#End Region

#Region "COUNT"

	''' <summary>
	''' Cities_code_naganoテーブルに登録されているデータの数を返します。
	''' </summary>
	Public Shared Function CountAll() As Integer

		' 削除されていないデータの数を返す

		Dim where As String = String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))

		' Same condition as GetAll, so for unchanged data the count matches the length of the
		' GetAll list.
		Return CountByWhere(where)

	End Function

	Public Shared Function CountByWhere(whereSQL As String) As Integer

		'SQL文の作成
		Dim sql As New StringBuilder

		' An empty whereSQL counts every row, deleted ones included.
		sql.Append("SELECT COUNT(*) FROM cities_code_nagano ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' CInt narrows the COUNT(*) result to Integer, so a count above Integer.MaxValue raises an
		' OverflowException.
		Return CInt(DataHandler.GetScalar(sql.ToString()))

	End Function

#End Region

	''' <summary>
	''' 新しい主キー値を返します。
	''' </summary>
	Public Shared Function GetNewID() As Integer

		Dim sql As New StringBuilder

		' NEXTVAL advances the PostgreSQL sequence on each call, so every call consumes a value
		' even if no insert follows, and the sequence never hands out the same value twice.
		sql.Append("SELECT NEXTVAL('cities_code_nagano_cities_code_nagano_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString()))

	End Function

End Class
End Namespace
