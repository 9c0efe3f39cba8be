' Serializable entry carrying a file name; the parameterless form, which XmlSerializer needs,
' chains in with an empty name.
Imports System.Xml.Serialization

Namespace Business
<Serializable, _
XmlRoot([Namespace]:="http://FENDAZA.Business")> _
Public Class AutoUpdateEntry
    Inherits FENDAZA.Models.AutoUpdateEntry
    Public Sub New()
        Me.New(String.Empty)
    End Sub

    Public Sub New(fileName As String)
        Me.FileName = fileName
    End Sub
End Class
End Namespace
