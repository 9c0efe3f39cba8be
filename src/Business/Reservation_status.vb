Namespace Business
	' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
	' force regeneration of this file, delete it.
	' The following class inherits the base definition with all the basic code.
	' You can add your business logic into this class below.

	Public Class Reservation_status
		Inherits FENDAZA.Models.Reservation_status


		''' <summary>
		''' InitializeClass runs only from here. The value and row constructors leave it out.
		''' </summary>
		Public Sub New()
            Call Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' Date and Integer parameters are value types. Passing Nothing gives 1/1/0001 for a date
        ''' and 0 for an integer, so a missing expire_date still arrives as a real date.
        ''' </summary>
        Public Sub New(ByVal reservation_status_id As Integer, ByVal reservation_status_name As String, ByVal back_color As Integer, ByVal delete_flag As Boolean, ByVal seq As Integer, ByVal expire_date As Date, ByVal status_change As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
            Me.Reservation_status_id = reservation_status_id
            Me.Reservation_status_name = reservation_status_name
            Me.Back_color = back_color
            Me.Delete_flag = delete_flag
            Me.Seq = seq
            Me.Expire_date = expire_date
            Me.Status_change = status_change
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Data_state is copied from the row like every other column. This constructor does not set
        ''' it itself.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reservation_statusRow)
            Me.Reservation_status_id = row.Reservation_status_id
            Me.Reservation_status_name = row.Reservation_status_name
            Me.Back_color = row.Back_color
            Me.Delete_flag = row.Delete_flag
            Me.Seq = row.Seq
            Me.Expire_date = row.Expire_date
            Me.Status_change = row.Status_change
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        Private Sub InitializeClass()

		End Sub

	End Class
End Namespace
