''' <summary>
''' Attribute giving a property an integer display position; the constructor always sets it, and the
''' DisplayOrder property can change it afterwards.
''' </summary>
<AttributeUsage(AttributeTargets.Property)> Public Class DisplayOrderAttribute : Inherits Attribute
    Private m_DisplayOrder As Integer = 1

    Public Property DisplayOrder() As Integer
        Get
            Return m_DisplayOrder
        End Get
        Set(ByVal value As Integer)
            m_DisplayOrder = value
        End Set
    End Property

    Public Sub New(ByVal displayOrder As Integer)
        Me.DisplayOrder = displayOrder
    End Sub
End Class
