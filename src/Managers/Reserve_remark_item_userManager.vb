' Reads and writes rows of the reserve_remark_item_user table by building SQL text and passing it
' to DataHandler, mapping each result row onto either a Business.Reserve_remark_item_user object
' or a typed Reserve_remark_item_userRow. The parameterless readers and CountAll add the filter
' data_state <> Deleted, then hand off to their *ByWhere counterparts, which add a WHERE only when
' given a non-empty clause. Insert and Update first check the business object's IsValid. Delete
' removes rows outright. GetNewID draws keys from a database sequence for callers to assign before
' inserting.
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema
Imports System.ComponentModel
Imports System.Text
Namespace Managers
Public NotInheritable Class Reserve_remark_item_userManager
#Region "Select Methods"
	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetByPrimaryKey(ByVal item_user_id As Integer) As Business.Reserve_remark_item_user
        ' For id 5 the query matches item_user_id 5 but skips the row if its data_state equals
        ' Deleted, so a soft-deleted record reads as missing.
        Dim sb As New StringBuilder()
        sb.Append("SELECT * FROM reserve_remark_item_user WHERE ")
        sb.Append(String.Format("item_user_id = {0}", Utility.ToSqlValue(item_user_id)))
        sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())
        ' A missing row and a soft-deleted row both yield Nothing rather than an exception, so
        ' callers must test for Nothing.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

		' Only the first returned row is read. Any further rows with the same id are ignored.
		Dim dr As DataRow = dt.Rows(0)

		Dim reserve_remark_item_userObj As New Business.Reserve_remark_item_user()
		' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A column
		' added to the table must be added in all three places.
		reserve_remark_item_userObj.Item_user_id = Utility.NullToZero(dr("Item_user_id"))
		reserve_remark_item_userObj.Item_id = Utility.NullToZero(dr("Item_id"))
		reserve_remark_item_userObj.Seq = Utility.NullToZero(dr("Seq"))
		reserve_remark_item_userObj.Patient_id = Utility.NullToZero(dr("Patient_id"))
		reserve_remark_item_userObj.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
		reserve_remark_item_userObj.Base_id = Utility.NullToZero(dr("Base_id"))
		reserve_remark_item_userObj.Create_date = Utility.NullToDate(dr("Create_date"))
		reserve_remark_item_userObj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
		reserve_remark_item_userObj.Update_date = Utility.NullToDate(dr("Update_date"))
		reserve_remark_item_userObj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
		' The stored integer is cast straight to the enum, so an unknown number becomes an unnamed
		' DataState value rather than an error.
		reserve_remark_item_userObj.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

		Return reserve_remark_item_userObj
	End Function


	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetAll() As List(Of Business.Reserve_remark_item_user)
        ' Same filter as GetByPrimaryKey, applied to every row, so GetAll never returns
        ' soft-deleted records.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Reserve_remark_item_user)
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM reserve_remark_item_user")

		' The clause is appended verbatim after WHERE. An empty string returns every row,
		' including soft-deleted ones, and Nothing throws on .Length.
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

		' With no matching rows, the result is an empty list, never Nothing.
		Dim res As New List(Of Business.Reserve_remark_item_user)()


		For Each dr As DataRow In dt.Rows
			Dim reserve_remark_item_userObj As New Business.Reserve_remark_item_user()
			reserve_remark_item_userObj.Item_user_id = Utility.NullToZero(dr("Item_user_id"))
			reserve_remark_item_userObj.Item_id = Utility.NullToZero(dr("Item_id"))
			reserve_remark_item_userObj.Seq = Utility.NullToZero(dr("Seq"))
			reserve_remark_item_userObj.Patient_id = Utility.NullToZero(dr("Patient_id"))
			reserve_remark_item_userObj.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
			reserve_remark_item_userObj.Base_id = Utility.NullToZero(dr("Base_id"))
			reserve_remark_item_userObj.Create_date = Utility.NullToDate(dr("Create_date"))
			reserve_remark_item_userObj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			reserve_remark_item_userObj.Update_date = Utility.NullToDate(dr("Update_date"))
			reserve_remark_item_userObj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			reserve_remark_item_userObj.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			res.Add(reserve_remark_item_userObj)
		Next

		Return res
	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTable() As Reserve_remark_item_userTable
        ' Table-shaped twin of GetAll, with the same soft-delete filter.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
	End Function

	<DataObjectMethodAttribute(DataObjectMethodType.[Select], False)> _
	Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Reserve_remark_item_userTable
		Dim sb As New StringBuilder()
		sb.Append("SELECT * FROM reserve_remark_item_user")

		' Same empty-clause rule as GetByWhere: no filter at all, deleted rows included.
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If

		Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

		Dim res As New Reserve_remark_item_userTable()

		For Each dr As DataRow In dt.Rows
			' Rows are created through the typed table's factory so they carry its schema, and
			' each is added only after all its fields are set.
			Dim reserve_remark_item_userRow As Reserve_remark_item_userRow = res.NewReserve_remark_item_userRow()
			reserve_remark_item_userRow.Item_user_id = Utility.NullToZero(dr("Item_user_id"))
			reserve_remark_item_userRow.Item_id = Utility.NullToZero(dr("Item_id"))
			reserve_remark_item_userRow.Seq = Utility.NullToZero(dr("Seq"))
			reserve_remark_item_userRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
			reserve_remark_item_userRow.Reservation_id = Utility.NullToZero(dr("Reservation_id"))
			reserve_remark_item_userRow.Base_id = Utility.NullToZero(dr("Base_id"))
			reserve_remark_item_userRow.Create_date = Utility.NullToDate(dr("Create_date"))
			reserve_remark_item_userRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			reserve_remark_item_userRow.Update_date = Utility.NullToDate(dr("Update_date"))
			reserve_remark_item_userRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			reserve_remark_item_userRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)
			res.AddReserve_remark_item_userRow(reserve_remark_item_userRow)
		Next

		Return res
	End Function
