' Defines nine item models built the same way. Private fields hold checkbox flags and text values,
' and properties expose them with a Description label. FillOptions copies those labels into the
' base Options collection under numbers starting at 1. ToString sends the properties, in that same
' order, through Common.Model.BoolToFlat and TextToFlat into one StringBuilder. Item2_01 to
' Item2_04 share a flag-flag-text layout, Item2_05 and Item2_06 add a unit to the text, and
' Item2_07 holds a single text. Item2_08 and Item2_09 instead pair each flag with a following text
' value whose unit is passed explicitly.
Namespace Models
''' <summary>
''' Serializable stores the three private fields by name, so they define this item's serialized
''' shape.
''' </summary>
<Serializable()> _
Public Class Item2_01
    Inherits ItemBase

    ''' <summary>
    ''' Flag shown with the full-width minus label; it is False by default.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    ''' <summary>
    ''' Text value; it is Nothing until set and is passed to TextToFlat as is.
    ''' </summary>
    Private m_Option3 As String

    ''' <summary>
    ''' Passes its identifiers and texts straight to ItemBase and builds no options itself.
    ''' </summary>
    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' ToString reads this label back through GetPropertyDescription using the literal name
    ''' Option1. FillOptions repeats it as a caption, so a change needs all three spots.
    ''' </summary>
    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    ''' <summary>
    ''' Registers options numbered 1 to 3, each tagged with the item's template, group and id.
    ''' Nothing here prevents a second call from appending three more.
    ''' </summary>
    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", ""))
    End Sub

    ''' <summary>
    ''' Fixed at -1, as in every class in this file.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Emits the flags first, each labelled from its attribute. The text follows, with True as the
    ''' second argument and no unit.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.TextToFlat(Option3, True, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Same layout and output as Item2_01. Changes to one copy must be repeated in the others by hand.
''' </summary>
<Serializable()> _
Public Class Item2_02
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", ""))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.TextToFlat(Option3, True, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Another identical copy of the Item2_01 layout.
''' </summary>
<Serializable()> _
Public Class Item2_03
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", ""))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.TextToFlat(Option3, True, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Fourth identical copy of the Item2_01 layout.
''' </summary>
<Serializable()> _
Public Class Item2_04
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", ""))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.TextToFlat(Option3, True, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Same as Item2_01, except that the text carries the unit 本/day in its Description, its option
''' caption and its TextToFlat call.
''' </summary>
<Serializable()> _
Public Class Item2_05
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("本/day")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "本/day"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        ' The unit goes in the last argument, the same position that carries year, 時間 and day/week
        ' in the classes further down.
        Common.Model.TextToFlat(Option3, True, sb, "", "本/day")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Same as Item2_05 but with the unit ｈ/day, whose ｈ is a full-width character.
