' Builds a question-type master entry on top of the inherited Web_question_type_master model. It
' can be built empty, from twelve arguments, or from a Schema.Web_question_type_masterRow. The
' region labelled as a destructor contains only InitializeClass, which runs at construction and
' only from the parameterless constructor. The argument and row paths fill identical member lists
' in identical order.
Imports FENDAZA.Schema

Namespace Business

''' <summary>
''' Adds constructors only, and all storage stays in the inherited model.
''' </summary>
Public Class Web_question_type_master
    Inherits FENDAZA.Models.Web_question_type_master

#Region " Class Constructor "

    '------------------------------------------------------------------------------------
    '
    '                       Web_question_type_master Class Constructor
    '
    '   This class has been designed to ease the use of coding.
    '------------------------------------------------------------------------------------

    Public Sub New()
        ' InitializeClass runs nothing, leaving the model's defaults in place.
        InitializeClass()
    End Sub

    '------------------------------------------------------------------------------------

    Public Sub New( _
            ByVal question_type_id As Integer, _
            ByVal question_name As String, _
            ByVal input_type_code As String, _
            ByVal value_master_kbn As String, _
            ByVal patient_teble_update_item As String, _
            ByVal ray_asw_break_flag As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

        ' Me. makes each line write the inherited member, since the same-named parameter hides it.
        Me.Question_type_id = question_type_id
        Me.Question_name = question_name
        Me.Input_type_code = input_type_code
        ' value_master_kbn is held as a String, not a number, and is stored without conversion or
        ' range check.
        Me.Value_master_kbn = value_master_kbn
        Me.Patient_teble_update_item = patient_teble_update_item
        ' ray_asw_break_flag is a String rather than a Boolean. Whatever text is passed, including
        ' an empty string, is stored unparsed.
        Me.Ray_asw_break_flag = ray_asw_break_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub
    '------------------------------------------------------------------------------------


    Public Sub New(ByVal row As Schema.Web_question_type_masterRow)
        ' Row values are copied one to one, and an exception from any accessor aborts
        ' construction.
        Me.Question_type_id = row.Question_type_id
        Me.Question_name = row.Question_name
        Me.Input_type_code = row.Input_type_code
        Me.Value_master_kbn = row.Value_master_kbn
        Me.Patient_teble_update_item = row.Patient_teble_update_item
        Me.Ray_asw_break_flag = row.Ray_asw_break_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state


    End Sub

#End Region

#Region " Class Destructor "


    '------------------------------------------------------------------------------------
    '
    '                   Web_question_type_master Private Methods
    '
    '------------------------------------------------------------------------------------
    Private Sub InitializeClass()

    End Sub

#End Region

#Region "Medthod"

    '------------------------------------------------------------------------------------
    '
    '                   Web_question_type_master Public Methods
    '
    '------------------------------------------------------------------------------------


#End Region

End Class
End Namespace
