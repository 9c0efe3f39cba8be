' Gives Models.Exclusion_control three constructors: empty, one argument per field, and a copy
' from an Exclusion_controlRow. Both filled constructors assign the same nine properties in the
' same order, so a new field must be added to each.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Exclusion_control
	Inherits Models.Exclusion_control

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal exclusion_control_id As Integer, _
				ByVal exclusion_data_kbn As ExclusionDataKbn, _
				ByVal exclusion_data_id As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' Exclusion_data_kbn arrives as an ExclusionDataKbn enum value. Under Option Strict On, a
		' plain Integer cannot be passed here without an explicit conversion.
		Me.Exclusion_control_id = exclusion_control_id
		Me.Exclusion_data_kbn = exclusion_data_kbn
		Me.Exclusion_data_id = exclusion_data_id
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the row property by property. A Nothing row throws NullReferenceException at the
	''' first access.
	''' </summary>
	Public Sub New(ByVal row As Exclusion_controlRow)
        Me.Exclusion_control_id = row.Exclusion_control_id
        Me.Exclusion_data_kbn = row.Exclusion_data_kbn
        Me.Exclusion_data_id = row.Exclusion_data_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
#End Region

End Class
End Namespace
