#Region " Imports "
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
#End Region

Namespace Managers
#Region " Division_workManager "

	''' <summary>
	''' 診査業務サマリ
	''' </summary>
	Public NotInheritable Class Division_workManager
#Region " Constructors "
		''' <summary>
		''' Gives shared data access to the division_work table: each method builds SQL text in a
		''' StringBuilder, runs it through DataHandler, and, for reads, copies every column of each
		''' result row into a Division_work object or a typed Division_workTable row.
		''' GetByPrimaryKey, GetAll, GetTable and CountAll add a condition that skips rows whose
		''' data_state is Deleted, while the ...ByWhere variants run exactly the condition the
		''' caller passes. Insert and Update first check the object's business rules and then write
		''' every column. Delete and DeleteByWhere remove rows for good, while
		''' LogicalDeleteByDivisionWorkSumId and SoftDeleteByWhere only set data_state to Deleted
		''' and stamp the update columns.
		''' </summary>
		Public Sub New()
		End Sub
#End Region

#Region " GetByPrimaryKey "

		''' <summary>
		''' 主キープロパティに一致する診査業務サマリ詳細を戻します
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(ByVal division_work_id As Integer) _
		 As Division_work
			' Looks up one row by its id and ignores rows already marked Deleted, so a logically
			' deleted record gives the same result as an id that does not exist.
			Dim biz As Division_work
			Dim Dt As DataTable
			Dim Dr As DataRow
			Dim Sb As New StringBuilder
			'srtSQLのSELECT文組み立て
			Sb.Append("SELECT * FROM division_work WHERE ")
			Sb.Append(String.Format("division_work_id = {0}", Utility.ToSqlValue(division_work_id)))
			' Because of this filter, GetByPrimaryKey cannot reload a row after
			' LogicalDeleteByDivisionWorkSumId or SoftDeleteByWhere has marked it, even though the
			' row is still in the table.
			Sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			Dt = DataHandler.GetDataTable(Sb.ToString)

			'データが無ければ:Nothingを返す
			If Dt.Rows.Count = 0 Then
				' Callers receive Nothing rather than an exception and must check for it before
				' they use the result.
				Return Nothing
			End If
			' Only the first returned row is mapped; any further rows with the same id are
			' ignored.
			Dr = Dt.Rows(0)

			biz = New Division_work
			' The Utility.NullTo... helpers replace a database null with a fallback value, so
			' after loading, a null column cannot be told apart from a stored 0, empty string or
			' False.
			biz.Division_work_id = Utility.NullToZero(Dr("Division_work_id"))
			biz.Division_work_sum_id = Utility.NullToZero(Dr("Division_work_sum_id"))
			biz.Rennum = Utility.NullToZero(Dr("Rennum"))
			' A CType conversion to an enum does not check that the number is a defined member, so
			' a stored code with no ShohoKbn member still loads without error.
			biz.Syoho_kbn = CType(Utility.NullToZero(Dr("Syoho_kbn")), Enums.ShohoKbn)
			biz.Division_code = Utility.NullToString(Dr("Division_code"))
			biz.Master_code = Utility.NullToString(Dr("Master_code"))
			biz.Master_kind = Utility.NullToString(Dr("Master_kind"))
			biz.Suryo = Utility.NullToZero(Dr("Suryo"))
			biz.Quantity = Utility.NullToZeroD(Dr("Quantity"))
			biz.Tensu = Utility.NullToZeroD(Dr("Tensu"))
			biz.Input_comment = Utility.NullToString(Dr("Input_comment"))
			biz.Input_1 = Utility.NullToString(Dr("Input_1"))
			biz.Input_2 = Utility.NullToString(Dr("Input_2"))
			biz.Input_3 = Utility.NullToString(Dr("Input_3"))
			biz.Input_4 = Utility.NullToString(Dr("Input_4"))
			biz.Generic_flg = Utility.NullToBool(Dr("Generic_flg"))
			biz.Mix_flg = Utility.NullToBool(Dr("Mix_flg"))
			biz.Disp_suryo = Utility.NullToZeroD(Dr("Disp_suryo"))
			biz.Disp_unit_code = Utility.NullToZero(Dr("Disp_unit_code"))
			biz.Base_id = Utility.NullToZero(Dr("Base_id"))
			biz.Create_date = Utility.NullToDate(Dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(Dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(Dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(Dr("Update_user_id"))
			biz.Data_state = Utility.NullToZero(Dr("Data_state"))
			biz.Bunkatsu1 = Utility.NullToZeroD(Dr("Bunkatsu1"))
			biz.Bunkatsu2 = Utility.NullToZeroD(Dr("Bunkatsu2"))
			biz.Bunkatsu3 = Utility.NullToZeroD(Dr("Bunkatsu3"))

			Return biz
		End Function

#End Region

#Region " GetAll "

		''' <summary>
		''' 全ての診査業務サマリ詳細から、診査業務サマリ詳細コレクションを戻します
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Division_work)
			' Delegates to GetByWhere with only the not-Deleted condition, so the list holds every
			' live row in the order the database returns it.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' 絞り込み条件に一致する診査業務サマリ詳細コレクションを戻します
		''' </summary>
		''' <param name="whereSQL">Where句</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Division_work)

			' Returns one Division_work for each row the condition matches. It adds no data_state
			' filter of its own, so callers who want only live rows must include that condition
			' themselves.
			Dim dt As DataTable
			Dim bizs As List(Of Division_work)
			Dim biz As Division_work
			Dim dr As DataRow

			Dim Sb As New StringBuilder
			'SELECT文組み立て
			Sb.Append("SELECT * FROM division_work")
			' With an empty string no WHERE is added and every row, including those marked
			' Deleted, is returned. Passing Nothing fails here, because .Length is read from it.
			If (whereSQL.Length > 0) Then
				Sb.Append(" WHERE ")
				' The text goes in verbatim after WHERE, so it may also carry trailing clauses;
				' GetByDivisionWorkSumId uses this to append ORDER BY rennum.
				Sb.Append(whereSQL)
			End If

			dt = DataHandler.GetDataTable(Sb.ToString)

			bizs = New List(Of Division_work)

			' This column-to-property mapping repeats the one in GetByPrimaryKey and
			' GetTableByWhere, so a column added to the table has to be added in all three places
			' and in Insert and Update.
			For Each dr In dt.Rows
				biz = New Division_work
				biz.Division_work_id = Utility.NullToZero(dr("Division_work_id"))
				biz.Division_work_sum_id = Utility.NullToZero(dr("Division_work_sum_id"))
				biz.Rennum = Utility.NullToZero(dr("Rennum"))
				biz.Syoho_kbn = CType(Utility.NullToZero(dr("Syoho_kbn")), Enums.ShohoKbn)
				biz.Division_code = Utility.NullToString(dr("Division_code"))
				biz.Master_code = Utility.NullToString(dr("Master_code"))
				biz.Master_kind = Utility.NullToString(dr("Master_kind"))
				biz.Suryo = Utility.NullToZero(dr("Suryo"))
				biz.Quantity = Utility.NullToZeroD(dr("Quantity"))
				biz.Tensu = Utility.NullToZeroD(dr("Tensu"))
				biz.Input_comment = Utility.NullToString(dr("Input_comment"))
				biz.Input_1 = Utility.NullToString(dr("Input_1"))
				biz.Input_2 = Utility.NullToString(dr("Input_2"))
				biz.Input_3 = Utility.NullToString(dr("Input_3"))
				biz.Input_4 = Utility.NullToString(dr("Input_4"))
				biz.Generic_flg = Utility.NullToBool(dr("Generic_flg"))
				biz.Mix_flg = Utility.NullToBool(dr("Mix_flg"))
				biz.Disp_suryo = Utility.NullToZeroD(dr("Disp_suryo"))
				biz.Disp_unit_code = Utility.NullToZero(dr("Disp_unit_code"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))
				biz.Bunkatsu1 = Utility.NullToZeroD(dr("Bunkatsu1"))
				biz.Bunkatsu2 = Utility.NullToZeroD(dr("Bunkatsu2"))
				biz.Bunkatsu3 = Utility.NullToZeroD(dr("Bunkatsu3"))

				' The list keeps the row order of the query result, which is unspecified unless
				' the condition supplies an ORDER BY.
				bizs.Add(biz)
			Next
			Return bizs
		End Function

#End Region

#Region " GetTable "

		''' <summary>
		''' 全ての診査業務サマリ詳細から、診査業務サマリ詳細DataTabeを戻します
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Schema.Division_workTable
			' Returns the same rows as GetAll, in a typed table instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' 絞り込み条件に一致する診査業務サマリ詳細DataTabeを戻します
		''' </summary>
		''' <param name="whereSQL">Where句</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Division_workTable
			' Builds its query the same way as GetByWhere, including the empty-condition case, but
			' fills a Schema.Division_workTable, which can be bound directly to data-aware
			' controls.
			Dim dt As DataTable
			Dim workTable As Schema.Division_workTable

			Dim Sb As New StringBuilder
			'SELECT文組み立て
			Sb.Append("SELECT * FROM division_work")
			If (whereSQL.Length > 0) Then
				Sb.Append(" WHERE ")
				Sb.Append(whereSQL)
			End If

			dt = DataHandler.GetDataTable(Sb.ToString)

			workTable = New Schema.Division_workTable

			For Each dr As DataRow In dt.Rows
				Dim row As Division_workRow
				' NewDivision_workRow creates a row that follows the table's schema but is not yet
				' part of the table. It becomes part of the table only when AddDivision_workRow
				' runs at the end of the loop.
				row = workTable.NewDivision_workRow
				row.Division_work_id = Utility.NullToZero(dr("Division_work_id"))
				row.Division_work_sum_id = Utility.NullToZero(dr("Division_work_sum_id"))
				row.Rennum = Utility.NullToZero(dr("Rennum"))
				row.Syoho_kbn = CType(Utility.NullToZero(dr("Syoho_kbn")), Enums.ShohoKbn)
				row.Division_code = Utility.NullToString(dr("Division_code"))
				row.Master_code = Utility.NullToString(dr("Master_code"))
				row.Master_kind = Utility.NullToString(dr("Master_kind"))
				row.Suryo = Utility.NullToZero(dr("Suryo"))
				row.Quantity = Utility.NullToZeroD(dr("Quantity"))
				row.Tensu = Utility.NullToZeroD(dr("Tensu"))
				row.Input_comment = Utility.NullToString(dr("Input_comment"))
				row.Input_1 = Utility.NullToString(dr("Input_1"))
				row.Input_2 = Utility.NullToString(dr("Input_2"))
				row.Input_3 = Utility.NullToString(dr("Input_3"))
				row.Input_4 = Utility.NullToString(dr("Input_4"))
				row.Generic_flg = Utility.NullToBool(dr("Generic_flg"))
				row.Mix_flg = Utility.NullToBool(dr("Mix_flg"))
				row.Disp_suryo = Utility.NullToZeroD(dr("Disp_suryo"))
				row.Disp_unit_code = Utility.NullToZero(dr("Disp_unit_code"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))
				row.Bunkatsu1 = Utility.NullToZeroD(dr("Bunkatsu1"))
				row.Bunkatsu2 = Utility.NullToZeroD(dr("Bunkatsu2"))
				row.Bunkatsu3 = Utility.NullToZeroD(dr("Bunkatsu3"))

				workTable.AddDivision_workRow(row)
			Next
			Return workTable
		End Function

#End Region

#Region " Insert "

		''' <summary>
		''' 診査業務サマリ詳細を登録します
		''' </summary>
		''' <param name="biz">診査業務サマリ詳細</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Division_work)

			' Validation runs before any SQL is built. An invalid object raises
			' InvalidBusinessObjectException carrying the text of its broken rules, and nothing is
			' sent to the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim Sb As New StringBuilder

			' The column list and the VALUES list must stay in the same order and be the same
			' length, because values are matched to columns by position.
			Sb.Append("INSERT INTO division_work (")
			Sb.Append("division_work_id")
			Sb.Append(",division_work_sum_id")
			Sb.Append(",rennum")
			Sb.Append(",syoho_kbn")
			Sb.Append(",division_code")
			Sb.Append(",master_code")
			Sb.Append(",master_kind")
			Sb.Append(",suryo")
			Sb.Append(",quantity")
			Sb.Append(",tensu")
			Sb.Append(",input_comment")
			Sb.Append(",input_1")
			Sb.Append(",input_2")
			Sb.Append(",input_3")
			Sb.Append(",input_4")
			Sb.Append(",generic_flg")
			Sb.Append(",mix_flg")
			Sb.Append(",disp_suryo")
			Sb.Append(",disp_unit_code")
			Sb.Append(",base_id")
			Sb.Append(",create_date")
			Sb.Append(",create_user_id")
			Sb.Append(",update_date")
			Sb.Append(",update_user_id")
			Sb.Append(",data_state")
			Sb.Append(",bunkatsu1")
			Sb.Append(",bunkatsu2")
			Sb.Append(",bunkatsu3")
			Sb.Append(")")
			Sb.Append(" VALUES (")
			' The id is written exactly as the object holds it; this method never consults the
			' sequence, so the id must be assigned beforehand, for example from GetNewID.
			Sb.Append(Utility.ToSqlValue(biz.Division_work_id))
			Sb.Append(", " & Utility.ToSqlValue(biz.Division_work_sum_id))
			Sb.Append(", " & Utility.ToSqlValue(biz.Rennum))
			Sb.Append(", " & Utility.ToSqlValue(biz.Syoho_kbn))
			Sb.Append(", " & Utility.ToSqlValue(biz.Division_code))
			Sb.Append(", " & Utility.ToSqlValue(biz.Master_code))
			Sb.Append(", " & Utility.ToSqlValue(biz.Master_kind))
			Sb.Append(", " & Utility.ToSqlValue(biz.Suryo))
			Sb.Append(", " & Utility.ToSqlValue(biz.Quantity))
			Sb.Append(", " & Utility.ToSqlValue(biz.Tensu))
			Sb.Append(", " & Utility.ToSqlValue(biz.Input_comment))
			Sb.Append(", " & Utility.ToSqlValue(biz.Input_1))
			Sb.Append(", " & Utility.ToSqlValue(biz.Input_2))
			Sb.Append(", " & Utility.ToSqlValue(biz.Input_3))
			Sb.Append(", " & Utility.ToSqlValue(biz.Input_4))
			Sb.Append(", " & Utility.ToSqlValue(biz.Generic_flg))
			Sb.Append(", " & Utility.ToSqlValue(biz.Mix_flg))
			Sb.Append(", " & Utility.ToSqlValue(biz.Disp_suryo))
			Sb.Append(", " & Utility.ToSqlValue(biz.Disp_unit_code))
			Sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
			Sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
			Sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			Sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
			Sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			Sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
			Sb.Append(", " & Utility.ToSqlValue(biz.Bunkatsu1))
			Sb.Append(", " & Utility.ToSqlValue(biz.Bunkatsu2))
			Sb.Append(", " & Utility.ToSqlValue(biz.Bunkatsu3))
			Sb.Append(")")

			' Every value is turned into SQL text by Utility.ToSqlValue before it is placed in the
			' statement.
			DataHandler.Insert(Sb.ToString())

		End Sub

