' Holds a single file name as an XML-serializable model. The parameterless constructor chains to
' the named one, so FileName starts as an empty string rather than Nothing.
Imports FENDAZA.Common
Imports System.Xml.Serialization

Namespace Models


    <Serializable()> _
    <XmlRootAttribute(Namespace:="http://FENDAZA.Common")> _
    Public Class AutoUpdateEntry
        Inherits FENDAZA.Common.Model

        Public Sub New()
            Me.New("")
        End Sub
        Public Sub New(ByVal fileName As String)
            MyBase.New()
            Me.FileName = fileName
        End Sub

        Public Property FileName As String

        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                PrimaryID = -1
            End Get
        End Property
    End Class

End Namespace
