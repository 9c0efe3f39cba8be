' Wraps the Cg_option model and builds it in one of three ways: empty, from individual values, or
' copied from a schema Cg_optionRow. Both filled constructors set the same eleven properties, so a
' new field must be added to each of them.
Namespace Business

Public Class Cg_option
    Inherits FENDAZA.Models.Cg_option

    Public Sub New()
	    InitializeClass()
	End Sub

    Public Sub New(ByVal option_id As Integer, ByVal option_name As String, ByVal seq As Integer, ByVal column_id As Integer, ByVal layout_id As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		Me.Option_id = option_id
		Me.Option_name = option_name
		Me.Seq = seq
		Me.Column_id = column_id
		Me.Layout_id = layout_id
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
	End Sub

    ''' <summary>
    ''' Copies each row value straight into the matching property, with no conversion or null
    ''' handling in this class. Unlike the parameterless constructor, it does not run
    ''' InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Cg_optionRow)
        Me.Option_id = row.Option_id
        Me.Option_name = row.Option_name
        Me.Seq = row.Seq
        Me.Column_id = row.Column_id
        Me.Layout_id = row.Layout_id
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
