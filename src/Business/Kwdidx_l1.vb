' Builds an index row with seven string columns, from kwd_bunsho_no through kwd_data, plus the
' audit and Data_state fields. Both filled constructors set the same thirteen properties in the
' same order. Only the empty constructor calls InitializeClass, so the three ways of building an
' instance do not share any setup step.
Namespace Business
Public Class Kwdidx_l1
    Inherits FENDAZA.Models.Kwdidx_l1

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' All seven kwd_ values are Strings, including the ones named as numbers, so any leading zeros
    ''' the caller passes are kept. Argument position alone decides which property each value lands
    ''' in.
    ''' </summary>
    Public Sub New(kwd_bunsho_no As String, kwd_kubun_code As String, kwd_bunsetu_no As String, kwd_occurs_no As String, kwd_prm_code As String, kwd_wrd_code As String, kwd_data As String, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Kwd_bunsho_no = kwd_bunsho_no
        Me.Kwd_kubun_code = kwd_kubun_code
        Me.Kwd_bunsetu_no = kwd_bunsetu_no
        Me.Kwd_occurs_no = kwd_occurs_no
        Me.Kwd_prm_code = kwd_prm_code
        Me.Kwd_wrd_code = kwd_wrd_code
        Me.Kwd_data = kwd_data
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.Kwdidx_l1Row)
        MyBase.New()

        Me.Kwd_bunsho_no = row.Kwd_bunsho_no
        Me.Kwd_kubun_code = row.Kwd_kubun_code
        Me.Kwd_bunsetu_no = row.Kwd_bunsetu_no
        Me.Kwd_occurs_no = row.Kwd_occurs_no
        Me.Kwd_prm_code = row.Kwd_prm_code
        Me.Kwd_wrd_code = row.Kwd_wrd_code
        Me.Kwd_data = row.Kwd_data
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Empty. Setup added here reaches only instances made with New(); it would need a call in the
    ''' other two constructors to apply everywhere.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
