' Business form of Models.Dr_diagnosis_push_hist, filled from nine values or from a
' Schema.Dr_diagnosis_push_histRow. Both constructors chain through Me.New() to InitializeClass.
' They then assign Dr_diagnosis_push_hist_id, the Dr_diagnosis_id also held by Dr_diagnosis,
' Push_text, Base_id and the create, update and Data_state fields.
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Dr_diagnosis_push_hist
    Inherits Models.Dr_diagnosis_push_hist

    Public Sub New()
        InitializeClass()
    End Sub

    'Create a new instance of Business.Dr_diagnosis_push_hist from Models.Dr_diagnosis_push_hist
    Public Sub New(ByVal dr_diagnosis_push_hist_id As System.Int32 _
                 , ByVal dr_diagnosis_id As System.Int32 _
                 , ByVal push_text As System.String _
                 , ByVal base_id As System.Int32 _
                 , ByVal create_date As System.DateTime _
                 , ByVal create_user_id As System.Int32 _
                 , ByVal update_date As System.DateTime _
                 , ByVal update_user_id As System.Int32 _
                 , ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Push_text goes to its setter unchanged, with no length or Nothing check at this point.
        Me.New()
        Me.Dr_diagnosis_push_hist_id = dr_diagnosis_push_hist_id
        Me.Dr_diagnosis_id = dr_diagnosis_id
        Me.Push_text = push_text
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.Dr_diagnosis_push_histRow)
        ' A Nothing row throws NullReferenceException at row.Dr_diagnosis_push_hist_id, after
        ' InitializeClass has already run.
        Me.New()
        Me.Dr_diagnosis_push_hist_id = row.Dr_diagnosis_push_hist_id
        Me.Dr_diagnosis_id = row.Dr_diagnosis_id
        Me.Push_text = row.Push_text
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs before the assignments of either filling constructor and has no statements.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
