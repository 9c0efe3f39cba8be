' Holds three field-name strings as shared read-only properties, with no Base_id or Create_date
' group.
Namespace Columns
Public NotInheritable Class Staff_shift_view
    Private Sub New()

    End Sub

    Private Shared m_Data_id As String = "Data_id"
    Public Shared ReadOnly Property Data_id As String
        Get
            Return m_Data_id
        End Get
    End Property

    Private Shared m_Date As String = "Date"
    ''' <summary>
    ''' The brackets escape the Date keyword so the property can carry that name; the getter returns
    ''' the plain string "Date", without brackets.
    ''' </summary>
    Public Shared ReadOnly Property [Date] As String
        Get
            Return m_Date
        End Get
    End Property

    Private Shared m_Shift_id As String = "Shift_id"
    Public Shared ReadOnly Property Shift_id As String
        Get
            Return m_Shift_id
        End Get
    End Property

End Class
End Namespace
