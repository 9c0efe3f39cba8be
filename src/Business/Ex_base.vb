' Gives Models.Ex_base three constructors: empty, one argument per field, and a
' property-by-property copy from an Ex_baseRow. The two filled constructors set the same nine
' properties, data_state included, and do no validation.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Ex_base
	Inherits Models.Ex_base

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal ex_base_id As Integer, _
				ByVal ex_area_id As Integer, _
				ByVal ex_base_name As String, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' Me. is required because each parameter hides the like-named property in case-insensitive
		' Visual Basic.
		Me.Ex_base_id = ex_base_id
		Me.Ex_area_id = ex_area_id
		Me.Ex_base_name = ex_base_name
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Skips InitializeClass. The base parameterless constructor runs implicitly before the copy.
	''' </summary>
	Public Sub New(ByVal row As Ex_baseRow)
        Me.Ex_base_id = row.Ex_base_id
        Me.Ex_area_id = row.Ex_area_id
        Me.Ex_base_name = row.Ex_base_name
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
