' Gives Models.Existence three constructors: empty, one argument per field, or a copy from an
' ExistenceRow. Both filled constructors assign the same sixteen properties, mixing string codes
' and names with start and end dates. Unlike most of these wrappers, it has no base_id.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Existence
	Inherits Models.Existence

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal existence_id As Integer, _
				ByVal henkou_kbn As String, _
				ByVal master_code1 As String, _
				ByVal master_name1 As String, _
				ByVal check_code As String, _
				ByVal check_name As String, _
				ByVal other1 As String, _
				ByVal henkou_date As String, _
				ByVal haishi_date As String, _
				ByVal start_date As Date, _
				ByVal end_date As Date, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		' Me. is required because each parameter hides the property of the same name; Visual Basic
		' is case-insensitive.
		Me.Existence_id = existence_id
		Me.Henkou_kbn = henkou_kbn
		Me.Master_code1 = master_code1
		Me.Master_name1 = master_name1
		Me.Check_code = check_code
		Me.Check_name = check_name
		Me.Other1 = other1
		' Henkou_date and haishi_date are strings, while start_date and end_date are Date values.
		' The strings are stored as given without parsing, so their format is whatever the caller
		' or row supplies.
		Me.Henkou_date = henkou_date
		Me.Haishi_date = haishi_date
		Me.Start_date = start_date
		Me.End_date = end_date
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Skips InitializeClass. A Nothing row fails with NullReferenceException at the first access.
	''' </summary>
	Public Sub New(ByVal row As ExistenceRow)
        Me.Existence_id = row.Existence_id
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Master_code1 = row.Master_code1
        Me.Master_name1 = row.Master_name1
        Me.Check_code = row.Check_code
        Me.Check_name = row.Check_name
        Me.Other1 = row.Other1
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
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
