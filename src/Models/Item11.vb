' Defines seven item models that share one shape: checkbox flags and free-text values are kept in
' private fields, and each is exposed through a property whose Description attribute holds its
' label. FillOptions copies the same labels into the base Options collection, numbering entries
' from 1 and tagging each with the owning item's template, group and id. ToString walks the
' properties in the same order and feeds each one, with its label or unit, into one StringBuilder
' through the Common.Model helpers. Item11_01 to Item11_04 are identical, Item11_05 and Item11_06
' differ only in the unit text of Option3, and Item11_07 holds a single text value.
Namespace Models
''' <summary>
''' Serializable makes the runtime serialize the private fields below by name, so renaming or
''' retyping one changes the serialized form of an Item11_01.
''' </summary>
<Serializable()> _
Public Class Item11_01
    Inherits ItemBase

    ''' <summary>
    ''' Backing flag for Option1, labelled with the full-width minus sign; it is False until set.
    ''' </summary>
    Private m_Option1 As Boolean
    ''' <summary>
    ''' Backing flag for Option2, labelled with the full-width plus sign; it is also False by
    ''' default.
    ''' </summary>
    Private m_Option2 As Boolean
    ''' <summary>
    ''' Free-text value for Option3. It stays Nothing until assigned, and ToString passes it to
    ''' TextToFlat without checking it, so any handling of Nothing or empty text happens in that
    ''' helper.
    ''' </summary>
    Private m_Option3 As String

    ''' <summary>
    ''' Forwards all five arguments unchanged to ItemBase. The class adds its Option entries in
    ''' FillOptions and not here.
    ''' </summary>
    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' ToString prints this Description text as the flag's label, reading it back by property name
    ''' through GetPropertyDescription. FillOptions repeats the same text as a literal caption, so
    ''' the two must be changed together.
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

    ''' <summary>
    ''' The Description is empty, matching the empty caption given to option 3 and the empty unit
    ''' passed for it in ToString.
    ''' </summary>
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
    ''' Appends one Option per property, numbered 1 to 3 in display order. Nothing here clears or
    ''' checks Options first, so a second call appends three more entries.
    ''' </summary>
    Public Overrides Sub FillOptions()
        ' The fifth argument matches the property name and the sixth matches its Description text.
        ' For example, an item built with templateId 3, groupId 5 and id 7 gets an entry carrying
        ' 3, 5, 7, 1, Option1 and the minus label.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "－"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "＋"))
        ' The text option gets number 3 and an empty caption, so only its number and property name
        ' set it apart from the flags.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", ""))
    End Sub

    ''' <summary>
    ''' Returns -1 for this class whatever its fields hold.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Builds the flat text by feeding each property into one StringBuilder, in the same 1-to-3
    ''' order as FillOptions. The result is whatever the two helpers leave in sb.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        ' Each flag is passed with the label fetched from its own Description attribute. The
        ' property name is a string literal, so renaming Option1 does not update this call.
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        ' The text value goes in with True as the second argument and empty strings as the last
        ' two, the last one equal to Option3's empty Description.
        Common.Model.TextToFlat(Option3, True, sb, "", "")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Same fields, labels, option numbering and output as Item11_01. An edit to one of these copies
''' does not carry over to the others.
''' </summary>
<Serializable()> _
Public Class Item11_02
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
''' Another copy of the Item11_01 layout, with the same three properties and identical FillOptions
''' and ToString.
''' </summary>
<Serializable()> _
Public Class Item11_03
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
''' Fourth identical copy of the Item11_01 layout.
''' </summary>
<Serializable()> _
Public Class Item11_04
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
''' Same as Item11_01, except that Option3 carries the unit text 本/day. That text appears in three
''' places: the Description attribute, the option 3 caption and the last TextToFlat argument.
''' </summary>
<Serializable()> _
Public Class Item11_05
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

    ''' <summary>
    ''' Unit label for the text value. Keep it equal to the caption of option 3 and to the unit
    ''' passed in ToString.
    ''' </summary>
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
        ' The unit is passed here as a literal rather than read from the Description attribute, so
        ' editing the attribute alone does not change the printed unit.
        Common.Model.TextToFlat(Option3, True, sb, "", "本/day")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Same as Item11_05 but with the unit ｈ/day. The ｈ is a full-width character, so a search for an
''' ASCII h will not find these three occurrences.
''' </summary>
<Serializable()> _
Public Class Item11_06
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
        ' As in Item11_05, the unit literal here must be kept identical to the attribute and the
        ' option caption by hand.
        Common.Model.TextToFlat(Option3, True, sb, "", "ｈ/day")
        Return sb.ToString
    End Function

End Class

''' <summary>
''' Holds a single free-text value and no flags. Its ToString is the only call in this group that
''' passes False as TextToFlat's second argument.
''' </summary>
<Serializable()> _
Public Class Item11_07
    Inherits ItemBase

    ''' <summary>
    ''' The item's only state; it is Nothing until set.
    ''' </summary>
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
        ' A single option numbered 1 with an empty caption, matching the empty Description of
        ' Option1.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", ""))
    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        ' Output depends only on Option1 and on how TextToFlat treats the False flag and the two
        ' empty strings.
        Common.Model.TextToFlat(Option1, False, sb, "", "")
        Return sb.ToString
    End Function

End Class
End Namespace
