' Reads and writes the reservation_status table, mapping its thirteen columns onto a business
' object or a typed schema table row. Readers either take a ready-made SQL condition or supply one
' that skips rows whose data_state is Deleted. GetAll and GetValidAll also sort by seq by placing
' ORDER BY inside that condition. Insert and Update validate the object first and build one
' statement from every column, while the delete methods remove rows outright. GetNewID and
' GetNewSEQ supply a key and the next display order for a new object before it is inserted.
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Common.Utility

Namespace Managers
	Public NotInheritable Class Reservation_statusManager
		''' <summary>
		''' Returns Nothing both when the id does not exist and when its row is marked Deleted, so
		''' callers must check for Nothing. If several rows come back, only the first is mapped.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal reservation_status_id As Integer) As Business.Reservation_status
			Dim sbSQL As New StringBuilder()
			sbSQL.Append("SELECT * FROM reservation_status WHERE ")
			sbSQL.Append(String.Format("reservation_status_id = {0}", ToSqlValue(reservation_status_id)))
			sbSQL.Append(String.Format(" AND data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
			Dim biz As Business.Reservation_status

			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				Dim row As DataRow = dt.Rows(0)
				biz = New Business.Reservation_status()
				biz.Reservation_status_id = NullToZero(row("Reservation_status_id"))
				biz.Reservation_status_name = NullToString(row("Reservation_status_name"))
				biz.Back_color = NullToZero(row("Back_color"))
				biz.Delete_flag = NullToBool(row("Delete_flag"))
				biz.Seq = NullToZero(row("Seq"))
				biz.Expire_date = NullToDate(row("Expire_date"))
				biz.Status_change = NullToBool(row("Status_change"))
				biz.Base_id = NullToZero(row("Base_id"))
				biz.Create_date = NullToDate(row("Create_date"))
				biz.Create_user_id = NullToZero(row("Create_user_id"))
				biz.Update_date = NullToDate(row("Update_date"))
				biz.Update_user_id = NullToZero(row("Update_user_id"))
				' Data_state is read as a number and cast to Enums.DataState, so stored values
				' must match the enum's underlying numbers.
				biz.Data_state = CType(NullToZero(row("Data_state")), Enums.DataState)
				Return biz
			End If
		End Function


		''' <summary>
		''' Unlike GetAll, this applies no data_state filter of its own, so deleted rows come back
		''' unless whereSQL excludes them. whereSQL may end with ORDER BY because it is appended
		''' last.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Reservation_status)
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM reservation_status")

			' An empty whereSQL selects every row. Nothing is not accepted, because Length is read
			' on it.
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
			Dim biz As Business.Reservation_status

			GetByWhere = New List(Of Business.Reservation_status)

			For Each dr As DataRow In dt.Rows
				biz = New Business.Reservation_status()
				biz.Reservation_status_id = NullToZero(dr("Reservation_status_id"))
				biz.Reservation_status_name = NullToString(dr("Reservation_status_name"))
				biz.Back_color = NullToZero(dr("Back_color"))
				biz.Delete_flag = NullToBool(dr("Delete_flag"))
				biz.Seq = NullToZero(dr("Seq"))
				biz.Expire_date = NullToDate(dr("Expire_date"))
				biz.Status_change = NullToBool(dr("Status_change"))
				biz.Base_id = NullToZero(dr("Base_id"))
				biz.Create_date = NullToDate(dr("Create_date"))
				biz.Create_user_id = NullToZero(dr("Create_user_id"))
				biz.Update_date = NullToDate(dr("Update_date"))
				biz.Update_user_id = NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
				GetByWhere.Add(biz)
			Next
		End Function


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Reservation_statusTable
			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Reservation_statusTable
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM reservation_status")

			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
			Dim table As New Schema.Reservation_statusTable
			Dim row As Schema.Reservation_statusRow

			' Each source row is copied column by column into a new typed row with the same null
			' replacements as GetByWhere, so both readers return equivalent data for the same
			' condition.
			For Each dr As DataRow In dt.Rows
				row = table.NewReservation_statusRow()
				row.Reservation_status_id = NullToZero(dr("Reservation_status_id"))
				row.Reservation_status_name = NullToString(dr("Reservation_status_name"))
				row.Back_color = NullToZero(dr("Back_color"))
				row.Delete_flag = NullToBool(dr("Delete_flag"))
				row.Seq = NullToZero(dr("Seq"))
				row.Expire_date = NullToDate(dr("Expire_date"))
				row.Status_change = NullToBool(dr("Status_change"))
				row.Base_id = NullToZero(dr("Base_id"))
				row.Create_date = NullToDate(dr("Create_date"))
				row.Create_user_id = NullToZero(dr("Create_user_id"))
				row.Update_date = NullToDate(dr("Update_date"))
				row.Update_user_id = NullToZero(dr("Update_user_id"))
				row.Data_state = CType(NullToZero(dr("Data_state")), Enums.DataState)
				table.AddReservation_statusRow(row)
			Next

			Return table
		End Function


		''' <summary>
		''' Validation runs before any SQL is built. An invalid object throws
		''' InvalidBusinessObjectException with the BrokenRulesList text, and nothing reaches the
		''' database.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.Reservation_status)
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sbSQL As New StringBuilder
			' The column list and the VALUES list below are matched by position, so a new column
			' must be added at the same place in both.
			sbSQL.Append("INSERT INTO reservation_status (")
			sbSQL.Append("reservation_status_id")
			sbSQL.Append(",reservation_status_name")
			sbSQL.Append(",back_color")
			sbSQL.Append(",delete_flag")
			sbSQL.Append(",seq")
			sbSQL.Append(",expire_date")
			sbSQL.Append(",status_change")
			sbSQL.Append(",base_id")
			sbSQL.Append(",create_date")
			sbSQL.Append(",create_user_id")
			sbSQL.Append(",update_date")
			sbSQL.Append(",update_user_id")
			sbSQL.Append(",data_state")
			sbSQL.Append(")")

			sbSQL.Append(" VALUES (")
			' The key is written as given rather than generated by the statement, so
			' Reservation_status_id must already be set, for example from GetNewID.
			sbSQL.Append(ToSqlValue(biz.Reservation_status_id))
			sbSQL.Append(", " + ToSqlValue(biz.Reservation_status_name))
			sbSQL.Append(", " + ToSqlValue(biz.Back_color))
			sbSQL.Append(", " + ToSqlValue(biz.Delete_flag))
			sbSQL.Append(", " + ToSqlValue(biz.Seq))
			sbSQL.Append(", " + ToSqlValue(biz.Expire_date))
			sbSQL.Append(", " + ToSqlValue(biz.Status_change))
			sbSQL.Append(", " + ToSqlValue(biz.Base_id))
			sbSQL.Append(", " + ToSqlValue(biz.Create_date))
			sbSQL.Append(", " + ToSqlValue(biz.Create_user_id))
			sbSQL.Append(", " + ToSqlValue(biz.Update_date))
			sbSQL.Append(", " + ToSqlValue(biz.Update_user_id))
			sbSQL.Append(", " + ToSqlValue(biz.Data_state))
			sbSQL.Append(")")


			DataHandler.Insert(sbSQL.ToString())
		End Sub


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.Reservation_status)
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sbSQL As New StringBuilder
			' Every column except the key is overwritten from biz, including create_date and
			' create_user_id. Load the object from the table first, or those columns take whatever
			' biz holds.
			sbSQL.Append("UPDATE reservation_status SET ")
			' AppendLine puts a line break after each assignment. SQL treats the break as
			' whitespace, and the leading comma on each following line keeps the SET list well
			' formed.
			sbSQL.AppendLine(String.Format("reservation_status_name = {0}", ToSqlValue(biz.Reservation_status_name)))
			sbSQL.AppendLine(String.Format(", back_color = {0}", ToSqlValue(biz.Back_color)))
			sbSQL.AppendLine(String.Format(", delete_flag = {0}", ToSqlValue(biz.Delete_flag)))
			sbSQL.AppendLine(String.Format(", seq = {0}", ToSqlValue(biz.Seq)))
			sbSQL.AppendLine(String.Format(", expire_date = {0}", ToSqlValue(biz.Expire_date)))
			sbSQL.AppendLine(String.Format(", status_change = {0}", ToSqlValue(biz.Status_change)))
			sbSQL.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
			sbSQL.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
			sbSQL.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
			sbSQL.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
			sbSQL.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
			sbSQL.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
			' The WHERE uses only the key and ignores data_state, so a row marked Deleted is still
			' updated.
			sbSQL.Append(String.Format(" WHERE reservation_status_id = {0}", ToSqlValue(biz.Reservation_status_id)))

			DataHandler.Update(sbSQL.ToString())
		End Sub


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal reservation_status_id As Integer)
			Dim sbSQL As New StringBuilder()
			' This removes the row physically instead of setting data_state to Deleted, so the row
			' disappears from every reader, including the unfiltered ByWhere forms.
			sbSQL.Append("DELETE FROM reservation_status WHERE ")
			sbSQL.Append(String.Format("reservation_status_id = {0}", ToSqlValue(reservation_status_id)))

			DataHandler.Delete(sbSQL.ToString())
		End Sub


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim sbSQL As New StringBuilder
			sbSQL.Append("DELETE FROM reservation_status")
			' Unlike the readers, this always adds WHERE, and whereSQL is inserted verbatim as the
			' whole condition.
			sbSQL.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sbSQL.ToString())
		End Sub

		''' <summary>
		''' Counts the same rows that GetTable returns.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT COUNT(*) FROM reservation_status ")

			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function
		Public Shared Function GetNewID() As Integer
			Dim sbSQL As New StringBuilder
			' NEXTVAL advances the PostgreSQL sequence on every call, so each call returns a new
			' number even if the caller never inserts it. Gaps in ids are therefore expected.
			sbSQL.Append("SELECT NEXTVAL('reservation_status_reservation_status_id_seq')")

			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function

		Public Shared Function GetNewSEQ() As Integer
			Dim sbSQL As New StringBuilder
			' COALESCE turns the MAX over no rows into 0, so the first status gets seq 1. If the
			' live seq values are 1, 3 and 7, the result is 8. Deleted rows are ignored, so their
			' seq values can be handed out again.
			sbSQL.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM reservation_status")
			sbSQL.AppendFormat(" WHERE data_state <> {0}", ToSqlValue(Enums.DataState.Deleted))

			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Reservation_status)
			' The sort is passed inside the condition string, so the final statement ends with the
			' data_state condition followed by ORDER BY seq.
			Return GetByWhere(String.Format("data_state <> {0} ORDER BY seq", ToSqlValue(Enums.DataState.Deleted)))
		End Function

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetValidAll(ByVal reference_date As Date) As List(Of Business.Reservation_status)
			Dim sb As New StringBuilder()

			' A status counts as valid on reference_date when it has no expire_date or expires on
			' or after that value. A status expiring exactly at reference_date is kept; one
			' expiring earlier is dropped.
			sb.Append(String.Format("(expire_date IS NULL OR expire_date >= {0})", ToSqlValue(reference_date)))
			sb.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))
			' ORDER BY goes last, so GetByWhere can append the whole combined string after WHERE.
			sb.Append(String.Format(" ORDER BY seq"))

			Return GetByWhere(sb.ToString())
		End Function
	End Class
End Namespace
