' Builds an index entry that pairs a word code with a bun_no, plus the shared audit and Data_state
' fields. It can start empty, take eight arguments, or copy a typed schema row. The two filled
' constructors assign the same eight properties.
Namespace Business
Public Class Kwdidx_j1_123
    Inherits FENDAZA.Models.Kwdidx_j1_123

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    Public Sub New(kwd_wrd_code As String, bun_no As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Kwd_wrd_code = kwd_wrd_code
        Me.Bun_no = bun_no
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    ''' <summary>
    ''' Each row column is read once and copied straight across. Bun_no stays a String, so it is
    ''' stored without any parsing or validation.
    ''' </summary>
    Public Sub New(row As FENDAZA.Schema.Kwdidx_j1_123Row)
        MyBase.New()

        Me.Kwd_wrd_code = row.Kwd_wrd_code
        Me.Bun_no = row.Bun_no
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
