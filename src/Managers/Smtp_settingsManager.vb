' Reads and writes rows of the smtp_settings table by building SQL text and passing it to
' DataHandler. Each column is mapped to a property of a business object or of a typed schema row.
' Readers turn database nulls into defaults with Utility's NullTo helpers, while writers pass
' every value through Utility.ToSqlValue before splicing it into the statement. GetByPrimaryKey,
' GetAll, GetTable and CountAll hide rows whose data_state is Deleted; the ByWhere variants apply
' only the condition they are given. Insert writes whatever key the object holds, and GetNewID
' supplies fresh key values from the table's sequence.
Option Strict On
Option Explicit On
Imports System.Collections.Generic
Imports System.Data
Imports System.Text
Imports FENDAZA.Common

Namespace Managers
''' <summary>
''' All members are Shared and keep no state between calls, so each method makes its own round trip
''' through DataHandler.
''' </summary>
Public NotInheritable Class Smtp_settingsManager

#Region "Constructors"

	''' <summary>
	''' Nothing in the class reads instance state, so callers use the Shared members directly.
	''' </summary>
	Public Sub New()
	End Sub

#End Region

#Region "Public Methods"

	''' <summary>
	''' Returns the single row with this key, or Nothing when no row matches or the row's data_state
	''' is Deleted; only the first result row is mapped. The DataObjectMethod attribute lets
	''' design-time data-source tools list this method as a Select operation.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(ByVal smtp_settings_id As Integer) As FENDAZA.Business.Smtp_settings
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM smtp_settings WHERE ")
		sql.Append(String.Format("smtp_settings_id = {0}", Utility.ToSqlValue(smtp_settings_id)))
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' An empty result gives Nothing rather than an object, so callers must check before
		' reading properties.
		If dt.Rows.Count = 0 Then
			Return Nothing
		End If
		Dim row As DataRow = dt.Rows(0)
		Dim biz As New FENDAZA.Business.Smtp_settings
		' Each NullTo helper turns a database null into a default for the property type, so a null
		' column and a zero or empty column look the same on the returned object.
		biz.Smtp_settings_id = Utility.NullToZero(row("Smtp_settings_id"))
		biz.Host = Utility.NullToString(row("Host"))
		biz.Port = Utility.NullToZero(row("Port"))
		biz.From_address = Utility.NullToString(row("From_address"))
		biz.From_displayname = Utility.NullToString(row("From_displayname"))
		biz.Subject_template = Utility.NullToString(row("Subject_template"))
		biz.Body_template = Utility.NullToString(row("Body_template"))
		biz.Need_auth = Utility.NullToZero(row("Need_auth"))
		biz.User_name = Utility.NullToString(row("User_name"))
		biz.Password = Utility.NullToString(row("Password"))
		biz.Dest_priority = Utility.NullToZero(row("Dest_priority"))
		biz.Base_id = Utility.NullToZero(row("Base_id"))
		biz.Create_date = Utility.NullToDate(row("Create_date"))
		biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
		biz.Update_date = Utility.NullToDate(row("Update_date"))
		biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
		' Data_state is read as a number and cast to the enum, so a null column becomes the enum
		' value 0.
		biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
		Return biz
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of FENDAZA.Business.Smtp_settings)
		' Delegates to GetByWhere with the soft-delete condition, so one mapping loop serves both
		' methods.
		Return Smtp_settingsManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' whereSQL is appended verbatim after WHERE, so it must be a complete SQL condition without
	''' the keyword; for example, "host = 'x'" yields SELECT * FROM smtp_settings WHERE host = 'x'.
	''' An empty string returns every row, deleted ones included, and Nothing raises
	''' NullReferenceException at the Length check.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Smtp_settings)
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM smtp_settings")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		' The list is created before the loop, so a query with no rows returns an empty list,
		' never Nothing.
		Dim bizList As New List(Of FENDAZA.Business.Smtp_settings)
		For Each row As DataRow In dt.Rows
			Dim biz As New FENDAZA.Business.Smtp_settings
			biz.Smtp_settings_id = Utility.NullToZero(row("Smtp_settings_id"))
			biz.Host = Utility.NullToString(row("Host"))
			biz.Port = Utility.NullToZero(row("Port"))
			biz.From_address = Utility.NullToString(row("From_address"))
			biz.From_displayname = Utility.NullToString(row("From_displayname"))
			biz.Subject_template = Utility.NullToString(row("Subject_template"))
			biz.Body_template = Utility.NullToString(row("Body_template"))
			biz.Need_auth = Utility.NullToZero(row("Need_auth"))
			biz.User_name = Utility.NullToString(row("User_name"))
			biz.Password = Utility.NullToString(row("Password"))
			biz.Dest_priority = Utility.NullToZero(row("Dest_priority"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
			bizList.Add(biz)
		Next
		Return bizList
	End Function

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Schema.Smtp_settingsTable
		' Same soft-delete condition as GetAll, but the rows are returned as a typed DataTable for
		' data binding.
		Return Smtp_settingsManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' Follows the same whereSQL rules as GetByWhere, but fills a Schema.Smtp_settingsTable instead
	''' of a list.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Smtp_settingsTable
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM smtp_settings")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		Dim Value As New Schema.Smtp_settingsTable
		Dim row As Schema.Smtp_settingsRow
		For Each dbrow As DataRow In dt.Rows
			' NewSmtp_settingsRow gives a row that carries the table's schema. The row is attached
			' with AddSmtp_settingsRow only after every column is set.
			row = Value.NewSmtp_settingsRow
			row.Smtp_settings_id = Utility.NullToZero(dbrow("Smtp_settings_id"))
			row.Host = Utility.NullToString(dbrow("Host"))
			row.Port = Utility.NullToZero(dbrow("Port"))
			row.From_address = Utility.NullToString(dbrow("From_address"))
			row.From_displayname = Utility.NullToString(dbrow("From_displayname"))
			row.Subject_template = Utility.NullToString(dbrow("Subject_template"))
			row.Body_template = Utility.NullToString(dbrow("Body_template"))
			row.Need_auth = Utility.NullToZero(dbrow("Need_auth"))
			row.User_name = Utility.NullToString(dbrow("User_name"))
			row.Password = Utility.NullToString(dbrow("Password"))
			row.Dest_priority = Utility.NullToZero(dbrow("Dest_priority"))
			row.Base_id = Utility.NullToZero(dbrow("Base_id"))
			row.Create_date = Utility.NullToDate(dbrow("Create_date"))
			row.Create_user_id = Utility.NullToZero(dbrow("Create_user_id"))
			row.Update_date = Utility.NullToDate(dbrow("Update_date"))
			row.Update_user_id = Utility.NullToZero(dbrow("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dbrow("Data_state")), Enums.DataState)
			Value.AddSmtp_settingsRow(row)
		Next
		Return Value
	End Function

	''' <summary>
	''' Rejects an invalid object before any SQL is built, and the exception message lists the
	''' broken rules.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Smtp_settings)
		If Not biz.IsValid Then
			Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If
		Dim sql As New StringBuilder
		' The column list here and the VALUES list below are appended in the same order. Adding or
		' moving a column means editing both at matching positions.
		sql.Append("INSERT INTO smtp_settings (")
		sql.Append("smtp_settings_id")
		sql.Append(",host")
		sql.Append(",port")
		sql.Append(",from_address")
		sql.Append(",from_displayname")
		sql.Append(",subject_template")
		sql.Append(",body_template")
		sql.Append(",need_auth")
		sql.Append(",user_name")
		sql.Append(",password")
		sql.Append(",dest_priority")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")
		sql.Append(" VALUES (")
		' The key is written as the caller set it and is not generated here.
		sql.Append(Utility.ToSqlValue(biz.Smtp_settings_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Host))
		sql.Append(", " & Utility.ToSqlValue(biz.Port))
		sql.Append(", " & Utility.ToSqlValue(biz.From_address))
		sql.Append(", " & Utility.ToSqlValue(biz.From_displayname))
		sql.Append(", " & Utility.ToSqlValue(biz.Subject_template))
		sql.Append(", " & Utility.ToSqlValue(biz.Body_template))
		sql.Append(", " & Utility.ToSqlValue(biz.Need_auth))
		sql.Append(", " & Utility.ToSqlValue(biz.User_name))
		sql.Append(", " & Utility.ToSqlValue(biz.Password))
		sql.Append(", " & Utility.ToSqlValue(biz.Dest_priority))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")
		DataHandler.Insert(sql.ToString)
	End Sub

	''' <summary>
	''' Overwrites every column of the row whose key matches biz.Smtp_settings_id, the creation
	''' fields included. The object must therefore hold all current values, not only the changed
	''' ones.
	''' </summary>
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Smtp_settings)
		If Not biz.IsValid Then
			Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If
		Dim sql As New StringBuilder
		sql.Append("UPDATE smtp_settings SET ")
		' The line breaks added by AppendLine count only as whitespace in the SQL, so the
		' statement reads the same as a single line.
		sql.AppendLine(String.Format("host = {0}", Utility.ToSqlValue(biz.Host)))
		sql.AppendLine(String.Format(", port = {0}", Utility.ToSqlValue(biz.Port)))
		sql.AppendLine(String.Format(", from_address = {0}", Utility.ToSqlValue(biz.From_address)))
		sql.AppendLine(String.Format(", from_displayname = {0}", Utility.ToSqlValue(biz.From_displayname)))
		sql.AppendLine(String.Format(", subject_template = {0}", Utility.ToSqlValue(biz.Subject_template)))
		sql.AppendLine(String.Format(", body_template = {0}", Utility.ToSqlValue(biz.Body_template)))
		sql.AppendLine(String.Format(", need_auth = {0}", Utility.ToSqlValue(biz.Need_auth)))
		sql.AppendLine(String.Format(", user_name = {0}", Utility.ToSqlValue(biz.User_name)))
		sql.AppendLine(String.Format(", password = {0}", Utility.ToSqlValue(biz.Password)))
		sql.AppendLine(String.Format(", dest_priority = {0}", Utility.ToSqlValue(biz.Dest_priority)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' The key appears only in WHERE and never in SET, so Update cannot change a row's key.
		sql.Append(String.Format(" WHERE smtp_settings_id = {0}", Utility.ToSqlValue(biz.Smtp_settings_id)))
		DataHandler.Update(sql.ToString)
	End Sub

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal smtp_settings_id As Integer)
		Dim sql As New StringBuilder
		sql.Append("DELETE FROM smtp_settings WHERE ")
		sql.Append(String.Format("smtp_settings_id = {0}", Utility.ToSqlValue(smtp_settings_id)))
		DataHandler.Delete(sql.ToString)
	End Sub

	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sql As New StringBuilder
		sql.Append("DELETE FROM smtp_settings")
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString)
	End Sub

	Public Shared Function CountAll() As Integer
		' Uses the same soft-delete condition as GetAll, so the count agrees with the length of
		' that list.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	''' <summary>
	''' The count is the number of rows a full SELECT returns. It therefore matches what GetByWhere
	''' returns for the same condition, and an empty condition counts deleted rows too.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM smtp_settings ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If
		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
		Return dt.Rows.Count
	End Function

	''' <summary>
	''' NEXTVAL advances the PostgreSQL sequence on every call, so each call yields a new value. A
	''' value that is taken but never inserted is not handed out again.
	''' </summary>
	Public Shared Function GetNewID() As Integer
		Dim sql As New StringBuilder
		sql.Append("SELECT NEXTVAL('smtp_settings_smtp_settings_id_seq')")
		Return CInt(DataHandler.GetScalar(sql.ToString))
	End Function

#End Region

End Class
End Namespace
