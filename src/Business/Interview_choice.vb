' Builds Interview_choice objects over FENDAZA.Models.Interview_choice from 12 arguments or from a
' FENDAZA.Schema.Interview_choiceRow, copying each value straight into an inherited property. Each
' choice holds an Interview_question_id matching the identifier name on Interview_question, plus
' an Interview_choice_seq integer. The constructors store both without checking either.
Namespace Business
Public Class Interview_choice
    Inherits  FENDAZA.Models.Interview_choice

    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' Hidden and With_memo arrive as Int32 rather than Boolean, so any integer is kept as passed;
    ''' this constructor does not restrict them to a set of values.
    ''' </summary>
    Public Sub New( _
        ByVal interview_choice_id As global.System.Int32,  _
        ByVal interview_choice_text As global.System.String,  _
        ByVal interview_choice_seq As global.System.Int32,  _
        ByVal hidden As global.System.Int32,  _
        ByVal with_memo As global.System.Int32,  _
        ByVal interview_question_id As global.System.Int32,  _
        ByVal base_id As global.System.Int32,  _
        ByVal create_date As global.System.DateTime,  _
        ByVal create_user_id As global.System.Int32,  _
        ByVal update_date As global.System.DateTime,  _
        ByVal update_user_id As global.System.Int32,  _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Interview_choice_id = interview_choice_id
        Me.Interview_choice_text = interview_choice_text
        Me.Interview_choice_seq = interview_choice_seq
        Me.Hidden = hidden
        Me.With_memo = with_memo
        Me.Interview_question_id = interview_question_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub


    Public Sub New(ByVal row As FENDAZA.Schema.Interview_choiceRow)
        Me.Interview_choice_id = row.Interview_choice_id
        Me.Interview_choice_text = row.Interview_choice_text
        Me.Interview_choice_seq = row.Interview_choice_seq
        Me.Hidden = row.Hidden
        Me.With_memo = row.With_memo
        Me.Interview_question_id = row.Interview_question_id
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub


    ''' <summary>
    ''' Runs only for New(); the value and row constructors bypass it.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
