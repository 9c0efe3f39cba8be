' Business-layer App_control record, built empty, from values or from a Schema row. It holds a
' category kind, an app kind and a detail kind together with a power id and a use flag, all copied
' unchanged.
Namespace Business
Public Class App_control
    Inherits FENDAZA.Models.App_control
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The three enum kinds come in category, app, detail order, and positional callers must keep
    ''' that order.
    ''' </summary>
    Public Sub New(ByVal app_control_id As Integer, ByVal app_category_kbn As FENDAZA.Common.Enums.AppCategoryKbn, ByVal app_kbn As FENDAZA.Common.Enums.AppKbn, ByVal App_detailes_kbn As FENDAZA.Common.Enums.AppDetailesKbn, ByVal power_id As Integer, ByVal use_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.App_control_id = app_control_id
        Me.App_category_kbn = app_category_kbn
        Me.App_kbn = app_kbn
        ' Although spelled with a capital, the right side here is the parameter, which shadows the
        ' property because VB ignores case; only Me. selects the property.
        Me.App_detailes_kbn = App_detailes_kbn
        Me.Power_id = power_id
        Me.Use_flag = use_flag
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
    ''' Reads the same properties from the row in the same order as the value constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.App_controlRow)
        Me.App_control_id = row.App_control_id
        Me.App_category_kbn = row.App_category_kbn
        Me.App_kbn = row.App_kbn
        Me.App_detailes_kbn = row.App_detailes_kbn
        Me.Power_id = row.Power_id
        Me.Use_flag = row.Use_flag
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
