' Carries one Pconnect message with its display period, three titles, body text and link. It can
' be built empty, from seventeen positional values, or from a schema row. Each non-empty
' constructor calls the base constructor first and then sets every property, so each assignment
' replaces the base default.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Pconnect_msg
        Inherits FENDAZA.Models.Pconnect_msg

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Seven String parameters run in a row from title to link_address. Their order at the call
        ''' site is the only thing keeping, for example, the title text out of the message field.
        ''' </summary>
        Public Sub New(ByVal pconnect_msg_id As Integer, ByVal start_date As Date _
                        , ByVal end_date As Date, ByVal title As String _
                        , ByVal title2 As String, ByVal title3 As String _
                        , ByVal message As String, ByVal link_text As String _
                        , ByVal link_address As String, ByVal individual_flag As Integer _
                        , ByVal disp_flag As Integer, ByVal base_id As Integer _
                        , ByVal create_date As Date, ByVal create_user_id As Integer _
                        , ByVal update_date As Date, ByVal update_user_id As Integer _
                        , ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Pconnect_msg_id = pconnect_msg_id
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Title = title
            Me.Title2 = title2
            Me.Title3 = title3
            Me.Message = message
            Me.Link_text = link_text
            Me.Link_address = link_address
            ' Individual_flag and Disp_flag are Integers, not Booleans, so any integer passes
            ' through unchanged.
            Me.Individual_flag = individual_flag
            Me.Disp_flag = disp_flag
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Pconnect_msgRow)
            MyBase.New()

            ' The row path copies the same seventeen properties, reading both flags as the row
            ' supplies them.
            Me.Pconnect_msg_id = row.Pconnect_msg_id
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Title = row.Title
            Me.Title2 = row.Title2
            Me.Title3 = row.Title3
            Me.Message = row.Message
            Me.Link_text = row.Link_text
            Me.Link_address = row.Link_address
            Me.Individual_flag = row.Individual_flag
            Me.Disp_flag = row.Disp_flag
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty; only reached from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
