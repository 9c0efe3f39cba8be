' Holds four Boolean flags and one free-text String for one template item and registers them as
' five Options in FillOptions. ToString passes the flags with their looked-up labels to
' Model.BoolToFlat, then the text to Model.TextToFlat, all writing into one StringBuilder in
' property order.
Imports FENDAZA.Models
Imports System.Text
Imports FENDAZA.Common
Imports System.Dynamic
Imports System.ComponentModel
Namespace Models
<Serializable()> _
Public Class Item7_20
Inherits ItemBase

    ''' <summary>
    ''' m_Option1 to m_Option4 start False; m_Option5 is Nothing until a value is set, and ToString
    ''' passes it as it is.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As Boolean
    Private m_Option5 As String

    Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <Description("goot")>
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("steep")>
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("flat")>
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("other")>
    Public Property Option4() As Boolean
        Get
            Return m_Option4
        End Get
        Set(ByVal value As Boolean)
            m_Option4 = value
        End Set
    End Property
    <Description("コメント")>
    Public Property Option5() As String
        Get
            Return m_Option5
        End Get
        Set(ByVal value As String)
            m_Option5 = value
        End Set
    End Property


    ''' <summary>
    ''' Indexes 1 to 5 follow property order, with labels equal to the Description attributes; index
    ''' 5 is the String option. Options is not cleared first.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "goot"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "steep"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "flat"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "other"))
        Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "コメント"))
    End Sub

    ''' <summary>
    ''' Always -1, regardless of the stored values.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim builder As New StringBuilder
        Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
        Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
        Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
        Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
        ' The text goes last and without a looked-up label, with True and two empty strings; the
        ' builder is the third argument in this call.
        Model.TextToFlat(Me.Option5, True, builder, "", "")

        Return builder.ToString()
    End Function
End Class
End Namespace
