' Stores one free-text value and passes it to TextToFlat with empty fourth and fifth arguments,
' adding no surrounding text of its own.
Namespace Models
<Serializable()>
Public Class Item5_04
    Inherits ItemBase

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    Private m_Option1 As String
    <System.ComponentModel.Description("コメント")>
    Public Property Option1() As String
        Get
            Return m_Option1
        End Get
        Set(ByVal value As String)
            m_Option1 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        ' Only option, number 1. Its name and description mirror the single property.
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "コメント"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Always -1, whatever the text.
            Return -1
        End Get
    End Property


    Public Overrides Function toString() As String

        Dim sb As New System.Text.StringBuilder

        TextToFlat(Option1, False, sb, "", "")

        Return sb.ToString

    End Function

End Class
End Namespace
