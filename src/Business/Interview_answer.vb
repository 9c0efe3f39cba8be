' Builds Interview_answer objects over FENDAZA.Models.Interview_answer, filled either from 13
' arguments or from a FENDAZA.Schema.Interview_answerRow. Each answer carries Interview_sheet_id,
' Interview_question_id and Interview_choice_id, which share names and the Int32 type with the
' identifier members of Interview_sheet, Interview_question and Interview_choice. It also carries
' a Patient_no, which Interview_sheet has too. The constructors only copy these values and never
' check that they agree with one another.
Namespace Business
Public Class Interview_answer
    Inherits  FENDAZA.Models.Interview_answer

    Public Sub New()
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' Seven of the first eight parameters are Int32, so argument order matters.
    ''' Interview_answer_value and Memo are stored as given, including 0 or Nothing.
    ''' </summary>
    Public Sub New( _
        ByVal interview_answer_id As global.System.Int32,  _
        ByVal interview_answer_value As global.System.Int32, _
        ByVal memo As global.System.String, _
        ByVal patient_no As global.System.Int32,  _
        ByVal interview_sheet_id As global.System.Int32,  _
        ByVal interview_question_id As global.System.Int32,  _
        ByVal interview_choice_id As global.System.Int32,  _
        ByVal base_id As global.System.Int32,  _
        ByVal create_date As global.System.DateTime,  _
        ByVal create_user_id As global.System.Int32,  _
        ByVal update_date As global.System.DateTime,  _
        ByVal update_user_id As global.System.Int32,  _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        Me.Interview_answer_id = interview_answer_id
        Me.Interview_answer_value = interview_answer_value
        Me.Memo = memo
        Me.Patient_no = patient_no
        Me.Interview_sheet_id = interview_sheet_id
        Me.Interview_question_id = interview_question_id
        Me.Interview_choice_id = interview_choice_id
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub


    ''' <summary>
    ''' Reads the row's members in the same order as the value constructor assigns them; a Nothing
    ''' row fails with NullReferenceException on the first read.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Interview_answerRow)
        Me.Interview_answer_id = row.Interview_answer_id
        Me.Interview_answer_value = row.Interview_answer_value
        Me.Memo = row.Memo
        Me.Patient_no = row.Patient_no
        Me.Interview_sheet_id = row.Interview_sheet_id
        Me.Interview_question_id = row.Interview_question_id
        Me.Interview_choice_id = row.Interview_choice_id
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
