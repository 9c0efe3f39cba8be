' Gives Models.Image_comp three constructors: empty, one argument per field, or a copy from an
' Image_compRow. Both filled constructors set the same eleven properties, including a title,
' patient id, and column and row counts.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Image_comp
	Inherits Models.Image_comp

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal image_comp_id As Integer, _
				ByVal title As String, _
				ByVal patient_id As Integer, _
				ByVal cols As Integer, _
				ByVal rows As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Image_comp_id = image_comp_id
		Me.Title = title
		Me.Patient_id = patient_id
		' Cols and rows are stored as passed, so zero or negative values are accepted here.
		Me.Cols = cols
		Me.Rows = rows
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the row property by property, skipping InitializeClass. Under Option Strict On, each
	''' line compiles only if the row property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As Image_compRow)
        Me.Image_comp_id = row.Image_comp_id
        Me.Title = row.Title
        Me.Patient_id = row.Patient_id
        Me.Cols = row.Cols
        Me.Rows = row.Rows
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
#End Region


End Class
End Namespace
