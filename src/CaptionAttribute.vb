''' <summary>
''' Attribute that attaches a caption string to a property; the constructor stores it, and the
''' Caption property reads or replaces it later.
''' </summary>
<AttributeUsage(AttributeTargets.Property)> Public Class CaptionAttribute : Inherits Attribute
    Private m_Caption As String

    Public Property Caption() As String
        Get
            Return m_Caption
        End Get
        Set(ByVal value As String)
            m_Caption = value
        End Set
    End Property

    Public Sub New(ByVal caption As String)
        Me.Caption = caption
    End Sub
End Class
