' Business-layer record built on the inherited model that carries a Division_disease_set_id with a
' master code, master kind and division code. It is created empty, from ten arguments, or from a
' schema row holding the same ten properties.
Namespace Business
    Public Class Division_disease_set
        Inherits FENDAZA.Models.Division_disease_set

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(division_disease_set_id As Integer, master_code As String, master_kind As String, division_code As String,
            base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date, update_user_id As Integer,
            data_state As Common.Enums.DataState)

            Me.Division_disease_set_id = division_disease_set_id
            ' Master_code, Master_kind and Division_code are all String and adjacent, so arguments
            ' passed in the wrong order compile and are stored silently.
            Me.Master_code = master_code
            Me.Master_kind = master_kind
            Me.Division_code = division_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Division_disease_setRow)

            ' Each property is read from the row property of the same name; the row must not be
            ' Nothing, or this first read throws NullReferenceException.
            Me.Division_disease_set_id = row.Division_disease_set_id
            Me.Master_code = row.Master_code
            Me.Master_kind = row.Master_kind
            Me.Division_code = row.Division_code
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state

        End Sub

#End Region

#Region "PrivateMethod"

        Private Sub InitializeClass()


        End Sub

#End Region


    End Class
End Namespace
