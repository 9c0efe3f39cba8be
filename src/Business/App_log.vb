' Business-layer App_log record, built empty, from values or from a Schema row. It keeps an app
' kind, a function kind, a Detailes text and a user name beside the audit fields, all copied
' unchanged.
Namespace Business
Public Class App_log
    Inherits FENDAZA.Models.App_log
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' detailes and user_name are adjacent Strings, so a swapped positional call compiles.
    ''' </summary>
    Public Sub New(ByVal app_log_id As Integer, ByVal app_kbn As FENDAZA.Common.Enums.AppKbn, ByVal app_function_kbn As FENDAZA.Common.Enums.AppFunctionKbn, ByVal detailes As String, ByVal user_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.App_log_id = app_log_id
        Me.App_kbn = app_kbn
        Me.App_function_kbn = app_function_kbn
        Me.Detailes = detailes
        Me.User_name = user_name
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
    ''' A Nothing row throws NullReferenceException on its first read, before any property is set.
    ''' </summary>
    Public Sub New(ByVal row As Schema.App_logRow)
        Me.App_log_id = row.App_log_id
        Me.App_kbn = row.App_kbn
        Me.App_function_kbn = row.App_function_kbn
        Me.Detailes = row.Detailes
        Me.User_name = row.User_name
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
