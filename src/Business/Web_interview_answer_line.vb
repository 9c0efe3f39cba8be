' Builds one answer line of an interview on top of the inherited Web_interview_answer_line model.
' It can be built empty, from nine arguments, or from a Schema.Web_interview_answer_lineRow. The
' line points to its header through answer_header_id and to a question type through
' question_type_id. Neither filling constructor handles a data state, and only the empty one calls
' InitializeClass.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Inherits every member, so this type can stand in for the model wherever that is expected.
    ''' </summary>
    Public Class Web_interview_answer_line
        Inherits FENDAZA.Models.Web_interview_answer_line

        '------------------------------------------------------------------------------------
        '
        '                       Web_interview_answer_line Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' InitializeClass runs no statements, so the new answer line keeps the model's
            ' defaults.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal answer_line_id As Integer, _
            ByVal answer_header_id As Integer, _
            ByVal question_type_id As Integer, _
            ByVal answer_content As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer)

            ' Me. is required, because each parameter hides the identically named inherited
            ' member.
            Me.Answer_line_id = answer_line_id
            Me.Answer_header_id = answer_header_id
            Me.Question_type_id = question_type_id
            ' answer_content is free text stored as given. An empty string, Nothing or text of any
            ' length passes unchanged, and no match against the question type is checked.
            Me.Answer_content = answer_content
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_interview_answer_lineRow)
            ' The row's columns are copied one by one. A throwing accessor aborts construction
            ' before the object is returned.
            Me.Answer_line_id = row.Answer_line_id
            Me.Answer_header_id = row.Answer_header_id
            Me.Question_type_id = row.Question_type_id
            Me.Answer_content = row.Answer_content
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_answer_line Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_answer_line Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
