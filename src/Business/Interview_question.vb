' Builds Interview_question objects over FENDAZA.Models.Interview_question from 11 arguments or
' from a FENDAZA.Schema.Interview_questionRow, copying each into an inherited property without
' checks. A question carries its own id, text, Interview_question_no and a Selection_type. Choices
' and answers hold an Interview_question_id of the same name and type.
Namespace Business
Public Class Interview_question
    Inherits  FENDAZA.Models.Interview_question

    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' selection_type is typed as FENDAZA.Common.Enums.SelectionType, so it cannot be mixed up with
    ''' the neighbouring Int32 arguments without a compile error. An integer cast to that enum is
    ''' still accepted even if it matches no defined member. Hidden stays Int32, as on
    ''' Interview_choice.
    ''' </summary>
    Public Sub New( _
    ByVal interview_question_id As global.System.Int32, _
    ByVal interview_question_text As global.System.String, _
    ByVal interview_question_no As global.System.Int32, _
    ByVal hidden As global.System.Int32, _
    ByVal selection_type As Global.FENDAZA.Common.Enums.SelectionType, _
    ByVal base_id As global.System.Int32, _
    ByVal create_date As global.System.DateTime, _
    ByVal create_user_id As global.System.Int32, _
    ByVal update_date As global.System.DateTime, _
    ByVal update_user_id As global.System.Int32, _
    ByVal data_state As Global.FENDAZA.Common.Enums.DataState)

        Me.Interview_question_id = interview_question_id
        Me.Interview_question_text = interview_question_text
        Me.Interview_question_no = interview_question_no
        Me.Hidden = hidden
        Me.Selection_type = selection_type
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub


    Public Sub New(ByVal row As FENDAZA.Schema.Interview_questionRow)
        Me.Interview_question_id = row.Interview_question_id
        Me.Interview_question_text = row.Interview_question_text
        Me.Interview_question_no = row.Interview_question_no
        Me.Hidden = row.Hidden
        Me.Selection_type = row.Selection_type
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
