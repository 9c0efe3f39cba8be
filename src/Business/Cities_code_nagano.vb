' Wraps the Cities_code_nagano model, a lookup record that holds a string city code and city name
' under its own id, plus base and audit fields. It can be built empty, from nine values, or from a
' schema row, and the two filled constructors assign identical properties.
Namespace Business

Public Class Cities_code_nagano
    Inherits FENDAZA.Models.Cities_code_nagano

    Public Sub New()
	    InitializeClass()
	End Sub

	Public Sub New(ByVal cities_code_nagano_id As Integer, ByVal cities_code As String, ByVal cities_name As String, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		Me.Cities_code_nagano_id = cities_code_nagano_id
		' Cities_code is a String, so a code keeps its exact characters, including any leading
		' zeros, as passed.
		Me.Cities_code = cities_code
		Me.Cities_name = cities_name
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
	End Sub

    Public Sub New(ByVal row As FENDAZA.Schema.Cities_code_naganoRow)
        Me.Cities_code_nagano_id = row.Cities_code_nagano_id
        Me.Cities_code = row.Cities_code
        Me.Cities_name = row.Cities_name
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
