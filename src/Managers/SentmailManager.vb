' Maps rows of the sentmail table to Sentmail objects and a typed SentmailTable, and writes them
' back as insert, update and delete statements. Every method builds one SQL string with
' StringBuilder, turns values into SQL literals with Utility.ToSqlValue, and hands the text to
' DataHandler. Reads map each row column by column into the target object. Rows are soft-deleted
' through data_state: GetByPrimaryKey, GetAll, GetTable and CountAll skip rows marked Deleted,
' while the ByWhere variants apply only the caller's condition.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' Holds only Shared methods and no fields, so no state is shared between calls and the methods can
''' be called in any order.
''' </summary>
Public NotInheritable Class SentmailManager
	
	#Region "Get methods"
	
	''' <summary>
	''' The DataObjectMethod attribute marks each method for design-time data-source binding, and
	''' its second argument flags the default method for its kind.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(ByVal sentmail_id As Integer) As Sentmail

		Dim sql As New StringBuilder

		sql.Append("SELECT * FROM sentmail WHERE ")
		sql.Append(String.Format("sentmail_id = {0}", Utility.ToSqlValue(sentmail_id)))

		' With this filter a soft-deleted row looks absent, so an id whose row has data_state
		' Deleted returns Nothing, just like an id with no row at all.
		sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		If dt.Rows.Count = 0 Then
			Return Nothing
		End If

		' Only the first row is read, and any further matching rows are ignored.
		Dim data As DataRow = dt.Rows(0)

		Dim biz As New Sentmail

		' Each column goes through a Utility converter chosen by the property's type (number, date
		' or string), and Data_state is cast back to the DataState enum. The same mapping appears
		' in GetByWhere and GetTableByWhere, so a new column has to be added there too, and also
		' to Insert and Update.
		biz.Sentmail_id = Utility.NullToZero(data("Sentmail_id"))
		biz.Patient_id = Utility.NullToZero(data("Patient_id"))
		biz.Reservation_date = Utility.NullToDate(data("Reservation_date"))
		biz.Category = Utility.NullToZero(data("Category"))
		biz.Subject = Utility.NullToString(data("Subject"))
		biz.Body_mail = Utility.NullToString(data("Body_mail"))
		biz.To_address = Utility.NullToString(data("To_address"))
		biz.From_address = Utility.NullToString(data("From_address"))
		biz.Scheduled_date = Utility.NullToDate(data("Scheduled_date"))
		biz.Sent_date = Utility.NullToDate(data("Sent_date"))
		biz.State = Utility.NullToZero(data("State"))
		biz.Error_text = Utility.NullToString(data("Error_text"))
		biz.Base_id = Utility.NullToZero(data("Base_id"))
		biz.Create_date = Utility.NullToDate(data("Create_date"))
		biz.Create_user_id = Utility.NullToZero(data("Create_user_id"))
		biz.Update_date = Utility.NullToDate(data("Update_date"))
		biz.Update_user_id = Utility.NullToZero(data("Update_user_id"))
		biz.Data_state = CType(Utility.NullToZero(data("Data_state")), DataState)

		Return biz

	End Function

	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Sentmail)

		' This is GetByWhere with the soft-delete filter, so it returns every row whose data_state
		' is not Deleted.
		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Sentmail)

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM sentmail")

		' whereSQL is appended unchanged after WHERE and adds no deleted-row filter of its own. An
		' empty string returns every row, deleted ones included, and Nothing throws at .Length.
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Dim biz As Sentmail
		Dim results As New List(Of Sentmail)

		Dim data As DataRow
		' One new Sentmail is made per row, in the order DataHandler returns them. Zero rows give
		' an empty list, not Nothing.
		For Each data In dt.Rows

			biz = New Sentmail

			biz.Sentmail_id = Utility.NullToZero(data("Sentmail_id"))
			biz.Patient_id = Utility.NullToZero(data("Patient_id"))
			biz.Reservation_date = Utility.NullToDate(data("Reservation_date"))
			biz.Category = Utility.NullToZero(data("Category"))
			biz.Subject = Utility.NullToString(data("Subject"))
			biz.Body_mail = Utility.NullToString(data("Body_mail"))
			biz.To_address = Utility.NullToString(data("To_address"))
			biz.From_address = Utility.NullToString(data("From_address"))
			biz.Scheduled_date = Utility.NullToDate(data("Scheduled_date"))
			biz.Sent_date = Utility.NullToDate(data("Sent_date"))
			biz.State = Utility.NullToZero(data("State"))
			biz.Error_text = Utility.NullToString(data("Error_text"))
			biz.Base_id = Utility.NullToZero(data("Base_id"))
			biz.Create_date = Utility.NullToDate(data("Create_date"))
			biz.Create_user_id = Utility.NullToZero(data("Create_user_id"))
			biz.Update_date = Utility.NullToDate(data("Update_date"))
			biz.Update_user_id = Utility.NullToZero(data("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(data("Data_state")), DataState)

			results.Add(biz)

		Next

		Return results

	End Function

	#End Region
	
	#Region "Get Table"
	
	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As SentmailTable

		' This uses the same filter as GetAll, but the result is the typed SentmailTable instead
		' of a list.
		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	<DataObjectMethod(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As SentmailTable

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM sentmail")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
		Dim TableResult As New SentmailTable

		Dim dtrow As SentmailRow
		Dim data As DataRow
		For Each data In dt.Rows


			' The row is created by the table that will hold it, so it carries that table's
			' columns, and it only becomes part of the table at AddSentmailRow.
			dtrow = TableResult.NewSentmailRow()

			dtrow.Sentmail_id = Utility.NullToZero(data("Sentmail_id"))
			dtrow.Patient_id = Utility.NullToZero(data("Patient_id"))
			dtrow.Reservation_date = Utility.NullToDate(data("Reservation_date"))
			dtrow.Category = Utility.NullToZero(data("Category"))
			dtrow.Subject = Utility.NullToString(data("Subject"))
			dtrow.Body_mail = Utility.NullToString(data("Body_mail"))
			dtrow.To_address = Utility.NullToString(data("To_address"))
			dtrow.From_address = Utility.NullToString(data("From_address"))
			dtrow.Scheduled_date = Utility.NullToDate(data("Scheduled_date"))
			dtrow.Sent_date = Utility.NullToDate(data("Sent_date"))
			dtrow.State = Utility.NullToZero(data("State"))
			dtrow.Error_text = Utility.NullToString(data("Error_text"))
			dtrow.Base_id = Utility.NullToZero(data("Base_id"))
			dtrow.Create_date = Utility.NullToDate(data("Create_date"))
			dtrow.Create_user_id = Utility.NullToZero(data("Create_user_id"))
			dtrow.Update_date = Utility.NullToDate(data("Update_date"))
			dtrow.Update_user_id = Utility.NullToZero(data("Update_user_id"))
			dtrow.Data_state = CType(Utility.NullToZero(data("Data_state")), DataState)

			TableResult.AddSentmailRow(dtrow)

		Next

		Return TableResult

	End Function

	#End Region

	#Region "CUD methods"

	<DataObjectMethod(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Sentmail)

		' Validation runs before any SQL is built, so an invalid object throws with its broken
		' rules as the message and nothing is sent to the database.
		If biz.IsValid = False Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If



		Dim sql As New StringBuilder

		sql.Append("INSERT INTO sentmail (")
		' The id column is written from biz.Sentmail_id rather than left to the database, so the
		' caller supplies it; GetNewID is the method here that reads the next value of the
		' sentmail id sequence.
		sql.Append("sentmail_id")
		sql.Append(",patient_id")
		sql.Append(",reservation_date")
		sql.Append(",category")
		sql.Append(",subject")
		sql.Append(",body_mail")
		sql.Append(",to_address")
		sql.Append(",from_address")
		sql.Append(",scheduled_date")
		sql.Append(",sent_date")
		sql.Append(",state")
		sql.Append(",error_text")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")

		sql.Append(")")
		sql.Append(" VALUES (")
		' Values match the column list above by position, so a column added to one list must go
		' into the other at the same place.
		sql.Append(Utility.ToSqlValue(biz.Sentmail_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Reservation_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Category))
		sql.Append(", " & Utility.ToSqlValue(biz.Subject))
		sql.Append(", " & Utility.ToSqlValue(biz.Body_mail))
		sql.Append(", " & Utility.ToSqlValue(biz.To_address))
		sql.Append(", " & Utility.ToSqlValue(biz.From_address))
		sql.Append(", " & Utility.ToSqlValue(biz.Scheduled_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Sent_date))
		sql.Append(", " & Utility.ToSqlValue(biz.State))
		sql.Append(", " & Utility.ToSqlValue(biz.Error_text))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))

		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

	<DataObjectMethod(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Sentmail)

		If biz.IsValid = False Then
			Throw New FENDAZA.Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder

		sql.Append("UPDATE sentmail SET ")

		' Every column except sentmail_id is overwritten, create_date and create_user_id included,
		' so the stored creation values become whatever biz holds. The line breaks from AppendLine
		' are only whitespace to SQL.
		sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sql.AppendLine(String.Format(", reservation_date = {0}", Utility.ToSqlValue(biz.Reservation_date)))
		sql.AppendLine(String.Format(", category = {0}", Utility.ToSqlValue(biz.Category)))
		sql.AppendLine(String.Format(", subject = {0}", Utility.ToSqlValue(biz.Subject)))
		sql.AppendLine(String.Format(", body_mail = {0}", Utility.ToSqlValue(biz.Body_mail)))
		sql.AppendLine(String.Format(", to_address = {0}", Utility.ToSqlValue(biz.To_address)))
		sql.AppendLine(String.Format(", from_address = {0}", Utility.ToSqlValue(biz.From_address)))
		sql.AppendLine(String.Format(", scheduled_date = {0}", Utility.ToSqlValue(biz.Scheduled_date)))
		sql.AppendLine(String.Format(", sent_date = {0}", Utility.ToSqlValue(biz.Sent_date)))
		sql.AppendLine(String.Format(", state = {0}", Utility.ToSqlValue(biz.State)))
		sql.AppendLine(String.Format(", error_text = {0}", Utility.ToSqlValue(biz.Error_text)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

		' sentmail_id only selects the row; when no row has that id, the statement changes
		' nothing.
		sql.Append(String.Format(" WHERE sentmail_id = {0}", Utility.ToSqlValue(biz.Sentmail_id)))

		DataHandler.Update(sql.ToString())

	End Sub

	<DataObjectMethod(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal sentmail_id As Integer)

		Dim sql As New StringBuilder
		' This is a physical delete: the row is removed whatever its data_state is, unlike the
		' reads, which only hide rows marked Deleted.
		sql.Append("DELETE FROM sentmail WHERE ")
		sql.Append(String.Format("sentmail_id = {0}", Utility.ToSqlValue(sentmail_id)))

		DataHandler.Delete(sql.ToString())

	End Sub

    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder

        sql.Append("DELETE FROM sentmail")

        ' Every row matching whereSQL is removed physically, whatever its data_state is.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

	#End Region

	#Region "Count methods"

	Public Shared Function CountAll() As Integer

		' This uses the same soft-delete filter as GetAll and GetTable, so the count matches the
		' number of items GetAll would return at that moment.
		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As New StringBuilder
		' The count is found by loading every matching row and returning the table's row count.
		' For example, three rows not marked Deleted give 3 under the CountAll filter, and with an
		' empty whereSQL deleted rows are counted too.
		sql.Append("SELECT * FROM sentmail ")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Return dt.Rows.Count
	End Function

	#End Region

	#Region "Other methods"

	Public Shared Function GetNewID() As Integer

		Dim sql As New StringBuilder
		' NEXTVAL is the PostgreSQL sequence function and advances the sequence on each call, so
		' two calls return different numbers even if neither number is later used for an insert.
		' The scalar result is converted with CInt.
		sql.Append("SELECT NEXTVAL('sentmail_sentmail_id_seq')")

		Return CInt(DataHandler.GetScalar(sql.ToString()))
	End Function

	#End Region

End Class
End Namespace
