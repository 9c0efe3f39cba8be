Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema


Namespace Managers

	''' <summary>
	''' Reads and writes rows of the PatientFoodAllergy table by building SQL text, passing it to
	''' DataHandler, and copying each result row field by field into either a PatientFoodAllergy
	''' object or a typed PatientFoodAllergyRow. Every member is Shared and keeps no state, so calls
	''' can come in any order, except that Insert writes whatever food_allergy_id the caller
	''' supplies, so a new record needs an id first, for instance from GetNewID. GetByPrimaryKey,
	''' GetAll, GetTable and CountAll skip rows whose data_state is Deleted, while the methods that
	''' take a filter apply only the filter they are given. Delete and DeleteByWhere remove rows
	''' outright instead of changing data_state.
	''' </summary>
	Public NotInheritable Class PatientFoodAllergyManager

		''' <summary>
		''' Instances carry nothing, because every member is Shared.
		''' </summary>
		Public Sub New()
		End Sub
	
		
#Region " SimpleTable "
		
        ''' <summary>
        ''' Returns an PatientFoodAllergy object from the database based on its primary key.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetByPrimaryKey(food_allergy_id As Integer) As PatientFoodAllergy
			Dim sql As New StringBuilder
			sql.Append("SELECT * FROM PatientFoodAllergy WHERE ")
			sql.Append(String.Format("food_allergy_id = {0}", _
				Utility.ToSqlValue(food_allergy_id)))
			' The primary key alone is not enough: a row whose data_state is Deleted is treated as
			' absent. For example, id 5 stored with the Deleted state makes this method return
			' Nothing.
			sql.Append(String.Format(" AND data_state <> {0}", _
				Utility.ToSqlValue(Enums.DataState.Deleted)))
			
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			' When nothing is found, the result is Nothing rather than an exception, so callers
			' must test for it.
			If table.Rows.Count = 0 Then
				Return Nothing
			End If

			Dim row As DataRow = table.Rows(0)
			
			' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere, and
			' the column list is repeated in Insert and Update. A column change must be made in
			' all five places.
			Dim c As PatientFoodAllergy = New PatientFoodAllergy()
            c.Food_allergy_id = Utility.NullToZero(row("Food_allergy_id"))
            c.Patient_id = Utility.NullToZero(row("Patient_id"))
            c.Food_code = Utility.NullToString(row("Food_code"))
            c.Input_date = Utility.NullToDate(row("Input_date"))
            c.Base_id = Utility.NullToZero(row("Base_id"))
            c.Create_date = Utility.NullToDate(row("Create_date"))
            c.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            c.Update_date = Utility.NullToDate(row("Update_date"))
            c.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' A null data_state becomes 0 and is then cast to the enum, so missing states surface
            ' as the enum member with value 0, if one exists.
            c.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
            Return c
		End Function

		''' <summary>
		''' Returns all PatientFoodAllergy objects in the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select)> _
		Public Shared Function GetAll() As List(Of PatientFoodAllergy)
			' This method just delegates to GetByWhere, adding the filter that hides Deleted rows.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' Returns PatientFoodAllergy objects based on custom filter
		''' </summary>
		''' <param name="whereSQL">whereSQL</param>
		<DataObjectMethod(DataObjectMethodType.Select)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of PatientFoodAllergy)
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM PatientFoodAllergy")
			' An empty filter selects every row, including Deleted ones. Nothing for whereSQL
			' fails here on the Length call before any query is sent.
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				' The filter text is appended as written, so it must be a complete SQL condition
				' using the table's column names.
				sql.Append(whereSQL)
			End If
			
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
			' The list is built in the order the rows come back. Since no ORDER BY is added, that
			' order is whatever the database returns.
			Dim c As List(Of PatientFoodAllergy) = New List(Of PatientFoodAllergy)()
			
			For Each row As DataRow In table.Rows
				Dim r As PatientFoodAllergy = New PatientFoodAllergy()
				r.Food_allergy_id = Utility.NullToZero(row("Food_allergy_id"))
				r.Patient_id = Utility.NullToZero(row("Patient_id"))
				r.Food_code = Utility.NullToString(row("Food_code"))
				r.Input_date = Utility.NullToDate(row("Input_date"))
				r.Base_id = Utility.NullToZero(row("Base_id"))
				r.Create_date = Utility.NullToDate(row("Create_date"))
				r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
				r.Update_date = Utility.NullToDate(row("Update_date"))
				r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
				r.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
				c.Add(r)
			Next

			Return c
		End Function
		
		''' <summary>
		''' Returns a PatientFoodAllergyTable object with all rows in the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetTable() As PatientFoodAllergyTable
			' This is the table-shaped counterpart of GetAll, with the same Deleted filter.
			Return PatientFoodAllergyManager.GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' Returns an PatientFoodAllergyTable object based on custom filter
		''' </summary>
		''' <param name="whereSQL">whereSQL</param>
		<DataObjectMethod(DataObjectMethodType.Select)> _
        Public Shared Function GetTableByWhere(whereSQL As String) As PatientFoodAllergyTable
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM PatientFoodAllergy")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			Dim table As DataTable = DataHandler.GetDataTable(sql.ToString())
            Dim c As PatientFoodAllergyTable = New PatientFoodAllergyTable()
			
			For Each row As DataRow In table.Rows
                ' Each row is created from the typed table and then added to it, so the returned
                ' table holds only the rows read here.
                Dim r As PatientFoodAllergyRow = c.NewPatientFoodAllergyRow()
                r.Food_allergy_id = Utility.NullToZero(row("Food_allergy_id"))
                r.Patient_id = Utility.NullToZero(row("Patient_id"))
                r.Food_code = Utility.NullToString(row("Food_code"))
                r.Input_date = Utility.NullToDate(row("Input_date"))
                r.Base_id = Utility.NullToZero(row("Base_id"))
                r.Create_date = Utility.NullToDate(row("Create_date"))
                r.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                r.Update_date = Utility.NullToDate(row("Update_date"))
                r.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                r.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                c.AddPatientFoodAllergyRow(r)
			Next

			Return c
		End Function

		''' <summary>
		''' Adds the PatientFoodAllergy to the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(biz As FENDAZA.Models.PatientFoodAllergy)
            ' Validation runs before any SQL is built, so an invalid object never reaches the
            ' database and the exception carries its broken-rule text.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

			Dim sql As New StringBuilder()
			sql.Append("INSERT INTO PatientFoodAllergy (")
			' The column names here must stay in the same order as the values appended below,
			' because the statement lists no pairs.
			sql.Append("food_allergy_id")
			sql.Append(",patient_id")
			sql.Append(",food_code")
			sql.Append(",input_date")
			sql.Append(",base_id")
			sql.Append(",create_date")
			sql.Append(",create_user_id")
			sql.Append(",update_date")
			sql.Append(",update_user_id")
			sql.Append(",data_state")
			sql.Append(")")
			sql.Append(" VALUES (")
            ' The id is written as supplied rather than generated by the insert, so it has to be
            ' set beforehand, for example from GetNewID.
            sql.Append(Utility.ToSqlValue(biz.Food_allergy_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Food_code))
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
		''' Updates the existing PatientFoodAllergy in the database.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(biz As FENDAZA.Models.PatientFoodAllergy)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

			Dim sql As New StringBuilder()

			sql.Append("UPDATE PatientFoodAllergy SET ")
            ' AppendLine puts a line break after each assignment, which SQL treats as whitespace.
            ' The leading commas keep the list valid.
            sql.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sql.AppendLine(String.Format(", food_code = {0}", Utility.ToSqlValue(biz.Food_code)))
            sql.AppendLine(String.Format(", input_date = {0}", Utility.ToSqlValue(biz.Input_date)))
            sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            ' Every column is overwritten, including create_date and create_user_id, so the object
            ' passed in must carry their current values or they will be replaced.
            sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched by food_allergy_id, which is itself never changed by an update.
            sql.Append(String.Format(" WHERE food_allergy_id = {0}", Utility.ToSqlValue(biz.Food_allergy_id)))
			
			DataHandler.Update(sql.ToString())
		End Sub

		''' <summary>
		''' Deletes a record from the PatientFoodAllergy table by its
		''' primary key.
		''' </summary>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(food_allergy_id As Integer)
			Dim sql As New StringBuilder()
			' This removes the row physically, regardless of its data_state, rather than marking
			' it Deleted.
			sql.Append("DELETE FROM PatientFoodAllergy WHERE ")
			sql.Append(String.Format("food_allergy_id = {0}", Utility.ToSqlValue(food_allergy_id)))
			
			DataHandler.Delete(sql.ToString())
		End Sub
		
		''' <summary>
		''' Deletes records from the PatientFoodAllergy table by a custom filter
		''' </summary>
		''' <param name="whereSQL">whereSQL</param>
		<DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(whereSQL As String)
			Dim sql As New StringBuilder()
			sql.Append("DELETE FROM PatientFoodAllergy")
			' Unlike the select and count methods, WHERE is always appended here, so the filter
			' must be a non-empty condition.
			sql.Append(String.Format(" WHERE {0}", whereSQL))
			
			DataHandler.Delete(sql.ToString())
		End Sub
#End Region
		
#Region " Custom Methods "
		
        ''' <summary>
        ''' Returns number of rows in the database.
        ''' </summary>
        Public Shared Function CountAll() As Integer
			' The count uses the same Deleted exclusion as GetAll, so CountAll matches the number
			' of items GetAll returns.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
		End Function
		
		''' <summary>
		''' Returns number of rows in the database based on custom filter
		''' </summary>
		''' <param name="whereSQL">whereSQL</param>
        Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			' The trailing space plus the leading space of " WHERE " gives a doubled space, which
			' SQL ignores.
			sql.Append("SELECT COUNT(*) FROM PatientFoodAllergy ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If
			
			' The scalar is converted with CInt, so a count too large for Integer would fail at
			' this point.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function

		Public Shared Function GetNewID() As Integer
            Dim sql As New StringBuilder
            ' This takes the next value from the table's id sequence. Each call consumes a number
            ' even if no insert follows, so ids may have gaps.
            sql.Append("SELECT NEXTVAL('PatientFoodAllergy_food_allergy_id_seq')")
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function
#End Region
	
	End Class
	
End Namespace
