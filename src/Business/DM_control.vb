' Wraps the Models.Dm_control record in a business class that can be built three ways: with base
' defaults, from explicit values, or copied from a schema row. Both filled constructors assign the
' same properties in the same order and then call InitializeClass, so they must be kept in step
' when a column is added.
Namespace Business
    Public Class Dm_control
        Inherits Models.Dm_control

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(dm_control_id As Integer, print_date As Date, title As String, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            ' Me. is needed on the left because each parameter shares its property's name, and VB
            ' names are case-insensitive, so the bare name means the parameter.
            Me.Dm_control_id = dm_control_id
            Me.Print_date = print_date
            Me.Title = title
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Dm_controlRow)

            MyBase.New()
            Me.Dm_control_id = row.Dm_control_id
            Me.Print_date = row.Print_date
            Me.Title = row.Title
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

            InitializeClass()
        End Sub

#End Region '"Constructors"
        Private Sub InitializeClass()
        End Sub

    End Class
End Namespace
