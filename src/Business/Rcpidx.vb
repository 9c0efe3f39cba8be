' Extends the Rcpidx model with constructors that fill it empty, from twelve values passed in
' order, or from an RcpidxRow; the six Ri_ values come first, followed by the shared base and
' audit fields.
Imports FENDAZA.Schema

Namespace Business
Public Class Rcpidx
    Inherits FENDAZA.Models.Rcpidx

#Region "Constructors"

    Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Every Ri_ parameter is a String, so a positional call that swaps two of them still compiles;
    ''' Me. is required because each parameter, compared case-insensitively, hides the property of
    ''' the same name.
    ''' </summary>
    Sub New( _
     ByVal ri_own_bunsho As String, _
     ByVal ri_bun_cnt As String, _
     ByVal ri_setu_cnt As String, _
     ByVal ri_prm_code As String, _
     ByVal ri_oya_code As String, _
     ByVal ri_grp_code As String, _
     ByVal base_id As Integer, _
     ByVal create_date As Date, _
     ByVal create_user_id As Integer, _
     ByVal update_date As Date, _
     ByVal update_user_id As Integer, _
     ByVal data_state As FENDAZA.Common.Enums.DataState _
    )

        Me.Ri_own_bunsho = ri_own_bunsho
        Me.Ri_bun_cnt = ri_bun_cnt
        Me.Ri_setu_cnt = ri_setu_cnt
        Me.Ri_prm_code = ri_prm_code
        Me.Ri_oya_code = ri_oya_code
        Me.Ri_grp_code = ri_grp_code
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Sub New(ByVal row As RcpidxRow)
        Ri_own_bunsho = row.Ri_own_bunsho
        Ri_bun_cnt = row.Ri_bun_cnt
        Ri_setu_cnt = row.Ri_setu_cnt
        Ri_prm_code = row.Ri_prm_code
        Ri_oya_code = row.Ri_oya_code
        Ri_grp_code = row.Ri_grp_code
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state

    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub

#End Region

End Class
End Namespace
