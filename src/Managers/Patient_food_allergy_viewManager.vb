Imports System.Text
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Managers
	''' <summary>
	''' Manager class for the Patient_food_allergy_view business object
	''' </summary>
	Public NotInheritable Class Patient_food_allergy_viewManager

#Region "Retrieve Methods"
		''' <summary>
		''' Retrieves a Patient_food_allergy_view object based on its primary key.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByPrimaryKey(food_allergy_id As Integer) As Patient_food_allergy_view
			' Reads from patient_food_allergy_view, and this manager offers only retrieval and
			' count methods, with no insert, update or delete. A row whose data_state is Deleted
			' is filtered out, so asking for its id returns Nothing.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_food_allergy_view WHERE ")
			sql.Append(String.Format("food_allergy_id = {0}", Utility.ToSqlValue(food_allergy_id)))
			sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			' An empty result returns Nothing rather than throwing.
			If dt.Rows.Count = 0 Then
				Return Nothing
			Else
				' Only the first row is used, because the key is expected to match at most one row
				' of the view.
				Dim dr As DataRow = dt.Rows(0)
				Dim biz As New Patient_food_allergy_view()
				biz.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Food_code = Utility.NullToString(dr("Food_code"))
				' FoodName is read in addition to Food_code, so the view must expose this column,
				' or the lookup by name throws here. The same eleven-column mapping appears in
				' GetByWhere and GetTableByWhere and must be kept in step.
				biz.FoodName = Utility.NullToString(dr("FoodName"))
				biz.Input_date = Utility.NullToDate(dr("Input_date"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))

				Return biz
			End If

		End Function

		''' <summary>
		''' Loads a collection of Patient_food_allergy_view objects from the database.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetAll() As List(Of Patient_food_allergy_view)
			' Applies the not-Deleted filter here, because GetByWhere adds none of its own.
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Loads a collection of Patient_food_allergy_view objects from the database.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetByWhere(whereSQL As String) As List(Of Patient_food_allergy_view)
			' An empty clause selects every row of the view, including Deleted ones, and Nothing
			' fails at the Length check. Any non-empty text is placed verbatim after WHERE.
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_food_allergy_view")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

			Dim biz As Patient_food_allergy_view
			Dim boList As New List(Of Patient_food_allergy_view)()
			' One object is built for each row; no rows yields an empty list, never Nothing.
			For Each dr As DataRow In dt.Rows
				biz = New Patient_food_allergy_view()
				biz.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
				biz.Patient_id = Utility.NullToZero(dr("Patient_id"))
				biz.Food_code = Utility.NullToString(dr("Food_code"))
				biz.FoodName = Utility.NullToString(dr("FoodName"))
				biz.Input_date = Utility.NullToDate(dr("Input_date"))
				biz.Base_id = Utility.NullToZero(dr("Base_id"))
				biz.Create_date = Utility.NullToDate(dr("Create_date"))
				biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				biz.Update_date = Utility.NullToDate(dr("Update_date"))
				biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				biz.Data_state = Utility.NullToZero(dr("Data_state"))

				boList.Add(biz)
			Next

			Return boList
		End Function

		''' <summary>
		''' Gets a Patient_food_allergy_view strongly typed Patient_food_allergy_viewTable object.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTable() As Patient_food_allergy_viewTable
			' Uses the same filter as GetAll, with the results placed in the strongly typed table.
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets a Patient_food_allergy_view strongly typed DataTable object filtered by a sql where clause.
		''' </summary>
		<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
		Public Shared Function GetTableByWhere(whereSQL As String) As Patient_food_allergy_viewTable
			Dim sql As New StringBuilder()
			sql.Append("SELECT * FROM patient_food_allergy_view")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
			Dim table As New Patient_food_allergy_viewTable()
			Dim newRow As Patient_food_allergy_viewRow
			' Rows are filled with the same conversions as GetByWhere before being added to the
			' table.
			For Each dr As DataRow In dt.Rows
				newRow = table.NewPatient_food_allergy_viewRow()
				newRow.Food_allergy_id = Utility.NullToZero(dr("Food_allergy_id"))
				newRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
				newRow.Food_code = Utility.NullToString(dr("Food_code"))
				newRow.FoodName = Utility.NullToString(dr("FoodName"))
				newRow.Input_date = Utility.NullToDate(dr("Input_date"))
				newRow.Base_id = Utility.NullToZero(dr("Base_id"))
				newRow.Create_date = Utility.NullToDate(dr("Create_date"))
				newRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
				newRow.Update_date = Utility.NullToDate(dr("Update_date"))
				newRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
				newRow.Data_state = Utility.NullToZero(dr("Data_state"))

				table.AddPatient_food_allergy_viewRow(newRow)
			Next

			Return table
		End Function
#End Region

#Region "Count Methods"
		''' <summary>
		''' Gets a count of all Patient_food_allergy_view objects from the database.
		''' </summary>
		Public Shared Function CountAll() As Integer
			' Uses the same not-Deleted filter as GetAll, so the count agrees with the list GetAll
			' returns at the same moment.
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

		''' <summary>
		''' Gets a count of Patient_food_allergy_view objects from the database using a filter.
		''' </summary>
		Public Shared Function CountByWhere(whereSQL As String) As Integer
			Dim sql As New StringBuilder()
			' An empty clause counts all rows in the view, Deleted ones included.
			sql.Append("SELECT COUNT(*) FROM patient_food_allergy_view ")
			If whereSQL.Length > 0 Then
				sql.Append(" WHERE ")
				sql.Append(whereSQL)
			End If

			' CInt converts the COUNT(*) scalar and throws OverflowException if it exceeds
			' Integer.MaxValue.
			Return CInt(DataHandler.GetScalar(sql.ToString()))
		End Function
#End Region

	End Class
End Namespace
