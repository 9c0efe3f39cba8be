' Business-layer Arerugi record, built empty, from values or from a Schema row, with every field
' copied unchanged. Code, Name, Shoku_Flg, FoodCode and FoodName are all Strings; Shoku_Flg is
' kept as text, not a Boolean.
Namespace Business
Public Class Arerugi
    Inherits FENDAZA.Models.Arerugi
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The first five parameters are all Strings, so a positional misorder compiles without error.
    ''' </summary>
    Public Sub New(ByVal code As String, ByVal name As String, ByVal shoku_Flg As String, ByVal FoodCode As String, ByVal FoodName As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Code = code
        Me.Name = name
        Me.Shoku_Flg = shoku_Flg
        Me.FoodCode = FoodCode
        Me.FoodName = FoodName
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
    ''' Copies the same properties as the value constructor.
    ''' </summary>
    Public Sub New(ByVal row As Schema.ArerugiRow)
        Me.Code = row.Code
        Me.Name = row.Name
        Me.Shoku_Flg = row.Shoku_Flg
        Me.FoodCode = row.FoodCode
        Me.FoodName = row.FoodName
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
