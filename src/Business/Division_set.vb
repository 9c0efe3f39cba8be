' Builds the business form of Models.Division_set, a record that carries its own Level and a
' Parent_division_set_id. It can be built from defaults, explicit values or a schema row. Both
' filled constructors copy every property in one order and then call InitializeClass.
Namespace Business
    Public Class Division_set
        Inherits Models.Division_set

#Region "Constructors"

        Sub New()

            MyBase.New()
            InitializeClass()

        End Sub

        Public Sub New(level As Integer, division_set_id As Integer, parent_division_set_id As Integer, division_set_name As String, division_set_code As String, seq As Integer, expire_date As Date, base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            MyBase.New()
            ' Level and Parent_division_set_id are copied independently. Nothing here checks that
            ' Level is one more than the parent's level or that the parent exists.
            Me.Level = level
            Me.Division_set_id = division_set_id
            Me.Parent_division_set_id = parent_division_set_id
            Me.Division_set_name = division_set_name
            Me.Division_set_code = division_set_code
            ' Seq is stored as given, and duplicate Seq values among entries under one parent are
            ' not detected here.
            Me.Seq = seq
            ' Expire_date is a non-nullable Date, so Nothing stores Date's default value rather
            ' than marking the entry as never expiring.
            Me.Expire_date = expire_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

            InitializeClass()
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Division_setRow)

            MyBase.New()
            Me.Level = row.Level
            Me.Division_set_id = row.Division_set_id
            Me.Parent_division_set_id = row.Parent_division_set_id
            Me.Division_set_name = row.Division_set_name
            Me.Division_set_code = row.Division_set_code
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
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
