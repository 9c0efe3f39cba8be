' Reads and writes rows of the mask table, keyed by clinic_id, and maps them either to business
' Mask objects or to rows of a typed MaskTable. Every method builds a SQL string with
' StringBuilder, formats values through ToSqlValue and passes it to DataHandler; the readers copy
' each column through NullToZero, NullToBool or NullToDate in one fixed order. Insert, Update and
' both deletes call Cache.Invalidate(Domains.Mask) once the database call returns. The
' parameterless readers and CountAll hide rows whose data_state is DataState.Deleted, while the
' ByWhere variants apply only the filter the caller passes.
Option Explicit On
Option Strict On

Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common.Utility
Imports FENDAZA.Schema

Namespace Managers

	''' <summary>
	''' Holds only Shared members and keeps no state between calls, so each call runs its own query.
	''' </summary>
	Public NotInheritable Class MaskManager
		''' <summary>
		''' renvois un objet Mask peuplé à partir de la BD (ou null)
		''' </summary>
		''' <remarks></remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal clinic_id As Integer) As FENDAZA.Business.Mask

			' Looks up by clinic_id and skips rows marked Deleted; when several rows match, only
			' the first row DataHandler returns is mapped.
			Dim sql As StringBuilder = New StringBuilder()

			sql.Append("SELECT * FROM mask WHERE ")
			sql.Append(String.Format("clinic_id = {0}", ToSqlValue(clinic_id)))
			sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' No matching row gives Nothing, not an empty object, so callers must check before
			' use.
			If dt.Rows.Count = 0 Then Return Nothing

			Dim dr As DataRow = dt.Rows(0)

			Dim biz As FENDAZA.Business.Mask = New FENDAZA.Business.Mask()

			' Columns are read by name; if the result set lacks one, DataRow.Item throws
			' ArgumentException.
			biz.Clinic_id = NullToZero(dr.Item("Clinic_id"))
			biz.Birthday_flag = NullToBool(dr.Item("Birthday_flag"))
			biz.Home_phone_flag = NullToBool(dr.Item("Home_phone_flag"))
			biz.Mobile_phone_flag = NullToBool(dr.Item("Mobile_phone_flag"))
			biz.Fax_flag = NullToBool(dr.Item("Fax_flag"))
			biz.Mail_personal_flag = NullToBool(dr.Item("Mail_personal_flag"))
			biz.Mail_mobile_flag = NullToBool(dr.Item("Mail_mobile_flag"))
			biz.Address_flag = NullToBool(dr.Item("Address_flag"))
			biz.Base_id = NullToZero(dr.Item("Base_id"))
			biz.Create_date = NullToDate(dr.Item("Create_date"))
			biz.Create_user_id = NullToZero(dr.Item("Create_user_id"))
			biz.Update_date = NullToDate(dr.Item("Update_date"))
			biz.Update_user_id = NullToZero(dr.Item("Update_user_id"))
			' data_state is read as a number and cast to DataState; CType does not check that the
			' number is a defined member of the enum.
			biz.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

			Return biz
		End Function

		''' <summary>
		''' returns list of Mask business objects 
		''' </summary>
		''' <remarks></remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Mask)

			' Excludes soft-deleted rows; pass an empty string to GetByWhere to include them.
			Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Mask)

			Dim sql As StringBuilder = New StringBuilder()

			sql.Append("SELECT * FROM mask")

			' An empty filter selects the whole table, and a Nothing filter throws
			' NullReferenceException on Length. The text is appended as given, so values inside it
			' should already be formatted with ToSqlValue.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Dim list As List(Of FENDAZA.Business.Mask) = New List(Of FENDAZA.Business.Mask)()

			' One new business object per row; this mapping matches GetByPrimaryKey and
			' GetTableByWhere and must change with them when a column is added.
			For Each dr As DataRow In dt.Rows
				Dim biz As FENDAZA.Business.Mask = New FENDAZA.Business.Mask()

				biz.Clinic_id = NullToZero(dr.Item("Clinic_id"))
				biz.Birthday_flag = NullToBool(dr.Item("Birthday_flag"))
				biz.Home_phone_flag = NullToBool(dr.Item("Home_phone_flag"))
				biz.Mobile_phone_flag = NullToBool(dr.Item("Mobile_phone_flag"))
				biz.Fax_flag = NullToBool(dr.Item("Fax_flag"))
				biz.Mail_personal_flag = NullToBool(dr.Item("Mail_personal_flag"))
				biz.Mail_mobile_flag = NullToBool(dr.Item("Mail_mobile_flag"))
				biz.Address_flag = NullToBool(dr.Item("Address_flag"))
				biz.Base_id = NullToZero(dr.Item("Base_id"))
				biz.Create_date = NullToDate(dr.Item("Create_date"))
				biz.Create_user_id = NullToZero(dr.Item("Create_user_id"))
				biz.Update_date = NullToDate(dr.Item("Update_date"))
				biz.Update_user_id = NullToZero(dr.Item("Update_user_id"))
				biz.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

				list.Add(biz)
			Next

			Return list
		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As MaskTable

			' Table counterpart of GetAll, with the same Deleted filter.
			Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As MaskTable

			Dim sql As StringBuilder = New StringBuilder()

			sql.Append("SELECT * FROM mask")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			' Rows are made with NewMaskRow and added with AddMaskRow so they belong to this
			' table; rows of dt are copied field by field, not moved.
			Dim table As MaskTable = New MaskTable()

			For Each dr As DataRow In dt.Rows
				Dim row As MaskRow = table.NewMaskRow()

				row.Clinic_id = NullToZero(dr.Item("Clinic_id"))
				row.Birthday_flag = NullToBool(dr.Item("Birthday_flag"))
				row.Home_phone_flag = NullToBool(dr.Item("Home_phone_flag"))
				row.Mobile_phone_flag = NullToBool(dr.Item("Mobile_phone_flag"))
				row.Fax_flag = NullToBool(dr.Item("Fax_flag"))
				row.Mail_personal_flag = NullToBool(dr.Item("Mail_personal_flag"))
				row.Mail_mobile_flag = NullToBool(dr.Item("Mail_mobile_flag"))
				row.Address_flag = NullToBool(dr.Item("Address_flag"))
				row.Base_id = NullToZero(dr.Item("Base_id"))
				row.Create_date = NullToDate(dr.Item("Create_date"))
				row.Create_user_id = NullToZero(dr.Item("Create_user_id"))
				row.Update_date = NullToDate(dr.Item("Update_date"))
				row.Update_user_id = NullToZero(dr.Item("Update_user_id"))
				row.Data_state = CType(NullToZero(dr.Item("Data_state")), DataState)

				table.AddMaskRow(row)
			Next

			Return table
		End Function

		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Mask)

			' Validation runs before any SQL is built, so an invalid object throws with its broken
			' rules and nothing is written or invalidated.
			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			Dim sql As StringBuilder = New StringBuilder()

			' The column list and the VALUES list follow the same order, so a new column goes at
			' the same position in both. clinic_id comes from the object, not the database, so it
			' must be set first, for example from GetNewID.
			sql.Append("INSERT INTO mask (")
			sql.Append("clinic_id")
			sql.Append(",birthday_flag")
			sql.Append(",home_phone_flag")
			sql.Append(",mobile_phone_flag")
			sql.Append(",fax_flag")
			sql.Append(",mail_personal_flag")
			sql.Append(",mail_mobile_flag")
			sql.Append(",address_flag")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			sql.Append(ToSqlValue(biz.Clinic_id))
			sql.Append(", " & ToSqlValue(biz.Birthday_flag))
			sql.Append(", " & ToSqlValue(biz.Home_phone_flag))
			sql.Append(", " & ToSqlValue(biz.Mobile_phone_flag))
			sql.Append(", " & ToSqlValue(biz.Fax_flag))
			sql.Append(", " & ToSqlValue(biz.Mail_personal_flag))
			sql.Append(", " & ToSqlValue(biz.Mail_mobile_flag))
			sql.Append(", " & ToSqlValue(biz.Address_flag))
			sql.Append(", " & ToSqlValue(biz.Base_id))
			sql.Append(", " & ToSqlValue(biz.Create_date))
			sql.Append(", " & ToSqlValue(biz.Create_user_id))
			sql.Append(", " & ToSqlValue(biz.Update_date))
			sql.Append(", " & ToSqlValue(biz.Update_user_id))
			sql.Append(", " & ToSqlValue(biz.Data_state))
			sql.Append(")")

			DataHandler.Insert(sql.ToString())

			' Reached only if DataHandler.Insert returns normally; if it throws, the cache is left
			' as it was.
			Cache.Invalidate(Domains.Mask)

		End Sub

		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Mask)

			If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

			Dim sql As StringBuilder = New StringBuilder()

			' Every column except clinic_id is overwritten, including create_date and
			' create_user_id, so the object must still carry its creation values. AppendLine puts
			' each assignment on its own line, which SQL reads as whitespace.
			sql.Append("UPDATE mask SET ")
			sql.AppendLine(String.Format("birthday_flag = {0}", ToSqlValue(biz.Birthday_flag)))
			sql.AppendLine(String.Format(", home_phone_flag = {0}", ToSqlValue(biz.Home_phone_flag)))
			sql.AppendLine(String.Format(", mobile_phone_flag = {0}", ToSqlValue(biz.Mobile_phone_flag)))
			sql.AppendLine(String.Format(", fax_flag = {0}", ToSqlValue(biz.Fax_flag)))
			sql.AppendLine(String.Format(", mail_personal_flag = {0}", ToSqlValue(biz.Mail_personal_flag)))
			sql.AppendLine(String.Format(", mail_mobile_flag = {0}", ToSqlValue(biz.Mail_mobile_flag)))
			sql.AppendLine(String.Format(", address_flag = {0}", ToSqlValue(biz.Address_flag)))
			sql.AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))
			' clinic_id is only the key here and is never changed; an id with no row matches
			' nothing.
			sql.Append(String.Format(" WHERE clinic_id = {0}", ToSqlValue(biz.Clinic_id)))

			DataHandler.Update(sql.ToString())

			Cache.Invalidate(Domains.Mask)

		End Sub

		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal clinic_id As Integer)

			Dim sql As StringBuilder = New StringBuilder()

			' Removes the row for good, whereas the readers only hide rows whose data_state is
			' Deleted.
			sql.Append("DELETE FROM mask WHERE ")
			sql.Append(String.Format("clinic_id = {0}", ToSqlValue(clinic_id)))

			DataHandler.Delete(sql.ToString())

			Cache.Invalidate(Domains.Mask)

		End Sub

		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As StringBuilder = New StringBuilder()

			sql.Append("DELETE FROM mask")
			' WHERE is always added here, and the caller's condition alone decides which rows are
			' removed.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())

			Cache.Invalidate(Domains.Mask)

		End Sub

		Public Shared Function CountAll() As Integer

			' Counts the same rows GetAll would return.
			Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))

		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As StringBuilder = New StringBuilder()

			' Fetches every matching row and returns the row count of the DataTable, so the cost
			' grows with the number of rows matched.
			sql.Append("SELECT * FROM mask ")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

			Return dt.Rows.Count

		End Function

		Public Shared Function GetNewID() As Integer

			Dim sql As StringBuilder = New StringBuilder()

			' NEXTVAL is the PostgreSQL sequence function; each call advances mask_clinic_id_seq,
			' so a number taken here is not handed out again even if no insert follows.
			sql.Append("SELECT NEXTVAL('mask_clinic_id_seq')")

			' If the sequence value exceeds Integer.MaxValue, CInt throws OverflowException.
			Return CInt(DataHandler.GetScalar(sql.ToString()))

		End Function

		''' <summary>
		''' Return an ORM object from a base_id 
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetByBaseId(ByVal base_id As Integer) As FENDAZA.Business.Mask

			Dim sql As StringBuilder = New StringBuilder()

			sql.Append(String.Format("base_id = {0}", ToSqlValue((base_id))))
			sql.Append(String.Format(" AND data_state <> '{0}'", ToSqlValue(DataState.Deleted)))

			' Reuses GetByWhere, so the column mapping is the same; with no ORDER BY, which of
			' several rows sharing a base_id comes first is up to the database.
			Dim cnf As List(Of FENDAZA.Business.Mask) = GetByWhere(sql.ToString())

			' Nothing when no row matches, as in GetByPrimaryKey.
			If cnf.Count = 0 Then Return Nothing

			Return cnf(0)

		End Function

	End Class

End Namespace
