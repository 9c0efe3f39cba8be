Imports System.Data.SqlClient
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models

Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers

	''' <summary>
	''' Static data-access helper for the YJReceLink table, following the same pattern as the other
	''' managers. Each method builds a SQL string for DataHandler. Reads fill Business.YJReceLink
	''' objects or YJReceLinkTable rows, and writes take a Models.YJReceLink whose IsValid check
	''' gates every insert and update.
	''' </summary>
	Public NotInheritable Class YJReceLinkManager

#Region "Select"

#Region "GetAll"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetAll() As List(Of Business.YJReceLink)

			' Excludes rows whose data_state equals DataState.Deleted. GetByWhere applies no
			' filter of its own, so a custom condition must repeat this test to keep deleted rows
			' out.
			Return YJReceLinkManager.GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function
#End Region

#Region "GetByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.YJReceLink)

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM YJReceLink")
			' whereSQL goes into the statement verbatim. An empty string drops the WHERE entirely
			' and returns every row, while Nothing throws on .Length before the query is sent.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable
			dt = DataHandler.GetDataTable(sql.ToString())

			Dim YJReceLinkList As New List(Of Business.YJReceLink)
			' Rows come back in database order because no ORDER BY is issued.
			For Each dr As DataRow In dt.Rows

				Dim YJReceLink As Business.YJReceLink
				YJReceLink = New Business.YJReceLink
				' Each of the five text columns maps through NullToString, so a database null
				' arrives as a string value rather than Nothing. The mixed-case names resolve
				' because DataRow falls back to a case-insensitive column match.
				YJReceLink.yrl_toroku_code = Utility.NullToString(dr("Yrl_toroku_code"))

				YJReceLink.yrl_rece_code = Utility.NullToString(dr("Yrl_rece_code"))

				YJReceLink.yrl_ippan = Utility.NullToString(dr("Yrl_ippan"))

				YJReceLink.yrl_shohin = Utility.NullToString(dr("Yrl_shohin"))

				YJReceLink.yrl_kikaku = Utility.NullToString(dr("Yrl_kikaku"))

				YJReceLink.base_id = Utility.NullToZero(dr("Base_id"))

				YJReceLink.create_date = Utility.NullToDate(dr("Create_date"))

				YJReceLink.create_user_id = Utility.NullToZero(dr("Create_user_id"))

				YJReceLink.update_date = Utility.NullToDate(dr("Update_date"))

				YJReceLink.update_user_id = Utility.NullToZero(dr("Update_user_id"))

				' An integer with no matching DataState member is cast without error and kept as
				' an unnamed enum value.
				YJReceLink.data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				YJReceLinkList.Add(YJReceLink)
			Next

			Return YJReceLinkList

		End Function
#End Region

#Region "GetTable"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetTable() As YJReceLinkTable

			Return YJReceLinkManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function
#End Region

#Region "GetTableByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As YJReceLinkTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM YJReceLink")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable
			dt = DataHandler.GetDataTable(sql.ToString())

			Dim YJReceLinkTable As New YJReceLinkTable

			For Each dr As DataRow In dt.Rows

				Dim YJReceLinkRow As YJReceLinkRow
				' The row is created detached and joins the table only when AddYJReceLinkRow is
				' called after all eleven fields are filled.
				YJReceLinkRow = YJReceLinkTable.NewYJReceLinkRow()

				YJReceLinkRow.yrl_toroku_code = Utility.NullToString(dr("Yrl_toroku_code"))

				YJReceLinkRow.yrl_rece_code = Utility.NullToString(dr("Yrl_rece_code"))

				YJReceLinkRow.yrl_ippan = Utility.NullToString(dr("Yrl_ippan"))

				YJReceLinkRow.yrl_shohin = Utility.NullToString(dr("Yrl_shohin"))

				YJReceLinkRow.yrl_kikaku = Utility.NullToString(dr("Yrl_kikaku"))

				YJReceLinkRow.base_id = Utility.NullToZero(dr("Base_id"))

				YJReceLinkRow.create_date = Utility.NullToDate(dr("Create_date"))

				YJReceLinkRow.create_user_id = Utility.NullToZero(dr("Create_user_id"))

				YJReceLinkRow.update_date = Utility.NullToDate(dr("Update_date"))

				YJReceLinkRow.update_user_id = Utility.NullToZero(dr("Update_user_id"))

				YJReceLinkRow.data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				YJReceLinkTable.AddYJReceLinkRow(YJReceLinkRow)
			Next

			Return YJReceLinkTable

		End Function
