' Business-layer Staff_login pairs a Staff_id with a Server_info_id and a Use_flag, and can be
' built empty, from ten explicit values, or from a Schema Staff_loginRow. Each path copies values
' one to one; only the empty constructor calls the bodiless InitializeClass.
Namespace Business

    Public Class Staff_login

#Region " Declarations "
        Inherits FENDAZA.Models.Staff_login

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Leaves all properties at base defaults.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Stores the ids as given without checking that a matching staff or server record exists,
        ''' and copies Use_flag unchanged; duplicate pairings are not detected here.
        ''' </summary>
        Public Sub New( _
           ByVal staff_login_id As Integer, _
           ByVal staff_id As Integer, _
           ByVal server_info_id As Integer, _
           ByVal use_flag As Boolean, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Staff_login_id = staff_login_id
           Me.Staff_id = staff_id
           Me.Server_info_id = server_info_id
           Me.Use_flag = use_flag
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Takes the same ten values from the row; a Nothing row raises a NullReferenceException on
        ''' the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Staff_loginRow)

           Me.Staff_login_id = row.Staff_login_id
           Me.Staff_id = row.Staff_id
           Me.Server_info_id = row.Server_info_id
           Me.Use_flag = row.Use_flag
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
