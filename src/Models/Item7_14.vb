' Holds fifteen independent Boolean flags for one template item and exposes them two ways.
' FillOptions registers one Option per flag, with the inherited template, group and item ids, a
' 1-based index, the property name and a short label. ToString hands each flag and its label to
' Model.BoolToFlat, in the same order, through one shared StringBuilder. Labels appear both in
' each property's Description attribute and in FillOptions, and ToString names properties by
' string, so relabelling or renaming a flag means editing all three places.
Imports FENDAZA.Models
Imports System.Text
Imports FENDAZA.Common
Imports System.Dynamic
Imports System.ComponentModel
Namespace Models
''' <summary>
''' Serializable, so the fifteen private fields below are part of the field-based serialized state;
''' renaming or retyping one changes how previously serialized data maps back onto this class.
''' </summary>
<Serializable()> _
Public Class Item7_14
Inherits ItemBase

    ''' <summary>
    ''' Backing fields for Option1 to Option15; no code in this class writes them except the
    ''' matching setter, so each starts False.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As Boolean
    Private m_Option5 As Boolean
    Private m_Option6 As Boolean
    Private m_Option7 As Boolean
    Private m_Option8 As Boolean
    Private m_Option9 As Boolean
    Private m_Option10 As Boolean
    Private m_Option11 As Boolean
    Private m_Option12 As Boolean
    Private m_Option13 As Boolean
    Private m_Option14 As Boolean
    Private m_Option15 As Boolean

    ''' <summary>
    ''' Stores nothing itself: the ids and texts go to ItemBase, which supplies the TemplateId,
    ''' GroupId and Id that FillOptions reads.
    ''' </summary>
    Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' Each property is a plain getter and setter over its field. Its Description text must equal
    ''' the label FillOptions gives the same index, here 0 at index 1.
    ''' </summary>
    <Description("0")>
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("A1")>
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("A2")>
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("A3")>
    Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property
    <Description("A4")>
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property
    <Description("A5")>
    Public Property Option6() As Boolean
        Get
            Return m_Option6
        End Get
        Set(ByVal value As Boolean)
            m_Option6 = value
        End Set
    End Property
    ''' <summary>
    ''' Option7 to Option11 carry B1 to B5, parallel to A1 to A5 on Option2 to Option6; Option12 to
    ''' Option15 follow with single-character labels.
    ''' </summary>
    <Description("B1")>
    Public Property Option7() As Boolean
        Get
            Return m_Option7
        End Get
        Set(ByVal value As Boolean)
            m_Option7 = value
        End Set
    End Property
    <Description("B2")>
    Public Property Option8() As Boolean
        Get
            Return m_Option8
        End Get
        Set(ByVal value As Boolean)
            m_Option8 = value
        End Set
    End Property
    <Description("B3")>
    Public Property Option9() As Boolean
        Get
            Return m_Option9
        End Get
        Set(ByVal value As Boolean)
            m_Option9 = value
        End Set
    End Property
    <Description("B4")>
    Public Property Option10() As Boolean
        Get
            Return m_Option10
        End Get
        Set(ByVal value As Boolean)
            m_Option10 = value
        End Set
    End Property
    <Description("B5")>
    Public Property Option11() As Boolean
        Get
            Return m_Option11
        End Get
        Set(ByVal value As Boolean)
            m_Option11 = value
        End Set
    End Property
    <Description("6")>
    Public Property Option12() As Boolean
        Get
            Return m_Option12
        End Get
        Set(ByVal value As Boolean)
            m_Option12 = value
        End Set
    End Property
    <Description("P")>
    Public Property Option13() As Boolean
        Get
            Return m_Option13
        End Get
        Set(ByVal value As Boolean)
            m_Option13 = value
        End Set
    End Property
    <Description("V")>
    Public Property Option14() As Boolean
        Get
            Return m_Option14
        End Get
        Set(ByVal value As Boolean)
            m_Option14 = value
        End Set
    End Property
    <Description("M")>
    Public Property Option15() As Boolean
        Get
            Return m_Option15
        End Get
        Set(ByVal value As Boolean)
            m_Option15 = value
        End Set
    End Property


    ''' <summary>
    ''' Adds one Option per flag in property order, with an index equal to the number in the
    ''' property name. Nothing here clears Options first, so a second call appends another fifteen
    ''' entries after the existing ones.
    ''' </summary>
    Public Overrides Sub FillOptions()
        ' Example: index 1, name Option1, label 0, matching that property's Description attribute.
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "0"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "A1"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "A2"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "A3"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "A4"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "A5"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "B1"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "B2"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "B3"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "B4"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "B5"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "6"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "P"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "V"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 15, "Option15", "M"))
    End Sub

    ''' <summary>
    ''' Always -1, independent of the flag values; this class computes no primary id of its own.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Passes Option1 to Option15 in order to Model.BoolToFlat, each with the label found for its
    ''' property name. All calls share one builder, so this line order fixes the order of whatever
    ''' they write.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim builder As New StringBuilder
        ' The name is a string literal, so the compiler does not catch a renamed property, and
        ' this lookup would then ask for a property that does not exist.
        Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
        Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
        Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
        Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
        Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)
        Model.BoolToFlat(Me.Option6, Utility.GetPropertyDescription(Me, "Option6"), builder)
        Model.BoolToFlat(Me.Option7, Utility.GetPropertyDescription(Me, "Option7"), builder)
        Model.BoolToFlat(Me.Option8, Utility.GetPropertyDescription(Me, "Option8"), builder)
        Model.BoolToFlat(Me.Option9, Utility.GetPropertyDescription(Me, "Option9"), builder)
        Model.BoolToFlat(Me.Option10, Utility.GetPropertyDescription(Me, "Option10"), builder)
        Model.BoolToFlat(Me.Option11, Utility.GetPropertyDescription(Me, "Option11"), builder)
        Model.BoolToFlat(Me.Option12, Utility.GetPropertyDescription(Me, "Option12"), builder)
        Model.BoolToFlat(Me.Option13, Utility.GetPropertyDescription(Me, "Option13"), builder)
        Model.BoolToFlat(Me.Option14, Utility.GetPropertyDescription(Me, "Option14"), builder)
        Model.BoolToFlat(Me.Option15, Utility.GetPropertyDescription(Me, "Option15"), builder)

        ' Returns the builder's accumulated text, which is an empty string if none of the calls
        ' appended anything.
        Return builder.ToString()
    End Function
End Class
End Namespace
