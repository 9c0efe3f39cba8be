' Holds fourteen option values for one item, two Boolean switches (Option1, Option9) each followed
' by a group of text fields (Option2–Option8, then Option10–Option14), and flattens them into one
' string. The constructor only forwards identity values to ItemBase. FillOptions registers the
' same fourteen properties as numbered Option entries with their description texts. toString walks
' them in that same order through the base helpers BoolToFlat and TextToFlat. Each text group is
' built in its own builder and then handed to the main builder as a single value, so the second
' group reuses and clears that builder.
Namespace Models
''' <summary>
''' Serializable lets the runtime serializer store the private m_Option fields by name, so renaming
''' or retyping a field changes the stored shape of the object.
''' </summary>
<Serializable()>
Public Class Item4_22
    Inherits ItemBase

    ''' <summary>
    ''' Only forwards the identity values to ItemBase. Every option keeps its type default until it
    ''' is set: Nothing for the text fields and False for the two switches.
    ''' </summary>
    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    Private m_Option1 As Boolean
    ''' <summary>
    ''' This Description text is the label toString fetches for the first switch, and FillOptions
    ''' repeats it for option 1. The two copies are kept in step by hand.
    ''' </summary>
    <System.ComponentModel.Description("トライアル")>
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    Private m_Option2 As String
    <System.ComponentModel.Description("入力1")>
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(ByVal value As String)
            m_Option2 = value
        End Set
    End Property

    Private m_Option3 As String
    <System.ComponentModel.Description("入力2")>
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Private m_Option4 As String
    <System.ComponentModel.Description("入力3")>
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property

    Private m_Option5 As String
    <System.ComponentModel.Description("入力4")>
    Public Property Option5() As String
        Get
            Return m_Option5
        End Get
        Set(ByVal value As String)
            m_Option5 = value
        End Set
    End Property

    Private m_Option6 As String
    <System.ComponentModel.Description("入力5")>
    Public Property Option6() As String
        Get
            Return m_Option6
        End Get
        Set(ByVal value As String)
            m_Option6 = value
        End Set
    End Property

    Private m_Option7 As String
    <System.ComponentModel.Description("入力6")>
    Public Property Option7() As String
        Get
            Return m_Option7
        End Get
        Set(ByVal value As String)
            m_Option7 = value
        End Set
    End Property

    Private m_Option8 As String
    <System.ComponentModel.Description("入力7")>
    Public Property Option8() As String
        Get
            Return m_Option8
        End Get
        Set(ByVal value As String)
            m_Option8 = value
        End Set
    End Property

    Private m_Option9 As Boolean
    ''' <summary>
    ''' Label of the second switch. toString reads it by property name, and FillOptions repeats it
    ''' as option 9.
    ''' </summary>
    <System.ComponentModel.Description("追加補正")>
    Public Property Option9() As Boolean
        Get
            Return m_Option9
        End Get
        Set(ByVal value As Boolean)
            m_Option9 = value
        End Set
    End Property

    Private m_Option10 As String
    ''' <summary>
    ''' The descriptions restart in the second group, so Option10 has the same label as Option2.
    ''' Only the property name and the option number tell them apart.
    ''' </summary>
    <System.ComponentModel.Description("入力1")>
    Public Property Option10() As String
        Get
            Return m_Option10
        End Get
        Set(ByVal value As String)
            m_Option10 = value
        End Set
    End Property

    Private m_Option11 As String
    <System.ComponentModel.Description("入力2")>
    Public Property Option11() As String
        Get
            Return m_Option11
        End Get
        Set(ByVal value As String)
            m_Option11 = value
        End Set
    End Property

    Private m_Option12 As String
    <System.ComponentModel.Description("入力3")>
    Public Property Option12() As String
        Get
            Return m_Option12
        End Get
        Set(ByVal value As String)
            m_Option12 = value
        End Set
    End Property

    Private m_Option13 As String
    <System.ComponentModel.Description("入力4")>
    Public Property Option13() As String
        Get
            Return m_Option13
        End Get
        Set(ByVal value As String)
            m_Option13 = value
        End Set
    End Property

    Private m_Option14 As String
    <System.ComponentModel.Description("入力5")>
    Public Property Option14() As String
        Get
            Return m_Option14
        End Get
        Set(ByVal value As String)
            m_Option14 = value
        End Set
    End Property

    ''' <summary>
    ''' Appends one Option per property, numbered 1 to 14 in declaration order. Each carries the
    ''' property name as a string and the same text as its Description attribute. The compiler
    ''' checks none of this against the properties, so adding, removing or renaming a property means
    ''' editing this list too.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "トライアル"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力1"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力2"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力3"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "入力4"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "入力5"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "入力6"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "入力7"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "追加補正"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "入力1"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "入力2"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "入力3"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "入力4"))
        Me.Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "入力5"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Fixed at -1 whatever the option values are.
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' VB names are case-insensitive, so a call to ToString runs this override. Output order is
    ''' switch 1, its text group, switch 9, then its text group.
    ''' </summary>
    Public Overrides Function toString() As String

        Dim sb As New System.Text.StringBuilder

        ' The label is fetched by passing the property name as a string literal, which the
        ' compiler does not check against the property.
        BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)

        ' The first group's fields collect in a builder of their own so the whole group can go
        ' into sb as one value.
        Dim sbText As New System.Text.StringBuilder
        ' The group's '=(' is passed with this first field and its ')' with Option8, so that pair
        ' depends on these two calls staying first and last.
        TextToFlat(Option2, False, sbText, "=(", "")
        TextToFlat(Option3, False, sbText, "×BC", "")
        TextToFlat(Option4, False, sbText, "P", "")
        TextToFlat(Option5, False, sbText, "S", "")
        TextToFlat(Option6, False, sbText, "C", "")
        TextToFlat(Option7, False, sbText, "A×", "°")
        TextToFlat(Option8, False, sbText, " D", ")")
        ' The finished group goes into sb with the flag True and empty fourth and fifth arguments,
        ' unlike the per-field calls above.
        TextToFlat(sbText.ToString, True, sb, "", "")

        BoolToFlat(Option9, Common.Utility.GetPropertyDescription(Me, "Option9"), sb)

        ' Clearing is needed because the builder is reused; otherwise the first group's text would
        ' be passed again at the front of the second.
        sbText.Clear()
        ' The second group has five fields against seven. It has no '×BC' or 'P' field, its 'S'
        ' field is tagged '×S', and it ends with ' DD' then ')'.
        TextToFlat(Option10, False, sbText, "=(", "")
        TextToFlat(Option11, False, sbText, "×S", "")
        TextToFlat(Option12, False, sbText, "C", "")
        TextToFlat(Option13, False, sbText, "A×", "°")
        TextToFlat(Option14, False, sbText, " DD", ")")
        TextToFlat(sbText.ToString, True, sb, "", "")

        ' Returns only what the base helpers appended; toString adds no separators of its own
        ' between the four parts.
        Return sb.ToString

    End Function

End Class
End Namespace
