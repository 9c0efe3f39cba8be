Imports System.Data
Imports System.Data.OleDb
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Namespace Managers
''' <summary>
''' Maps the reserve_remark_option table to business objects and typed schema rows by building SQL
''' text and handing it to DataHandler. Each statement is assembled in a StringBuilder, with values
''' formatted by Utility.ToSqlValue. The three row readers map the same eleven columns in the same
''' way. Rows are soft-deleted through data_state: the parameterless reads and counts exclude
''' Deleted rows, while the ByWhere variants apply only the caller's clause. New keys come from a
''' database sequence through GetNewID and must be set on the object before Insert, which writes
''' option_id itself.
''' </summary>
Public NotInheritable Class Reserve_remark_optionManager

#Region " GetByPrimaryKey Method "

	''' <summary>
	''' Returns Nothing both when the key is absent and when the row exists but is marked Deleted,
	''' so callers cannot tell the two apart; only the first returned row is mapped.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select,False)> _
	Public Shared Function GetByPrimaryKey(ByVal option_id As Integer) As FENDAZA.Business.Reserve_remark_option

		Dim sb As New StringBuilder

		sb.Append("SELECT * FROM reserve_remark_option WHERE ")
		sb.Append(String.Format("option_id = {0}",Utility.ToSqlValue(option_id)))
		sb.Append(String.Format(" AND data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		Dim dt as DataTable = DataHandler.GetDataTable(sb.ToString())
		
		If (dt.Rows.Count = 0) Then Return Nothing
			
		Dim dr As DataRow = dt.Rows(0)

		Dim biz As New FENDAZA.Business.Reserve_remark_option 
		
		' Each column passes through a Utility Null helper before assignment, and Data_state is
		' cast back to the enum. The same mapping is repeated in GetByWhere and GetTableByWhere,
		' so a new column must be added there too, and in Insert and Update.
		biz.Option_id = Utility.NullToZero(dr("Option_id"))
		biz.Item_id = Utility.NullToZero(dr("Item_id"))
		biz.Caption = Utility.NullToString(dr("Caption"))
		biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
		biz.Seq = Utility.NullToZero(dr("Seq"))
		biz.Base_id = Utility.NullToZero(dr("Base_id"))
		biz.Create_date = Utility.NullToDate(dr("Create_date"))
		biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		biz.Update_date = Utility.NullToDate(dr("Update_date"))
		biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		biz.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)

		Return biz 

	End Function

#End Region

#Region " GetAll Method "

	''' <summary>
	''' Shorthand for GetByWhere with the soft-delete filter, so Deleted rows never appear in this
	''' list.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select,False)> _
	Public Shared Function GetAll() As List(Of FENDAZA.Business.Reserve_remark_option)

		Return GetByWhere(String.Format("data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		
	End Function

#End Region

#Region " GetByWhere Method "

	''' <summary>
	''' whereSQL is appended verbatim after WHERE. An empty string drops the clause and returns
	''' every row, Deleted ones included, so callers who want only live rows must add the data_state
	''' condition themselves. Passing Nothing throws when .Length is read.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select,False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Reserve_remark_option)

		Dim sb As New StringBuilder

		sb.Append("SELECT * FROM reserve_remark_option")

		If (whereSQL.Length > 0) Then
		
			sb.Append(" WHERE ")

			sb.Append(whereSQL)
		
		End If

		Dim dt as DataTable = DataHandler.GetDataTable(sb.ToString())

		Dim colBiz As New List(Of FENDAZA.Business.Reserve_remark_option)

		' One new object is built per row, in whatever order the database returns them, since no
		' ORDER BY is added.
		For Each dr As DataRow in dt.Rows
		
			Dim biz As New FENDAZA.Business.Reserve_remark_option 
			
			biz.Option_id = Utility.NullToZero(dr("Option_id"))
			biz.Item_id = Utility.NullToZero(dr("Item_id"))
			biz.Caption = Utility.NullToString(dr("Caption"))
			biz.Expire_date = Utility.NullToDate(dr("Expire_date"))
			biz.Seq = Utility.NullToZero(dr("Seq"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)

			colBiz.Add(biz)

		Next

		Return colBiz

	End Function

#End Region

#Region " GetTable Method "

	''' <summary>
	''' Uses the same filter as GetAll but returns the typed schema table, for binding, instead of a
	''' list.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select,False)> _
	Public Shared Function GetTable() As FENDAZA.Schema.Reserve_remark_optionTable

		Return GetTableByWhere(String.Format("data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

	End Function

#End Region

#Region " GetTableByWhere Method "

	''' <summary>
	''' Mirrors GetByWhere, including the empty-clause behaviour. Rows are created by the table's
	''' NewReserve_remark_optionRow and only become part of tbl once AddReserve_remark_optionRow is
	''' called.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Select,False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Reserve_remark_optionTable

		Dim sb As New StringBuilder

		sb.Append("SELECT * FROM reserve_remark_option")

		If (whereSQL.Length > 0) Then

			sb.Append(" WHERE ")

			sb.Append(whereSQL)

		End If

		Dim dt as DataTable = DataHandler.GetDataTable(sb.ToString())

		Dim tbl As New FENDAZA.Schema.Reserve_remark_optionTable

		For Each dr As DataRow in dt.Rows

			Dim row As FENDAZA.Schema.Reserve_remark_optionRow = tbl.NewReserve_remark_optionRow()

			row.Option_id = Utility.NullToZero(dr("Option_id"))
			row.Item_id = Utility.NullToZero(dr("Item_id"))
			row.Caption = Utility.NullToString(dr("Caption"))
			row.Expire_date = Utility.NullToDate(dr("Expire_date"))
			row.Seq = Utility.NullToZero(dr("Seq"))
			row.Base_id = Utility.NullToZero(dr("Base_id"))
			row.Create_date = Utility.NullToDate(dr("Create_date"))
			row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			row.Update_date = Utility.NullToDate(dr("Update_date"))
			row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			row.Data_state = CType(Utility.NullToZero(dr("Data_state")),Enums.DataState)

			tbl.AddReserve_remark_optionRow(row)

		Next

		Return tbl

	End Function

#End Region

#Region " Insert Method "

	''' <summary>
	''' Validation runs before any SQL is built. A failing object throws
	''' InvalidBusinessObjectException carrying the BrokenRulesList text, and nothing is written.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Insert,True)> _
	Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Reserve_remark_option)

		If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

		Dim sb As New StringBuilder

		' option_id is listed explicitly, so the caller supplies the key, for example from
		' GetNewID. Seq likewise comes from the object, and GetNewSEQ can provide it.
		sb.Append("INSERT INTO reserve_remark_option (")
		sb.Append("option_id")
		sb.Append(",item_id")
		sb.Append(",caption")
		sb.Append(",expire_date")
		sb.Append(",seq")
		sb.Append(",base_id")
		sb.Append(",create_date")
		sb.Append(",create_user_id")
		sb.Append(",update_date")
		sb.Append(",update_user_id")
		sb.Append(",data_state")
		sb.Append(")")
		sb.Append(" VALUES (")
		sb.Append(Utility.ToSqlValue(biz.Option_id))
		sb.Append(", " & Utility.ToSqlValue(biz.Item_id))
		sb.Append(", " & Utility.ToSqlValue(biz.Caption))
		sb.Append(", " & Utility.ToSqlValue(biz.Expire_date))
		sb.Append(", " & Utility.ToSqlValue(biz.Seq))
		sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
		sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
		sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
		sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
		sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
		sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
		sb.Append(")")

		DataHandler.Insert(sb.ToString())

	End Sub

#End Region

#Region " Update Method "

	''' <summary>
	''' Overwrites every non-key column, including create_date and create_user_id, so the object
	''' must carry its stored creation values or they are replaced. The row is matched on Option_id
	''' only, and data_state is written as given, so a Deleted row can be made live again here.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Update,True)> _
	Public Shared Sub Update(ByVal biz As FENDAZA.Models.Reserve_remark_option)

		If Not biz.IsValid Then Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())

		Dim sb As New StringBuilder

		sb.Append("UPDATE reserve_remark_option SET ")
		sb.AppendLine(String.Format("item_id = {0}",Utility.ToSqlValue(biz.Item_id)))
		sb.AppendLine(String.Format(", caption = {0}",Utility.ToSqlValue(biz.Caption)))
		sb.AppendLine(String.Format(", expire_date = {0}",Utility.ToSqlValue(biz.Expire_date)))
		sb.AppendLine(String.Format(", seq = {0}",Utility.ToSqlValue(biz.Seq)))
		sb.AppendLine(String.Format(", base_id = {0}",Utility.ToSqlValue(biz.Base_id)))
		sb.AppendLine(String.Format(", create_date = {0}",Utility.ToSqlValue(biz.Create_date)))
		sb.AppendLine(String.Format(", create_user_id = {0}",Utility.ToSqlValue(biz.Create_user_id)))
		sb.AppendLine(String.Format(", update_date = {0}",Utility.ToSqlValue(biz.Update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}",Utility.ToSqlValue(biz.Update_user_id)))
		sb.AppendLine(String.Format(", data_state = {0}",Utility.ToSqlValue(biz.Data_state)))
		sb.Append(String.Format(" WHERE option_id = {0}",Utility.ToSqlValue(biz.Option_id)))

		DataHandler.Update(sb.ToString())

	End Sub

#End Region

#Region " Delete Method "

	''' <summary>
	''' Removes the row physically, unlike LogicalDeleteByItemID, which only flags rows. There is no
	''' data_state check, so Deleted rows are removed as well.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete,True)> _
	Public Shared Sub Delete(ByVal option_id As Integer)

		Dim sb As New StringBuilder

		sb.Append("DELETE FROM reserve_remark_option WHERE ")
		sb.Append(String.Format("option_id = {0}",Utility.ToSqlValue(option_id)))

		DataHandler.Delete(sb.ToString())

	End Sub

#End Region

#Region " DeleteByWhere Method "

	''' <summary>
	''' Unlike the select and count methods, this one always emits WHERE, so whereSQL must be a
	''' non-empty condition.
	''' </summary>
	<DataObjectMethodAttribute(DataObjectMethodType.Delete,True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

		Dim sb As New StringBuilder

		sb.Append("DELETE FROM reserve_remark_option")
		sb.Append(String.Format(" WHERE {0}",whereSQL))

		DataHandler.Delete(sb.ToString())

	End Sub

#End Region

#Region " Count Methods "

	''' <summary>
	''' Counts only rows not marked Deleted, whereas CountByWhere counts whatever the caller's
	''' clause matches.
	''' </summary>
	Public Shared Function CountAll() As Integer

		Return CountByWhere(String.Format("data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

	End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

		Dim sb As New StringBuilder

		sb.Append("SELECT COUNT(*) FROM reserve_remark_option ")

		If (whereSQL.Length > 0) Then

			sb.Append(" WHERE ")

			sb.Append(whereSQL)

		End If

		Return CInt(DataHandler.GetScalar(sb.ToString()))

	End Function

#End Region

#Region " GetNewID Method "

	''' <summary>
	''' NEXTVAL advances the PostgreSQL sequence on every call, so each call uses up a number even
	''' if no insert follows. The returned keys are unique but can leave gaps.
	''' </summary>
	Public Shared Function GetNewID() As Integer

		Dim sb As New StringBuilder

		sb.Append("SELECT NEXTVAL('reserve_remark_option_option_id_seq')")

		Return CInt(DataHandler.GetScalar(sb.ToString()))

	End Function

#End Region

#Region " LogicalDeleteByItemID Method "

	''' <summary>
	''' Soft-deletes all live options of one item in a single statement: it stamps update_date and
	''' update_user_id and sets data_state to Deleted. The extra data_state filter leaves rows that
	''' were already Deleted untouched, so they keep their earlier stamps.
	''' </summary>
	Public Shared Sub LogicalDeleteByItemID(ByVal item_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer)

		Dim sb As New StringBuilder

		sb.Append("UPDATE reserve_remark_option SET ")
		sb.AppendLine(String.Format("update_date = {0}",Utility.ToSqlValue(update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}",Utility.ToSqlValue(update_user_id)))
		sb.AppendLine(String.Format(", data_state = {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))
		sb.Append(String.Format(" WHERE item_id = {0}",Utility.ToSqlValue(item_id)))
		sb.AppendLine(String.Format(" AND data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		DataHandler.Update(sb.ToString())

	End Sub

#End Region

#Region " GetNewSEQ Method "

	''' <summary>
	''' Takes the highest seq among live rows of the whole table, not of one item, and adds one. For
	''' example, with live seqs 3, 5 and 7 the result is 8. Deleted rows are ignored, so a number
	''' held only by a deleted row can be handed out again.
	''' </summary>
	Public Shared Function GetNewSEQ() As Integer

		Dim sb As New StringBuilder

		sb.Append(String.Format("SELECT MAX(seq) FROM reserve_remark_option WHERE data_state <> {0}",Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

		Return Utility.NullToZero(DataHandler.GetScalar(sb.ToString())) + 1

	End Function

#End Region

End Class
End Namespace
