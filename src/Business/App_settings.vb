' Business-layer App_settings record holding a setting name and value pair as Strings,
' constructible empty, from values or from a Schema row.
Namespace Business
Public Class App_settings
    Inherits FENDAZA.Models.App_settings
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' setting_name and setting_value are adjacent Strings, so swapping them in a positional call
    ''' compiles silently; Me. selects the property over the shadowing parameter.
    ''' </summary>
    Public Sub New(ByVal app_settings_id As Integer, ByVal setting_name As String, ByVal setting_value As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.App_settings_id = app_settings_id
        Me.Setting_name = setting_name
        Me.Setting_value = setting_value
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
    ''' Keep in step with the value constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.App_settingsRow)
        Me.App_settings_id = row.App_settings_id
        Me.Setting_name = row.Setting_name
        Me.Setting_value = row.Setting_value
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
