Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
''' <summary>
''' Reads and writes rows of the app_log2 table by building SQL text in a StringBuilder and handing
''' it to DataHandler to run, with every value passed through Utility.ToSqlValue before it is
''' spliced in. Reads copy each DataRow column by column into Business.App_log2 objects or
''' App_log2Table rows, and NullToZero, NullToBool and NullToDate turn database nulls into default
''' values. GetAll, GetTable and CountAll build a data_state &lt;&gt; Deleted condition and pass it
''' to the matching ByWhere method, while the ByWhere methods apply only the condition the caller
''' gives. Writes take a Models.App_log2, reject it when IsValid is false, and store whatever
''' App_log_id it holds; GetNewID can supply that id from a database sequence.
''' </summary>
Public NotInheritable Class App_log2Manager

''' <summary>
''' データを1件取得します。
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetByPrimaryKey(app_log_id As Integer) As Business.App_log2

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("SELECT * FROM app_log2 WHERE ")
	' The id is formatted by ToSqlValue, and the data_state condition hides soft-deleted rows, so
	' a row marked Deleted returns Nothing even though it is still in the table.
	sql.Append(String.Format("app_log_id = {0}", Utility.ToSqlValue(app_log_id)))
	sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

	' Callers must handle Nothing, which comes back both for an unknown id and for a soft-deleted
	' row. When rows are found, only the first one is read.
	If dt.Rows.Count = 0 Then
		Return Nothing
	End If

	Dim row As DataRow = dt.Rows(0)

	Dim biz As New Business.App_log2()

	' DataTable column lookup by name falls back to a case-insensitive match, so these capitalised
	' names still find the columns. Null columns become 0, False or NullToDate's default, so a
	' stored zero cannot be told apart from a null once it has been read.
	biz.App_log_id = Utility.NullToZero(row("App_log_id"))
	biz.App_kbn = Utility.NullToZero(row("App_kbn"))
	biz.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))
	biz.Patient_id = Utility.NullToZero(row("Patient_id"))
	biz.Check_1 = Utility.NullToBool(row("Check_1"))
	biz.Check_2 = Utility.NullToBool(row("Check_2"))
	biz.Check_3 = Utility.NullToBool(row("Check_3"))
	biz.Check_4 = Utility.NullToBool(row("Check_4"))
	biz.Check_5 = Utility.NullToBool(row("Check_5"))
	biz.Check_6 = Utility.NullToBool(row("Check_6"))
	biz.Check_7 = Utility.NullToBool(row("Check_7"))
	biz.Check_8 = Utility.NullToBool(row("Check_8"))
	biz.Check_9 = Utility.NullToBool(row("Check_9"))
	biz.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))
	biz.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))
	biz.Base_id = Utility.NullToZero(row("Base_id"))
	biz.Create_date = Utility.NullToDate(row("Create_date"))
	biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
	biz.Update_date = Utility.NullToDate(row("Update_date"))
	biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
	' Data_state is read back as a plain number, so callers compare it with the Enums.DataState
	' values themselves.
	biz.Data_state = Utility.NullToZero(row("Data_state"))

	Return biz

End Function

''' <summary>
''' データを全件取得します。
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetAll() As List(Of Business.App_log2)
	' This condition is the same one GetTable and CountAll build, so all three return or count the
	' same set of rows that are not deleted.
	Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
End Function