#End Region

#Region " Update "

		''' <summary>
		''' 診査業務サマリ詳細を更新します
		''' </summary>
		''' <param name="biz">診査業務サマリ詳細</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Division_work)

			' Update applies the same business-rule check as Insert and refuses to write an
			' invalid object.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim Sb As New StringBuilder

			Sb.Append("UPDATE division_work SET ")
			' Every column except the id is overwritten, including create_date and create_user_id.
			' The object must therefore carry the original creation values, usually by being
			' loaded first, or those values are replaced.
			Sb.AppendLine(String.Format("division_work_sum_id = {0}", Utility.ToSqlValue(biz.Division_work_sum_id)))
			Sb.AppendLine(String.Format(", rennum = {0}", Utility.ToSqlValue(biz.Rennum)))
			Sb.AppendLine(String.Format(", syoho_kbn = {0}", Utility.ToSqlValue(biz.Syoho_kbn)))
			Sb.AppendLine(String.Format(", division_code = {0}", Utility.ToSqlValue(biz.Division_code)))
			Sb.AppendLine(String.Format(", master_code = {0}", Utility.ToSqlValue(biz.Master_code)))
			Sb.AppendLine(String.Format(", master_kind = {0}", Utility.ToSqlValue(biz.Master_kind)))
			Sb.AppendLine(String.Format(", suryo = {0}", Utility.ToSqlValue(biz.Suryo)))
			Sb.AppendLine(String.Format(", quantity = {0}", Utility.ToSqlValue(biz.Quantity)))
			Sb.AppendLine(String.Format(", tensu = {0}", Utility.ToSqlValue(biz.Tensu)))
			Sb.AppendLine(String.Format(", input_comment = {0}", Utility.ToSqlValue(biz.Input_comment)))
			Sb.AppendLine(String.Format(", input_1 = {0}", Utility.ToSqlValue(biz.Input_1)))
			Sb.AppendLine(String.Format(", input_2 = {0}", Utility.ToSqlValue(biz.Input_2)))
			Sb.AppendLine(String.Format(", input_3 = {0}", Utility.ToSqlValue(biz.Input_3)))
			Sb.AppendLine(String.Format(", input_4 = {0}", Utility.ToSqlValue(biz.Input_4)))
			Sb.AppendLine(String.Format(", generic_flg = {0}", Utility.ToSqlValue(biz.Generic_flg)))
			Sb.AppendLine(String.Format(", mix_flg = {0}", Utility.ToSqlValue(biz.Mix_flg)))
			Sb.AppendLine(String.Format(", disp_suryo = {0}", Utility.ToSqlValue(biz.Disp_suryo)))
			Sb.AppendLine(String.Format(", disp_unit_code = {0}", Utility.ToSqlValue(biz.Disp_unit_code)))
			Sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			Sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			Sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			Sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			Sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			Sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			Sb.AppendLine(String.Format(", bunkatsu1 = {0}", Utility.ToSqlValue(biz.Bunkatsu1)))
			Sb.AppendLine(String.Format(", bunkatsu2 = {0}", Utility.ToSqlValue(biz.Bunkatsu2)))
			Sb.AppendLine(String.Format(", bunkatsu3 = {0}", Utility.ToSqlValue(biz.Bunkatsu3)))
			' The row is found by id alone, with no data_state condition, so a row marked Deleted
			' is also updated, and its data_state becomes whatever the object holds.
			Sb.Append(String.Format(" WHERE division_work_id = {0}", Utility.ToSqlValue(biz.Division_work_id)))

			DataHandler.Update(Sb.ToString)

		End Sub

