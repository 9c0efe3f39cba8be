Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models

Namespace Managers

''' <summary>
''' Static data-access gateway for the tani table, keyed by the text column tani_code. It has no
''' single-row lookup and no ID generator, so callers filter through the Where methods.
''' </summary>
Public NotInheritable Class TaniManager

#Region "Constructors"

	Public Sub New()
	End Sub

#End Region

#Region "Select Methods"

	''' <summary>
	''' Returns rows not marked Deleted by delegating to GetByWhere.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetAll() As List(Of Business.Tani)

		Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' The filter text follows WHERE unchanged. An empty string reads every row, soft-deleted ones
	''' included, and Nothing throws at the Length check.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Tani)

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM tani")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

		Dim list As New List(Of Business.Tani)

		For Each row As DataRow In dt.Rows
			Dim obj As New Business.Tani()
			' Tani_kansan_keisu is read as text through NullToString rather than as a number, and
			' Insert and Update write it back the same way. This nine-column mapping is repeated
			' in GetTableByWhere, so a column change must be made in both places.
			obj.Tani_code = Utility.NullToString(row("Tani_code"))
			obj.Tani_mei = Utility.NullToString(row("Tani_mei"))
			obj.Tani_kansan_keisu = Utility.NullToString(row("Tani_kansan_keisu"))
			obj.Base_id = Utility.NullToZero(row("Base_id"))
			obj.Create_date = Utility.NullToDate(row("Create_date"))
			obj.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			obj.Update_date = Utility.NullToDate(row("Update_date"))
			obj.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			obj.Data_state = Utility.NullToZero(row("Data_state"))
			list.Add(obj)
		Next

		Return list

	End Function

	''' <summary>
	''' Applies the same live-row filter, returned as a typed TaniTable.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetTable() As TaniTable

		Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	<DataObjectMethod(DataObjectMethodType.Select,
					  False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As TaniTable

		Dim sql As New StringBuilder
		sql.Append("SELECT * FROM tani")

		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

		Dim table As New TaniTable()

		For Each row As DataRow In dt.Rows
			' Each row gets the table's schema from NewTaniRow and joins the table only through
			' AddTaniRow.
			Dim rowTable As TaniRow = table.NewTaniRow
			rowTable.Tani_code = Utility.NullToString(row("Tani_code"))
			rowTable.Tani_mei = Utility.NullToString(row("Tani_mei"))
			rowTable.Tani_kansan_keisu = Utility.NullToString(row("Tani_kansan_keisu"))
			rowTable.Base_id = Utility.NullToZero(row("Base_id"))
			rowTable.Create_date = Utility.NullToDate(row("Create_date"))
			rowTable.Create_user_id = Utility.NullToZero(row("Create_user_id"))
			rowTable.Update_date = Utility.NullToDate(row("Update_date"))
			rowTable.Update_user_id = Utility.NullToZero(row("Update_user_id"))
			rowTable.Data_state = Utility.NullToZero(row("Data_state"))
			table.AddTaniRow(rowTable)
		Next

		Return table

	End Function

#End Region

#Region "Insert Methods"

	''' <summary>
	''' An invalid object throws InvalidBusinessObjectException with its broken-rule text before any
	''' SQL is built. tani_code comes from the caller, because nothing here generates keys.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Insert,
					  True)> _
	Public Shared Sub Insert(ByVal biz As Models.Tani)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder
		' The column names here and the VALUES list below must stay in the same order.
		sql.Append("INSERT INTO tani (")
		sql.Append("tani_code")
		sql.Append(",tani_mei")
		sql.Append(",tani_kansan_keisu")
		sql.Append(",base_id")
		sql.Append(",create_date")
		sql.Append(",create_user_id")
		sql.Append(",update_date")
		sql.Append(",update_user_id")
		sql.Append(",data_state")
		sql.Append(")")

		sql.Append(" VALUES (")
		sql.Append(Utility.ToSqlValue(biz.Tani_code))
		sql.Append(", " & Utility.ToSqlValue(biz.Tani_mei))
		sql.Append(", " & Utility.ToSqlValue(biz.Tani_kansan_keisu))
		sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sql.Append(")")

		DataHandler.Insert(sql.ToString())

	End Sub

#End Region

#Region "Update Methods"

	''' <summary>
	''' Matches the row by tani_code and rewrites all nine columns, creation fields included, so the
	''' object must still hold the create values it was loaded with.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Update,
					  True)> _
	Public Shared Sub Update(ByVal biz As Models.Tani)

		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
		End If

		Dim sql As New StringBuilder

		sql.Append("UPDATE tani SET ")
		' tani_code is set to the same value it is matched on, so this method cannot rename a
		' code.
		sql.AppendLine(String.Format("tani_code = {0}", Utility.ToSqlValue(biz.Tani_code)))
		sql.AppendLine(String.Format(", tani_mei = {0}", Utility.ToSqlValue(biz.Tani_mei)))
		sql.AppendLine(String.Format(", tani_kansan_keisu = {0}", Utility.ToSqlValue(biz.Tani_kansan_keisu)))
		sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
		' AppendLine ends each clause with a line break, so the WHERE clause starts on its own
		' line. If no row has the given tani_code, nothing changes.
		sql.AppendLine(String.Format(" WHERE tani_code = {0}", Utility.ToSqlValue(biz.Tani_code)))

		FENDAZA.Common.DataHandler.Update(sql.ToString)

	End Sub
#End Region

#Region "Delete Methods"

	''' <summary>
	''' Takes no key and sends DELETE with no WHERE, which removes every row in tani, soft-deleted
	''' or not.
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete,
					  True)> _
	Public Shared Sub Delete()

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM tani")

		DataHandler.Delete(sql.ToString())

	End Sub

	''' <summary>
	''' The filter always follows WHERE, so "tani_code = 'A'" becomes "DELETE FROM tani WHERE
	''' tani_code = 'A'".
	''' </summary>
	<DataObjectMethod(DataObjectMethodType.Delete,
					  True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sql As New StringBuilder
		sql.Append("DELETE FROM tani")
		sql.Append(String.Format(" WHERE {0}", whereSQL))
		DataHandler.Delete(sql.ToString())

	End Sub

#End Region

#Region "Count Methods"

	''' <summary>
	''' Counts rows not marked Deleted, matching GetAll.
	''' </summary>
	Public Shared Function CountAll() As Integer

		Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

	End Function

	''' <summary>
	''' Unlike the symptoms counter, this one asks the database for COUNT(*) and returns that single
	''' value, so no rows are fetched.
	''' </summary>
	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sql As New StringBuilder
		sql.Append("SELECT COUNT(*) FROM tani ")
		If whereSQL.Length > 0 Then
			sql.Append(" WHERE ")
			sql.Append(whereSQL)
		End If

		Return DataHandler.GetScalar(sql.ToString())

	End Function

#End Region

End Class

End Namespace
