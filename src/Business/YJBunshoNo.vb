' Builds a YJBunshoNo record on top of the inherited model of that name, holding Yb_toroku_code
' and Yb_bunsho_no plus common audit members. It can be built empty, from eight arguments, or from
' a Schema.YJBunshoNoRow. Only the empty path runs InitializeClass, and the two filling paths
' share one member list and order.
Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Contributes constructors only, and every member is inherited.
    ''' </summary>
    Public Class YJBunshoNo
        Inherits FENDAZA.Models.YJBunshoNo

        '------------------------------------------------------------------------------------
        '
        '                       YJBunshoNo Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' InitializeClass is empty, so the model's defaults remain.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal yb_toroku_code As String, _
            ByVal yb_bunsho_no As String, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. directs each write to the inherited member, since the parameter of the same name
            ' hides it.
            Me.Yb_toroku_code = yb_toroku_code
            ' Both codes are strings stored without trimming or format checks, and Nothing is kept
            ' as Nothing.
            Me.Yb_bunsho_no = yb_bunsho_no
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.YJBunshoNoRow)
            ' Copies the row's columns. If any accessor throws, no object is produced.
            Me.Yb_toroku_code = row.Yb_toroku_code
            Me.Yb_bunsho_no = row.Yb_bunsho_no
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   YJBunshoNo Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   YJBunshoNo Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
