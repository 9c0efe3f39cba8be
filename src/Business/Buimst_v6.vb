' Holds Bui_code, Bui_seq and Bui_name with the shared Base_id, audit and Data_state fields, built
' empty, from positional values or from a Schema.Buimst_v6Row.
Namespace Business
Public Class Buimst_v6
  Inherits FENDAZA.Models.Buimst_v6

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Copies each argument into its property unchanged. Bui_seq is an Integer kept separately from
  ''' Bui_code, and no constructor checks that either is set.
  ''' </summary>
  Public Sub New(ByVal bui_code As Integer, _
                   ByVal bui_seq As Integer, _
                   ByVal bui_name As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Bui_code = bui_code
    Me.Bui_seq = bui_seq
    Me.Bui_name = bui_name
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  Public Sub New(ByVal row As Schema.Buimst_v6Row)

    MyBase.New()

    Me.Bui_code = row.Bui_code
    Me.Bui_seq = row.Bui_seq
    Me.Bui_name = row.Bui_name
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state

  End Sub

#End Region

  Private Sub InitializeClass()

  End Sub

End Class
End Namespace
