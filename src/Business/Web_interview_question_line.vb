' Builds one question line of an interview on top of the inherited Web_interview_question_line
' model, either empty, from eleven arguments, or from a Schema.Web_interview_question_lineRow. The
' line ties itself to a header through question_header_id and version_id, and to a question type
' through question_type_id. seq carries its position. Neither filling constructor sets a data
' state, and only the empty one calls InitializeClass.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' The model provides the storage, and this class adds the three constructors.
    ''' </summary>
    Public Class Web_interview_question_line
        Inherits FENDAZA.Models.Web_interview_question_line

        '------------------------------------------------------------------------------------
        '
        '                       Web_interview_question_line Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' No statements run in InitializeClass, so the new line keeps the model's defaults.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal question_line_id As Integer, _
            ByVal question_header_id As Integer, _
            ByVal version_id As Integer, _
            ByVal question_type_id As Integer, _
            ByVal question_name As String, _
            ByVal seq As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer)

            ' Me. is needed because parameter and member names match when case is ignored.
            Me.Question_line_id = question_line_id
            Me.Question_header_id = question_header_id
            Me.Version_id = version_id
            Me.Question_type_id = question_type_id
            Me.Question_name = question_name
            ' seq is stored as given and is not checked against other lines. Two lines with seq 1,
            ' or a gap from 1 to 5, are kept as they are.
            Me.Seq = seq
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_interview_question_lineRow)
            ' Each column is copied through the row accessor, and an accessor exception ends
            ' construction.
            Me.Question_line_id = row.Question_line_id
            Me.Question_header_id = row.Question_header_id
            Me.Version_id = row.Version_id
            Me.Question_type_id = row.Question_type_id
            Me.Question_name = row.Question_name
            Me.Seq = row.Seq
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_question_line Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_question_line Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
