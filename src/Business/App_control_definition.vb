' Holds only the category, app and detail kinds, with no ids, audit fields or row constructor.
Namespace Business
Public Class App_control_definition
    Inherits FENDAZA.Models.App_control_definition
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Me. picks the property; App_detailes_kbn on the right is the parameter.
    ''' </summary>
    Public Sub New(ByVal app_category_kbn As FENDAZA.Common.Enums.AppCategoryKbn, ByVal app_kbn As FENDAZA.Common.Enums.AppKbn, ByVal App_detailes_kbn As FENDAZA.Common.Enums.AppDetailesKbn)
        Me.App_category_kbn = app_category_kbn
        Me.App_kbn = app_kbn
        Me.App_detailes_kbn = App_detailes_kbn
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