#End Region

#Region " Delete "

		''' <summary>
		''' 診査業務サマリ詳細を物理削除します
		''' </summary>
		''' <param name="division_work_id">診査業務サマリ詳細ID</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal division_work_id As Integer)
			' Deletes the row permanently, whatever its data_state is, unlike the logical deletes
			' further down.
			Dim Sb As New StringBuilder

			'DELETE文組み立て
			Sb.Append("DELETE FROM division_work WHERE ")
			Sb.Append(String.Format("division_work_id = {0}", Utility.ToSqlValue(division_work_id)))

			DataHandler.Delete(Sb.ToString)
		End Sub

		''' <summary>
		''' 絞り込み条件に一致する診査業務サマリ詳細をまとめて物理削除します
		''' </summary>
		''' <param name="whereSQL">Where句</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim Sb As New StringBuilder

			'DELETE文組み立て
			Sb.Append("DELETE FROM division_work")
			' Unlike the other ...ByWhere methods, this always writes WHERE, so it expects a
			' non-empty condition, which is run exactly as given.
			Sb.Append(String.Format(" WHERE {0}", whereSQL))
			DataHandler.Delete(Sb.ToString)
		End Sub

#End Region

#Region " CountAll "

		''' <summary>
		''' 有効な診査業務サマリ詳細レコード数を戻します
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts only live rows, matching the rows GetAll would return.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

