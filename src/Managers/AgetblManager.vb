Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' 年齢マスター(Agetbl)テーブルへのデータアクセスクラスです。
''' </summary>
Public NotInheritable Class AgetblManager

	''' <summary>
	''' Every member is Shared and the class holds no fields, so an instance carries no state and
	''' the constructor does nothing; callers use the class name directly.
	''' </summary>
	Public Sub New()
	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを全件取得する際に使用します。
	''' </summary>
	''' <returns>Agetbl型のList</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' Business.Agetbl.GetAll を使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Agetbl)

		' Soft-deleted rows are excluded by comparing data_state with the Deleted enum value as
		' rendered by ToSqlValue, so rows in any other state come back. Calling GetByWhere with an
		' empty string instead returns rows in every state, deleted ones included.
		Return GetByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを条件指定で取得する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>Agetbl型のList</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' 引数を１つ持つ Get メソッドを使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Agetbl)

		Dim sql As New StringBuilder()
		' The query selects every column and the loop below reads them by name. A column added to
		' agetbl is fetched but ignored. A renamed or dropped column makes the DataRow indexer
		' throw when the first row is read.
		sql.Append("SELECT * FROM agetbl")

		' The caller's text goes in unchanged after WHERE, so it must be a complete SQL condition.
		' An empty string leaves out the clause and selects the whole table. Nothing fails here on
		' Length before any query is sent.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim list As New List(Of Agetbl)()

		' Each returned row becomes a new Agetbl, in the order the database delivered them. When
		' no row matches, the loop does not run and an empty list is returned, not Nothing.
		For Each dr As DataRow In dt.Rows

			Dim biz As New Agetbl()
			biz.Wrd_code = Utility.NullToString(dr("Wrd_code"))
			biz.Kwd_code = Utility.NullToString(dr("Kwd_code"))
			biz.Wrd_name = Utility.NullToString(dr("Wrd_name"))
			' Age_min, Age_max and Age_tani are read as strings, like the code columns. The id
			' columns go through NullToZero and the date columns through NullToDate.
			biz.Age_min = Utility.NullToString(dr("Age_min"))
			biz.Age_max = Utility.NullToString(dr("Age_max"))
			biz.Age_tani = Utility.NullToString(dr("Age_tani"))
			biz.Sex_distinction = Utility.NullToString(dr("Sex_distinction"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' Data_state is read as a number and cast to the enum. CType on an enum does not check
			' the value, so a number outside the defined members still converts without error.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			list.Add(biz)
		Next

		Return list

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを全件取得する際に使用します。
	''' </summary>
	''' <returns>AgetblTable型のテーブル</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' Business.Agetbl.GetAll を使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As AgetblTable

		' Applies the same soft-delete filter as GetAll, but fills a typed AgetblTable instead of
		' a List.
		Return GetTableByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを条件指定で取得する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>AgetblTable型のテーブル</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' 引数を１つ持つ Get メソッドを使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As AgetblTable

		' Builds the same statement as GetByWhere, so the same rules hold: the condition is
		' inserted unchanged, and an empty string selects every row.
		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM agetbl")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table As New AgetblTable()
		Dim row As AgetblRow

		For Each dr As DataRow In dt.Rows

			' NewAgetblRow only creates a row shaped by the table's schema. The row becomes part
			' of the table at AddAgetblRow, after all of its fields have been set.
			row = table.NewAgetblRow()
			row.Wrd_code = Utility.NullToString(dr("Wrd_code"))
			row.Kwd_code = Utility.NullToString(dr("Kwd_code"))
			row.Wrd_name = Utility.NullToString(dr("Wrd_name"))
			row.Age_min = Utility.NullToString(dr("Age_min"))
			row.Age_max = Utility.NullToString(dr("Age_max"))
			row.Age_tani = Utility.NullToString(dr("Age_tani"))
			row.Sex_distinction = Utility.NullToString(dr("Sex_distinction"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			table.AddAgetblRow(row)
		Next

		Return table

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを１件追加する際に使用します。
	''' </summary>
	''' <param name="biz">追加内容のAgetbl型インスタンス</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As FENDAZA.Models.Agetbl)

		' Validation runs before any SQL is built. An invalid object raises
		' InvalidBusinessObjectException with the broken-rule text, and nothing is sent to the
		' database.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		' The column list and the VALUES list are built in the same order and must stay matched
		' one-to-one. Adding or moving a column on one side only shifts every later value into the
		' wrong column.
		sql.Append("INSERT INTO agetbl (")
		sql.Append("wrd_code")
		sql.Append(",kwd_code")
		sql.Append(",wrd_name")
		sql.Append(",age_min")
		sql.Append(",age_max")
		sql.Append(",age_tani")
		sql.Append(",sex_distinction")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' wrd_code is taken from the object, not generated by the statement, so the caller must
		' set it before calling Insert.
		sql.Append(Utility.ToSqlValue(biz.Wrd_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Kwd_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Wrd_name))
		sql.Append(", " & Utility.ToSqlValue(biz.Age_min))
		sql.Append(", " & Utility.ToSqlValue(biz.Age_max))
		sql.Append(", " & Utility.ToSqlValue(biz.Age_tani))
		sql.Append(", " & Utility.ToSqlValue(biz.Sex_distinction))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを１件更新する際に使用します。
	''' </summary>
	''' <param name="biz">更新内容のAgetbl型インスタンス</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Agetbl)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("UPDATE agetbl SET ")
		' Every column is written back, including create_date and create_user_id. The object must
		' therefore carry the values originally loaded, or the creation fields are overwritten.
		sql.AppendLine(String.Format("wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_code)))
		sql.AppendLine(String.Format(", kwd_code = {0}", Utility.ToSqlValue(biz.Kwd_code)))
		sql.AppendLine(String.Format(", wrd_name = {0}", Utility.ToSqlValue(biz.Wrd_name)))
		sql.AppendLine(String.Format(", age_min = {0}", Utility.ToSqlValue(biz.Age_min)))
		sql.AppendLine(String.Format(", age_max = {0}", Utility.ToSqlValue(biz.Age_max)))
		sql.AppendLine(String.Format(", age_tani = {0}", Utility.ToSqlValue(biz.Age_tani)))
		sql.AppendLine(String.Format(", sex_distinction = {0}", Utility.ToSqlValue(biz.Sex_distinction)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The row is matched on the same Wrd_code that is also written in the SET list, so Update
		' cannot change a record's code. Changing Wrd_code on the object aims the update at the
		' row that already holds the new code.
		sql.Append(String.Format(" WHERE wrd_code = {0}", Utility.ToSqlValue(biz.Wrd_code)))

		DataHandler.Update(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを１件削除する際に使用します。
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete()

		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM agetbl")

		DataHandler.Delete(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)のレコードを条件指定で削除する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)

		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM agetbl")
		' The condition is inserted as given. Matching rows are removed physically whatever their
		' data_state, whereas the Get and Count methods only hide rows marked Deleted.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)の総レコード数を返します。
	''' </summary>
	''' <returns>レコード数</returns>
	Public Shared Function CountAll() As Integer

		' Counts only rows not marked Deleted, matching the rows GetAll returns.
		Return CountByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     年齢マスター(Agetbl)の該当するレコード数を返します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>レコード数</returns>
	Public Shared Function CountByWhere(whereSQL As String) As Integer

		Dim sql As New StringBuilder()
		' COUNT(*) yields a single value, which GetScalar returns. With an empty condition it
		' counts every row, deleted ones included.
		sql.Append("SELECT COUNT(*) FROM agetbl ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' CType converts the returned scalar to Integer. A count that does not fit in Integer
		' raises OverflowException rather than wrapping.
		Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

	End Function

End Class

End Namespace
