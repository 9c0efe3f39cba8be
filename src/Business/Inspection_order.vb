' Wraps Models.Inspection_order and fills its twelve properties from positional values or from a
' Schema.Inspection_orderRow; both paths assign the same properties and neither validates them.
Namespace Business
Public Class Inspection_order
    Inherits Models.Inspection_order


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Doctor_id is an Integer here, while Inspection_data keeps Doctor as a String. Order_state is
    ''' typed Common.Enums.InspectionOrderState and is stored without checking any change from a
    ''' previous state.
    ''' </summary>
    Public Sub New(ByVal inspection_order_id As Integer, ByVal patient_id As Integer, ByVal extract_date As Date, ByVal doctor_id As Integer, ByVal order_state As Common.Enums.InspectionOrderState, ByVal order_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Inspection_order_id = inspection_order_id
        Me.Patient_id = patient_id
        ' Extract_date and Order_date are both Date arguments, so passing them in each other's
        ' slot compiles silently.
        Me.Extract_date = extract_date
        Me.Doctor_id = doctor_id
        Me.Order_state = order_state
        Me.Order_date = order_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Inspection_orderRow)
        Me.Inspection_order_id = row.Inspection_order_id
        Me.Patient_id = row.Patient_id
        Me.Extract_date = row.Extract_date
        Me.Doctor_id = row.Doctor_id
        Me.Order_state = row.Order_state
        Me.Order_date = row.Order_date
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
