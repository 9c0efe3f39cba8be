' Business-layer accept-status record inheriting from Models.Accept_status, holding a name, an
' Int32 back colour, a delete flag, a sort seq, an expiry date and the base and audit fields. It
' is built empty, from twelve positional values, or copied from a schema Accept_statusRow, and
' both filling constructors assign the same twelve properties.
Option Strict On
Option Explicit On
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports Entity = FENDAZA.Schema

Namespace Business
    Public Class Accept_status
        Inherits Models.Accept_status

#Region "Constructors"
        Public Sub New()
            InitializeClass()
        End Sub
        ''' <summary>
        ''' Back_color arrives as a plain Int32 and Delete_flag as a Boolean. Neither is converted
        ''' or validated here, so any value is stored unchanged.
        ''' </summary>
        Public Sub New(ByVal accept_status_id As System.Int32, ByVal accept_status_name As System.String, ByVal back_color As System.Int32, ByVal delete_flag As System.Boolean, ByVal seq As System.Int32, ByVal expire_date As DateTime, ByVal base_id As System.Int32, ByVal create_date As DateTime, ByVal create_user_id As System.Int32, ByVal update_date As DateTime, ByVal update_user_id As System.Int32, ByVal data_state As Enums.DataState)
            MyBase.New()
            Me.Accept_status_id = accept_status_id : Me.Accept_status_name = accept_status_name : Me.Back_color = back_color : Me.Delete_flag = delete_flag
            Me.Seq = seq : Me.Expire_date = expire_date : Me.Base_id = base_id : Me.Create_date = create_date
            Me.Create_user_id = create_user_id : Me.Update_date = update_date : Me.Update_user_id = update_user_id : Me.Data_state = data_state
        End Sub
        Public Sub New(ByVal row As Entity.Accept_statusRow)
            Accept_status_id = row.Accept_status_id : Accept_status_name = row.Accept_status_name : Back_color = row.Back_color : Delete_flag = row.Delete_flag
            Seq = row.Seq : Expire_date = row.Expire_date : Base_id = row.Base_id : Create_date = row.Create_date
            Create_user_id = row.Create_user_id : Update_date = row.Update_date : Update_user_id = row.Update_user_id : Data_state = row.Data_state
        End Sub
        ''' <summary>
        ''' Runs only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
#End Region

    End Class
End Namespace
