' Business-layer App_log2 record, built empty, from values or from a Schema row. Beside the app
' and function kinds it carries a patient id, nine Boolean checks and an Updatepatient date and
' user that are separate from the usual Update_date and Update_user_id audit pair. Every value is
' stored as given, and the value and row constructors assign the same properties in the same
' order.
Namespace Business
Public Class App_log2
    Inherits FENDAZA.Models.App_log2
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Check_1 through Check_9 are nine consecutive Booleans, so a positional call that drops or
    ''' shifts one argument still compiles when the remaining types line up; named arguments avoid
    ''' this. updatepatient_date and update_date are both Dates and easy to confuse.
    ''' </summary>
    Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As FENDAZA.Common.Enums.AppKbn, ByVal app_function_kbn As FENDAZA.Common.Enums.AppFunctionKbn, ByVal patient_id As Integer, ByVal check_1 As Boolean, ByVal check_2 As Boolean, ByVal check_3 As Boolean, ByVal check_4 As Boolean, ByVal check_5 As Boolean, ByVal check_6 As Boolean, ByVal check_7 As Boolean, ByVal check_8 As Boolean, ByVal check_9 As Boolean, ByVal updatepatient_date As Date, ByVal updatepatient_user_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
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
        ' Updatepatient_date and Updatepatient_user_id are distinct from Update_date and
        ' Update_user_id set below; each pair is stored without reference to the other.
        Me.Updatepatient_date = updatepatient_date
        Me.Updatepatient_user_id = updatepatient_user_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Mirrors the value constructor property for property.
    ''' </summary>
    Public Sub New(ByVal row As Schema.App_log2Row)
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
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
