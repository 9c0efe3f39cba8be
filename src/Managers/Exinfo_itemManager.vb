Imports System.ComponentModel
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Maps rows of the exinfo_item table to item objects or typed table rows, and writes item
	''' objects back as INSERT and UPDATE statements. Each statement is built as a SQL string, with
	''' values formatted by Common.Utility.ToSqlValue, and run through Common.DataHandler.
	''' GetByPrimaryKey, GetTable, GetAll, CountAll and GetNewSEQ skip rows whose data_state is
	''' DataState.Deleted, while the ByWhere methods apply only the clause they are given. Delete
	''' and DeleteByWhere remove rows outright instead of changing data_state. Insert writes the
	''' item_id already held by the object, so a new id, such as one from GetNewID, has to be set
	''' before calling it.
	''' </summary>
	Public NotInheritable Class Exinfo_itemManager

		Public Sub New()
		End Sub

#Region "Get"
		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetByPrimaryKey(ByVal item_id As Integer) As Business.Exinfo_item

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM exinfo_item WHERE ")
			sql.Append(String.Format("item_id = {0}", Common.Utility.ToSqlValue(item_id)))
			' Rows marked deleted are filtered out here, so a deleted item returns Nothing even
			' though its row still exists.
			sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			' A missing or deleted item gives Nothing rather than an exception, so callers must
			' check the result before using it.
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first returned row is mapped; any further rows are ignored.
			Dim dr As DataRow = dt.Rows(0)

			Dim biz As New Business.Exinfo_item
			biz.Item_id = Common.Utility.NullToZero(dr("Item_id"))
			biz.Caption = Common.Utility.NullToString(dr("Caption"))
			' Itemtype is stored as a number and cast to the enum after NullToZero, so a NULL
			' column becomes whichever ItemTypeEnum member has the value 0.
			biz.Itemtype = CType(Common.Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
			biz.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
			biz.Seq = Common.Utility.NullToZero(dr("Seq"))
			biz.Height = Common.Utility.NullToZero(dr("Height"))
			biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), DataState)

			Return biz
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Exinfo_item)

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM exinfo_item")

			' whereSQL is appended verbatim after WHERE, and an empty string returns every row,
			' deleted ones included. Passing Nothing throws on .Length.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Dim bizList As New List(Of Business.Exinfo_item)

			' Each row uses the same column-by-column conversion as GetByPrimaryKey and
			' GetTableByWhere, so a column change must be made in all three places.
			For Each dr As DataRow In dt.Rows
				Dim biz As New Business.Exinfo_item
				biz.Item_id = Common.Utility.NullToZero(dr("Item_id"))
				biz.Caption = Common.Utility.NullToString(dr("Caption"))
				biz.Itemtype = CType(Common.Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
				biz.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
				biz.Seq = Common.Utility.NullToZero(dr("Seq"))
				biz.Height = Common.Utility.NullToZero(dr("Height"))
				biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), DataState)

				bizList.Add(biz)
			Next

			Return bizList
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTable() As Schema.Exinfo_itemTable
			' Same filter as GetByPrimaryKey, but the result is the typed schema table rather than
			' a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Exinfo_itemTable

			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM exinfo_item")

			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Dim tier As New Schema.Exinfo_itemTable

			For Each dr As DataRow In dt.Rows
				' NewExinfo_itemRow gives a row with the table's columns, but the row does not
				' belong to the table until AddExinfo_itemRow is called below.
				Dim rec As Schema.Exinfo_itemRow = tier.NewExinfo_itemRow
				rec.Item_id = Common.Utility.NullToZero(dr("Item_id"))
				rec.Caption = Common.Utility.NullToString(dr("Caption"))
				rec.Itemtype = CType(Common.Utility.NullToZero(dr("Itemtype")), ItemTypeEnum)
				rec.Expire_date = Common.Utility.NullToDate(dr("Expire_date"))
				rec.Seq = Common.Utility.NullToZero(dr("Seq"))
				rec.Height = Common.Utility.NullToZero(dr("Height"))
				rec.Base_id = Common.Utility.NullToZero(dr("Base_id"))
				rec.Create_date = Common.Utility.NullToDate(dr("Create_date"))
				rec.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
				rec.Update_date = Common.Utility.NullToDate(dr("Update_date"))
				rec.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
				rec.Data_state = CType(Common.Utility.NullToZero(dr("Data_state")), DataState)

				tier.AddExinfo_itemRow(rec)
			Next

			Return tier
		End Function
#End Region

