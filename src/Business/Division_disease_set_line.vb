' Business-layer line record built on the inherited model that carries a Division_disease_set_id,
' a disease code and name, and a Disease_set_id with Set_flg. It is created empty, from twelve
' arguments, or from a schema row with the same twelve properties.
Namespace Business
    Public Class Division_disease_set_line
        Inherits FENDAZA.Models.Division_disease_set_line

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(division_disease_set_line_id As Integer, division_disease_set_id As Integer, disease_code As String,
            disease_name As String, set_flg As Boolean, disease_set_id As Integer, base_id As Integer, create_date As Date,
            create_user_id As Integer, update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            Me.Division_disease_set_line_id = division_disease_set_line_id
            Me.Division_disease_set_id = division_disease_set_id
            Me.Disease_code = disease_code
            ' Disease_name is stored alongside Disease_code rather than looked up, so the two can
            ' disagree if a caller passes mismatched values.
            Me.Disease_name = disease_name
            ' Set_flg and Disease_set_id are set independently; nothing here requires
            ' Disease_set_id to be non-zero when Set_flg is True, or zero when it is False.
            Me.Set_flg = set_flg
            Me.Disease_set_id = disease_set_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Division_disease_set_lineRow)

            ' A Nothing row throws NullReferenceException here.
            Me.Division_disease_set_line_id = row.Division_disease_set_line_id
            Me.Division_disease_set_id = row.Division_disease_set_id
            Me.Disease_code = row.Disease_code
            Me.Disease_name = row.Disease_name
            Me.Set_flg = row.Set_flg
            Me.Disease_set_id = row.Disease_set_id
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
