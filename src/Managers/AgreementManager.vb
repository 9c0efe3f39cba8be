Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers

''' <summary>
''' 紹介状(Agreement)テーブルへのデータアクセスクラスです。
''' </summary>
Public NotInheritable Class AgreementManager

	''' <summary>
	''' All members are Shared and no fields exist, so constructing an instance has no effect;
	''' callers use the class name.
	''' </summary>
	Public Sub New()
	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを１件取得する際に使用します。
	''' </summary>
	''' <param name="agreement_id">紹介状識別子</param>
	''' <returns>Agreement型のインスタンス</returns>
	''' <remarks>
	''' PresentationLayerからは、このメソッドは呼ばないでください。
	''' Business.Agreement.Get か、GetTable を使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPrimaryKey(agreement_id As Integer) As Agreement

		Dim sql As New StringBuilder()
		' The row must match agreement_id and must also not be marked Deleted, so a soft-deleted
		' record is treated the same as one that does not exist.
		sql.Append("SELECT * FROM agreement WHERE ")
		sql.Append(String.Format("agreement_id = {0}", Utility.ToSqlValue(agreement_id)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		' When no row matches, the method returns Nothing instead of throwing, so callers must
		' check for Nothing. If several rows matched, only the first is mapped.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		Dim dr As DataRow = dt.Rows(0)

		' This mapping repeats the loops in GetByWhere and GetTableByWhere field for field. A
		' column added to agreement must be mapped in all three places.
		Dim biz As New Agreement()
		biz.Agreement_id = Utility.NullToZero(dr("Agreement_id"))
		biz.Description = Utility.NullToString(dr("Description"))
		biz.Issue_date = Utility.NullToDate(dr("Issue_date"))
		biz.File_id = Utility.NullToZero(dr("File_id"))
		biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
		biz.Extra_path = Utility.NullToString(dr("Extra_path"))
		biz.Base_id = Utility.NullToZero(dr("Base_id"))
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

		Return biz

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを全件取得する際に使用します。
	''' </summary>
	''' <returns>Agreement型のList</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' Business.Agreement.GetAll を使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetAll() As List(Of Agreement)

		' Excludes rows marked Deleted. Passing an empty string to GetByWhere would return them as
		' well.
		Return GetByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを条件指定で取得する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>Agreement型のList</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' 引数を１つ持つ Get メソッドを使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(whereSQL As String) As List(Of Agreement)

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM agreement")

		' Everything after WHERE comes from whereSQL, including a trailing ORDER BY as
		' GetByPatient passes. An empty string drops the WHERE clause and returns every row,
		' deleted ones included.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim list As New List(Of Agreement)()

		' The list follows the row order from the database. Unless the condition ends in an ORDER
		' BY, SQL leaves that order unspecified.
		For Each dr As DataRow In dt.Rows

			Dim biz As New Agreement()
			biz.Agreement_id = Utility.NullToZero(dr("Agreement_id"))
			biz.Description = Utility.NullToString(dr("Description"))
			biz.Issue_date = Utility.NullToDate(dr("Issue_date"))
			biz.File_id = Utility.NullToZero(dr("File_id"))
			biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
			biz.Extra_path = Utility.NullToString(dr("Extra_path"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored number is cast to the enum without a range check, so an undefined value
			' still converts.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			list.Add(biz)
		Next

		Return list

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを全件取得する際に使用します。
	''' </summary>
	''' <returns>AgreementTable型のテーブル</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' Business.Agreement.GetAll を使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTable() As AgreementTable

		' Uses the same soft-delete filter as GetAll, but returns a typed AgreementTable instead
		' of a List.
		Return GetTableByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを条件指定で取得する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>AgreementTable型のテーブル</returns>
	''' <remarks>
	''' Business層でのデータ取得に使用します。
	''' PresentationLayerからは、このメソッドは使用せず、
	''' 引数を１つ持つ Get メソッドを使用してください。
	''' </remarks>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetTableByWhere(whereSQL As String) As AgreementTable

		Dim sql As New StringBuilder()
		sql.Append("SELECT * FROM agreement")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim table As New AgreementTable()
		Dim row As AgreementRow

		For Each dr As DataRow In dt.Rows

			' The new row takes the table's schema but joins the table only at AddAgreementRow,
			' once every field has been filled.
			row = table.NewAgreementRow()
			row.Agreement_id = Utility.NullToZero(dr("Agreement_id"))
			row.Description = Utility.NullToString(dr("Description"))
			row.Issue_date = Utility.NullToDate(dr("Issue_date"))
			row.File_id = Utility.NullToZero(dr("File_id"))
			row.Patient_id = Utility.NullToZero(dr("Patient_id"))
			row.Extra_path = Utility.NullToString(dr("Extra_path"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			table.AddAgreementRow(row)
		Next

		Return table

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを１件追加する際に使用します。
	''' </summary>
	''' <param name="biz">追加内容のAgreement型インスタンス</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(biz As FENDAZA.Models.Agreement)

		' Validation comes first. An invalid object raises InvalidBusinessObjectException with its
		' broken-rule text, and no SQL is sent.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("INSERT INTO agreement (")
		' agreement_id is written explicitly, so the statement does not generate a key. The caller
		' fills Agreement_id first, for example with the value from GetNewID.
		sql.Append("agreement_id")
		sql.Append(",description")
		sql.Append(",issue_date")
		sql.Append(",file_id")
		sql.Append(",patient_id")
		sql.Append(",extra_path")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' Values are appended in exactly the order of the column list above; both lists must
		' change together.
		sql.Append(Utility.ToSqlValue(biz.Agreement_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Description))
		sql.Append(", " & Utility.ToSqlValue(biz.Issue_date))
		sql.Append(", " & Utility.ToSqlValue(biz.File_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Extra_path))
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
	'''     紹介状(Agreement)のレコードを１件更新する際に使用します。
	''' </summary>
	''' <param name="biz">更新内容のAgreement型インスタンス</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(biz As FENDAZA.Models.Agreement)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sql As New StringBuilder()
		sql.Append("UPDATE agreement SET ")
		' Unlike Insert, agreement_id is left out of the SET list and used only in the WHERE
		' clause, so Update never changes a record's key.
		sql.AppendLine(String.Format("description = {0}", Utility.ToSqlValue(biz.Description)))
		sql.AppendLine(String.Format(", issue_date = {0}", Utility.ToSqlValue(biz.Issue_date)))
		sql.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
		sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sql.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		' The creation fields are written back too, so the object must still hold the values
		' loaded from the database or they are replaced.
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The match is on agreement_id alone, without a data_state test. A row marked Deleted can
		' therefore still be updated, and setting Data_state to another value makes it visible
		' again to the Get methods.
		sql.Append(String.Format(" WHERE agreement_id = {0}", Utility.ToSqlValue(biz.Agreement_id)))

		DataHandler.Update(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを１件削除する際に使用します。
	''' </summary>
	''' <param name="agreement_id">紹介状識別子</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(agreement_id As Integer)

		Dim sql As New StringBuilder()
		' Removes the row physically, whatever its data_state. Afterwards GetByPrimaryKey returns
		' Nothing for that id, just as it does for a soft-deleted record.
		sql.Append("DELETE FROM agreement WHERE ")
		sql.Append(String.Format("agreement_id = {0}", Utility.ToSqlValue(agreement_id)))

		DataHandler.Delete(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)のレコードを条件指定で削除する際に使用します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(whereSQL As String)

		Dim sql As New StringBuilder()
		sql.Append("DELETE FROM agreement")
		' The condition is placed after WHERE exactly as given, and every matching row is
		' physically removed.
		sql.Append(String.Format(" WHERE {0}", whereSQL))

		DataHandler.Delete(sql.ToString())

	End Sub

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)の総レコード数を返します。
	''' </summary>
	''' <returns>レコード数</returns>
	Public Shared Function CountAll() As Integer

		' Counts only rows not marked Deleted, the same set GetAll returns.
		Return CountByWhere( _
			String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)の該当するレコード数を返します。
	''' </summary>
	''' <param name="whereSQL">Where句</param>
	''' <returns>レコード数</returns>
	Public Shared Function CountByWhere(whereSQL As String) As Integer

		Dim sql As New StringBuilder()
		' Returns one COUNT(*) value. With an empty condition it counts all rows, deleted ones
		' included.
		sql.Append("SELECT COUNT(*) FROM agreement ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		' The scalar is converted with CType, so a count too large for Integer raises
		' OverflowException.
		Return CType(DataHandler.GetScalar(sql.ToString()), Integer)

	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     紹介状(Agreement)の新しい主キーを返します。
	''' </summary>
	''' <returns>新しい主キー</returns>
	''' <remarks>
	''' 新しいデータを追加する際、事前にキーを確定する必要がある時に使用します。
	''' この値を使用し、Insert処理を行ってください。
	''' </remarks>
	Public Shared Function GetNewID() As Integer

		Dim sql As New StringBuilder()
		' PostgreSQL NEXTVAL advances the sequence on every call, and the advance is not rolled
		' back. Each call gets a distinct value, and a value fetched but never inserted leaves a
		' gap in the ids. Pass the result into Agreement_id before calling Insert.
		sql.Append("SELECT NEXTVAL('agreement_agreement_id_seq')")

		Return CType(DataHandler.GetScalar(sql.ToString()), Integer)
	End Function

	'''-------------------------------------------------------------------------------
	''' <summary>
	'''     指定した患者の紹介状(Agreement)のレコードを発行日順に取得する際に使用します。
	''' </summary>
	''' <param name="patient_id">患者識別子</param>
	''' <returns>Agreement型のList</returns>
	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByPatient(patient_id As Integer) As List(Of Agreement)

		Dim sql As New StringBuilder()
		' The whole condition, including the ORDER BY, is handed to GetByWhere, which places it
		' after WHERE. For patient_id 42 the statement becomes SELECT * FROM agreement WHERE
		' patient_id = 42 AND data_state <> (the Deleted value) ORDER BY Issue_date.
		sql.Append(String.Format("patient_id = {0}", patient_id))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		' ORDER BY defaults to ascending, so the earliest issue date comes first. Rows with equal
		' dates have no defined order among themselves.
		sql.Append(" ORDER BY Issue_date")

		Return GetByWhere(sql.ToString())
	End Function

End Class

End Namespace