''' </summary>
<Serializable()> _
Public Class Item2_06
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("－")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("＋")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("ｈ/day")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(ByVal value As String)
            m_Option3 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "ｈ/day"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.TextToFlat(Option3, True, sb, "", "ｈ/day")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' A single free-text item with no flags, numbered as option 1 with an empty caption.
''' </summary>
<Serializable()> _
Public Class Item2_07
    Inherits ItemBase

    Private m_Option1 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <System.ComponentModel.Description("")> _
    Public Property Option1() As String
        Get
            Return m_Option1
        End Get
        Set(ByVal value As String)
            m_Option1 = value
        End Set
    End Property

    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", ""))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        ' The False here is the only place in this file where TextToFlat's second argument is not
        ' True.
        Common.Model.TextToFlat(Option1, False, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Holds four flag-and-text pairs. Each Boolean (HCL, DSCL, SCL, 現CL) is immediately followed by a
''' String labelled year, and the field order, option numbers and output order all run 1 to 8 in
''' that alternating pattern.
''' </summary>
<Serializable()> _
Public Class Item2_08
    Inherits ItemBase

    Private m_Option1 As Boolean
    ''' <summary>
    ''' Text paired with the Option1 flag. Its Description, its caption and its ToString unit are
    ''' all year.
    ''' </summary>
    Private m_Option2 As String
    Private m_Option3 As Boolean
    Private m_Option4 As String
    Private m_Option5 As Boolean
    Private m_Option6 As String
    Private m_Option7 As Boolean
    Private m_Option8 As String

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' This label is the only text from this pair that ToString reads from an attribute; the year
    ''' unit that follows is a literal.
    ''' </summary>
    <System.ComponentModel.Description("HCL")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("year")> _
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(ByVal value As String)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("DSCL")> _
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property

    <System.ComponentModel.Description("year")> _
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property

    <System.ComponentModel.Description("SCL")> _
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property

    <System.ComponentModel.Description("year")> _
    Public Property Option6() As String
        Get
            Return m_Option6
        End Get
        Set(ByVal value As String)
            m_Option6 = value
        End Set
    End Property

    <System.ComponentModel.Description("現CL")> _
    Public Property Option7() As Boolean
        Get
            Return m_Option7
        End Get
        Set(ByVal value As Boolean)
            m_Option7 = value
        End Set
    End Property

    <System.ComponentModel.Description("year")> _
    Public Property Option8() As String
        Get
            Return m_Option8
        End Get
        Set(ByVal value As String)
            m_Option8 = value
        End Set
    End Property


    ''' <summary>
    ''' Adds eight options numbered 1 to 8 in field order, so each flag's option is directly
    ''' followed by its year text's option.
    ''' </summary>
    Public Overrides Sub FillOptions()
        ' With templateId 3, groupId 5 and id 7, this makes an entry carrying 3, 5, 7, 1, Option1
        ' and HCL.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "HCL"))
        ' Every text entry has the caption year, so captions alone cannot tell the four text
        ' options apart; only the number and property name can.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "year"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "DSCL"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 4, "Option4", "year"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 5, "Option5", "SCL"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 6, "Option6", "year"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 7, "Option7", "現CL"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 8, "Option8", "year"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Alternates BoolToFlat and TextToFlat so each year value is emitted right after its flag.
    ''' Reordering a pair here without doing the same in FillOptions makes the two orders disagree.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        ' The year text is passed whatever Option1 holds; whether an empty or Nothing value prints
        ' anything is up to TextToFlat.
        Common.Model.TextToFlat(Option2, True, sb, "", "year")
        Common.Model.BoolToFlat(Option3, Common.Utility.GetPropertyDescription(Me, "Option3"), sb)
        Common.Model.TextToFlat(Option4, True, sb, "", "year")
        Common.Model.BoolToFlat(Option5, Common.Utility.GetPropertyDescription(Me, "Option5"), sb)
        Common.Model.TextToFlat(Option6, True, sb, "", "year")
        Common.Model.BoolToFlat(Option7, Common.Utility.GetPropertyDescription(Me, "Option7"), sb)
        ' The last pair follows the same pattern: 現CL from its attribute, then Option8 with the
        ' year literal.
        Common.Model.TextToFlat(Option8, True, sb, "", "year")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Holds two flag-and-text pairs: flag h followed by a text with the unit 時間, and flag w followed
''' by a text with the unit day/week.
''' </summary>
<Serializable()> _
Public Class Item2_09
    Inherits ItemBase

    Private m_Option1 As Boolean
    ''' <summary>
    ''' Text for the first pair; its unit 時間 differs from the flag label h.
    ''' </summary>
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

    ''' <summary>
    ''' ToString does not read this Description. The unit reaches the output through the literal in
    ''' the TextToFlat call, so both must be edited together.
    ''' </summary>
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

    ''' <summary>
    ''' Same rule as Option2: the attribute text and the ToString literal day/week are separate
    ''' copies.
    ''' </summary>
    <System.ComponentModel.Description("day/week")> _
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property

    ''' <summary>
    ''' Numbers 1 to 4 follow field order, so each flag's option is followed by its text option.
    ''' </summary>
    Public Overrides Sub FillOptions()
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "h"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "時間"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "w"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 4, "Option4", "day/week"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Emits flag, text, flag, text, mirroring the option numbering.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.TextToFlat(Option2, True, sb, "", "時間")
        Common.Model.BoolToFlat(Option3, Common.Utility.GetPropertyDescription(Me, "Option3"), sb)
        ' The unit day/week goes in the last argument. The fourth argument stays empty, as in
        ' every TextToFlat call in this file.
        Common.Model.TextToFlat(Option4, True, sb, "", "day/week")
        Return sb.ToString
    End Function

End Class
End Namespace
