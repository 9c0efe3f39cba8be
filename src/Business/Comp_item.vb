' Wraps the Comp_item model, which places one image, by Image_id, at a Seq position under the
' record identified by Image_comp_id. It is built empty, from ten values or from a schema row, and
' both filled constructors assign the same properties.
Namespace Business

Public Class Comp_item
    Inherits FENDAZA.Models.Comp_item

    Public Sub New()
	    InitializeClass()
	End Sub

	Public Sub New(ByVal comp_item_id As Integer, ByVal image_comp_id As Integer, ByVal image_id As Integer, ByVal seq As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
		Me.Comp_item_id = comp_item_id
		Me.Image_comp_id = image_comp_id
		Me.Image_id = image_id
		Me.Seq = seq
		Me.Base_id = base_id
		Me.Create_date = create_date
		Me.Create_user_id = create_user_id
		Me.Update_date = update_date
		Me.Update_user_id = update_user_id
		Me.Data_state = data_state
	End Sub

    ''' <summary>
    ''' Reads each value from the row without reordering. Seq is copied as stored, and this class
    ''' does not sort by it.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Comp_itemRow)
        Me.Comp_item_id = row.Comp_item_id
        Me.Image_comp_id = row.Image_comp_id
        Me.Image_id = row.Image_id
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

End Class
End Namespace
