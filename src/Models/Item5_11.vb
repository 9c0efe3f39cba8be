' Holds two text values and renders them in order, with empty fourth arguments, 'mm /' after the
' first and 'D' after the second as fifth arguments.
Namespace Models
<Serializable()>
Public Class Item5_11
    Inherits ItemBase

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        ' Forwards identity only; both text options start as Nothing.
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    Private m_Option1 As String
    <System.ComponentModel.Description("入力1")>
    Public Property Option1() As String
        Get
            Return m_Option1
        End Get
        Set(ByVal value As String)
            m_Option1 = value
        End Set
    End Property

    Private m_Option2 As String
    <System.ComponentModel.Description("入力2")>
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(ByVal value As String)
            m_Option2 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        ' Options 1 and 2 repeat the property names and descriptions as literals.
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "入力1"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力2"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function toString() As String

        Dim sb As New System.Text.StringBuilder

        ' The separator 'mm /' is this call's fifth argument, so reordering the calls would move
        ' it after Option2.
        TextToFlat(Option1, False, sb, "", "mm /")
        TextToFlat(Option2, False, sb, "", "D")

        Return sb.ToString

    End Function

End Class
End Namespace
