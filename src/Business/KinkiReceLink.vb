' Builds a link record holding a word code, its name, a rece code and a matching value, plus the
' shared audit fields. The object can start empty, be filled from ten arguments, or be filled from
' a typed schema row. Both filled paths set the same ten properties in the same order.
Namespace Business
Public Class KinkiReceLink
    Inherits FENDAZA.Models.KinkiReceLink

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Arguments map by position: the first string, wrd_wrd_code, becomes Wrd_wrd_code, and
    ''' wrd_rece_matching is the fourth. Swapping two string arguments at a call site compiles
    ''' without error but stores the values in the wrong properties.
    ''' </summary>
    Public Sub New(wrd_wrd_code As String, wrd_name As String, wrd_rece_code As String, wrd_rece_matching As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Wrd_wrd_code = wrd_wrd_code
        Me.Wrd_name = wrd_name
        Me.Wrd_rece_code = wrd_rece_code
        Me.Wrd_rece_matching = wrd_rece_matching
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.KinkiReceLinkRow)
        MyBase.New()

        Me.Wrd_wrd_code = row.Wrd_wrd_code
        Me.Wrd_name = row.Wrd_name
        Me.Wrd_rece_code = row.Wrd_rece_code
        Me.Wrd_rece_matching = row.Wrd_rece_matching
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
