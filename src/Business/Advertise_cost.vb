' Business-layer Advertise_cost record with empty, value and Schema-row constructors that store
' every field as given. Month is carried as a String and Amount as a Decimal, and neither is
' parsed or checked here.
Namespace Business
Public Class Advertise_cost
    Inherits FENDAZA.Models.Advertise_cost
#Region "コンストラクタ"
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The Integer ids advertise_cost_id, advertise_id and server_info_id are close together in the
    ''' list, so a positional swap compiles silently; Me. separates each property from its
    ''' same-named parameter.
    ''' </summary>
    Public Sub New(ByVal advertise_cost_id As Integer, ByVal advertise_id As Integer, ByVal month As String, ByVal server_info_id As Integer, ByVal amount As Decimal, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Advertise_cost_id = advertise_cost_id
        Me.Advertise_id = advertise_id
        Me.Month = month
        Me.Server_info_id = server_info_id
        Me.Amount = amount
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
    ''' Assigns the same properties as the value constructor, so keep the two in step.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Advertise_costRow)
        Me.Advertise_cost_id = row.Advertise_cost_id
        Me.Advertise_id = row.Advertise_id
        Me.Month = row.Month
        Me.Server_info_id = row.Server_info_id
        Me.Amount = row.Amount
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
