' Reads and writes rows of the patient_cyrolix table by building SQL text and handing it to
' DataHandler, mapping each result row onto either a Patient_cyrolix object or a row of a
' Patient_cyrolixTable. The parameterless readers (GetAll, GetTable, CountAll) add a data_state
' filter and delegate to their ByWhere partners, and GetByPatientId also goes through GetByWhere.
' GetByPrimaryKey builds its own query with the same filter. Insert and Update check the object's
' validity before building SQL. GetNewID draws the next value from a database sequence, which a
' caller can use to fill Patient_cyrolix_id before Insert.
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Shared data access for the patient_cyrolix table. The Get, GetTable and Count methods
	''' without a filter skip rows whose data_state is Deleted. The ByWhere methods apply only the
	''' caller's filter.
	''' </summary>
	Public NotInheritable Class Patient_cyrolixManager
		''' <summary>
		''' Get Patient_cyrolix.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(patient_cyrolix_id As Integer) As Patient_cyrolix
			' The query must match both the key and a non-Deleted state, so a row marked Deleted
			' is reported the same way as a missing one.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_cyrolix WHERE ")
			sql.Append(String.Format("patient_cyrolix_id = {0}", _
			                             Utility.ToSqlValue(patient_cyrolix_id)))
			sql.Append(String.Format(" AND data_state <> {0}", _
			                              Utility.ToSqlValue(Enums.DataState.Deleted)))

			' An empty result means the id is unknown or the row has data_state Deleted, and the
			' caller receives Nothing rather than an exception.
			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			If dt.Rows.Count = 0 Then
				Return Nothing
			End If

			' Only the first row is mapped. Any further rows returned for the same id are ignored.
			Dim dr As DataRow = dt.Rows(0)

			' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a
			' column added to or renamed in the table has to be changed in all three places.
			Dim biz As New Patient_cyrolix()
			biz.Patient_cyrolix_id = Utility.NullToZero(dr("Patient_cyrolix_id"))
			biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
			biz.Item_flag1 = Utility.NullToBool(dr("Item_flag1"))
			biz.Item_flag2 = Utility.NullToBool(dr("Item_flag2"))
			biz.Item_flag3 = Utility.NullToBool(dr("Item_flag3"))
			biz.Item_flag4 = Utility.NullToBool(dr("Item_flag4"))
			biz.Item_flag5 = Utility.NullToBool(dr("Item_flag5"))
			biz.Item_flag6 = Utility.NullToBool(dr("Item_flag6"))
			biz.Item_flag7 = Utility.NullToBool(dr("Item_flag7"))
			biz.Item_flag8 = Utility.NullToBool(dr("Item_flag8"))
			biz.Item_flag9 = Utility.NullToBool(dr("Item_flag9"))
			biz.Item_flag10 = Utility.NullToBool(dr("Item_flag10"))
			biz.Base_id = Utility.NullToZero(dr("Base_id"))
			biz.Create_date = Utility.NullToDate(dr("Create_date"))
			biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
			biz.Update_date = Utility.NullToDate(dr("Update_date"))
			biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
			' The stored number is cast straight to the enum, so a value with no matching
			' DataState member still becomes a DataState value, just an unnamed one.
			biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

			Return biz
		End Function

		''' <summary>
		''' Get All Patient_cyrolix
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Patient_cyrolix)
			' Deleted rows are excluded here and not in GetByWhere, so callers that pass their own
			' filter must add the data_state condition themselves if they want the same behaviour.
			Return GetByWhere(String.Format("data_state <> {0}", _
											Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Get Patient_cyrolix by where condition
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Patient_cyrolix)
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_cyrolix")
			' whereSQL must not be Nothing, because Length is read from it. An empty string leaves
			' out the WHERE clause and returns every row, Deleted ones included. For example,
			' "patient_id = 5" becomes SELECT * FROM patient_cyrolix WHERE patient_id = 5.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim list As New List(Of Patient_cyrolix)()
			' One new object is made per returned row, and rows keep the order the database
			' returns them in, since no ORDER BY is added.
			For Each dr As DataRow In dt.Rows
				Dim biz As New Patient_cyrolix()
				biz.Patient_cyrolix_id = Utility.NullToZero(dr("Patient_cyrolix_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Item_flag1 = Utility.NullToBool(dr("Item_flag1"))
				biz.Item_flag2 = Utility.NullToBool(dr("Item_flag2"))
				biz.Item_flag3 = Utility.NullToBool(dr("Item_flag3"))
				biz.Item_flag4 = Utility.NullToBool(dr("Item_flag4"))
				biz.Item_flag5 = Utility.NullToBool(dr("Item_flag5"))
				biz.Item_flag6 = Utility.NullToBool(dr("Item_flag6"))
				biz.Item_flag7 = Utility.NullToBool(dr("Item_flag7"))
				biz.Item_flag8 = Utility.NullToBool(dr("Item_flag8"))
				biz.Item_flag9 = Utility.NullToBool(dr("Item_flag9"))
				biz.Item_flag10 = Utility.NullToBool(dr("Item_flag10"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

				list.Add(biz)
			Next

			Return list
		End Function

		''' <summary>
		''' Get All Patient_cyrolix
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Patient_cyrolixTable
			' This is the table-shaped counterpart of GetAll, applying the same non-Deleted filter
			' through GetTableByWhere.
			Return GetTableByWhere(String.Format("data_state <> {0}", _
												 Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		''' <summary>
		''' Get Patient_cyrolix by where condition
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Patient_cyrolixTable
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_cyrolix")
			' The same empty-string rule as GetByWhere applies: no filter means all rows, Deleted
			' ones included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim tbl As New Patient_cyrolixTable()
			For Each dr As DataRow In dt.Rows
				' The new row is not part of tbl until AddPatient_cyrolixRow below.
				Dim row As Patient_cyrolixRow = tbl.NewPatient_cyrolixRow()
				row.Patient_cyrolix_id = Utility.NullToZero(dr("Patient_cyrolix_id"))
				row.Patient_id = Utility.NullToZero(dr("Patient_id"))
				row.Item_flag1 = Utility.NullToBool(dr("Item_flag1"))
				row.Item_flag2 = Utility.NullToBool(dr("Item_flag2"))
				row.Item_flag3 = Utility.NullToBool(dr("Item_flag3"))
				row.Item_flag4 = Utility.NullToBool(dr("Item_flag4"))
				row.Item_flag5 = Utility.NullToBool(dr("Item_flag5"))
				row.Item_flag6 = Utility.NullToBool(dr("Item_flag6"))
				row.Item_flag7 = Utility.NullToBool(dr("Item_flag7"))
				row.Item_flag8 = Utility.NullToBool(dr("Item_flag8"))
				row.Item_flag9 = Utility.NullToBool(dr("Item_flag9"))
				row.Item_flag10 = Utility.NullToBool(dr("Item_flag10"))
				row.Base_id = Utility.NullToZero(dr("Base_id"))
				row.Create_date = Utility.NullToDate(dr("Create_date"))
				row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				row.Update_date = Utility.NullToDate(dr("Update_date"))
				row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				row.Data_state = CType(Utility.NullToZero(dr("Data_state")), Enums.DataState)

				' Rows are appended in result order, so the table preserves the database's row
				' order.
				tbl.AddPatient_cyrolixRow(row)
			Next

			Return tbl
		End Function

		''' <summary>
		''' Insert a Patient_cyrolix.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Patient_cyrolix)
			' Validation runs before any SQL is built, so an invalid object never reaches the
			' database. The exception message is the text of the broken rules list.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()
			' The column list and the VALUES list below must stay in the same order and have the
			' same count, because values are matched to columns by position.
			sql.Append("INSERT INTO patient_cyrolix (")
			sql.Append("patient_cyrolix_id")
			sql.Append(",patient_id")
			sql.Append(",item_flag1")
			sql.Append(",item_flag2")
			sql.Append(",item_flag3")
			sql.Append(",item_flag4")
			sql.Append(",item_flag5")
			sql.Append(",item_flag6")
			sql.Append(",item_flag7")
			sql.Append(",item_flag8")
			sql.Append(",item_flag9")
			sql.Append(",item_flag10")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")

			sql.Append(" VALUES (")
			' The key is written from the object itself rather than generated by this insert, so
			' Patient_cyrolix_id has to be set first, for example from GetNewID.
			sql.Append(Utility.ToSqlValue(biz.Patient_cyrolix_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag1))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag2))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag3))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag4))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag5))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag6))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag7))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag8))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag9))
			sql.Append(", " & Utility.ToSqlValue(biz.Item_flag10))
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
		''' Update a Patient_cyrolix.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Patient_cyrolix)
			' Like Insert, Update rejects an object that fails IsValid before touching the
			' database.
			If Not biz.IsValid Then
				Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			' Every column except the key is overwritten, including create_date and
			' create_user_id. The object must therefore carry the values loaded from the database,
			' or those fields are replaced with whatever it holds.
			Dim sql As New StringBuilder()
			sql.Append("UPDATE patient_cyrolix SET ")
			' AppendLine puts each assignment on its own line. The next assignment starts with a
			' comma, which gives the form patient_id = ..., then a newline, then , item_flag1 =
			' ... and so on.
			sql.AppendLine(String.Format("patient_id = {0}", _
										 Utility.ToSqlValue(biz.Patient_id)))
			sql.AppendLine(String.Format(", item_flag1 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag1)))
			sql.AppendLine(String.Format(", item_flag2 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag2)))
			sql.AppendLine(String.Format(", item_flag3 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag3)))
			sql.AppendLine(String.Format(", item_flag4 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag4)))
			sql.AppendLine(String.Format(", item_flag5 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag5)))
			sql.AppendLine(String.Format(", item_flag6 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag6)))
			sql.AppendLine(String.Format(", item_flag7 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag7)))
			sql.AppendLine(String.Format(", item_flag8 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag8)))
			sql.AppendLine(String.Format(", item_flag9 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag9)))
			sql.AppendLine(String.Format(", item_flag10 = {0}", _
										 Utility.ToSqlValue(biz.Item_flag10)))
			sql.AppendLine(String.Format(", base_id = {0}", _
										 Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", _
										 Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", _
										 Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", _
										 Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", _
										 Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", _
										 Utility.ToSqlValue(biz.Data_state)))
			' The row is chosen only by Patient_cyrolix_id, and data_state is not part of the
			' match, so rows marked Deleted can still be updated.
			sql.Append(String.Format(" WHERE patient_cyrolix_id = {0}", _
										 Utility.ToSqlValue(biz.Patient_cyrolix_id)))

			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Delete a Patient_cyrolix.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(patient_cyrolix_id As Integer)
			Dim sql As New StringBuilder()
			' This removes the row physically, whereas the readers only hide rows whose Data_state
			' is Deleted. Setting Data_state to Deleted through Update is the shown way to hide a
			' row while keeping it.
			sql.Append("DELETE FROM patient_cyrolix WHERE ")
			sql.Append(String.Format("patient_cyrolix_id = {0}", _
										 Utility.ToSqlValue(patient_cyrolix_id)))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Delete by where condition.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM patient_cyrolix")
			' The caller's condition is placed after WHERE exactly as given. No data_state filter
			' is added, so rows in any state that match are removed.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())

		End Sub

		Public Shared Function CountAll() As Integer
			' Counts the same rows GetAll would return, leaving out those marked Deleted.
			Return CountByWhere(String.Format("data_state <> {0}", _
											  Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function

		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			sql.Append("SELECT COUNT(*) FROM patient_cyrolix ")
			' With an empty filter the result is SELECT COUNT(*) FROM patient_cyrolix, which
			' counts every row, Deleted ones included.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' The scalar from the COUNT query is converted with CInt to produce the Integer
			' result.
			Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString()))
		End Function

		Public Shared Function GetNewID() As Integer
			Dim sql As New StringBuilder()
			' NEXTVAL advances the sequence on every call, so each call returns a new value even
			' if no insert follows. Values skipped this way are not reused.
			sql.Append("SELECT NEXTVAL('patient_cyrolix_patient_cyrolix_id_seq')")
			Return CInt(FENDAZA.Common.DataHandler.GetScalar(sql.ToString()))
		End Function

		''' <summary>
		''' Get Patient_cyrolix by patient id.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPatientId(patient_id As Integer) As Patient_cyrolix
			Dim sql As New StringBuilder()
			' The filter is built here and then run through GetByWhere, so mapping happens in one
			' place for this lookup.
			sql.Append(String.Format("patient_id = {0}", Utility.ToSqlValue(patient_id)))
			sql.Append(String.Format(" AND data_state <> '{0}'", _
									 Utility.ToSqlValue(Enums.DataState.Deleted)))

			' Several non-Deleted rows may share a patient_id. Without an ORDER BY, which of them
			' comes first is up to the database.
			Dim list As List(Of Patient_cyrolix) = GetByWhere(sql.ToString())
			If list.Count = 0 Then
				Return Nothing
			End If

			' Returns Nothing when no row matches, otherwise the first mapped row.
			Return list(0)
		End Function
	End Class
End Namespace
