' Keeps two pairs of a tick-box and a text value and writes them out as flat text in the order
' Option1 to Option4. The constructor only hands ids and name to ItemBase. FillOptions registers
' the four options with ordinals 1 to 4 and the same labels as the Description attributes.
' ToString reads the tick-box labels back from those attributes by property name, while the text
' suffixes are written in directly.
Namespace Models
''' <summary>
''' Item2_16 records a daily amount and a weekly amount, each as a tick-box followed by a text
''' value.
''' </summary>
<Serializable()> _
Public Class Item2_16
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As Boolean
    Private m_Option4 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("h")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("時間")> _
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(ByVal value As String)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("w")> _
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property

    <System.ComponentModel.Description("day/week")> _
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        ' These labels repeat the Description attributes above; change both together, since
        ' ToString reads the attribute for the tick-boxes.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "h"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "時間"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "w"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 4, "Option4", "day/week"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Fixed at -1 for every instance.
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        ' The property name goes in as a string, which the compiler does not check, so renaming
        ' Option1 means updating this text too.
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        ' The suffix is written here rather than read from Option2's Description, so editing that
        ' attribute alone leaves this output unchanged; these text values pass True where the
        ' other item types shown pass False.
        Common.Model.TextToFlat(Option2, True, sb, "", "時間")
        Common.Model.BoolToFlat(Option3, Common.Utility.GetPropertyDescription(Me, "Option3"), sb)
        ' Same pattern as Option2: the suffix is fixed in this call, not taken from Option4's
        ' Description.
        Common.Model.TextToFlat(Option4, True, sb, "", "day/week")
        Return sb.ToString
    End Function

End Class
End Namespace
