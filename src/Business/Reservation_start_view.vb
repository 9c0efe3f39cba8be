Namespace Business
	' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
	' force regeneration of this file, delete it.
	' The following class inherits the base definition with all the basic code.
	' You can add your business logic into this class below.

	Public Class Reservation_start_view
		Inherits FENDAZA.Models.Reservation_start_view


		''' <summary>
		''' Only this constructor calls InitializeClass. The value and row constructors skip it, so
		''' setup added there never reaches those objects.
		''' </summary>
		Public Sub New()
            Call Me.InitializeClass()
        End Sub

        Public Sub New(ByVal patient_id As Integer, ByVal reservation_id As Integer, ByVal online_reservation_id As Integer, ByVal reservation_start_date As Date)
            Me.Patient_id = patient_id
            Me.Reservation_id = reservation_id
            Me.Online_reservation_id = online_reservation_id
            Me.Reservation_start_date = reservation_start_date
        End Sub

        ''' <summary>
        ''' A row of Nothing throws NullReferenceException on the first read, before any property is
        ''' set.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Reservation_start_viewRow)
            Me.Patient_id = row.Patient_id
            Me.Reservation_id = row.Reservation_id
            Me.Online_reservation_id = row.Online_reservation_id
            Me.Reservation_start_date = row.Reservation_start_date
        End Sub

        Private Sub InitializeClass()

		End Sub

	End Class
End Namespace
