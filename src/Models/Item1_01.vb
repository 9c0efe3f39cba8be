' Models one checklist item with ten flags and one comment text, each property labelled through
' its Description attribute. FillOptions registers the eleven properties in the base Options
' collection, and ToString emits them into a StringBuilder. Both follow the same order, which is
' not numeric: options 1 to 4, then 7 to 11, then 5, and finally the comment, 6. When a field is
' added, the two orders and the duplicated labels must be kept in step.
Namespace Models
''' <summary>
''' The runtime serializes the eleven private fields by name, so renaming or retyping any of them
''' changes the serialized form.
''' </summary>
<Serializable()> _
Public Class Item1_01
    Inherits ItemBase

    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As Boolean
    Private m_Option5 As Boolean
    ''' <summary>
    ''' The one text field sits among the Boolean fields. It stays Nothing until set and reaches
    ''' TextToFlat as is.
    ''' </summary>
    Private m_Option6 As String
    Private m_Option7 As Boolean
    Private m_Option8 As Boolean
    Private m_Option9 As Boolean
    Private m_Option10 As Boolean
    Private m_Option11 As Boolean

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' This label is read back by ToString through GetPropertyDescription and also appears as a
    ''' literal caption in FillOptions, so both copies must match.
    ''' </summary>
    <System.ComponentModel.Description("目薬希望")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <System.ComponentModel.Description("定期検査")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property

    <System.ComponentModel.Description("眼底")> _
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property

    <System.ComponentModel.Description("受診を勧められた")> _
    Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property

    <System.ComponentModel.Description("その他")> _
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property

    ''' <summary>
    ''' ToString never reads this Description; the comment text is emitted with empty strings for
    ''' its last two arguments.
    ''' </summary>
    <System.ComponentModel.Description("コメント")> _
    Public Property Option6() As String
        Get
            Return m_Option6
        End Get
        Set(ByVal value As String)
            m_Option6 = value
        End Set
    End Property

    <System.ComponentModel.Description("CL処方")> _
    Public Property Option7() As Boolean
        Get
            Return m_Option7
        End Get
        Set(ByVal value As Boolean)
            m_Option7 = value
        End Set
    End Property

    <System.ComponentModel.Description("眼鏡処方")> _
    Public Property Option8() As Boolean
        Get
            Return m_Option8
        End Get
        Set(ByVal value As Boolean)
            m_Option8 = value
        End Set
    End Property

    <System.ComponentModel.Description("一般")> _
    Public Property Option9() As Boolean
        Get
            Return m_Option9
        End Get
        Set(ByVal value As Boolean)
            m_Option9 = value
        End Set
    End Property

    <System.ComponentModel.Description("学校検診")> _
    Public Property Option10() As Boolean
        Get
            Return m_Option10
        End Get
        Set(ByVal value As Boolean)
            m_Option10 = value
        End Set
    End Property

    <System.ComponentModel.Description("経過診察")> _
    Public Property Option11() As Boolean
        Get
            Return m_Option11
        End Get
        Set(ByVal value As Boolean)
            m_Option11 = value
        End Set
    End Property

    ''' <summary>
    ''' Options receives the entries in the order 1–4, 7–11, 5, 6 rather than by number. A new
    ''' option meant to appear before 5 and 6 belongs ahead of the last two Add calls.
    ''' </summary>
    Public Overrides Sub FillOptions()

        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 1, "Option1", "目薬希望"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 2, "Option2", "定期検査"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 3, "Option3", "眼底"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 4, "Option4", "受診を勧められた"))
        ' Numbers 7 to 11 are added here, ahead of 5 and 6.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 7, "Option7", "CL処方"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 8, "Option8", "眼鏡処方"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 9, "Option9", "一般"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 10, "Option10", "学校検診"))
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 11, "Option11", "経過診察"))
        ' Option 5 is placed after 11, mirroring where ToString emits it.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 5, "Option5", "その他"))
        ' The comment entry is added last, matching the final TextToFlat call in ToString.
        MyBase.Options.Add(New [Option](MyBase.TemplateId, MyBase.GroupId, MyBase.Id, 6, "Option6", "コメント"))

    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Emits the flags in the same order FillOptions uses, each with its Description label. The
    ''' comment text comes last, with True and empty strings as the remaining arguments.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New System.Text.StringBuilder()
        Common.Model.BoolToFlat(Option1, Common.Utility.GetPropertyDescription(Me, "Option1"), sb)
        Common.Model.BoolToFlat(Option2, Common.Utility.GetPropertyDescription(Me, "Option2"), sb)
        Common.Model.BoolToFlat(Option3, Common.Utility.GetPropertyDescription(Me, "Option3"), sb)
        Common.Model.BoolToFlat(Option4, Common.Utility.GetPropertyDescription(Me, "Option4"), sb)

        ' Flags 7 to 11 come before flag 5, matching the option order.
        Common.Model.BoolToFlat(Option7, Common.Utility.GetPropertyDescription(Me, "Option7"), sb)
        Common.Model.BoolToFlat(Option8, Common.Utility.GetPropertyDescription(Me, "Option8"), sb)
        Common.Model.BoolToFlat(Option9, Common.Utility.GetPropertyDescription(Me, "Option9"), sb)
        Common.Model.BoolToFlat(Option10, Common.Utility.GetPropertyDescription(Me, "Option10"), sb)
        Common.Model.BoolToFlat(Option11, Common.Utility.GetPropertyDescription(Me, "Option11"), sb)

        ' Option5 is emitted after every other flag and just before the comment text.
        Common.Model.BoolToFlat(Option5, Common.Utility.GetPropertyDescription(Me, "Option5"), sb)
        Common.Model.TextToFlat(Option6, True, sb, "", "")
        Return sb.ToString
    End Function

End Class
End Namespace