''' <summary>
''' データを取得します。
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.App_log2)

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("SELECT * FROM app_log2")

	' An empty condition adds no WHERE and returns every row, including soft-deleted ones. Passing
	' Nothing throws a NullReferenceException here. Any text given is inserted unchanged.
	If whereSQL.Length > 0 Then
		sql.Append(" WHERE ")
		sql.Append(whereSQL)
	End If

	Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

	Dim list As New List(Of Business.App_log2)()

	' No ORDER BY is written, so the list follows whatever order the database returns the rows in.
	For Each row As DataRow In dt.Rows

		Dim biz As New Business.App_log2()

		biz.App_log_id = Utility.NullToZero(row("App_log_id"))
		biz.App_kbn = Utility.NullToZero(row("App_kbn"))
		biz.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))
		biz.Patient_id = Utility.NullToZero(row("Patient_id"))
		biz.Check_1 = Utility.NullToBool(row("Check_1"))
		biz.Check_2 = Utility.NullToBool(row("Check_2"))
		biz.Check_3 = Utility.NullToBool(row("Check_3"))
		biz.Check_4 = Utility.NullToBool(row("Check_4"))
		biz.Check_5 = Utility.NullToBool(row("Check_5"))
		biz.Check_6 = Utility.NullToBool(row("Check_6"))
		biz.Check_7 = Utility.NullToBool(row("Check_7"))
		biz.Check_8 = Utility.NullToBool(row("Check_8"))
		biz.Check_9 = Utility.NullToBool(row("Check_9"))
		biz.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))
		biz.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		biz.Data_state = Utility.NullToZero(row("Data_state"))

		list.Add(biz)

	Next

	Return list

End Function

''' <summary>
''' データを全件取得します。
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetTable() As App_log2Table
	Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
End Function

''' <summary>
''' データを取得します。
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetTableByWhere(whereSQL As String) As App_log2Table

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("SELECT * FROM app_log2")

	If whereSQL.Length > 0 Then
		sql.Append(" WHERE ")
		sql.Append(whereSQL)
	End If

	Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

	' NewApp_log2Row creates a row that already has this typed table's schema but is not yet part
	' of the table.
	Dim table As New App_log2Table()

	For Each row As DataRow In dt.Rows

		Dim newRow As App_log2Row = table.NewApp_log2Row()

		' These are the same column mappings and null defaults used by GetByPrimaryKey and
		' GetByWhere, written into typed row properties.
		newRow.App_log_id = Utility.NullToZero(row("App_log_id"))
		newRow.App_kbn = Utility.NullToZero(row("App_kbn"))
		newRow.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))
		newRow.Patient_id = Utility.NullToZero(row("Patient_id"))
		newRow.Check_1 = Utility.NullToBool(row("Check_1"))
		newRow.Check_2 = Utility.NullToBool(row("Check_2"))
		newRow.Check_3 = Utility.NullToBool(row("Check_3"))
		newRow.Check_4 = Utility.NullToBool(row("Check_4"))
		newRow.Check_5 = Utility.NullToBool(row("Check_5"))
		newRow.Check_6 = Utility.NullToBool(row("Check_6"))
		newRow.Check_7 = Utility.NullToBool(row("Check_7"))
		newRow.Check_8 = Utility.NullToBool(row("Check_8"))
		newRow.Check_9 = Utility.NullToBool(row("Check_9"))
		newRow.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))
		newRow.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))
		newRow.Base_id = Utility.NullToZero(row("Base_id"))
		newRow.Create_date = Utility.NullToDate(row("Create_date"))
		newRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		newRow.Update_date = Utility.NullToDate(row("Update_date"))
		newRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		newRow.Data_state = Utility.NullToZero(row("Data_state"))

		' The new row only becomes part of the table here. Without this call, the returned table
		' would have no rows.
		table.AddApp_log2Row(newRow)

	Next

	Return table

End Function

