' Reads and writes rows of the point_history_common table by building SQL text and handing it to
' DataHandlerCommon; each row records a patient's point movement, with separate amount columns and
' a total in point_all. The generic methods GetByWhere, GetTableByWhere, CountByWhere and
' DeleteByWhere take a raw WHERE fragment, and most specialised queries further down build such
' fragments and delegate to them. Rows are soft-deleted by setting data_state to
' DataState.Deleted, and most queries exclude those rows, while Delete removes rows physically.
' The balance, previous/next and expiry queries order history by point_date and then the
' point_time string. Inserts take their key from the object, so a caller obtains it first, for
' example from GetNewID.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports System.Windows.Forms

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers


	''' <summary>
	''' All members are Shared and the class holds no fields, so each call stands alone; the only
	''' shared state is the database table and its id sequence.
	''' </summary>
	Public NotInheritable Class Point_history_commonManager


#Region "基本メソッド"

#Region "SELECT"

		''' <summary>
		''' Looks up one row by point_history_id and returns Nothing when the id is absent or the
		''' row is logically deleted, so callers must test for Nothing before use.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey( _
			 ByVal point_history_id As Integer) As Point_history

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM point_history_common WHERE ")
			sql.Append(String.Format("point_history_id = {0}", Utility.ToSqlValue(point_history_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString())
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			Dim dr As DataRow = dt.Rows(0)
			Dim ret As Point_history = New Point_history()
			' Each column passes through the Utility.NullTo* helper that matches its property
			' type. The same column-to-property mapping is repeated in GetByWhere and
			' GetTableByWhere, so adding or renaming a column means changing all three blocks plus
			' Update and CreateSqlOfInsert.
			ret.Point_history_id = Utility.NullToZero(dr("Point_history_id"))
			ret.Patient_id = Utility.NullToZero(dr("Patient_id"))
			ret.Point_kbn = Utility.NullToZero(dr("Point_kbn"))
			ret.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
			ret.Point_date = Utility.NullToDate(dr("Point_date"))
			ret.Point_time = Utility.NullToString(dr("Point_time"))
			ret.Account_id = Utility.NullToZero(dr("Account_id"))
			ret.Point_cash = Utility.NullToZero(dr("Point_cash"))
			ret.Point_bank = Utility.NullToZero(dr("Point_bank"))
			ret.Point_card = Utility.NullToZero(dr("Point_card"))
			ret.Point_introduce = Utility.NullToZero(dr("Point_introduce"))
			ret.Point_appropriation = Utility.NullToZero(dr("Point_appropriation"))
			ret.Point_regulation = Utility.NullToZero(dr("Point_regulation"))
			ret.Point_birthmonth = Utility.NullToZero(dr("Point_birthmonth"))
			ret.Point_all = Utility.NullToZero(dr("Point_all"))
			ret.Remarks = Utility.NullToString(dr("Remarks"))
			ret.Base_id = Utility.NullToZero(dr("Base_id"))
			ret.Create_date = Utility.NullToDate(dr("Create_date"))
			ret.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			ret.Update_date = Utility.NullToDate(dr("Update_date"))
			ret.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			ret.Data_state = Utility.NullToZero(dr("Data_state"))
			Return ret
		End Function

		''' <summary>
		''' Returns every row whose data_state is not DataState.Deleted by passing that single
		''' condition to GetByWhere.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Point_history)

			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Runs SELECT * with the caller's fragment placed after WHERE and maps every returned row
		''' into a new Point_history in result order. Nothing is appended after the fragment, so it
		''' may end with an ORDER BY, as GetByPatientId does.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere( _
			ByVal whereSQL As String) As List(Of Point_history)

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM point_history_common")
			' An empty fragment skips the WHERE clause entirely and returns all rows, deleted ones
			' included. A Nothing fragment throws on .Length, so an empty string, not Nothing, is
			' the way to ask for no condition.
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString())
			Dim ret As List(Of Point_history) = New List(Of Point_history)()
			' When no rows match, the loop does not run and an empty list is returned, never
			' Nothing.
			For Each dr As DataRow In dt.Rows
				Dim obj As New Point_history()
				obj.Point_history_id = Utility.NullToZero(dr("Point_history_id"))
				obj.Patient_id = Utility.NullToZero(dr("Patient_id"))
				obj.Point_kbn = Utility.NullToZero(dr("Point_kbn"))
				obj.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
				obj.Point_date = Utility.NullToDate(dr("Point_date"))
				obj.Point_time = Utility.NullToString(dr("Point_time"))
				obj.Account_id = Utility.NullToZero(dr("Account_id"))
				obj.Point_cash = Utility.NullToZero(dr("Point_cash"))
				obj.Point_bank = Utility.NullToZero(dr("Point_bank"))
				obj.Point_card = Utility.NullToZero(dr("Point_card"))
				obj.Point_introduce = Utility.NullToZero(dr("Point_introduce"))
				obj.Point_appropriation = Utility.NullToZero(dr("Point_appropriation"))
				obj.Point_regulation = Utility.NullToZero(dr("Point_regulation"))
				obj.Point_birthmonth = Utility.NullToZero(dr("Point_birthmonth"))
				obj.Point_all = Utility.NullToZero(dr("Point_all"))
				obj.Remarks = Utility.NullToString(dr("Remarks"))
				obj.Base_id = Utility.NullToZero(dr("Base_id"))
				obj.Create_date = Utility.NullToDate(dr("Create_date"))
				obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				obj.Update_date = Utility.NullToDate(dr("Update_date"))
				obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				obj.Data_state = Utility.NullToZero(dr("Data_state"))
				ret.Add(obj)
			Next

			Return ret
		End Function


		''' <summary>
		''' Applies the same non-deleted filter as GetAll, but returns a typed Point_historyTable
		''' instead of a list.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Point_historyTable

			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Mirrors GetByWhere, except each row is created with NewPoint_historyRow and appended
		''' with AddPoint_historyRow. The result is the table itself, and an empty match yields an
		''' empty table.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere( _
			ByVal whereSQL As String) As Point_historyTable

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM point_history_common")
			If (whereSQL.Length > 0) Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandlerCommon.GetDataTable(sql.ToString())
			Dim ret As Point_historyTable = New Point_historyTable()
			For Each dr As DataRow In dt.Rows
				Dim row As Point_historyRow = ret.NewPoint_historyRow()
				row.Point_history_id = Utility.NullToZero(dr("Point_history_id"))
				row.Patient_id = Utility.NullToZero(dr("Patient_id"))
				row.Point_kbn = Utility.NullToZero(dr("Point_kbn"))
				row.Introduce_id = Utility.NullToZero(dr("Introduce_id"))
				row.Point_date = Utility.NullToDate(dr("Point_date"))
				row.Point_time = Utility.NullToString(dr("Point_time"))
				row.Account_id = Utility.NullToZero(dr("Account_id"))
				row.Point_cash = Utility.NullToZero(dr("Point_cash"))
				row.Point_bank = Utility.NullToZero(dr("Point_bank"))
				row.Point_card = Utility.NullToZero(dr("Point_card"))
				row.Point_introduce = Utility.NullToZero(dr("Point_introduce"))
				row.Point_appropriation = Utility.NullToZero(dr("Point_appropriation"))
				row.Point_regulation = Utility.NullToZero(dr("Point_regulation"))
				row.Point_birthmonth = Utility.NullToZero(dr("Point_birthmonth"))
				row.Point_all = Utility.NullToZero(dr("Point_all"))
				row.Remarks = Utility.NullToString(dr("Remarks"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = Utility.NullToZero(dr("Data_state"))
				ret.AddPoint_historyRow(row)
			Next

			Return ret
		End Function

#End Region

#Region "UPDATE"

		''' <summary>
		''' 更新処理
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Point_history)

			' 入力チェック
			If biz.IsValid = False Then
				' Validation runs before any SQL is built, so an invalid object throws
				' InvalidBusinessObjectException carrying its broken-rules text and the database
				' is not touched.
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			' Every non-key column is overwritten, including create_date, create_user_id and
			' data_state, so the object must carry the stored values for any field the caller does
			' not mean to change. The row is matched only by point_history_id, and when no row has
			' that id the UPDATE matches nothing.
			Dim sql As New StringBuilder()
			sql.Append("UPDATE point_history_common SET ")
			sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sql.AppendLine(String.Format(", point_kbn = {0}", Utility.ToSqlValue(biz.Point_kbn)))
			sql.AppendLine(String.Format(", introduce_id = {0}", Utility.ToSqlValue(biz.Introduce_id)))
			sql.AppendLine(String.Format(", point_date = {0}", Utility.ToSqlValue(biz.Point_date)))
			sql.AppendLine(String.Format(", point_time = {0}", Utility.ToSqlValue(biz.Point_time)))
			sql.AppendLine(String.Format(", account_id = {0}", Utility.ToSqlValue(biz.Account_id)))
			sql.AppendLine(String.Format(", point_cash = {0}", Utility.ToSqlValue(biz.Point_cash)))
			sql.AppendLine(String.Format(", point_bank = {0}", Utility.ToSqlValue(biz.Point_bank)))
			sql.AppendLine(String.Format(", point_card = {0}", Utility.ToSqlValue(biz.Point_card)))
			sql.AppendLine(String.Format(", point_introduce = {0}", Utility.ToSqlValue(biz.Point_introduce)))
			sql.AppendLine(String.Format(", point_appropriation = {0}", Utility.ToSqlValue(biz.Point_appropriation)))
			sql.AppendLine(String.Format(", point_regulation = {0}", Utility.ToSqlValue(biz.Point_regulation)))
			sql.AppendLine(String.Format(", point_birthmonth = {0}", Utility.ToSqlValue(biz.Point_birthmonth)))
			sql.AppendLine(String.Format(", point_all = {0}", Utility.ToSqlValue(biz.Point_all)))
			sql.AppendLine(String.Format(", remarks = {0}", Utility.ToSqlValue(biz.Remarks)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			' Because data_state is written here, an Update can also mark a row deleted or
			' undeleted, depending on the value set on biz.
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			sql.Append(String.Format(" WHERE point_history_id = {0}", Utility.ToSqlValue(biz.Point_history_id)))

			' SQL実行
			DataHandlerCommon.Update(sql.ToString())
		End Sub

#End Region

#Region "DELETE"

		''' <summary>
		''' Removes the row physically regardless of its data_state, unlike
		''' LogicalDeleteByAccountId, which only marks rows as deleted.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete( _
		 ByVal point_history_id As Integer)

			' SQL作成
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM point_history_common WHERE ")
			sql.Append(String.Format("point_history_id = {0}", Utility.ToSqlValue(point_history_id)))

			' SQL実行
			DataHandlerCommon.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes all rows matching the fragment. Unlike the select and count helpers, WHERE is
		''' always appended, so whereSQL must hold a condition; an empty string yields a statement
		''' ending in a bare WHERE.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere( _
			ByVal whereSQL As String)

			' SQL作成
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM point_history_common")
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			' SQL実行
			DataHandlerCommon.Delete(sql.ToString())
		End Sub

