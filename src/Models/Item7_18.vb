' Holds eight Boolean flags plus one free-text String for one template item. FillOptions registers
' nine Options, one per property, with the inherited ids, a 1-based index, the property name and a
' label equal to the property's Description attribute. ToString feeds the eight flags with their
' looked-up labels to Model.BoolToFlat, then the text to Model.TextToFlat, all into one
' StringBuilder. Option8 and Option9 carry the same label text, so the label alone cannot tell
' those two options apart.
Imports FENDAZA.Models
Imports System.Text
Imports FENDAZA.Common
Imports System.Dynamic
Imports System.ComponentModel
Namespace Models
<Serializable()> _
Public Class Item7_18
Inherits ItemBase

    ''' <summary>
    ''' Option1 to Option8 are Boolean and start False; m_Option9 is a String and stays Nothing
    ''' until its setter runs, so TextToFlat can receive Nothing.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As Boolean
    Private m_Option5 As Boolean
    Private m_Option6 As Boolean
    Private m_Option7 As Boolean
    Private m_Option8 As Boolean
    Private m_Option9 As String

    ''' <summary>
    ''' Forwards everything to ItemBase; the ids that FillOptions reads are inherited.
    ''' </summary>
    Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <Description("np")>
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("cupping")>
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("tilted")>
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("notch")>
    Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property
    <Description("PPA")>
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property
    <Description("pale")>
    Public Property Option6() As Boolean
        Get
            Return m_Option6
        End Get
        Set(ByVal value As Boolean)
            m_Option6 = value
        End Set
    End Property
    <Description("rim非薄化")>
    Public Property Option7() As Boolean
        Get
            Return m_Option7
        End Get
        Set(ByVal value As Boolean)
            m_Option7 = value
        End Set
    End Property
    ''' <summary>
    ''' Option8 is a Boolean flag that shares its label with the text property Option9, but the two
    ''' keep separate fields and values.
    ''' </summary>
    <Description("コメント")>
    Public Property Option8() As Boolean
        Get
            Return m_Option8
        End Get
        Set(ByVal value As Boolean)
            m_Option8 = value
        End Set
    End Property
    ''' <summary>
    ''' The only String property in this class; ToString does not look up its Description and passes
    ''' the text without a label.
    ''' </summary>
    <Description("コメント")>
    Public Property Option9() As String
        Get
            Return m_Option9
        End Get
        Set(ByVal value As String)
            m_Option9 = value
        End Set
    End Property


    ''' <summary>
    ''' Adds nine Options with indexes 1 to 9 in property order, for example index 7, Option7,
    ''' rim非薄化. Nothing clears Options first, so repeated calls append.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "np"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "cupping"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "tilted"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "notch"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "PPA"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "pale"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "rim非薄化"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "コメント"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "コメント"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Eight BoolToFlat calls for the flags, then one TextToFlat call for the text, all sharing one
    ''' builder, so the text comes after every flag's contribution.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim builder As New StringBuilder
        Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
        Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
        Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
        Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
        Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)
        Model.BoolToFlat(Me.Option6, Utility.GetPropertyDescription(Me, "Option6"), builder)
        Model.BoolToFlat(Me.Option7, Utility.GetPropertyDescription(Me, "Option7"), builder)
        Model.BoolToFlat(Me.Option8, Utility.GetPropertyDescription(Me, "Option8"), builder)
        ' Unlike the flag lines, no label is looked up here. The text is passed with True and two
        ' empty strings, and the builder is the third argument rather than the last.
        Model.TextToFlat(Me.Option9, True, builder, "", "")

        Return builder.ToString()
    End Function
End Class
End Namespace
