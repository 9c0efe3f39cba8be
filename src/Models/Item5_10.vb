' Holds four text values and flattens them in fixed order into one builder, each tagged with
' literals. The first call opens with '=(' and the last closes with '° )'. The constructor just
' passes identity values to ItemBase. FillOptions mirrors the four properties as options 1 to 4
' with their descriptions.
Namespace Models
<Serializable()>
Public Class Item5_10
    Inherits ItemBase

    ''' <summary>
    ''' Only identity reaches ItemBase; every option is Nothing until set.
    ''' </summary>
    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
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

    Private m_Option3 As String
    <System.ComponentModel.Description("入力3")>
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Private m_Option4 As String
    <System.ComponentModel.Description("入力4")>
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        ' Entries are numbered 1 to 4 in declaration order. Their names and descriptions are
        ' literals kept in step with the properties by hand.
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "入力1"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力2"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力3"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力4"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property


    ''' <summary>
    ''' Serves ToString calls, since VB ignores case in names.
    ''' </summary>
    Public Overrides Function toString() As String

        Dim sb As New System.Text.StringBuilder

        ' Appends straight to sb. The '=(' here pairs with the ')' in Option4's fifth argument.
        TextToFlat(Option1, False, sb, "=(", "")
        TextToFlat(Option2, False, sb, "×S", "")
        TextToFlat(Option3, False, sb, "C", "")
        ' The degree sign and the group's closing parenthesis ride together on this last call.
        TextToFlat(Option4, False, sb, "A×", "° )")

        Return sb.ToString

    End Function

End Class
End Namespace
