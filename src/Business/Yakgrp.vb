' Builds a Yakgrp record on top of the inherited model of that name, pairing Yak_grp_code with
' Yak_toroku_code alongside common audit members. It can be built empty, from eight arguments, or
' from a Schema.YakgrpRow. Only the empty path runs InitializeClass, and the two filling paths set
' the same members in the same order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Constructors only, with the members living in the inherited model.
    ''' </summary>
    Public Class Yakgrp
        Inherits FENDAZA.Models.Yakgrp

        '------------------------------------------------------------------------------------
        '
        '                       Yakgrp Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' InitializeClass holds no statements, so the model's defaults remain.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal yak_grp_code As String, _
            ByVal yak_toroku_code As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. is what routes each value to the member and not back into the same-named
            ' parameter.
            Me.Yak_grp_code = yak_grp_code
            ' The two codes are stored as a pair without checking that either exists elsewhere or
            ' is non-empty.
            Me.Yak_toroku_code = yak_toroku_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.YakgrpRow)
            ' Copies the columns as they are, and any accessor exception ends construction.
            Me.Yak_grp_code = row.Yak_grp_code
            Me.Yak_toroku_code = row.Yak_toroku_code
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Yakgrp Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Yakgrp Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