#End Region

#Region " CountByWhere "

		''' <summary>
		''' 指定されたWhere条件に一致する診査業務サマリ詳細レコード数を戻します
		''' </summary>
		''' <param name="whereSQL">Where句</param>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim Sb As New StringBuilder

			'SELECT文組み立て
			Sb.Append("SELECT COUNT(*) FROM division_work ")
			' With an empty condition no WHERE is added, so the count includes rows marked
			' Deleted.
			If (whereSQL.Length > 0) Then
				Sb.Append(" WHERE ")
				Sb.Append(whereSQL)
			End If
			' GetScalar's single COUNT(*) value is converted with CInt.
			Return CInt(DataHandler.GetScalar(Sb.ToString))
		End Function

#End Region

#Region " GetNewID "

		''' <summary>
		''' 新規IDを戻します
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim Sb As New StringBuilder

			'SELECT文組み立て
			Sb.Append("SELECT NEXTVAL('division_work_division_work_id_seq')")
			Return CInt(DataHandler.GetScalar(Sb.ToString))
		End Function

#End Region

#Region "GetByDivisionWorkSumId"
		''' <summary>
		''' 診査業務サマリIDに一致するレコード一覧を戻します
		''' </summary>
		''' <param name="division_work_sum_id">診査業務サマリID</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByDivisionWorkSumId(ByVal division_work_sum_id As Integer) As List(Of Division_work)
			Dim Sb As New StringBuilder

			' The condition starts with a space and ends with ORDER BY. For example, a sum id of 7
			' gives "SELECT * FROM division_work WHERE  division_work_sum_id = … AND data_state <>
			' … ORDER BY rennum".
			Sb.Append(String.Format(" division_work_sum_id = {0}", Utility.ToSqlValue(division_work_sum_id)))
			Sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' Ordering by rennum returns the detail rows of one summary in sequence order instead
			' of the database's arbitrary order.
			Sb.Append(" ORDER BY rennum")
			Return GetByWhere(Sb.ToString)
		End Function