#End Region

#Region "COUNT"

		''' <summary>
		''' Counts the rows that are not logically deleted by handing that condition to
		''' CountByWhere.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Follows the same empty-fragment rule as GetByWhere: an empty string counts all rows,
		''' deleted ones included.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM point_history_common ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			' The COUNT(*) scalar is converted with CInt, which throws OverflowException if the
			' count exceeds Integer.MaxValue.
			Return CInt(DataHandlerCommon.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' Draws the next value from the PostgreSQL sequence
		''' point_history_common_point_history_id_seq. Every call consumes a value even if that id
		''' is never inserted, so gaps in ids are expected.
		''' </summary>
		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder()
			sql.Append("SELECT NEXTVAL('point_history_common_point_history_id_seq')")
			Return CInt(DataHandlerCommon.GetScalar(sql.ToString()))
		End Function

#End Region

#End Region

#Region "SELECT"

		''' <summary>
		''' 対象日付より過去のポイント残高を取得する
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetPointBalance(ByVal patient_id As Integer, _
											   Optional ByVal [date] As Date = Nothing, _
											   Optional ByVal time As String = "", _
											   Optional ByVal base_id As Integer = 0, _
											   Optional ByVal account_id As Integer = 0) As Decimal

			'SELECT COALESCE(SUM(point_all),0)
			' FROM point_history_common
			' WHERE patient_id = @patient_id 
			'  AND point_date < @date 
			'  AND data_state <> @data_state
			Dim sql As New StringBuilder()
			' COALESCE turns the NULL that SUM gives over zero rows into 0, so a patient with no
			' history has a balance of 0 rather than DBNull.
			sql.Append("SELECT COALESCE(SUM(point_all),0)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
			' A nonzero account_id leaves out the rows of that account_id and base_id pair, so the
			' balance excludes that account's own entries. With account_id 0, every row of the
			' patient is summed.
			If (account_id <> 0) Then
				sql.Append(String.Format(" AND NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
				sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			End If
			' A date equal to Nothing, the Date default, means no date bound, and the balance
			' covers all rows.
			If ([date] <> Nothing) Then
				' The bound is strict in both forms. With no time, only rows on earlier dates
				' count. With a time such as '14:30', a row on the given date at '09:00' is
				' included and one at '14:30' is not.
				If time = "" Then
					sql.Append(String.Format(" AND point_date < {0}", Utility.ToSqlValue([date])))
				Else
					sql.Append(String.Format(" AND (point_date < {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" AND point_time < {0}))", Utility.ToSqlValue(time)))
				End If
			End If
			' Logically deleted rows never contribute to the balance.
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' SQL実行
			Return DataHandlerCommon.GetScalar(sql.ToString())
		End Function

		''' <summary>
		''' 指定された売上IDのポイント情報を論理削除する
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub LogicalDeleteByAccountId(ByVal base_id As Integer, ByVal account_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer)

			' An account_id of 0 is refused with a warning dialog, and the method returns without
			' running SQL, giving the caller no exception or return value to show that nothing was
			' deleted.
			If (account_id = 0) Then
				MessageBox.Show("売上IDが 0 のポイント情報は削除できません", String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Exit Sub
			End If

			' UPDATE SQL作成
			Dim sql As New StringBuilder()
			' Marks every not-yet-deleted row of the account_id and base_id pair as deleted and
			' stamps update_date and update_user_id. The rows stay in the table; Delete is what
			' removes rows physically.
			sql.Append("UPDATE point_history_common SET ")
			sql.AppendLine(String.Format("update_date = {0}", Utility.ToSqlValue(update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(String.Format(" WHERE account_id = {0}", Utility.ToSqlValue(account_id)))
			sql.AppendLine(String.Format(" AND base_id = {0}", base_id))
			' Rows that are already deleted are skipped, so their update stamps keep the values
			' from when they were deleted.
			sql.AppendLine(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' UPDATE実行
			DataHandlerCommon.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Returns the patient's non-deleted rows strictly after the given date and time in
		''' timeline order, or all of them when date is Nothing.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPatientId(ByVal patient_id As Integer, _
											   Optional ByVal [date] As Date = Nothing, _
											   Optional ByVal time As String = "") As List(Of Point_history)

			Dim sql As New StringBuilder()
			sql.Append(String.Format("patient_id = {0}", patient_id))
			' Mirrors the before-bound of GetPointBalance. With a time, rows later on the same
			' date are included; with no time, the whole given date is skipped.
			If [date] <> Nothing Then
				If time = "" Then
					sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue([date])))
				Else
					sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(time)))
				End If
			End If

			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			' The ORDER BY rides inside the fragment, which GetByWhere appends last. Sorting by
			' point_history_id as well breaks ties between rows with the same date and time, so
			' the order is stable.
			sql.Append(" ORDER BY point_date, point_time, point_history_id")

			Return GetByWhere(sql.ToString())
		End Function

		''' <summary>
		''' 指定された日付の過去内のレコードの中で、その患者の最後のレコードを取得する
		''' </summary>
		''' <param name="date">指定された日付</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPreviousData(ByVal base_id As Integer, ByVal account_id As Integer, ByVal patient_id As Integer, ByVal [date] As Date, ByVal time As String) As Point_history

			'point_date, point_time が最大のレコードを取得する。
			'WHERE point_date || point_time = (
			'  SELECT MAX(point_date || point_time)
			'   FROM point_history_common
			'   WHERE NOT (account_id = 99 AND base_id = 1)
			'    AND patient_id = 1
			'	 AND (point_date < '2000/1/1' OR (point_date = '2000/1/1' AND point_time < '00:00'))
			'	 AND data_state <> 2
			' )
			Dim sql As New StringBuilder()

			' UPDATE レコードを含む場合
			sql.Append(String.Format("NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
			' Rows of the account_id and base_id pair are excluded in both the outer query and the
			' subquery, so the row found is the latest one belonging to other accounts.
			sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
			' The key joins the date as an eight-digit YYYYMMDD string with point_time, so MAX
			' over text picks the latest date and, within it, the greatest point_time; on the same
			' date, a key ending in '14:30' beats one ending in '09:00'. In PostgreSQL,
			' concatenating a NULL point_time yields NULL, so such rows neither set the MAX nor
			' match it.
			sql.Append(" AND to_char(point_date,'YYYYMMDD') || point_time = (SELECT MAX(to_char(point_date,'YYYYMMDD') || point_time)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
			sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
			' With date equal to Nothing, the subquery has no upper bound and the patient's
			' overall latest row from other accounts is found.
			If [date] <> Nothing Then
				If time = "" Then
					sql.Append(String.Format(" AND point_date < {0}", Utility.ToSqlValue([date])))
				Else
					sql.Append(String.Format(" AND (point_date < {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" AND point_time < {0}))", Utility.ToSqlValue(time)))
				End If
			End If
			' This closing parenthesis ends the subquery; the next line applies the deleted-row
			' filter again, this time to the outer rows.
			sql.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(" ORDER BY point_date, point_time")

			' Several rows can share the latest date and time; all are returned, and the first in
			' point_date, point_time order is taken with no further tie-break.
			' CountByPointDateTime can detect such shared timestamps.
			Dim res As List(Of Point_history) = GetByWhere(sql.ToString())
			' When nothing qualifies, an empty Point_history is returned instead of Nothing, so
			' callers check its fields rather than a null reference.
			If (res.Count = 0) Then
				Return New Point_history()
			End If
			Return res.Item(0)
		End Function

		''' <summary>
		''' 指定された日付の未来内のレコードの中で、その患者の最初のレコードを取得する
		''' </summary>
		''' <param name="base_id">base_id</param>
		''' <param name="account_id">account_id</param>
		''' <param name="patient_id">patient_id</param>
		''' <param name="date">指定された日付</param>
		''' <param name="time">指定された時間</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByNextData(ByVal base_id As Integer, ByVal account_id As Integer, ByVal patient_id As Integer, ByVal [date] As Date, ByVal time As String) As Point_history

			'point_date, point_time が最小のレコードを取得する。
			'WHERE point_date || point_time = (
			'  SELECT MIN(point_date || point_time)
			'   FROM point_history_common
			'   WHERE NOT (account_id = 99 AND base_id = 1)
			'    AND patient_id = 1
			'	 AND (point_date > '2000/1/1' OR (point_date = '2000/1/1' AND point_time > '00:00'))
			'	 AND data_state <> 2
			' )
			Dim sql As New StringBuilder()

			' UPDATE レコードを含む場合
			sql.Append(String.Format("NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
			' Builds the same query as GetByPreviousData but uses MIN and strict after-bounds,
			' giving the earliest row from other accounts later than the given date and time.
			sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(" AND to_char(point_date,'YYYYMMDD') || point_time = (SELECT MIN(to_char(point_date,'YYYYMMDD') || point_time)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
			sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
			' With date equal to Nothing, no lower bound applies and the patient's overall
			' earliest row from other accounts is found.
			If [date] <> Nothing Then
				If time = "" Then
					sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue([date])))
				Else
					sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue([date])))
					sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(time)))
				End If
			End If
			' This parenthesis closes the MIN subquery, and the next line filters deleted rows out
			' of the outer result.
			sql.Append(String.Format(" AND data_state <> {0})", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			sql.Append(" ORDER BY point_date, point_time")

			Dim res As List(Of Point_history) = GetByWhere(sql.ToString())
			' When no later row exists, an empty Point_history is returned rather than Nothing.
			If (res.Count = 0) Then
				Return New Point_history()
			End If
			Return res.Item(0)
		End Function

		''' <summary>
		''' 指定された日付の過去内のレコードの中で、加算されたポイントがある最後のレコードの日付を探し返す
		''' </summary>
		''' <param name="patient_id">patient_id</param>
		''' <param name="date">指定された日付</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetMaxDateByPatientId(ByVal patient_id As Integer, ByVal [date] As DateTime) As DateTime

			Dim sql As New StringBuilder()
			' Returns the latest point_date among the patient's non-deleted rows where any of
			' point_cash, point_bank, point_card, point_introduce, point_regulation or
			' point_birthmonth is positive. point_appropriation is not tested, so a row with only
			' that amount does not count. When no row qualifies, MAX yields NULL, which is passed
			' through Utility.NullToDate.
			sql.Append("SELECT MAX(point_date)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(" AND (point_cash > 0 OR point_bank > 0 OR point_card > 0 OR point_introduce > 0 OR point_regulation > 0 OR point_birthmonth > 0)")
			' Unlike the before-bounds elsewhere, this one is inclusive, so a qualifying row on
			' the given date itself is found.
			If ([date] <> Nothing) Then
				sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
			End If
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' SQL実行
			Return Utility.NullToDate(DataHandlerCommon.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' 指定された日付の過去内で、最後の失効日付より後の、加算されたポイントがある最初のレコードの日付を探し返す
		''' </summary>
		''' <param name="patient_id">patient_id</param>
		''' <param name="date">指定された日付</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetMinDateByPatientId(ByVal patient_id As Integer, ByVal [date] As DateTime) As DateTime

			' ret holds the latest expiry date found by the first query and serves as the lower
			' bound of the second.
			Dim ret As DateTime
			Dim sql As New StringBuilder()
			' The first query finds the latest point_date of a non-deleted PointKbn.Expire row on
			' or before the given date.
			sql.Append("SELECT MAX(point_date)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Expire)))
			If ([date]) <> Nothing Then
				sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
			End If
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' SQL実行
			ret = Utility.NullToDate(DataHandlerCommon.GetScalar(sql.ToString()))

			' The second query finds the earliest row with a positive amount, using the same test
			' as GetMaxDateByPatientId, strictly after that expiry date and on or before the given
			' date. With Expire rows on days 10 and 20, earning rows on days 5, 15 and 25, and a
			' date of day 30, the first query gives 20 and the second gives 25. With a date of day
			' 22, no earning row lies after 20, and NullToDate of NULL is returned.
			sql = New StringBuilder()
			sql.Append("SELECT MIN(point_date)")
			sql.Append(" FROM point_history_common")
			sql.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(" AND (point_cash > 0 OR point_bank > 0 OR point_card > 0 OR point_introduce > 0 OR point_regulation > 0 OR point_birthmonth > 0)")
			' When ret equals the Date default, the lower bound is dropped and the earliest
			' earning date up to the given date is returned.
			If (ret) <> Nothing Then
				sql.Append(String.Format(" AND point_date > {0}", Utility.ToSqlValue(ret)))
			End If
			If ([date]) <> Nothing Then
				sql.Append(String.Format(" AND point_date <= {0}", Utility.ToSqlValue([date])))
			End If
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' SQL実行
			Return Utility.NullToDate(DataHandlerCommon.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' 指定された年月に誕生月ポイントの件数を返す
		''' </summary>
		''' <param name="patient_id">patient_id</param>
		''' <param name="pointYM">指定された年月(yyyy/mm)</param>
		''' <param name="isPconnect">isPconnect</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetBirthmonthPointCount(ByVal patient_id As Integer, ByVal pointYM As String, ByVal base_id As Integer, ByVal account_id As Integer, Optional ByVal isPconnect As Boolean = False) As Integer
			Dim sql As New StringBuilder()

			' The text pointYM followed by '/01' becomes a Date through Visual Basic's implicit
			' string conversion, which throws InvalidCastException when the current culture cannot
			' parse it.
			Dim startDate As Date = String.Format("{0}/01", pointYM)
			Dim endDate As Date
			' For the month of Date.MaxValue, AddMonths(1) would pass the largest Date and throw,
			' so endDate is set to Date.MaxValue instead.
			If startDate.ToString("yyyyMM") = Date.MaxValue.ToString("yyyyMM") Then
				endDate = Date.MaxValue
			Else
				' Otherwise endDate is the first of the next month minus one day, which gives the
				' 29th for February in a leap year and the 30th for April.
				endDate = startDate.AddMonths(1).AddDays(-1)
			End If

			sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
			' With isPconnect, the count covers PointKbn.BirthMonth rows of any account. Otherwise
			' it covers PointKbn.Account rows and leaves out the account_id and base_id pair.
			If isPconnect Then
				sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.BirthMonth)))
			Else
				sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Account)))
			End If
			' BETWEEN is inclusive at both ends, so rows on the first and the last day of the
			' month are both counted.
			sql.Append(String.Format(" AND point_date BETWEEN {0} AND {1}", Utility.ToSqlValue(startDate), Utility.ToSqlValue(endDate)))
			If isPconnect = False Then
				sql.Append(String.Format(" AND NOT (account_id = {0}", Utility.ToSqlValue(account_id)))
				sql.Append(String.Format(" AND base_id = {0})", Utility.ToSqlValue(base_id)))
			End If
			' Only rows that actually granted birth-month points, with point_birthmonth above
			' zero, are counted.
			sql.Append(" AND point_birthmonth > 0")
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' COUNT実行
			Return CountByWhere(sql.ToString())
		End Function

		''' <summary>
		''' 指定された日付の過去内のレコードの中で、その患者、同じポイント日付、同じポイント時間の件数を返す
		''' </summary>
		''' <param name="point_history_id">point_history_id</param>
		''' <param name="patient_id">patient_id</param>
		''' <param name="date">指定された日付</param>
		''' <param name="time">指定された時間</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function CountByPointDateTime(ByVal point_history_id As Integer, ByVal patient_id As Integer, ByVal [date] As DateTime, ByVal time As String) As Integer
			Dim sql As New StringBuilder()

			' Excluding the row's own id lets the check run on an existing row without counting
			' that row itself.
			sql.Append(String.Format("point_history_id <> {0}", Utility.ToSqlValue(point_history_id)))
			sql.Append(String.Format(" AND patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND point_date = {0}", Utility.ToSqlValue([date])))
			' Matching is exact on both the date and the point_time string. A nonzero count means
			' another non-deleted row of the patient shares the timestamp, and GetByPreviousData
			' and GetByNextData cannot tell such rows apart.
			sql.Append(String.Format(" AND point_time = {0}", Utility.ToSqlValue(time)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			' COUNT実行
			Return CountByWhere(sql.ToString())
		End Function

		''' <summary>
		''' 指定された患者、売上番号の紹介ポイントが消化されている（別のトランザクションのレコード）か確かめる
		''' </summary>
		''' <param name="account_id">account_id</param>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function IsIntroducePointUse(ByVal base_id As Integer, ByVal account_id As Integer) As Boolean
			' ステップ１ 該当する紹介ポイントのポイント情報を取得する。
			Dim sql As New StringBuilder()
			' Step 1 selects the non-deleted PointKbn.Introduce rows of the account_id and base_id
			' pair whose point_introduce is positive.
			sql.Append(String.Format("account_id = {0}", Utility.ToSqlValue(account_id)))
			sql.Append(String.Format(" AND base_id = {0}", Utility.ToSqlValue(base_id)))
			sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(PointKbn.Introduce)))
			sql.Append(" AND point_introduce > 0")  ' <-- point_all (point_bank+point_introduce+…POINT_REGULATIONまでの合計) >0ではない　
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
			Dim res As List(Of Point_history) = GetByWhere(sql.ToString())
			' With no such row there is no introduce point that could have been used, so the
			' answer is False.
			If (res.Count = 0) Then
				Return False
			End If

			' ステップ２ 取得したポイント情報で患者と日付の条件でポイント情報を取得する。
			For Each pointHistory As Point_history In res
				' The builder is emptied and refilled for each introduce row, so each count uses
				' only that row's patient, date and time.
				sql.Clear()

				' Any non-deleted row of the same patient strictly later than the introduce row
				' counts, whatever its point_kbn, account or amounts. For example, an introduce
				' row at '10:00' and another row of that patient at '10:05' on the same date make
				' the result True.
				sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(pointHistory.Patient_id)))
				sql.Append(String.Format(" AND (point_date > {0}", Utility.ToSqlValue(pointHistory.Point_date)))
				sql.Append(String.Format(" OR (point_date = {0}", Utility.ToSqlValue(pointHistory.Point_date)))
				sql.Append(String.Format(" AND point_time > {0}))", Utility.ToSqlValue(pointHistory.Point_time)))
				sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

				' ステップ３ 取得した件数 > 0 なら紹介ポイントが消化されている。
				Dim value As Integer = CountByWhere(sql.ToString())
				' The loop stops at the first introduce row that has a later entry; False is
				' returned only after every introduce row has none.
				If value > 0 Then
					Return True
				End If
			Next

			Return False
		End Function

#End Region

#Region "INSERT"


		''' <summary>
		''' Builds the statement with CreateSqlOfInsert, which validates first, then hands it to
		''' DataHandlerCommon.Insert, so an invalid object throws before any SQL runs.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Point_history)

			DataHandlerCommon.Insert(CreateSqlOfInsert(biz))

		End Sub

		''' <summary>
		''' Returns the INSERT text without executing it, after the same IsValid check as Update.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Function CreateSqlOfInsert(ByVal biz As FENDAZA.Models.Point_history) As String

			' 入力チェック
			If (biz.IsValid = False) Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			' INSERT SQL文を生成する
			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO point_history_common (")
			' point_history_id is written from the object rather than drawn from the sequence
			' here, so the caller assigns it beforehand, for example from GetNewID.
			sql.Append("point_history_id")
			sql.Append(",patient_id")
			sql.Append(",point_kbn")
			sql.Append(",introduce_id")
			sql.Append(",point_date")
			sql.Append(",point_time")
			sql.Append(",account_id")
			sql.Append(",point_cash")
			sql.Append(",point_bank")
			sql.Append(",point_card")
			sql.Append(",point_introduce")
			sql.Append(",point_appropriation")
			sql.Append(",point_regulation")
			sql.Append(",point_birthmonth")
			sql.Append(",point_all")
			sql.Append(",remarks")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' Values are appended in the same order as the column list above; a new column must go
			' at the same position in both lists.
			sql.Append(Utility.ToSqlValue(biz.Point_history_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_kbn))
			sql.Append(", " & Utility.ToSqlValue(biz.Introduce_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_time))
			sql.Append(", " & Utility.ToSqlValue(biz.Account_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_cash))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_bank))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_card))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_introduce))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_appropriation))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_regulation))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_birthmonth))
			sql.Append(", " & Utility.ToSqlValue(biz.Point_all))
			sql.Append(", " & Utility.ToSqlValue(biz.Remarks))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			Return sql.ToString()

		End Function

#End Region

#Region "SELECT"
		''' <summary>
		''' Counts the patient's rows with the given point_kbn on the given date. No data_state
		''' condition is added, so logically deleted rows are counted too.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function CountByKbnDate(ByVal patient_id As Integer, ByVal point_kbn As Integer, ByVal [date] As DateTime) As Integer
			' SQL作成
			Dim sql As New StringBuilder()
			sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND point_kbn = {0}", Utility.ToSqlValue(point_kbn)))
			' Matching is on point_date only, so point_time is ignored and every entry on that day
			' counts.
			sql.Append(String.Format(" AND point_date = {0}", Utility.ToSqlValue([date])))

			Return CountByWhere(sql.ToString())
		End Function

#End Region

	End Class

End Namespace