#Region "Insert, Update, Delete"
		<DataObjectMethod(DataObjectMethodType.Insert, True)>
		Public Shared Sub Insert(ByVal biz As Models.Exinfo_item)

			' Validation runs before any SQL is built, so an invalid object raises
			' InvalidBusinessObjectException carrying its broken rules and nothing reaches the
			' database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			' The column list and the VALUES list below are matched by position, so adding or
			' moving a column means editing both in the same order.
			sql.Append("INSERT INTO exinfo_item (")
			sql.Append("item_id")
			sql.Append(",caption")
			sql.Append(",itemtype")
			sql.Append(",expire_date")
			sql.Append(",seq")
			sql.Append(",Height")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			sql.Append(Common.Utility.ToSqlValue(biz.Item_id))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Caption))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Itemtype))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Expire_date))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Seq))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Height))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
			sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
			sql.Append(")")

			Common.DataHandler.Insert(sql.ToString)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Update, True)>
		Public Shared Sub Update(ByVal biz As Models.Exinfo_item)

			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
			End If

			Dim sql As New StringBuilder
			sql.Append("UPDATE exinfo_item SET ")
			' AppendLine puts each assignment on its own line; SQL reads the line breaks as
			' whitespace.
			sql.AppendLine(String.Format("caption = {0}", Common.Utility.ToSqlValue(biz.Caption)))
			sql.AppendLine(String.Format(", itemtype = {0}", Common.Utility.ToSqlValue(biz.Itemtype)))
			sql.AppendLine(String.Format(", expire_date = {0}", Common.Utility.ToSqlValue(biz.Expire_date)))
			sql.AppendLine(String.Format(", seq = {0}", Common.Utility.ToSqlValue(biz.Seq)))
			sql.AppendLine(String.Format(", Height = {0}", Common.Utility.ToSqlValue(biz.Height)))
			sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
			' The create fields are overwritten as well, so the object must still carry its
			' original creation date and user, or they are lost.
			sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
			' item_id appears only in the WHERE clause, so Update cannot change an id. An id with
			' no matching row leaves the table unchanged.
			sql.Append(String.Format(" WHERE item_id = {0}", Common.Utility.ToSqlValue(biz.Item_id)))

			Common.DataHandler.Update(sql.ToString)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Shared Sub Delete(ByVal item_id As Integer)

			Dim sql As New StringBuilder
			' This removes the row itself. The Get methods would otherwise hide a row only when
			' its data_state is Deleted.
			sql.Append("DELETE FROM exinfo_item WHERE ")
			sql.Append(String.Format("item_id = {0}", Common.Utility.ToSqlValue(item_id)))

			Common.DataHandler.Delete(sql.ToString)
		End Sub

		<DataObjectMethod(DataObjectMethodType.Delete, True)>
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim sql As New StringBuilder
			sql.Append("DELETE FROM exinfo_item")
			' Unlike the select methods, WHERE is always emitted here, so whereSQL must hold a
			' real condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			Common.DataHandler.Delete(sql.ToString)
		End Sub
#End Region

#Region "Others"
		Public Shared Function CountAll() As Integer
			' Counts only rows not marked deleted, which matches the filter used by GetTable.
			Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

			Dim sql As New StringBuilder
			' The count is the number of full rows this query loads, not a COUNT result from the
			' database.
			sql.Append("SELECT * FROM exinfo_item ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
			Return dt.Rows.Count
		End Function

		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder
			' NEXTVAL advances the sequence on every call, so a fetched id is used up even if no
			' insert follows, and concurrent callers receive different values.
			sql.Append("SELECT NEXTVAL('exinfo_item_item_id_seq')")

			Return CInt(Common.DataHandler.GetScalar(sql.ToString))
		End Function

		<DataObjectMethod(DataObjectMethodType.Select, False)>
		Public Shared Function GetAll() As List(Of Business.Exinfo_item)
			' "order by seq" rides inside the where text and works because GetByWhere appends that
			' text right after WHERE. This is the only getter here whose result is sorted.
			Return GetByWhere(String.Format("data_state <> {0} order by seq", Common.Utility.ToSqlValue(DataState.Deleted)))
		End Function

		Public Shared Function GetNewSEQ() As Integer
			Dim sql As New StringBuilder
			sql.Append(String.Format("SELECT MAX(seq) FROM exinfo_item WHERE data_state <> {0}", Common.Utility.ToSqlValue(DataState.Deleted)))

			' MAX covers only rows not marked deleted. For example, live seq values 3 and 7 give
			' 8. With no live rows, MAX yields NULL, which passes through NullToZero before the 1
			' is added.
			Return Common.Utility.NullToZero(Common.DataHandler.GetScalar(sql.ToString)) + 1
		End Function
#End Region

	End Class
End Namespace
