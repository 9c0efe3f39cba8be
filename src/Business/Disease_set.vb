' Business-layer disease set record built on the inherited model, created empty, from fourteen
' arguments, or from a schema row providing the same fourteen properties in the same order.
Namespace Business
    Public Class Disease_set
        Inherits FENDAZA.Models.Disease_set

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(disease_set_id As Integer, start_date As Date, end_date As Date, disease_code As String,
            disease_set_name As String, tokuteitaisyo_kbn As String, utagai_flag As Boolean, kyuusei_flag As Boolean,
            base_id As Integer, create_date As Date, create_user_id As Integer, update_date As Date,
            update_user_id As Integer, data_state As Common.Enums.DataState)

            Me.Disease_set_id = disease_set_id
            ' Start_date and End_date are stored as passed; the constructor neither orders them
            ' nor checks whether the set is in effect on any date.
            Me.Start_date = start_date
            Me.End_date = end_date
            Me.Disease_code = disease_code
            Me.Disease_set_name = disease_set_name
            ' Tokuteitaisyo_kbn is kept as a String, not an enum, so any text value is accepted.
            Me.Tokuteitaisyo_kbn = tokuteitaisyo_kbn
            ' Utagai_flag and Kyuusei_flag are independent Booleans, and this class allows both to
            ' be True together.
            Me.Utagai_flag = utagai_flag
            Me.Kyuusei_flag = kyuusei_flag
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Disease_setRow)

            ' row is read with no Nothing check, so a Nothing row throws NullReferenceException
            ' here.
            Me.Disease_set_id = row.Disease_set_id
            Me.Start_date = row.Start_date
            Me.End_date = row.End_date
            Me.Disease_code = row.Disease_code
            Me.Disease_set_name = row.Disease_set_name
            Me.Tokuteitaisyo_kbn = row.Tokuteitaisyo_kbn
            Me.Utagai_flag = row.Utagai_flag
            Me.Kyuusei_flag = row.Kyuusei_flag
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
