' Business-layer App_enable_control record with empty, value and Schema-row constructors. It pairs
' a category and app kind with two Boolean flags, App_enable_control_flag and Enable_flag, stored
' as given with no rule linking them.
Namespace Business
Public Class App_enable_control
    Inherits FENDAZA.Models.App_enable_control
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Both Boolean flags share a type, so a positional call that exchanges them compiles silently
    ''' and stores each in the other's property.
    ''' </summary>
    Public Sub New(ByVal app_enable_control_id As Integer, ByVal app_enable_control_flag As Boolean, ByVal app_category_kbn As FENDAZA.Common.Enums.AppCategoryKbn, ByVal app_kbn As FENDAZA.Common.Enums.AppKbn, ByVal enable_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.App_enable_control_id = app_enable_control_id
        Me.App_enable_control_flag = app_enable_control_flag
        Me.App_category_kbn = app_category_kbn
        Me.App_kbn = app_kbn
        Me.Enable_flag = enable_flag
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
    ''' Copies the same properties as the value constructor; keep the two lists matched.
    ''' </summary>
    Public Sub New(ByVal row As Schema.App_enable_controlRow)
        Me.App_enable_control_id = row.App_enable_control_id
        Me.App_enable_control_flag = row.App_enable_control_flag
        Me.App_category_kbn = row.App_category_kbn
        Me.App_kbn = row.App_kbn
        Me.Enable_flag = row.Enable_flag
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
