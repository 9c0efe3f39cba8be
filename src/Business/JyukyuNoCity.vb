' Builds the city record either empty, from eleven separate values, or from a typed schema row.
' The two filled constructors set the same inherited properties in the same order. Only the empty
' constructor calls InitializeClass.
Namespace Business
Public Class JyukyuNoCity
    Inherits FENDAZA.Models.JyukyuNoCity

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' The first argument, JyukyuNoCity_IDCity_ID, is the value that lands in JyukyuNoCity_ID.
    ''' Parameters such as CityName and Seq match their property names exactly, so Me is the only
    ''' thing that tells the property apart from the argument.
    ''' </summary>
    Public Sub New(JyukyuNoCity_IDCity_ID As Integer, CityName As String, JyukyuNo As Integer, Seq As Integer, expire_date As DateTime, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.JyukyuNoCity_ID = JyukyuNoCity_IDCity_ID
        Me.CityName = CityName
        Me.JyukyuNo = JyukyuNo
        Me.Seq = Seq
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.JyukyuNoCityRow)
        MyBase.New()

        Me.JyukyuNoCity_ID = row.JyukyuNoCity_ID
        Me.CityName = row.CityName
        Me.JyukyuNo = row.JyukyuNo
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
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
