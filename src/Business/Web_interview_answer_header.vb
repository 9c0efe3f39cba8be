' Builds the header of one set of interview answers on top of the inherited
' Web_interview_answer_header model, either empty, from nine arguments, or from a
' Schema.Web_interview_answer_headerRow. Unlike most neighbouring classes, neither filling
' constructor takes or assigns a data state. The two filling paths list the same members in the
' same order, and only the empty path calls InitializeClass.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' The model holds the storage, and this class supplies the construction paths.
    ''' </summary>
    Public Class Web_interview_answer_header
        Inherits FENDAZA.Models.Web_interview_answer_header

        '------------------------------------------------------------------------------------
        '
        '                       Web_interview_answer_header Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' InitializeClass has no body, so the header keeps the model's defaults.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal answer_header_id As Integer, _
            ByVal question_header_id As Integer, _
            ByVal version_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer)

            ' Each assignment needs Me., because the matching parameter name hides the member of
            ' the same name.
            Me.Answer_header_id = answer_header_id
            Me.Question_header_id = question_header_id
            ' question_header_id and version_id are stored as a pair without checking that such a
            ' question version exists or that the two belong together.
            Me.Version_id = version_id
            Me.Patient_id = patient_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_interview_answer_headerRow)
            ' No data-state member is read or written on this path either. Any exception from a
            ' row accessor stops construction.
            Me.Answer_header_id = row.Answer_header_id
            Me.Question_header_id = row.Question_header_id
            Me.Version_id = row.Version_id
            Me.Patient_id = row.Patient_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_answer_header Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_interview_answer_header Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
