' Gives Models.Exinfo_item three constructors: empty, one argument per field, or a copy from an
' Exinfo_itemRow. Both filled constructors set the same twelve properties, including caption, item
' type, expiry, seq and height. Values are stored as given, with no range or format checks.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Exinfo_item
	Inherits Models.Exinfo_item

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal item_id As Integer, _
				ByVal caption As String, _
				ByVal itemtype As ItemTypeEnum, _
				ByVal expire_date As Date, _
				ByVal seq As Integer, _
                    ByVal Height As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Item_id = item_id
		Me.Caption = caption
		' Itemtype is typed as ItemTypeEnum, so Option Strict On rejects an untyped Integer here
		' unless it is converted explicitly.
		Me.Itemtype = itemtype
		Me.Expire_date = expire_date
		Me.Seq = seq
		' The parameter is spelled Height with a capital letter, but Visual Basic ignores case.
		' The right side is therefore still the parameter, and Me. is what reaches the property.
		Me.Height = Height
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the twelve row properties. A Nothing row throws NullReferenceException at the first
	''' access.
	''' </summary>
	Public Sub New(ByVal row As Exinfo_itemRow)
        Me.Item_id = row.Item_id
        Me.Caption = row.Caption
        Me.Itemtype = row.Itemtype
        Me.Expire_date = row.Expire_date
        Me.Seq = row.Seq
        Me.Height = row.Height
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
