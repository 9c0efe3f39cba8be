Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Manager class for the Patient_drug_allergy business object
	''' </summary>
	Public NotInheritable Class Patient_drug_allergyManager

#Region "Retrieve Methods"
		''' <summary>
		''' Retrieves a Patient_drug_allergy object based on its primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(drug_allergy_id As Integer) As Patient_drug_allergy
			' Builds a single-row lookup that combines the key match with a data_state filter, so
			' a row whose state is Deleted is treated as absent. For example, asking for id 42
			' when row 42 exists but is marked Deleted returns Nothing, just as when no row 42
			' exists.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_drug_allergy WHERE ")
			sql.Append(String.Format("drug_allergy_id = {0}", Utility.ToSqlValue(drug_allergy_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			' A missing row is reported by returning Nothing rather than by throwing, so callers
			' must check the result before using it.
			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				' Only the first row is read, because the key condition is expected to match at
				' most one row.
				Dim dr As DataRow = dt.Rows(0)
				Dim biz As New Patient_drug_allergy()
				' Each column below is read by name. DataTable column lookup ignores case, so
				' these mixed-case names find the lower-case columns written by Insert and Update.
				' The same ten-column mapping is repeated in GetByWhere and GetTableByWhere, so a
				' column added here must be added in all three.
				biz.Drug_allergy_id = Utility.NullToZero(dr("Drug_allergy_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Drug_code = Utility.NullToString(dr("Drug_code"))
				biz.Input_date = Utility.NullToDate(dr("Input_date"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				' The stored integer is cast to the DataState enum so that later comparisons
				' against DataState.Deleted work on the typed value.
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				Return biz
			End If

		End Function

		''' <summary>
		''' Loads a collection of Patient_drug_allergy objects from the database.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Patient_drug_allergy)
			' Delegates to GetByWhere with the same not-Deleted filter that GetByPrimaryKey
			' applies, so both hide soft-deleted rows.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Loads a collection of Patient_drug_allergy objects from the database.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Patient_drug_allergy)
			' Unlike GetAll, this method adds no data_state condition of its own. A caller's
			' clause must include one to hide Deleted rows, and an empty string returns every row
			' in the table, deleted or not. Passing Nothing fails at the Length check.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_drug_allergy")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The clause text is appended verbatim after WHERE, so it must be valid SQL for
				' this table.
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			Dim biz As Patient_drug_allergy
			Dim boList As New List(Of Patient_drug_allergy)()
			' One business object is created for each result row; an empty result gives an empty
			' list, never Nothing.
			For Each dr As DataRow In dt.Rows
				biz = New Patient_drug_allergy()
				biz.Drug_allergy_id = Utility.NullToZero(dr("Drug_allergy_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Drug_code = Utility.NullToString(dr("Drug_code"))
				biz.Input_date = Utility.NullToDate(dr("Input_date"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				boList.Add(biz)
			Next

			Return boList
		End Function

		''' <summary>
		''' Gets a Patient_drug_allergy strongly typed Patient_drug_allergyTable object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Patient_drug_allergyTable
			' Uses the same not-Deleted filter as GetAll, but the rows go into the strongly typed
			' table instead of a list.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets a Patient_drug_allergy strongly typed DataTable object filtered by a sql where clause.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Patient_drug_allergyTable
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_drug_allergy")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim table As New Patient_drug_allergyTable()
			Dim newRow As Patient_drug_allergyRow
			' Each row is filled with the same conversions as GetByWhere before being added, so
			' the two methods return the same data in different shapes.
			For Each dr As DataRow In dt.Rows
				newRow = table.NewPatient_drug_allergyRow()
				newRow.Drug_allergy_id = Utility.NullToZero(dr("Drug_allergy_id"))
				newRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
				newRow.Drug_code = Utility.NullToString(dr("Drug_code"))
				newRow.Input_date = Utility.NullToDate(dr("Input_date"))
				newRow.Base_id = Utility.NullToZero(dr("Base_id"))
				newRow.Create_date = Utility.NullToDate(dr("Create_date"))
				newRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				newRow.Update_date = Utility.NullToDate(dr("Update_date"))
				newRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				newRow.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)

				table.AddPatient_drug_allergyRow(newRow)
			Next

			Return table
		End Function
#End Region

#Region "Persistance Methods"
		''' <summary>
		''' Inserts a record into the database based on the values from a Patient_drug_allergy object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Patient_drug_allergy)
			' Validation runs before any SQL is built. An invalid object raises
			' InvalidBusinessObjectException carrying its broken-rule list, and nothing reaches
			' the database.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO patient_drug_allergy (")
			' The key column is written explicitly, so Drug_allergy_id must already hold a fresh
			' value, typically from GetNewID, before Insert is called.
			sql.Append("drug_allergy_id")
			sql.Append(",patient_id")
			sql.Append(",drug_code")
			sql.Append(",input_date")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
			' Values are listed in the same order as the column names above; reordering one list
			' without the other would store values in the wrong columns.
			sql.Append(Utility.ToSqlValue(biz.Drug_allergy_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
			sql.Append(", " & Utility.ToSqlValue(biz.Drug_code))
			sql.Append(", " & Utility.ToSqlValue(biz.Input_date))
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
		''' Updates a record in the database based on the values of a Patient_drug_allergy object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Patient_drug_allergy)
			' The same validation gate as Insert applies, so an invalid object never produces an
			' UPDATE.
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			' create the sql
			Dim sql As New StringBuilder()
			sql.Append("UPDATE patient_drug_allergy SET ")
			' AppendLine puts each assignment on its own line, and SQL treats the line breaks as
			' plain whitespace. Every non-key column is overwritten, including create_date and
			' create_user_id, so the object should come from a prior load to keep those values.
			sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			sql.AppendLine(String.Format(", drug_code = {0}", Utility.ToSqlValue(biz.Drug_code)))
			sql.AppendLine(String.Format(", input_date = {0}", Utility.ToSqlValue(biz.Input_date)))
			sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The key appears only in the WHERE clause, so Update can never change
			' drug_allergy_id; if no row has that key, nothing changes.
			sql.Append(String.Format(" WHERE drug_allergy_id = {0}", Utility.ToSqlValue(biz.Drug_allergy_id)))

			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes a record from the database by its primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(drug_allergy_id As Integer)
			' This removes the row physically, whereas the retrieval methods only hide rows whose
			' data_state is Deleted. A soft delete is done by setting Data_state and calling
			' Update.
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM patient_drug_allergy WHERE ")
			sql.Append(String.Format("drug_allergy_id = {0}", Utility.ToSqlValue(drug_allergy_id)))

			DataHandler.Delete(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes a record from the database by a where clause.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM patient_drug_allergy")
			' Unlike the retrieval and count methods, this does not special-case an empty clause:
			' WHERE is always emitted, followed by the caller's text.
			sql.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(sql.ToString())
		End Sub
#End Region

#Region "Count Methods"
		''' <summary>
		''' Gets a count of all Patient_drug_allergy objects from the database.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Counts with the same not-Deleted filter as GetAll, so at a given moment CountAll
			' agrees with the number of items GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets a count of Patient_drug_allergy objects from the database using a filter.
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			' As in GetByWhere, an empty clause counts every row, Deleted ones included.
			sql.Append("SELECT COUNT(*) FROM patient_drug_allergy ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' The COUNT(*) scalar is converted with CInt, which throws OverflowException above
			' Integer.MaxValue.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function
#End Region

		''' <summary>
		''' Obtains the next ID for Patient_drug_allergy from the database in cases where the
		''' key is not automatically generated.
		''' </summary>
		Public Shared Function GetNewID() As Integer

			Dim sql As New StringBuilder()
			' NEXTVAL advances the PostgreSQL sequence on every call, so each call returns a new
			' value even if the matching Insert never runs. Skipped values are not handed out
			' again.
			sql.Append("SELECT NEXTVAL('patient_drug_allergy_drug_allergy_id_seq')")

			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

	End Class
End Namespace
