' Gives Models.Facilities_standard_master three constructors: empty, one argument per field, or a
' copy from a Facilities_standard_masterRow. Both filled constructors set the same nine
' properties, including a kind code, a name and a Boolean flag.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Facilities_standard_master
	Inherits Models.Facilities_standard_master

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal shisetu_kind As Integer, _
				ByVal shisetu_name As String, _
				ByVal flag As Boolean, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Shisetu_kind = shisetu_kind
		Me.Shisetu_name = shisetu_name
		' Flag is stored as given. Its meaning is not interpreted anywhere in this class.
		Me.Flag = flag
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
	Public Sub New(ByVal row As Facilities_standard_masterRow)
        Me.Shisetu_kind = row.Shisetu_kind
        Me.Shisetu_name = row.Shisetu_name
        Me.Flag = row.Flag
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
