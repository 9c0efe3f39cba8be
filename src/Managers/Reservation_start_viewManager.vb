' Reads reservation_start_view, a projection of patient, reservation, online reservation and start
' date, into either a list of business objects or a typed schema table. Each reader has a
' parameterless form that skips rows whose data_state is Deleted, and a ByWhere form that appends
' caller-supplied SQL. Both ByWhere forms build the same SELECT and differ only in the container
' they fill. CountAll and CountByWhere apply the same filter with COUNT(*).
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports FENDAZA.Common.Utility

Namespace Managers
	Public NotInheritable Class Reservation_start_viewManager
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Reservation_start_view)
			Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Reservation_start_view)
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM reservation_start_view")

			' An empty whereSQL adds no WHERE clause, so every row is returned, including deleted
			' ones. whereSQL is inserted verbatim and must not be Nothing, because Length is read
			' on it.
			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
			Dim biz As Business.Reservation_start_view

			' Assigning to the function name sets the return value, so the caller gets the list
			' filled in the loop. When no rows match, the list is empty rather than Nothing.
			GetByWhere = New List(Of Business.Reservation_start_view)

			For Each dr As DataRow In dt.Rows
				biz = New Business.Reservation_start_view()
				' A database null is replaced by whatever NullToZero or NullToDate returns, so
				' callers cannot tell a null from that fallback value.
				biz.Patient_id = NullToZero(dr("Patient_id"))
				biz.Reservation_id = NullToZero(dr("Reservation_id"))
				biz.Online_reservation_id = NullToZero(dr("Online_reservation_id"))
				biz.Reservation_start_date = NullToDate(dr("Reservation_start_date"))
				GetByWhere.Add(biz)
			Next
		End Function


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Schema.Reservation_start_viewTable
			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Reservation_start_viewTable
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT * FROM reservation_start_view")

			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sbSQL.ToString())
			Dim table As New Schema.Reservation_start_viewTable
			Dim row As Schema.Reservation_start_viewRow

			For Each dr As DataRow In dt.Rows
				row = table.NewReservation_start_viewRow()
				row.Patient_id = NullToZero(dr("Patient_id"))
				row.Reservation_id = NullToZero(dr("Reservation_id"))
				row.Online_reservation_id = NullToZero(dr("Online_reservation_id"))
				row.Reservation_start_date = NullToDate(dr("Reservation_start_date"))
				table.AddReservation_start_viewRow(row)
			Next

			Return table
		End Function

		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(Enums.DataState.Deleted)))
		End Function


		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
			Dim sbSQL As New StringBuilder
			sbSQL.Append("SELECT COUNT(*) FROM reservation_start_view ")

			If whereSQL.Length > 0 Then
				sbSQL.Append(" WHERE ")
				sbSQL.Append(whereSQL)
			End If

			' CInt converts the scalar returned for COUNT(*). The same empty-whereSQL rule
			' applies, so an empty string also counts deleted rows.
			Return CInt(DataHandler.GetScalar(sbSQL.ToString()))
		End Function
	End Class
End Namespace