''' <summary>
''' データを挿入します。
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
Public Shared Sub Insert(biz As Models.App_log2)

	' Validation runs before any SQL is built. The broken-rules text becomes the exception
	' message, and nothing is written.
	If Not biz.IsValid Then
		Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
	End If

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("INSERT INTO app_log2 (")

	' The order of this column list must match the order of the values appended after VALUES.
	' Adding a column means adding it in both places.
	sql.Append("app_log_id")
	sql.Append(",app_kbn")
	sql.Append(",app_function_kbn")
	sql.Append(",patient_id")
	sql.Append(",check_1")
	sql.Append(",check_2")
	sql.Append(",check_3")
	sql.Append(",check_4")
	sql.Append(",check_5")
	sql.Append(",check_6")
	sql.Append(",check_7")
	sql.Append(",check_8")
	sql.Append(",check_9")
	sql.Append(",updatepatient_date")
	sql.Append(",updatepatient_user_id")
	sql.Append(",base_id")
	sql.Append(",create_date")
	sql.Append(",create_user_id")
	sql.Append(",update_date")
	sql.Append(",update_user_id")
	sql.Append(",data_state")

	sql.Append(")")

	sql.Append(" VALUES (")

	' The key is inserted exactly as set on the object rather than generated by the database, so
	' it must already hold a value that is not in use, for example one from GetNewID.
	sql.Append(Utility.ToSqlValue(biz.App_log_id))
	sql.Append(", " & Utility.ToSqlValue(biz.App_kbn))
	sql.Append(", " & Utility.ToSqlValue(biz.App_function_kbn))
	sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_1))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_2))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_3))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_4))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_5))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_6))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_7))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_8))
	sql.Append(", " & Utility.ToSqlValue(biz.Check_9))
	sql.Append(", " & Utility.ToSqlValue(biz.Updatepatient_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Updatepatient_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

	sql.Append(")")

	' The statement is run as one string, so each value appended above has already been formatted
	' by ToSqlValue.
	DataHandler.Insert(sql.ToString())

End Sub

''' <summary>
''' データを更新します。
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
Public Shared Sub Update(biz As Models.App_log2)

	If Not biz.IsValid Then
		Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
	End If

	Dim sql As StringBuilder = New StringBuilder()

	' app_log_id is not in the SET list and is used only to choose the row. The create_date and
	' create_user_id columns are overwritten too, so the object must still carry their original
	' values or they will be replaced. AppendLine adds line breaks, which SQL treats as
	' whitespace.
	sql.Append("UPDATE app_log2 SET ")
	sql.AppendLine(String.Format("app_kbn = {0}", Utility.ToSqlValue(biz.App_kbn)))
	sql.AppendLine(String.Format(", app_function_kbn = {0}", Utility.ToSqlValue(biz.App_function_kbn)))
	sql.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
	sql.AppendLine(String.Format(", check_1 = {0}", Utility.ToSqlValue(biz.Check_1)))
	sql.AppendLine(String.Format(", check_2 = {0}", Utility.ToSqlValue(biz.Check_2)))
	sql.AppendLine(String.Format(", check_3 = {0}", Utility.ToSqlValue(biz.Check_3)))
	sql.AppendLine(String.Format(", check_4 = {0}", Utility.ToSqlValue(biz.Check_4)))
	sql.AppendLine(String.Format(", check_5 = {0}", Utility.ToSqlValue(biz.Check_5)))
	sql.AppendLine(String.Format(", check_6 = {0}", Utility.ToSqlValue(biz.Check_6)))
	sql.AppendLine(String.Format(", check_7 = {0}", Utility.ToSqlValue(biz.Check_7)))
	sql.AppendLine(String.Format(", check_8 = {0}", Utility.ToSqlValue(biz.Check_8)))
	sql.AppendLine(String.Format(", check_9 = {0}", Utility.ToSqlValue(biz.Check_9)))
	sql.AppendLine(String.Format(", updatepatient_date = {0}", Utility.ToSqlValue(biz.Updatepatient_date)))
	sql.AppendLine(String.Format(", updatepatient_user_id = {0}", Utility.ToSqlValue(biz.Updatepatient_user_id)))
	sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
	sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
	sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
	sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
	sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
	sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
	
	' If no row has this id, the statement matches zero rows and no values change.
	sql.Append(String.Format(" WHERE app_log_id = {0}", Utility.ToSqlValue(biz.App_log_id)))

	DataHandler.Update(sql.ToString())

End Sub

''' <summary>
''' データを削除します。
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
Public Shared Sub Delete(app_log_id As Integer)

	Dim sql As StringBuilder = New StringBuilder()

	' This removes the row for good, unlike the soft delete that the read methods respect through
	' data_state.
	sql.Append("DELETE FROM app_log2 WHERE ")
	sql.Append(String.Format("app_log_id = {0}", Utility.ToSqlValue(app_log_id)))

	DataHandler.Delete(sql.ToString())

End Sub

''' <summary>
''' データを削除します。
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
Public Shared Sub DeleteByWhere(whereSQL As String)

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("DELETE FROM app_log2")
	' WHERE is always written here, unlike in the read methods, so whereSQL must be a non-empty
	' condition. It is inserted unchanged, and every row it matches is removed.
	sql.Append(String.Format(" WHERE {0}", whereSQL))

	DataHandler.Delete(sql.ToString())

End Sub

''' <summary>
''' データを全件取得します。
''' </summary>
''' <returns>件数</returns>
Public Shared Function CountAll() As Integer
	' Rows marked Deleted are left out of the count, the same as in GetAll and GetTable.
	Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
End Function

''' <summary>
''' データを取得します。
''' </summary>
''' <returns>件数</returns>
Public Shared Function CountByWhere(whereSQL As String) As Integer

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("SELECT COUNT(*) FROM app_log2 ")

	If whereSQL.Length > 0 Then
		sql.Append(" WHERE ")
		sql.Append(whereSQL)
	End If

	' COUNT(*) always returns one value, which is 0 when no rows match, so the CInt conversion has
	' a number to work with.
	Return CInt(DataHandler.GetScalar(sql.ToString()))

End Function

''' <summary>
''' 主キー採番します。
''' </summary>
''' <returns>新しい主キー</returns>
Public Shared Function GetNewID() As Integer

	Dim sql As StringBuilder = New StringBuilder()

	' NEXTVAL advances the sequence on every call, so a value fetched but never inserted is
	' skipped for good and is not handed out again.
	sql.Append("SELECT NEXTVAL('app_log2_app_log_id_seq')")

	Return CInt(DataHandler.GetScalar(sql.ToString()))

End Function

''' <summary>
''' 更新日時と更新ユーザーを更新するメソッドです。（マルチチェックリスト更新時用）
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
Public Shared Sub Update_Check(biz As Models.App_log2, int As Integer)

	' The same validation as Update applies, even though only a few columns are written.
	If Not biz.IsValid Then
		Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
	End If

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("UPDATE app_log2 SET ")

	' int chooses which single check column to write, from 1 to 9. The other check columns are
	' left untouched. For example, int = 4 gives "UPDATE app_log2 SET check_4 = …, update_date =
	' …, update_user_id = … WHERE app_log_id = …". int must be between 1 and 9 so that a check
	' assignment comes before the comma-led lines below.
	Select Case int
		Case 1

	sql.AppendLine(String.Format("check_1 = {0}", Utility.ToSqlValue(biz.Check_1)))

		Case 2

	sql.AppendLine(String.Format("check_2 = {0}", Utility.ToSqlValue(biz.Check_2)))

		Case 3

	sql.AppendLine(String.Format("check_3 = {0}", Utility.ToSqlValue(biz.Check_3)))

		Case 4

	sql.AppendLine(String.Format("check_4 = {0}", Utility.ToSqlValue(biz.Check_4)))

		Case 5

	sql.AppendLine(String.Format("check_5 = {0}", Utility.ToSqlValue(biz.Check_5)))

		Case 6

	sql.AppendLine(String.Format("check_6 = {0}", Utility.ToSqlValue(biz.Check_6)))

		Case 7

	sql.AppendLine(String.Format("check_7 = {0}", Utility.ToSqlValue(biz.Check_7)))

		Case 8

	sql.AppendLine(String.Format("check_8 = {0}", Utility.ToSqlValue(biz.Check_8)))

		Case 9

	sql.AppendLine(String.Format("check_9 = {0}", Utility.ToSqlValue(biz.Check_9)))

		End Select

	' The update date and the updating user are always written together with the chosen check,
	' whatever the value of int.
	sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
	sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
	
	sql.Append(String.Format(" WHERE app_log_id = {0}", Utility.ToSqlValue(biz.App_log_id)))

	DataHandler.Update(sql.ToString())

End Sub

''' <summary>
''' データを取得する為のメソッドです。（ビュー）
''' </summary>
''' <returns>取得できたデータ</returns>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
Public Shared Function GetByWhere_view(whereSQL As String) As List(Of Business.App_log2)

	Dim sql As StringBuilder = New StringBuilder()

	' This reads from check_view instead of the table, and no data_state condition is added. The
	' view must expose every column mapped below, because looking up a missing column name on a
	' DataRow throws an ArgumentException.
	sql.Append("SELECT * FROM check_view")

	If whereSQL.Length > 0 Then
		sql.Append(" WHERE ")
		sql.Append(whereSQL)
	End If

	Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

	Dim list As New List(Of Business.App_log2)()

	For Each row As DataRow In dt.Rows

		Dim biz As New Business.App_log2()

		' The mappings are the same as in GetByWhere, so view rows come back as ordinary
		' Business.App_log2 objects.
		biz.App_log_id = Utility.NullToZero(row("App_log_id"))
		biz.App_kbn = Utility.NullToZero(row("App_kbn"))
		biz.App_function_kbn = Utility.NullToZero(row("App_function_kbn"))
		biz.Patient_id = Utility.NullToZero(row("Patient_id"))
		biz.Check_1 = Utility.NullToBool(row("Check_1"))
		biz.Check_2 = Utility.NullToBool(row("Check_2"))
		biz.Check_3 = Utility.NullToBool(row("Check_3"))
		biz.Check_4 = Utility.NullToBool(row("Check_4"))
		biz.Check_5 = Utility.NullToBool(row("Check_5"))
		biz.Check_6 = Utility.NullToBool(row("Check_6"))
		biz.Check_7 = Utility.NullToBool(row("Check_7"))
		biz.Check_8 = Utility.NullToBool(row("Check_8"))
		biz.Check_9 = Utility.NullToBool(row("Check_9"))
		biz.Updatepatient_date = Utility.NullToDate(row("Updatepatient_date"))
		biz.Updatepatient_user_id = Utility.NullToZero(row("Updatepatient_user_id"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		biz.Data_state = Utility.NullToZero(row("Data_state"))

		list.Add(biz)

	Next

	Return list

End Function

''' <summary>
''' チェックをすべて未チェックにしてデータを挿入します。
''' </summary>
<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
Public Shared Sub Insert_log2(biz As Models.App_log2)

	' Validation still runs on the whole object, including the Check values, even though those
	' values are replaced with 0 below.
	If Not biz.IsValid Then
		Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
	End If

	Dim sql As StringBuilder = New StringBuilder()

	sql.Append("INSERT INTO app_log2 (")

	sql.Append("app_log_id")
	sql.Append(",app_kbn")
	sql.Append(",app_function_kbn")
	sql.Append(",patient_id")
	sql.Append(",check_1")
	sql.Append(",check_2")
	sql.Append(",check_3")
	sql.Append(",check_4")
	sql.Append(",check_5")
	sql.Append(",check_6")
	sql.Append(",check_7")
	sql.Append(",check_8")
	sql.Append(",check_9")
	sql.Append(",updatepatient_date")
	sql.Append(",updatepatient_user_id")
	sql.Append(",base_id")
	sql.Append(",create_date")
	sql.Append(",create_user_id")
	sql.Append(",update_date")
	sql.Append(",update_user_id")
	sql.Append(",data_state")

	sql.Append(")")

	sql.Append(" VALUES (")

	sql.Append(Utility.ToSqlValue(biz.App_log_id))
	sql.Append(", " & Utility.ToSqlValue(biz.App_kbn))
	sql.Append(", " & Utility.ToSqlValue(biz.App_function_kbn))
	sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
	' These nine literal zeros fill check_1 through check_9 in column order, whatever Check values
	' the object holds. They are written directly rather than through ToSqlValue.
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	sql.Append(", 0")
	' From here on, values are taken from the object exactly as in Insert, so only the check
	' columns differ between the two methods.
	sql.Append(", " & Utility.ToSqlValue(biz.Updatepatient_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Updatepatient_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
	sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
	sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

	sql.Append(")")

	DataHandler.Insert(sql.ToString())

End Sub

End Class
End Namespace
