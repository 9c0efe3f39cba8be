' Wraps the cyrolix model as a business object that can be built three ways: empty, from an
' explicit value for every column, or copied from a schema row. Every constructor runs the base
' model constructor first. The two value-taking constructors then set the same 18 properties in
' the same order, so a column added here has to go into both lists. Only the parameterless path
' runs InitializeClass.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_cyrolixテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_cyrolix
		Inherits FENDAZA.Models.Patient_cyrolix
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		Public Sub New( _
			ByVal patient_cyrolix_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal item_flag1 As Boolean, _
			ByVal item_flag2 As Boolean, _
			ByVal item_flag3 As Boolean, _
			ByVal item_flag4 As Boolean, _
			ByVal item_flag5 As Boolean, _
			ByVal item_flag6 As Boolean, _
			ByVal item_flag7 As Boolean, _
			ByVal item_flag8 As Boolean, _
			ByVal item_flag9 As Boolean, _
			ByVal item_flag10 As Boolean, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			' Me. is required because VB names are case-insensitive: patient_cyrolix_id and
			' Patient_cyrolix_id are one identifier, and the bare name means the parameter.
			' Without Me. this line would assign the parameter to itself and leave the property
			' untouched.
			Me.Patient_cyrolix_id = patient_cyrolix_id
			Me.Patient_id = patient_id
			' The ten flags are matched by position: item_flag1 is argument 3 and item_flag10 is
			' argument 12. Two swapped Boolean arguments at a call site compile without any
			' warning.
			Me.Item_flag1 = item_flag1
			Me.Item_flag2 = item_flag2
			Me.Item_flag3 = item_flag3
			Me.Item_flag4 = item_flag4
			Me.Item_flag5 = item_flag5
			Me.Item_flag6 = item_flag6
			Me.Item_flag7 = item_flag7
			Me.Item_flag8 = item_flag8
			Me.Item_flag9 = item_flag9
			Me.Item_flag10 = item_flag10
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_cyrolixRow)
			Call MyBase.New()
						
			' A Nothing row fails here with a NullReferenceException, after the base constructor
			' has already run.
			Me.Patient_cyrolix_id = row.Patient_cyrolix_id
			Me.Patient_id = row.Patient_id
			Me.Item_flag1 = row.Item_flag1
			Me.Item_flag2 = row.Item_flag2
			Me.Item_flag3 = row.Item_flag3
			Me.Item_flag4 = row.Item_flag4
			Me.Item_flag5 = row.Item_flag5
			Me.Item_flag6 = row.Item_flag6
			Me.Item_flag7 = row.Item_flag7
			Me.Item_flag8 = row.Item_flag8
			Me.Item_flag9 = row.Item_flag9
			Me.Item_flag10 = row.Item_flag10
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
