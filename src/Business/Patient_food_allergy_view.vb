' Builds business objects for a patient's food allergy view rows in three ways: empty, from 11
' explicit values, or copied column by column from a schema row. The explicit-value constructor
' takes data_state as a plain Integer rather than the DataState enum that the table classes in
' this document use.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_patient_food_allergy_view のビジネスオブジェクト
    ''' </summary>
    ''' <remarks>
    ''' 参照のみ
    ''' </remarks>
	Public Class Patient_food_allergy_view
		Inherits FENDAZA.Models.Patient_food_allergy_view
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		Public Sub New( _
			ByVal food_allergy_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal food_code As String, _
			ByVal FoodName As String, _
			ByVal input_date As Date, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As Integer _
		)
			Call MyBase.New()
			
			Me.Food_allergy_id = food_allergy_id
			Me.Patient_id = patient_id
			Me.Food_code = food_code
			' The parameter FoodName and the property FoodName are the same identifier to VB,
			' which ignores case, so only the Me. qualifier selects the property.
			Me.FoodName = FoodName
			Me.Input_date = input_date
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			' data_state arrives as an Integer, so this constructor does no enum conversion and
			' callers pass the numeric value directly.
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_food_allergy_viewRow)
			Call MyBase.New()
						
			Me.Food_allergy_id = row.Food_allergy_id
			Me.Patient_id = row.Patient_id
			Me.Food_code = row.Food_code
			Me.FoodName = row.FoodName
			Me.Input_date = row.Input_date
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
