' Gives Models.Facilities_standard three constructors: empty, one argument per field, or a copy
' from a Facilities_standardRow. Unlike most of these wrappers, it carries no base_id, only a
' code, a name, audit fields and data_state.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Facilities_standard
	Inherits Models.Facilities_standard

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal facilities_standard_code As Integer, _
				ByVal facilities_standard_name As String, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' The code is an Integer and is stored as passed, with no range check.
		Me.Facilities_standard_code = facilities_standard_code
		Me.Facilities_standard_name = facilities_standard_name
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the seven row properties. A Nothing row throws NullReferenceException at the first
	''' access.
	''' </summary>
	Public Sub New(ByVal row As Facilities_standardRow)
        Me.Facilities_standard_code = row.Facilities_standard_code
        Me.Facilities_standard_name = row.Facilities_standard_name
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
