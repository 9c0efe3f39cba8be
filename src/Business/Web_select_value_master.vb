' Builds a selectable-value master entry on top of the inherited Web_select_value_master model. It
' can be built empty, from twelve arguments, or from a Schema.Web_select_value_masterRow. Each
' entry carries both a question_type_id and a question_line_id, plus a seq and a
' patient_table_value. Only the empty constructor calls InitializeClass, and the other two fill
' the same members in the same order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Every member is inherited, so instances can be used wherever the model type is required.
    ''' </summary>
    Public Class Web_select_value_master
        Inherits FENDAZA.Models.Web_select_value_master

        '------------------------------------------------------------------------------------
        '
        '                       Web_select_value_master Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' After the implicit base constructor, this call changes nothing.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal select_value_id As Integer, _
            ByVal question_type_id As Integer, _
            ByVal question_line_id As Integer, _
            ByVal select_value_name As String, _
            ByVal seq As Integer, _
            ByVal patient_table_value As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Each Me. prefix is needed because the parameter of the same name would otherwise be
            ' assigned to itself.
            Me.Select_value_id = select_value_id
            Me.Question_type_id = question_type_id
            ' question_type_id and question_line_id are stored side by side. The constructor does
            ' not require either one to be set or check that they agree.
            Me.Question_line_id = question_line_id
            Me.Select_value_name = select_value_name
            ' seq and patient_table_value are plain Integers stored as passed. Duplicates, zero or
            ' negative numbers are accepted.
            Me.Seq = seq
            Me.Patient_table_value = patient_table_value
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_select_value_masterRow)
            ' Copies each column through the row's accessor, and construction ends with the
            ' exception if one fails.
            Me.Select_value_id = row.Select_value_id
            Me.Question_type_id = row.Question_type_id
            Me.Question_line_id = row.Question_line_id
            Me.Select_value_name = row.Select_value_name
            Me.Seq = row.Seq
            Me.Patient_table_value = row.Patient_table_value
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_select_value_master Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_select_value_master Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
