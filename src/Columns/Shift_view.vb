' Provides four SHIFT_VIEW name strings, each a private shared field returned by a shared
' read-only property whose name matches its text. The class has no trailing Base_id to Data_state
' names. Its "Shift_id" literal is the same text the Shift class returns.
Namespace Columns
    ''' <summary>
    ''' SHIFT_VIEW
    ''' </summary>
    Public NotInheritable Class Shift_view
        ''' <summary>
        ''' Holds "Data_id", a name that appears only in this class among those shown.
        ''' </summary>
        Private Shared m_Data_id As String = "Data_id"
        Private Shared m_Shift_id As String = "Shift_id"
        Private Shared m_Start_date As String = "Start_date"
        Private Shared m_End_date As String = "End_date"
        Private Sub New()
        End Sub
        ''' <summary>
        ''' データID
        ''' </summary>
        Public Shared ReadOnly Property Data_id() As String
            Get
                Return m_Data_id
            End Get
        End Property
        ''' <summary>
        ''' シフトID
        ''' </summary>
        Public Shared ReadOnly Property Shift_id() As String
            Get
                Return m_Shift_id
            End Get
        End Property
        ''' <summary>
        ''' 開始日
        ''' </summary>
        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        ''' <summary>
        ''' 終了日
        ''' </summary>
        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property
    End Class
End Namespace
