' Adds a Name string to Division_work_sum. Only VB's implicit parameterless constructor exists, so
' Name starts as Nothing.
Namespace Business
    <Serializable()> _
    Public Class Division_work_sumEx
        Inherits Division_work_sum

        Private m_Name As String
        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

    End Class
End Namespace
