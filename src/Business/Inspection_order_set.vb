' Wraps Models.Inspection_order_set and fills its twelve properties from values or from a
' Schema.Inspection_order_setRow, copying the same properties in the same order on both paths.
Namespace Business
Public Class Inspection_order_set
    Inherits Models.Inspection_order_set


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Level comes first, ahead of the set's own id, and the first three arguments are all
    ''' Integers, so their order can be broken without a compile error.
    ''' </summary>
    Public Sub New(ByVal level As Integer, ByVal inspection_order_set_id As Integer, ByVal parent_inspection_order_set_id As Integer, ByVal inspection_order_set_name As String, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Level = level
        Me.Inspection_order_set_id = inspection_order_set_id
        ' Parent_inspection_order_set_id holds another set's id as a plain Integer. Nothing here
        ' checks that it exists, that it differs from Inspection_order_set_id, or that it agrees
        ' with Level.
        Me.Parent_inspection_order_set_id = parent_inspection_order_set_id
        Me.Inspection_order_set_name = inspection_order_set_name
        Me.Seq = seq
        ' Expire_date is stored as passed, and nothing in this class compares it with the current
        ' date.
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Inspection_order_setRow)
        Me.Level = row.Level
        Me.Inspection_order_set_id = row.Inspection_order_set_id
        Me.Parent_inspection_order_set_id = row.Parent_inspection_order_set_id
        Me.Inspection_order_set_name = row.Inspection_order_set_name
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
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
