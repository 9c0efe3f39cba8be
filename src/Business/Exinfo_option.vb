' Gives Models.Exinfo_option three constructors: empty, one argument per field, or a copy from an
' Exinfo_optionRow. Both filled constructors assign the same eleven properties in the same order,
' so a new model field has to be added to each of them.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Exinfo_option
	Inherits Models.Exinfo_option

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal option_id As Integer, _
				ByVal item_id As Integer, _
				ByVal caption As String, _
				ByVal expire_date As Date, _
				ByVal seq As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Option_id = option_id
		' Item_id is stored as passed. Nothing here checks that a matching Exinfo_item exists.
		Me.Item_id = item_id
		Me.Caption = caption
		Me.Expire_date = expire_date
		Me.Seq = seq
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Does not call InitializeClass. The base parameterless constructor runs implicitly before the
	''' copy.
	''' </summary>
	Public Sub New(ByVal row As Exinfo_optionRow)
        Me.Option_id = row.Option_id
        Me.Item_id = row.Item_id
        Me.Caption = row.Caption
        Me.Expire_date = row.Expire_date
        Me.Seq = row.Seq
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
