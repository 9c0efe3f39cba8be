' Adds Name and Unit strings to Division_work. With no constructors of its own, it gets only VB's
' implicit parameterless one, so it cannot be built from a row or value list directly.
Namespace Business
    <Serializable()> _
    Public Class Division_workEx
        Inherits Division_work

        Private m_Name As String
        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Private m_Unit As String
        Public Property Unit() As String
            Get
                Return m_Unit
            End Get
            Set(ByVal value As String)
                m_Unit = value
            End Set
        End Property

    End Class
End Namespace
