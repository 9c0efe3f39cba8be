Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers
	''' <summary>
	''' 投与マスタマネージャークラスです。
	''' </summary>
	Public NotInheritable Class Dosage_viewManager

		''' <summary>
		''' 投与マスタを取得します。
		''' </summary>
		''' <returns>該当するデータ</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal medical_code As String, ByVal start_date As DateTime) As Dosage_view
			' SELECT文の生成
			Dim SqlBuilder As New StringBuilder
			' Reads rows of dosage_view into Dosage_view entities, a typed Dosage_viewTable, a row
			' count or a maximum seq, by building SQL text and running it through DataHandler.
			' GetAll, GetTable and CountAll each pass the condition "data_state <> Deleted" to
			' their ByWhere counterpart, so they skip rows marked Deleted. The ByWhere methods
			' apply only the condition the caller supplies. Every column goes through a Utility
			' conversion helper matching its property type rather than a direct cast. All members
			' are Shared and keep no state between calls. This lookup matches on both medical_code
			' and start_date, and also excludes deleted rows.
			SqlBuilder.Append("SELECT * FROM dosage_view WHERE ")
			SqlBuilder.Append(String.Format("medical_code = {0}", Utility.ToSqlValue(medical_code)))
			SqlBuilder.Append(String.Format(" AND start_date = {0}", Utility.ToSqlValue(start_date)))
			SqlBuilder.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' SQL実行
			Dim dt As DataTable = DataHandler.GetDataTable(SqlBuilder.ToString())
			' When no non-deleted row matches the key pair, the result is Nothing rather than an
			' empty entity, so callers must check for Nothing before use.
			If 0 = dt.Rows.Count Then
				Return Nothing
			End If

			' Only the first row is read; if several non-deleted rows share the same medical_code
			' and start_date, the others are ignored.
			Dim dr As DataRow = dt.Rows(0)
			Dim entity As New Dosage_view()
			entity.Kaisu = Utility.NullToZero(dr("Kaisu"))
			entity.Medical_code = Utility.NullToString(dr("Medical_code"))
			entity.Medical_division = Utility.NullToString(dr("Medical_division"))
			entity.Medical_category = Utility.NullToString(dr("Medical_category"))
			entity.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
			entity.Name = Utility.NullToString(dr("Name"))
			entity.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
			entity.Kana = Utility.NullToString(dr("Kana"))
			entity.Start_date = Utility.NullToDate(dr("Start_date"))
			entity.End_date = Utility.NullToDate(dr("End_date"))
			entity.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
			entity.Seq = Utility.NullToZero(dr("Seq"))
			entity.Create_date = Utility.NullToDate(dr("Create_date"))
			entity.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			entity.Update_date = Utility.NullToDate(dr("Update_date"))
			entity.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' Data_state is read as a number and cast to the DataState enum; a number with no
			' matching enum member is still stored as that number.
			entity.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
			entity.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))
			Return entity
		End Function


		''' <summary>
		''' 投与マスタを取得します。
		''' </summary>
		''' <returns>全てのデータ</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function [GetAll]() As List(Of Dosage_view)
			' The deleted-row filter is passed as the WHERE body, so this returns exactly what
			' GetByWhere returns for that condition.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function


		''' <summary>
		''' 投与マスタを取得します。
		''' </summary>
		''' <param name="whereSQL">取得条件。SQL文のWHERE以降(WHERE部を除く)を記述します。</param>
		''' <returns>条件に一致するデータ</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dosage_view)
			' SELECT文の生成
			Dim SqlBuilder As New StringBuilder
			SqlBuilder.Append("SELECT * FROM dosage_view")
			' WHERE文の追加
			If whereSQL.Length > 0 Then
				' WHERE is added only for a non-empty whereSQL, so an empty string returns every
				' row, deleted ones included. A Nothing whereSQL throws at the Length check above.
				' The text is appended verbatim, so it must already be a complete SQL condition
				' with its values formatted.
				SqlBuilder.Append(" WHERE ")
				SqlBuilder.Append(whereSQL)
			End If

			' SQL実行
			Dim dt As DataTable = DataHandler.GetDataTable(SqlBuilder.ToString())

			' An empty result gives an empty list, never Nothing.
			Dim entities As New List(Of Dosage_view)()
			For Each dr As DataRow In dt.Rows
				Dim entity As New Dosage_view()
				' This mapping repeats the one in GetByPrimaryKey and GetTableByWhere; a new or
				' renamed column must be changed in all three places.
				entity.Kaisu = Utility.NullToZero(dr("Kaisu"))
				entity.Medical_code = Utility.NullToString(dr("Medical_code"))
				entity.Medical_division = Utility.NullToString(dr("Medical_division"))
				entity.Medical_category = Utility.NullToString(dr("Medical_category"))
				entity.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
				entity.Name = Utility.NullToString(dr("Name"))
				entity.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
				entity.Kana = Utility.NullToString(dr("Kana"))
				entity.Start_date = Utility.NullToDate(dr("Start_date"))
				entity.End_date = Utility.NullToDate(dr("End_date"))
				entity.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				entity.Seq = Utility.NullToZero(dr("Seq"))
				entity.Create_date = Utility.NullToDate(dr("Create_date"))
				entity.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				entity.Update_date = Utility.NullToDate(dr("Update_date"))
				entity.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				entity.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				entity.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))
				entities.Add(entity)
			Next

			Return entities
		End Function


		''' <summary>
		''' 投与マスタを取得します。
		''' </summary>
		''' <returns>全てのデータ</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function [GetTable]() As Dosage_viewTable
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' 投与マスタを取得します。
		''' </summary>
		''' <param name="whereSQL">取得条件。SQL文のWHERE以降(WHERE部を除く)を記述します。</param>
		''' <returns>条件に一致するデータ</returns>
		<DataObjectMethod(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dosage_viewTable
			' SELECT文の生成
			Dim SqlBuilder As New StringBuilder
			SqlBuilder.Append("SELECT * FROM dosage_view")
			' WHERE文の追加
			If whereSQL.Length > 0 Then
				SqlBuilder.Append(" WHERE ")
				SqlBuilder.Append(whereSQL)
			End If

			' SQL実行
			Dim dt As DataTable = DataHandler.GetDataTable(SqlBuilder.ToString())

			' Each row is created by the typed table's NewDosage_viewRow so it carries that
			' table's schema, then attached with AddDosage_viewRow; with no matches the table is
			' returned empty.
			Dim entities As New Dosage_viewTable()
			For Each dr As DataRow In dt.Rows
				Dim entity As Dosage_viewRow = entities.NewDosage_viewRow()
				entity.Kaisu = Utility.NullToZero(dr("Kaisu"))
				entity.Medical_code = Utility.NullToString(dr("Medical_code"))
				entity.Medical_division = Utility.NullToString(dr("Medical_division"))
				entity.Medical_category = Utility.NullToString(dr("Medical_category"))
				entity.Kanji_digits = Utility.NullToZero(dr("Kanji_digits"))
				entity.Name = Utility.NullToString(dr("Name"))
				entity.Kana_digits = Utility.NullToZero(dr("Kana_digits"))
				entity.Kana = Utility.NullToString(dr("Kana"))
				entity.Start_date = Utility.NullToDate(dr("Start_date"))
				entity.End_date = Utility.NullToDate(dr("End_date"))
				entity.Hidden_flag = Utility.NullToBool(dr("Hidden_flag"))
				entity.Seq = Utility.NullToZero(dr("Seq"))
				entity.Create_date = Utility.NullToDate(dr("Create_date"))
				entity.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				entity.Update_date = Utility.NullToDate(dr("Update_date"))
				entity.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				entity.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
				entity.Dosage_flag = Utility.NullToZero(dr("Dosage_flag"))
				entities.AddDosage_viewRow(entity)
			Next

			Return entities
		End Function

		''' <summary>
		''' 投与マスタのデータ数を取得します。
		''' </summary>
		''' <returns>データ数</returns>
		Public Shared Function CountAll() As Integer
			' Counts only non-deleted rows, matching the rows GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' 投与マスタのデータ数を取得します。
		''' </summary>
		''' <param name="whereSQL">取得条件。SQL文のWHERE以降(WHERE部を除く)を記述します。</param>
		''' <returns>データ数</returns>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			' SQL文の生成
			Dim SqlBuilder As New StringBuilder
			SqlBuilder.Append("SELECT COUNT(*) FROM dosage_view ")
			' WHERE文の追加
			If whereSQL.Length > 0 Then
				' As in GetByWhere, an empty whereSQL adds no WHERE, so deleted rows are counted
				' too.
				SqlBuilder.Append(" WHERE ")
				SqlBuilder.Append(whereSQL)
			End If

			' SQLの実行
			Return CInt(DataHandler.GetScalar(SqlBuilder.ToString()))
		End Function

		''' <summary>
		''' 投与マスタの表示順の最大値を取得します。
		''' </summary>
		''' <param name="kaisu">回数</param>
		''' <returns>表示順</returns>
		Public Shared Function GetMaxSeq(ByVal kaisu As Integer) As Integer
			Dim strSql As New StringBuilder
			' Takes the largest seq among non-deleted rows with the given kaisu; for example, rows
			' with kaisu 2 and seq 1, 3 and 7 give 7. Rows with other kaisu values do not affect
			' the result.
			strSql.Append("SELECT max(seq) FROM dosage_view ")
			strSql.Append(" WHERE ")
			strSql.Append(String.Format("kaisu = {0}", Utility.ToSqlValue(kaisu)))
			strSql.Append(String.Format(" AND data_state <> '{0}'", Utility.ToSqlValue(DataState.Deleted)))
			' When no row matches, max(seq) yields a database null; the scalar is passed through
			' Utility.NullToZero, the same helper used for the numeric columns above.
			Dim ret As Integer = Utility.NullToZero(DataHandler.GetScalar(strSql.ToString))
			Return ret
		End Function

	End Class
End Namespace
