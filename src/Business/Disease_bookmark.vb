' Business-layer bookmark record built on the inherited model, created empty, from eleven
' arguments, or from a schema row supplying the same eleven properties.
Namespace Business
    Public Class Disease_bookmark
        Inherits FENDAZA.Models.Disease_bookmark

#Region "Constructor"

        Public Sub New()
            InitializeClass()
        End Sub

        Public Sub New(disease_bookmark_id As Integer, staff_id As Integer, disease_code_kbn As Common.Enums.DiseaseCodeKbn,
            seq As Integer, disease_code As String, base_id As Integer, create_date As Date, create_user_id As Integer,
            update_date As Date, update_user_id As Integer, data_state As Common.Enums.DataState)

            Me.Disease_bookmark_id = disease_bookmark_id
            Me.Staff_id = staff_id
            ' Disease_code_kbn is an enum kept beside the String Disease_code; the constructor
            ' does not check that the code belongs to the kind given.
            Me.Disease_code_kbn = disease_code_kbn
            ' Seq is stored as given, and duplicates or gaps are not detected here.
            Me.Seq = seq
            Me.Disease_code = disease_code
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Disease_bookmarkRow)

            ' row is dereferenced here with no Nothing check, so a Nothing row raises
            ' NullReferenceException before any property is set.
            Me.Disease_bookmark_id = row.Disease_bookmark_id
            Me.Staff_id = row.Staff_id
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
