' Builds an index row that links a word code, a prm code and a bunsho number, alongside the shared
' audit and Data_state fields. Instances come empty, from nine arguments, or from a typed schema
' row. The two filled routes set the same properties.
Namespace Business
Public Class Kwdidx_l1_17
    Inherits FENDAZA.Models.Kwdidx_l1_17

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Parameter order here is wrd, prm, bunsho, the reverse of Kwdidx_l1, which starts with
    ''' kwd_bunsho_no and has prm before wrd. A caller switching between the two classes must not
    ''' reuse the same argument order.
    ''' </summary>
    Public Sub New(kwd_wrd_code As String, kwd_prm_code As String, kwd_bunsho_no As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Kwd_wrd_code = kwd_wrd_code
        Me.Kwd_prm_code = kwd_prm_code
        Me.Kwd_bunsho_no = kwd_bunsho_no
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.Kwdidx_l1_17Row)
        MyBase.New()

        Me.Kwd_wrd_code = row.Kwd_wrd_code
        Me.Kwd_prm_code = row.Kwd_prm_code
        Me.Kwd_bunsho_no = row.Kwd_bunsho_no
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