#End Region

#Region "LogicalDeleteByDivisionWorkSumId"
		''' <summary>
		''' 診査業務サマリIDに一致するレコードを論理削除します
		'''   診査業務サマリIDに一致するレコードのdata_stateを削除状態へ変更する
		''' </summary>
		''' <param name="division_work_sum_id">診査業務サマリID</param>
		''' <param name="update_date">更新日時</param>
		''' <param name="update_user_id">更新ユーザーID</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub LogicalDeleteByDivisionWorkSumId(ByVal division_work_sum_id As Integer, _
											ByVal update_date As Date, _
											ByVal update_user_id As Integer)
			' Marks every live row of one summary as Deleted in a single statement and stamps the
			' update date and user. No row is removed.
			Dim Sb As New StringBuilder

			Sb.Append("UPDATE division_work SET ")
			Sb.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
			Sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			Sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			Sb.Append(String.Format(" WHERE division_work_sum_id = {0}", Utility.ToSqlValue(division_work_sum_id)))
			' Rows already marked Deleted are left out, so the update date and user they recorded
			' at their own deletion are kept.
			Sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

			DataHandler.Update(Sb.ToString)
		End Sub
#End Region

#Region "SoftDeleteByWhere"
		''' <summary>
		''' 絞り込み条件に一致する診査業務サマリ詳細をまとめて論理削除します
		''' </summary>
		''' <param name="whereSQL">絞り込み条件</param>
		''' <param name="update_date">更新日時</param>
		''' <param name="update_user_id">更新ユーザーID</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub SoftDeleteByWhere(ByVal whereSQL As String, _
											ByVal update_date As Date, _
											ByVal update_user_id As Integer)
			'調剤報酬DBの削除レコード保持を考慮するため
			'該当レコードのdata_stateだけを削除状態に変更する(その他カラムは対象外)
			Dim Sb As New StringBuilder
			' Only update_date, update_user_id and data_state are changed. The other columns keep
			' their stored values, so the marked rows remain readable through a ...ByWhere method
			' whose condition does not exclude Deleted rows.
			Sb.Append("UPDATE division_work")
			Sb.AppendLine(String.Format(" SET update_date = {0}", Utility.ToSqlValue(update_date)))
			Sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			Sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
			' With an empty condition no WHERE is added, and every row in the table is marked
			' Deleted.
			If (whereSQL.Length > 0) Then
				Sb.Append(" WHERE ")
				Sb.Append(whereSQL)
			End If
			DataHandler.Update(Sb.ToString)
		End Sub
#End Region

#Region "UpDateBunkatsu"
		''' <summary>
		''' 診査業務サマリIDに一致する診査業務サマリ詳細の分割値をまとめて更新します
		''' </summary>
		''' <param name="division_work_sum_id">診査業務サマリID</param>
		''' <param name="update_date">更新日時</param>
		''' <param name="update_user_id">更新ユーザーID</param>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub UpDateBunkatsu(ByVal division_work_sum_id As Integer, _
											ByVal update_date As Date, _
											ByVal update_user_id As Integer, _
											ByVal update_Bunkatsu1 As Integer, _
											ByVal update_Bunkatsu2 As Integer, _
											ByVal update_Bunkatsu3 As Integer)
			' Writes the three Bunkatsu values given as arguments to every matching row of one
			' summary, together with the update date and user, in one statement.
			Dim Sb As New StringBuilder

			Sb.Append("UPDATE division_work SET ")
			Sb.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
			Sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			Sb.AppendLine(String.Format(", Bunkatsu1 = {0}", Utility.ToSqlValue(update_Bunkatsu1)))
			Sb.AppendLine(String.Format(", Bunkatsu2 = {0}", Utility.ToSqlValue(update_Bunkatsu2)))
			Sb.AppendLine(String.Format(", Bunkatsu3 = {0}", Utility.ToSqlValue(update_Bunkatsu3)))
			' There is no data_state condition here, so rows marked Deleted under the same summary
			' id receive the new values too.
			Sb.Append(String.Format(" WHERE division_work_sum_id = {0}", Utility.ToSqlValue(division_work_sum_id)))
			' Rows whose master_kind equals "Y" are not matched, so they keep their existing
			' Bunkatsu values and update stamps.
			Sb.Append(String.Format(" AND master_kind <> {0}", Utility.ToSqlValue("Y")))

			DataHandler.Update(Sb.ToString)
		End Sub
#End Region

	End Class

#End Region
End Namespace
