' Wraps Models.Inspection_order_set_item, storing an Item_code with an Inspection_order_set_id. It
' takes the same parameter types in the same order as Inspection_order_item, so arguments meant
' for one compile for the other.
Namespace Business
Public Class Inspection_order_set_item
    Inherits Models.Inspection_order_set_item


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' The first two Integers can be swapped without a compile error, and the referenced set is not
    ''' looked up or checked here.
    ''' </summary>
    Public Sub New(ByVal inspection_order_set_item_id As Integer, ByVal inspection_order_set_id As Integer, ByVal item_code As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Inspection_order_set_item_id = inspection_order_set_item_id
        Me.Inspection_order_set_id = inspection_order_set_id
        Me.Item_code = item_code
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Inspection_order_set_itemRow)
        Me.Inspection_order_set_item_id = row.Inspection_order_set_item_id
        Me.Inspection_order_set_id = row.Inspection_order_set_id
        Me.Item_code = row.Item_code
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only for the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
