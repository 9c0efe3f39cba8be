' Business-layer record built on the inherited model that pairs a Disease_set_id with a
' kind-tagged disease code. It is created empty, from eleven arguments, or from a schema row with
' the same eleven properties.
Namespace Business
    Public Class Disease_modifier_set
        Inherits FENDAZA.Models.Disease_modifier_set

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(disease_modifier_set_id As Integer, disease_set_id As Integer, disease_code_kbn As Common.Enums.DiseaseCodeKbn,
            seq As Integer, disease_code As String, base_id As Integer, create_date As Date, create_user_id As Integer,
            update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            Me.Disease_modifier_set_id = disease_modifier_set_id
            ' Disease_set_id is stored without confirming that such a set exists, so any Integer,
            ' including 0, is accepted.
            Me.Disease_set_id = disease_set_id
            ' Me. prefixes are required because the parameter names differ from the properties
            ' only in case, which Visual Basic ignores.
            Me.Disease_code_kbn = disease_code_kbn
            Me.Seq = seq
            Me.Disease_code = disease_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Disease_modifier_setRow)

            ' Unlike the parameterless constructor, this one skips InitializeClass; since that
            ' method is empty, neither path sets defaults of its own.
            Me.Disease_modifier_set_id = row.Disease_modifier_set_id
            Me.Disease_set_id = row.Disease_set_id
            Me.Disease_code_kbn = row.Disease_code_kbn
            Me.Seq = row.Seq
            Me.Disease_code = row.Disease_code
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
