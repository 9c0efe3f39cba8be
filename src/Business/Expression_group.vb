' Gives Models.Expression_group three constructors: empty, one argument per field, or a copy from
' an Expression_groupRow. ToString returns the group name. The group_id here is the same kind of
' value that Expression stores to point at its group.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Expression_group
	Inherits Models.Expression_group

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal group_id As Integer, _
				ByVal group_name As String, _
				ByVal seq As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Group_id = group_id
		Me.Group_name = group_name
		Me.Seq = seq
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the nine row properties. A Nothing row throws NullReferenceException at the first
	''' access.
	''' </summary>
	Public Sub New(ByVal row As Expression_groupRow)
        Me.Group_id = row.Group_id
        Me.Group_name = row.Group_name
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
    ''' <summary>
    ''' MyBase reads the inherited Group_name directly, bypassing any override a subclass might add.
    ''' Controls that call ToString display the group name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MyBase.Group_name
    End Function


End Class
End Namespace
