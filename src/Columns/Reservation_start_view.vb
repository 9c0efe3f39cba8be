' Supplies four fixed name strings through shared read-only properties of a class that cannot be
' instantiated or inherited, each property returning text equal to its own name.
Namespace Columns
Public NotInheritable Class Reservation_start_view
    Private Sub New()
    End Sub
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Reservation_id As String = "Reservation_id"
    ''' <summary>
    ''' Online_reservation_id appears only in this class; neither search view class has such a name.
    ''' </summary>
    Private Shared m_Online_reservation_id As String = "Online_reservation_id"
    Private Shared m_Reservation_start_date As String = "Reservation_start_date"
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_id() As String
        Get
            Return m_Reservation_id
        End Get
    End Property
    Public Shared ReadOnly Property Online_reservation_id() As String
        Get
            Return m_Online_reservation_id
        End Get
    End Property
    Public Shared ReadOnly Property Reservation_start_date() As String
        Get
            Return m_Reservation_start_date
        End Get
    End Property
End Class
End Namespace
