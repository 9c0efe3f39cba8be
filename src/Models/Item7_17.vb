' Keeps five Boolean flags for one template item, labelled through Description attributes that
' repeat the labels in FillOptions. FillOptions publishes them as five indexed Options. ToString
' hands each flag with its looked-up label to Model.BoolToFlat, all writing into a single
' StringBuilder in property order.
Imports FENDAZA.Models
Imports System.Text
Imports FENDAZA.Common
Imports System.Dynamic
Imports System.ComponentModel
Namespace Models
<Serializable()> _
Public Class Item7_17
Inherits ItemBase

    ''' <summary>
    ''' One field per property; each defaults to False and is assigned in this class only by its
    ''' setter.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As Boolean
    Private m_Option5 As Boolean

    Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <Description("CME")>
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("FME")>
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("DME")>
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("deposit")>
    Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property
    <Description("atrophy")>
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property


    ''' <summary>
    ''' Registers Option1 to Option5 as indexes 1 to 5, for example index 1, Option1, CME, matching
    ''' its Description attribute. Entries are appended without clearing Options.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "CME"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "FME"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "DME"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "deposit"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "atrophy"))
    End Sub

    ''' <summary>
    ''' Always -1, whatever the flags hold.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' Calls run Option1 to Option5 against one shared builder, so moving a line moves that flag's
    ''' output. A renamed property must also be renamed in its string literal here.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim builder As New StringBuilder
        Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
        Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
        Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
        Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
        Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)

        ' Returns the combined text, or an empty string if nothing was written.
        Return builder.ToString()
    End Function
End Class
End Namespace
