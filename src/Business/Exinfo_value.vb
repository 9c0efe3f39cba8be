' Gives Models.Exinfo_value three constructors: empty, one argument per field, or a copy from an
' Exinfo_valueRow. Both filled constructors set the same twelve properties, tying an item id,
' option id, checked value and free text to a patient id.
Option Explicit On
Option Strict On

Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Exinfo_value
	Inherits Models.Exinfo_value

#Region "Constructor"
	Public Sub New()
		Call MyBase.New()
		Call InitializeClass()
	End Sub

	Public Sub New(ByVal value_id As Integer, _
				ByVal item_id As Integer, _
				ByVal option_id As Integer, _
				ByVal checked As Integer, _
				ByVal text_value As String, _
				ByVal patient_id As Integer, _
				ByVal base_id As Integer, _
				ByVal create_date As Date, _
				ByVal create_user_id As Integer, _
				ByVal update_date As Date, _
				ByVal update_user_id As Integer, _
				ByVal data_state As DataState)

		Me.Value_id = value_id
		Me.Item_id = item_id
		Me.Option_id = option_id
		' Checked is passed as an Integer, not a Boolean, and stored unchanged, so any integer
		' value is accepted here.
		Me.Checked = checked
		Me.Text_value = text_value
		Me.Patient_id = patient_id
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
    End Sub

	''' <summary>
	''' Copies the row property by property. Under Option Strict On, each assignment compiles only
	''' if the row property's type widens to the model property's type.
	''' </summary>
	Public Sub New(ByVal row As Exinfo_valueRow)
        Me.Value_id = row.Value_id
        Me.Item_id = row.Item_id
        Me.Option_id = row.Option_id
        Me.Checked = row.Checked
        Me.Text_value = row.Text_value
        Me.Patient_id = row.Patient_id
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
