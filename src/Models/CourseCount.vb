' Adds two Decimal counters to Course; each property reads and writes its own private field with
' no checks, and the parameterless constructor sets nothing, so both counters start at zero.
Namespace Models
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class CourseCount
    Inherits Course

    ''' <summary>
    ''' 来院数
    ''' </summary>
    Private m_Treatment_count As Decimal
    ''' <summary>
    ''' 予約数
    ''' </summary>
    Private m_Reservation_count As Decimal

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Treatment_count and Reservation_count are independent, so setting one does not touch the
    ''' other.
    ''' </summary>
    Public Property Treatment_count() As Decimal
        Get
            Return Me.m_Treatment_count
        End Get
        Set(ByVal value As Decimal)
            Me.m_Treatment_count = value
        End Set
    End Property

    Public Property Reservation_count() As Decimal
        Get
            Return Me.m_Reservation_count
        End Get
        Set(ByVal value As Decimal)
            Me.m_Reservation_count = value
        End Set
    End Property

End Class
End Namespace
