' Builds an interview question header on top of the inherited Web_interview_question_header model.
' It can be built empty, from nine arguments, or from a Schema.Web_interview_question_headerRow.
' The header is keyed by question_header_id together with version_id. Neither filling constructor
' sets a data state, and only the parameterless one runs InitializeClass.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' All members come from the inherited model, and this class adds construction only.
    ''' </summary>
    Public Class Web_interview_question_header
        Inherits FENDAZA.Models.Web_interview_question_header

        '------------------------------------------------------------------------------------
        '
        '                       Web_interview_question_header Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' The implicit base constructor runs first, and InitializeClass then does nothing
            ' further.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal question_header_id As Integer, _
            ByVal version_id As Integer, _
            ByVal interview_name As String, _
            ByVal remarks As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer)

            ' Me. keeps each assignment aimed at the member rather than at the parameter that
            ' shares its name.
            Me.Question_header_id = question_header_id
            Me.Version_id = version_id
            Me.Interview_name = interview_name
            ' interview_name and remarks are stored as passed, so Nothing, empty or long text is
            ' accepted unchanged.
            Me.Remarks = remarks
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_interview_question_headerRow)
            ' Copies the row column by column with no data-state column read. Construction stops
            ' if any accessor throws.
            Me.Question_header_id = row.Question_header_id
            Me.Version_id = row.Version_id
            Me.Interview_name = row.Interview_name
            Me.Remarks = row.Remarks
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_question_header Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_question_header Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
