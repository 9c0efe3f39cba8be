' Gives Models.Facilities_standard_user three constructors: empty, one argument per field, or a
' copy from a Facilities_standard_userRow. Both filled constructors assign the same eight
' properties in the same order, so a field added to the model must be added to each.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Facilities_standard_user
	Inherits Models.Facilities_standard_user

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal facilities_standard_user_code As Integer, _
				ByVal facilities_standard_user_name As String, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' Me. is required because each parameter hides the like-named property in case-insensitive
		' Visual Basic.
		Me.Facilities_standard_user_code = facilities_standard_user_code
		Me.Facilities_standard_user_name = facilities_standard_user_name
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the row property by property. Under Option Strict On, each line compiles only if the
	''' row property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As Facilities_standard_userRow)
        Me.Facilities_standard_user_code = row.Facilities_standard_user_code
        Me.Facilities_standard_user_name = row.Facilities_standard_user_name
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