#End Region

#End Region

#Region "Insert"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As Models.YJReceLink)

			' Nothing is sent to the database for an invalid object. The thrown exception carries
			' the broken-rules list as its message.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("INSERT INTO YJReceLink (")
			sql.Append("yrl_toroku_code")
			sql.Append(",yrl_rece_code")
			sql.Append(",yrl_ippan")
			sql.Append(",yrl_shohin")
			sql.Append(",yrl_kikaku")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			' The value list is positional and must keep the same order as the eleven column names
			' above. For instance, swapping yrl_shohin and yrl_kikaku in only one list would store
			' each value in the other column.
			sql.Append(" VALUES (")
			sql.Append(Utility.ToSqlValue(biz.yrl_toroku_code))

			sql.Append(", " & Utility.ToSqlValue(biz.yrl_rece_code))

			sql.Append(", " & Utility.ToSqlValue(biz.yrl_ippan))

			sql.Append(", " & Utility.ToSqlValue(biz.yrl_shohin))

			sql.Append(", " & Utility.ToSqlValue(biz.yrl_kikaku))

			sql.Append(", " & Utility.ToSqlValue(biz.base_id))

			sql.Append(", " & Utility.ToSqlValue(biz.create_date))

			sql.Append(", " & Utility.ToSqlValue(biz.create_user_id))

			sql.Append(", " & Utility.ToSqlValue(biz.update_date))

			sql.Append(", " & Utility.ToSqlValue(biz.update_user_id))

			sql.Append(", " & Utility.ToSqlValue(biz.data_state))

			sql.Append(")")
			DataHandler.Insert(sql.ToString())

		End Sub
#End Region

#Region "Update"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As Models.YJReceLink)

			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE YJReceLink SET ")
			' All eleven columns are rewritten, so an object built without its stored create_date
			' and create_user_id overwrites them with whatever it holds.
			sql.AppendLine(String.Format("yrl_toroku_code = {0}", Utility.ToSqlValue(biz.yrl_toroku_code)))

			sql.AppendLine(String.Format(", yrl_rece_code = {0}", Utility.ToSqlValue(biz.yrl_rece_code)))

			sql.AppendLine(String.Format(", yrl_ippan = {0}", Utility.ToSqlValue(biz.yrl_ippan)))

			sql.AppendLine(String.Format(", yrl_shohin = {0}", Utility.ToSqlValue(biz.yrl_shohin)))

			sql.AppendLine(String.Format(", yrl_kikaku = {0}", Utility.ToSqlValue(biz.yrl_kikaku)))

			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.base_id)))

			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.create_date)))

			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.create_user_id)))

			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.update_date)))

			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.update_user_id)))

			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.data_state)))

			' The match uses the object's current yrl_toroku_code, which is also the value
			' assigned in SET. If the object's code was changed from A to B, row B is updated when
			' present and row A stays as it was.
			sql.AppendLine(String.Format(" WHERE yrl_toroku_code = {0}", Utility.ToSqlValue(biz.yrl_toroku_code)))

			DataHandler.Update(sql.ToString())

		End Sub
#End Region

#Region "Delete"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete()

			Dim sql As New StringBuilder
			' Removes every row physically, regardless of data_state, since no condition is
			' attached.
			sql.Append("DELETE FROM YJReceLink")

			DataHandler.Delete(sql.ToString())

		End Sub
#End Region

#Region "DeleteByWhere"
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
			sql.Append("DELETE FROM YJReceLink")
			' WHERE is always added here, unlike in GetByWhere and CountByWhere, so a condition
			' must always be supplied. Use Delete to empty the table.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())

		End Sub
#End Region

#Region "Count"
		Public Shared Function CountAll() As Integer

			' Applies the same data_state filter as GetAll, so the two agree on which rows exist.
			Return YJReceLinkManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			' The extra space before " WHERE " is harmless. The COUNT(*) scalar is converted with
			' CInt.
			sql.Append("SELECT COUNT(*) FROM YJReceLink ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(sql.ToString()))

		End Function
#End Region

	End Class
End Namespace
