' Wraps the Check_view model, which pairs an application log entry (its id and two kbn codes) with
' a patient, nine Integer check values and a separate patient update date and user. The value
' constructor and the row constructor set the same twenty-two properties. The parameterless
' constructor runs only the empty InitializeClass.
Namespace Business

Public Class Check_view
    Inherits FENDAZA.Models.Check_view

    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Check_1 to Check_9 are stored one to one in parameter order with no range check, so each
    ''' value's meaning depends on its position alone.
    ''' </summary>
    Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As Integer, ByVal app_function_kbn As Integer, ByVal patient_id As Integer, ByVal check_1 As Integer, ByVal check_2 As Integer, ByVal check_3 As Integer, ByVal check_4 As Integer, ByVal check_5 As Integer, ByVal check_6 As Integer, ByVal check_7 As Integer, ByVal check_8 As Integer, ByVal check_9 As Integer, ByVal updatepatient_date As System.DateTime, ByVal updatepatient_user_id As Integer, ByVal medical_no As Integer, ByVal base_id As Integer, ByVal create_date As System.DateTime, ByVal create_user_id As Integer, ByVal update_date As System.DateTime, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.App_log_id = app_log_id
        Me.App_kbn = app_kbn
        Me.App_function_kbn = app_function_kbn
        Me.Patient_id = patient_id
        Me.Check_1 = check_1
        Me.Check_2 = check_2
        Me.Check_3 = check_3
        Me.Check_4 = check_4
        Me.Check_5 = check_5
        Me.Check_6 = check_6
        Me.Check_7 = check_7
        Me.Check_8 = check_8
        Me.Check_9 = check_9
        ' Updatepatient_date and Updatepatient_user_id are separate properties from Update_date
        ' and Update_user_id, and every constructor sets all four independently.
        Me.Updatepatient_date = updatepatient_date
        Me.Updatepatient_user_id = updatepatient_user_id
        ' Medical_no is an Integer here, while Cg_value_search_view holds its medical number as a
        ' String.
        Me.Medical_no = medical_no
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Reads every property from the row in the same order as the value constructor. It does not
    ''' run InitializeClass.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Check_viewRow)
        Me.App_log_id = row.App_log_id
        Me.App_kbn = row.App_kbn
        Me.App_function_kbn = row.App_function_kbn
        Me.Patient_id = row.Patient_id
        Me.Check_1 = row.Check_1
        Me.Check_2 = row.Check_2
        Me.Check_3 = row.Check_3
        Me.Check_4 = row.Check_4
        Me.Check_5 = row.Check_5
        Me.Check_6 = row.Check_6
        Me.Check_7 = row.Check_7
        Me.Check_8 = row.Check_8
        Me.Check_9 = row.Check_9
        Me.Updatepatient_date = row.Updatepatient_date
        Me.Updatepatient_user_id = row.Updatepatient_user_id
        Me.Medical_no = row.Medical_no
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