#End Region

#Region "Insert Methods"
	<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
	Public Shared Sub Insert(ByVal biz As Reserve_remark_item_user)
		' Validation runs before any SQL is built, so a broken object never reaches the database.
		' The exception text comes from BrokenRulesList.
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sb As New StringBuilder()
		sb.Append("INSERT INTO reserve_remark_item_user (")
		sb.Append("item_user_id")
		sb.Append(",item_id")
		sb.Append(",seq")
		sb.Append(",patient_id")
		sb.Append(",reservation_id")
		sb.Append(",base_id")
		sb.Append(",create_date")
		sb.Append(",create_user_id")
		sb.Append(",update_date")
		sb.Append(",update_user_id")
		sb.Append(",data_state")

		sb.Append(")")
		sb.Append(" VALUES (")
		' item_user_id is written as supplied, so the caller must set it first, for example from
		' GetNewID.
		sb.Append(Utility.ToSqlValue(biz.Item_user_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Item_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Seq))
		sb.Append(", " + Utility.ToSqlValue(biz.Patient_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Reservation_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Base_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Create_date))
		sb.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
		sb.Append(", " + Utility.ToSqlValue(biz.Update_date))
		sb.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
		' The VALUES order must match the column list above position by position. Moving one side
		' alone puts values into the wrong columns.
		sb.Append(", " + Utility.ToSqlValue(biz.Data_state))

		sb.Append(")")
		DataHandler.Insert(sb.ToString())
	End Sub

#End Region

#Region "Update Methods"
	<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
	Public Shared Sub Update(ByVal biz As Reserve_remark_item_user)
		If Not biz.IsValid Then
			Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
		End If

		Dim sb As New StringBuilder()
		' The SET list rewrites every column except the key, including create_date and
		' create_user_id. The object passed in must be fully loaded, or those fields are
		' overwritten with whatever it holds.
		sb.Append("UPDATE reserve_remark_item_user SET ")

		' AppendLine separates the assignments with line breaks, which SQL treats as whitespace.
		sb.AppendLine(String.Format("item_id = {0}", Utility.ToSqlValue(biz.Item_id)))
		sb.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
		sb.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
		sb.AppendLine(String.Format(", reservation_id = {0}", Utility.ToSqlValue(biz.Reservation_id)))
		sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
		sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
		sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
		sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
		sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
		sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))

		' The key selects the row. If no row has this item_user_id, the statement changes nothing.
		sb.Append(String.Format(" WHERE item_user_id = {0}", Utility.ToSqlValue(biz.Item_user_id)))

		DataHandler.Update(sb.ToString())
	End Sub

#End Region

#Region "Delete Methods"
	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub Delete(ByVal item_user_id As Integer)
		Dim sb As New StringBuilder()
		sb.Append("DELETE FROM reserve_remark_item_user WHERE ")
			sb.Append(String.Format("item_user_id = {0}", Utility.ToSqlValue(item_user_id)))

		DataHandler.Delete(sb.ToString())
	End Sub

	<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
	Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
		Dim sb As New StringBuilder()
		sb.Append("DELETE FROM reserve_remark_item_user")
		' The caller's clause is placed after WHERE verbatim and decides on its own which rows are
		' removed.
		sb.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sb.ToString())
	End Sub

#End Region

	''' <summary>
	''' Counts the same rows GetAll would return.
	''' </summary>
	Public Shared Function CountAll() As Integer
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

	Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
		Dim sb As New StringBuilder()
		sb.Append("SELECT COUNT(*) FROM reserve_remark_item_user ")
		' With an empty clause, every row is counted, soft-deleted ones included.
		If whereSQL.Length > 0 Then
			sb.Append(" WHERE ")
			sb.Append(whereSQL)
		End If
		' CType converts whatever numeric type the scalar comes back as to Integer.
		Return CType(DataHandler.GetScalar(sb.ToString()), Integer)
    End Function
	
	Public Shared Function GetNewID() As Integer
		Dim sb As New StringBuilder()
        ' NEXTVAL advances the sequence on every call, so each call gives a fresh value even if it
        ' is never inserted, and unused values leave gaps.
        sb.Append("SELECT NEXTVAL('reserve_remark_item_user_item_user_id_seq')")
		Return CType(DataHandler.GetScalar(sb.ToString()), Integer)
	End Function
End Class
End Namespace
