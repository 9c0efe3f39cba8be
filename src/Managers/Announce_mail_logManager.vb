Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports System.Text

Namespace Managers
	''' <summary>
	''' Static data-access class for the announce_mail_log table; every method builds its SQL text
	''' with StringBuilder, formats values through Utility.ToSqlValue and hands the text to
	''' DataHandler.
	''' </summary>
	Public NotInheritable Class Announce_mail_logManager
		''' <summary>
		''' Table["announce_mail_log"]の主キーに対応するデータを検索し、オブジェクトにマッピングして返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(announce_mail_log_id As Integer) As FENDAZA.Business.Announce_mail_log

			' The query matches the key and also requires data_state to differ from
			' DataState.Deleted, so a row that exists but is marked deleted is treated the same as
			' a missing one.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM announce_mail_log WHERE ")
			sql.Append(String.Format("announce_mail_log_id = {0}", Utility.ToSqlValue(announce_mail_log_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			' Returns Nothing when there is no match or the only match is marked deleted; callers
			' must check for Nothing before using the result.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is read, since a primary-key lookup yields at most one row.
			Dim row As DataRow = dt.Rows(0)
			Dim biz As New FENDAZA.Business.Announce_mail_log()

			' The column names here are capitalized while the SQL uses lower case; DataRow name
			' lookup falls back to a case-insensitive match, so they still resolve.
			biz.Announce_mail_log_id = Utility.NullToZero(row("Announce_mail_log_id"))
			biz.Announce_time = Utility.NullToZero(row("Announce_time"))
			biz.Send_reservation_date_from = Utility.NullToDate(row("Send_reservation_date_from"))
			biz.Send_reservation_date_to = Utility.NullToDate(row("Send_reservation_date_to"))
			biz.Base_id = Utility.NullToZero(row("Base_id"))
			biz.Create_date = Utility.NullToDate(row("Create_date"))
			biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			biz.Update_date = Utility.NullToDate(row("Update_date"))
			biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			' The stored integer is converted through Utility's null conversion and then cast to
			' the DataState enum.
			biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

			Return biz
		End Function


		''' <summary>
		''' Table["announce_mail_log"]からすべてのデータを検索し、オブジェクトにマッピングして返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Announce_mail_log)

			' GetAll adds the deleted-row filter itself, because GetByWhere applies no data_state
			' filter of its own.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Table["announce_mail_log"]から指定された条件のデータを検索し、オブジェクトのコレクションにマッピングして返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of FENDAZA.Business.Announce_mail_log)

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM announce_mail_log")

			' An empty whereSQL leaves out the WHERE clause and reads every row, including deleted
			' ones; passing Nothing throws on Length. For example, "base_id = 3" gives "SELECT *
			' FROM announce_mail_log WHERE base_id = 3".
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' whereSQL is appended as raw SQL text, so any values in it must already be
				' formatted by the caller, for example with Utility.ToSqlValue.
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim lst As New List(Of FENDAZA.Business.Announce_mail_log)()

			For Each row As DataRow In dt.Rows
				Dim biz As New FENDAZA.Business.Announce_mail_log()
				' The column mapping matches GetByPrimaryKey line for line, so adding a column
				' means changing both places, and GetTableByWhere too.
				biz.Announce_mail_log_id = Utility.NullToZero(row("Announce_mail_log_id"))
				biz.Announce_time = Utility.NullToZero(row("Announce_time"))
				biz.Send_reservation_date_from = Utility.NullToDate(row("Send_reservation_date_from"))
				biz.Send_reservation_date_to = Utility.NullToDate(row("Send_reservation_date_to"))
				biz.Base_id = Utility.NullToZero(row("Base_id"))
				biz.Create_date = Utility.NullToDate(row("Create_date"))
				biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				biz.Update_date = Utility.NullToDate(row("Update_date"))
				biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

				lst.Add(biz)
			Next

			Return lst
		End Function


		''' <summary>
		''' Table["announce_mail_log"]からすべてのデータを検索し、DataTableとして返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Announce_mail_logTable

			' Applies the same deleted-row filter as GetAll, but the result is a typed table
			' instead of a list of objects.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Table["announce_mail_log"]から指定された条件のデータを検索し、DataTableとして返します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Announce_mail_logTable

			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM announce_mail_log")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim tbl As New Announce_mail_logTable()

			For Each row As DataRow In dt.Rows
				' NewAnnounce_mail_logRow creates a row bound to tbl's schema. It only becomes
				' part of the table when AddAnnounce_mail_logRow is called below.
				Dim r As Announce_mail_logRow = tbl.NewAnnounce_mail_logRow()
				r.Announce_mail_log_id = Utility.NullToZero(row("Announce_mail_log_id"))
				r.Announce_time = Utility.NullToZero(row("Announce_time"))
				r.Send_reservation_date_from = Utility.NullToDate(row("Send_reservation_date_from"))
				r.Send_reservation_date_to = Utility.NullToDate(row("Send_reservation_date_to"))
				r.Base_id = Utility.NullToZero(row("Base_id"))
				r.Create_date = Utility.NullToDate(row("Create_date"))
				r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				r.Update_date = Utility.NullToDate(row("Update_date"))
				r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				r.Data_state = CType(Utility.NullToZero(row("Data_state")), DataState)

				tbl.AddAnnounce_mail_logRow(r)
			Next

			Return tbl
		End Function


		''' <summary>
		''' 指定されたオブジェクトをもとにInsert文を発行して、
		''' Table["announce_mail_log"]にレコードを挿入します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As FENDAZA.Models.Announce_mail_log)
			' Validation runs before any SQL is built. If validation fails, the broken rules go
			' into the exception message and nothing is written.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()

			sql.Append("INSERT INTO announce_mail_log (")
			sql.Append("announce_mail_log_id")
			sql.Append(",announce_time")
			sql.Append(",send_reservation_date_from")
			sql.Append(",send_reservation_date_to")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")

			sql.Append(" VALUES (")
			' The id is inserted exactly as the object holds it; nothing here assigns it, so it
			' must be set beforehand, for example from GetNewID.
			sql.Append(Utility.ToSqlValue(biz.Announce_mail_log_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Announce_time))
			sql.Append(", " & Utility.ToSqlValue(biz.Send_reservation_date_from))
			sql.Append(", " & Utility.ToSqlValue(biz.Send_reservation_date_to))
			sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())
		End Sub

		''' <summary>
		''' 指定されたオブジェクトをもとにUpdate文を発行して、
		''' Table["announce_mail_log"]のレコードを更新します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As FENDAZA.Models.Announce_mail_log)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()

			' Every column except the key is overwritten from biz, including create_date and
			' create_user_id, so the object must still carry the original creation values or they
			' are replaced.
			sql.Append("UPDATE announce_mail_log SET ")
			' AppendLine puts each assignment on its own line. The comma at the start of each
			' following fragment is what separates the SET items.
			sql.AppendLine(String.Format("announce_time = {0}", Utility.ToSqlValue(biz.Announce_time)))
			sql.AppendLine(String.Format(", send_reservation_date_from = {0}", Utility.ToSqlValue(biz.Send_reservation_date_from)))
			sql.AppendLine(String.Format(", send_reservation_date_to = {0}", Utility.ToSqlValue(biz.Send_reservation_date_to)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key appears only in the WHERE clause and never in SET, so an update cannot
			' change a row's id.
			sql.Append(String.Format(" WHERE announce_mail_log_id = {0}", Utility.ToSqlValue(biz.Announce_mail_log_id)))

			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' 指定された主キーをもとにDelete文を発行して、
		''' Table["announce_mail_log"]のレコードを削除します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(announce_mail_log_id As Integer)

			' This is a physical DELETE that ignores data_state. Marking a row deleted instead
			' means setting Data_state and calling Update.
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM announce_mail_log WHERE ")
			sql.Append(String.Format("announce_mail_log_id = {0}", Utility.ToSqlValue(announce_mail_log_id)))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' 指定された条件のもとにDelete文を発行してレコードを削除します.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)

			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM announce_mail_log")
			' Unlike the select and count methods, this always appends WHERE, so whereSQL must
			' contain a condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Table["announce_mail_log"]の全データ件数を返します.
		''' </summary>
		Public Shared Function CountAll() As Integer

			' Counts only rows not marked deleted. CountByWhere with an empty string counts every
			' row.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Table["announce_mail_log"]から指定された条件に一致するデータの件数を返します.
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer

			Dim sql As New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM announce_mail_log ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' COUNT(*) comes back as an object, and CInt converts it to Integer.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		Public Shared Function GetNewID() As Integer

			Dim sql As New StringBuilder()
			' NEXTVAL is the PostgreSQL sequence function. Each call advances the sequence, so
			' every call returns a new value even if that id is never inserted.
			sql.Append("SELECT NEXTVAL('announce_mail_log_announce_mail_log_id_seq')")
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

	End Class

End Namespace
