' Builds a YJReceLink record on top of the inherited model of that name. It holds Yrl_toroku_code,
' Yrl_rece_code, three further text members and common audit members. It can be built empty, from
' eleven arguments, or from a Schema.YJReceLinkRow. Only the empty constructor calls
' InitializeClass, and the other two fill the same members in the same order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' All storage is inherited from the model.
    ''' </summary>
    Public Class YJReceLink
        Inherits FENDAZA.Models.YJReceLink

        '------------------------------------------------------------------------------------
        '
        '                       YJReceLink Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' The implicit base constructor does the setup, and this call adds nothing.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal yrl_toroku_code As String, _
            ByVal yrl_rece_code As String, _
            ByVal yrl_ippan As String, _
            ByVal yrl_shohin As String, _
            ByVal yrl_kikaku As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. is required because each parameter matches a member name when case is ignored.
            Me.Yrl_toroku_code = yrl_toroku_code
            Me.Yrl_rece_code = yrl_rece_code
            ' Yrl_ippan, Yrl_shohin and Yrl_kikaku are independent strings. None is derived from
            ' the codes, and empty or Nothing values are stored as given.
            Me.Yrl_ippan = yrl_ippan
            Me.Yrl_shohin = yrl_shohin
            Me.Yrl_kikaku = yrl_kikaku
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.YJReceLinkRow)
            ' Each column is copied through the row accessor, and an accessor exception aborts
            ' construction.
            Me.Yrl_toroku_code = row.Yrl_toroku_code
            Me.Yrl_rece_code = row.Yrl_rece_code
            Me.Yrl_ippan = row.Yrl_ippan
            Me.Yrl_shohin = row.Yrl_shohin
            Me.Yrl_kikaku = row.Yrl_kikaku
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   YJReceLink Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   YJReceLink Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
