' Builds an input-type master entry on top of the inherited Web_input_type_master model. It can be
' built empty, from nine arguments, or from a Schema.Web_input_type_masterRow. Only the empty
' constructor calls InitializeClass, and that method has no statements. The argument and row
' constructors fill the same nine members in the same order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Adds only constructors, so every stored member and any behaviour come from the inherited
    ''' model.
    ''' </summary>
    Public Class Web_input_type_master
        Inherits FENDAZA.Models.Web_input_type_master

        '------------------------------------------------------------------------------------
        '
        '                       Web_input_type_master Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' After the implicit base constructor, this call changes nothing.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal input_type_id As Integer, _
            ByVal input_type_code As String, _
            ByVal input_type_name As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' The Me. qualifier is what makes these assignments reach the inherited members.
            ' Otherwise each parameter, which shadows the member because names ignore case, would
            ' be assigned to itself.
            Me.Input_type_id = input_type_id
            ' The code and name strings are stored as passed. No trimming, length check or
            ' uniqueness check is made, and Nothing is kept as Nothing.
            Me.Input_type_code = input_type_code
            Me.Input_type_name = input_type_name
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Web_input_type_masterRow)
            ' Copies each column through the row's accessor. An accessor failure ends construction
            ' with an exception.
            Me.Input_type_id = row.Input_type_id
            Me.Input_type_code = row.Input_type_code
            Me.Input_type_name = row.Input_type_name
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_input_type_master Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Web_input_type_master Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
