' Extends Course with two Decimal counters, a CourseStatus value and a Decimal balance, each held
' as a plain field behind a pass-through property. Nothing here computes one value from another,
' so whatever fills the object must set each property itself. The parameterless constructor leaves
' the counters and the balance at zero and the status at the enum's zero value.
Namespace Models
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Course_state
    Inherits Course

    ''' <summary>
    ''' 来院数
    ''' </summary>
    Private m_Treatment_count As Decimal
    ''' <summary>
    ''' 予約数
    ''' </summary>
    Private m_Reservation_count As Decimal
    ''' <summary>
    ''' コースの状態
    ''' </summary>
    Private m_Course_status As FENDAZA.Common.Enums.CourseStatus
    ''' <summary>
    ''' コース残数
    ''' </summary>
    Private m_Cource_balance As Decimal

    Public Sub New()

    End Sub

    Public Sub New( _
    ByVal course_id As Integer, _
    ByVal patient_id As Integer, _
    ByVal accounting_unit_id As Integer, _
    ByVal treatment_id As Integer, _
    ByVal amount As Decimal, _
    ByVal contract_count As Decimal, _
    ByVal all_count As Decimal, _
    ByVal contract_date As Date, _
    ByVal start_date As Date, _
    ByVal expire_date As Date, _
    ByVal tempreg_flag As Boolean, _
    ByVal cancel_flag As Boolean, _
    ByVal remarks As String, _
    ByVal amount_before As Decimal, _
    ByVal discount_rate As Decimal, _
    ByVal discount_amount As Decimal, _
    ByVal treatment_count As Decimal, _
    ByVal reservation_count As Decimal, _
    ByVal course_status As FENDAZA.Common.Enums.CourseStatus, _
    ByVal base_id As Integer, _
    ByVal create_date As DateTime, _
    ByVal create_user_id As Integer, _
    ByVal update_date As DateTime, _
    ByVal update_user_id As Integer, _
    ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' Course_state and CourseCount both derive from Course and each declares these two counters
    ''' separately, so neither can be cast to the other; copying between them means assigning each
    ''' property.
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

    ''' <summary>
    ''' No check ties Course_status to the counters or the balance, and any CourseStatus value is
    ''' accepted.
    ''' </summary>
    Public Property Course_status() As FENDAZA.Common.Enums.CourseStatus
        Get
            Return Me.m_Course_status
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.CourseStatus)
            Me.m_Course_status = value
        End Set
    End Property

    ''' <summary>
    ''' Course_balance reads and writes the field spelled m_Cource_balance, so keep that pairing if
    ''' either name is changed. The balance is stored, not computed, and setting Treatment_count
    ''' does not alter it.
    ''' </summary>
    Public Property Course_balance() As Decimal
        Get
            Return Me.m_Cource_balance
        End Get
        Set(ByVal value As Decimal)
            Me.m_Cource_balance = value
        End Set
    End Property

End Class
End Namespace
