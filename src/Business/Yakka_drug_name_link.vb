Imports FENDAZA.Schema

Namespace Business
    ''' <summary>
    ''' Builds a Yakka_drug_name_link record on top of the inherited model of that name. It pairs
    ''' Yakkakizyun_code with Drug_name_code over a span from Start_date to End_date, alongside
    ''' common audit members. It can be built empty, from ten arguments, or from a
    ''' Schema.Yakka_drug_name_linkRow. Only the empty constructor calls InitializeClass, and the
    ''' other two fill the same members in the same order.
    ''' </summary>
    Public Class Yakka_drug_name_link
        Inherits FENDAZA.Models.Yakka_drug_name_link

        '------------------------------------------------------------------------------------
        '
        '                       Yakka_drug_name_link Class Constructor
        '
        '   This class has been designed to ease the use of coding.
        '------------------------------------------------------------------------------------

        Public Sub New()
            ' InitializeClass runs no statements, leaving the model's defaults.
            InitializeClass()
        End Sub

        '------------------------------------------------------------------------------------

        Public Sub New( _
            ByVal yakkakizyun_code As String, _
            ByVal drug_name_code As String, _
            ByVal start_date As Date, _
            ByVal end_date As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As FENDAZA.Common.Enums.DataState)

            ' Me. is needed because each parameter hides the inherited member whose name it
            ' shares.
            Me.Yakkakizyun_code = yakkakizyun_code
            Me.Drug_name_code = drug_name_code
            ' The span is not validated, so an end_date earlier than start_date is stored as
            ' given. Nothing for either date becomes Date.MinValue, because Date cannot be null.
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub
        '------------------------------------------------------------------------------------


        Public Sub New(ByVal row As Schema.Yakka_drug_name_linkRow)
            ' Copies each column through the row's accessor, and an accessor exception stops
            ' construction.
            Me.Yakkakizyun_code = row.Yakkakizyun_code
            Me.Drug_name_code = row.Drug_name_code
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state


        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Yakka_drug_name_link Private Methods
        '
        '------------------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

        '------------------------------------------------------------------------------------
        '
        '                   Yakka_drug_name_link Public Methods
        '
        '------------------------------------------------------------------------------------

    End Class
End Namespace
