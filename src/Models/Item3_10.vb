' Four free-text string fields labelled 入力1 to 入力4 are held on an ItemBase subclass and declared
' as four Option entries by FillOptions. ToString sends the four values, in order, through
' Model.TextToFlat into one StringBuilder, each with its own literal pieces, and returns the
' combined text. Since the setters accept any string, Nothing included, what ToString receives is
' exactly what was assigned.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Models

''' <summary>
''' Serializable makes the private m_ fields the serialized state, so renaming them changes the
''' stored form.
''' </summary>
<Serializable()> _
Public Class Item3_10
    Inherits ItemBase


#Region "Properties"

    Private m_Option1 As String
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String

    <Description("入力1")> _
    Public Property Option1() As String
        Get
            Return m_Option1
        End Get
        Set(value As String)
            m_Option1 = value
        End Set
    End Property

    <Description("入力2")> _
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(value As String)
            m_Option2 = value
        End Set
    End Property

    <Description("入力3")> _
    Public Property Option3() As String
        Get
            Return m_Option3
        End Get
        Set(value As String)
            m_Option3 = value
        End Set
    End Property

    <Description("入力4")> _
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(value As String)
            m_Option4 = value
        End Set
    End Property

#End Region

#Region "Initialization"

    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)

        MyBase.New(templateId, groupId, id, name, description)

    End Sub

    Public Overrides Sub FillOptions()

        ' Ordinals 1 to 4 match the property numbers. The name strings are not checked by the
        ' compiler against the properties.
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "入力1"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "入力2"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "入力3"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "入力4"))

    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' PrimaryID is fixed at -1 for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property


    Public Overrides Function ToString() As String

        Dim result As StringBuilder = New StringBuilder()

        ' The literals run '=(', then '×S' and 'D', ' cyl' and 'D', then ' A×' and '°)'. The
        ' bracket opened with Option1 is closed with Option4, so those calls must stay first and
        ' last.
        Model.TextToFlat(Option1, False, result, "=(", "")
        Model.TextToFlat(Option2, False, result, "×S", "D")
        Model.TextToFlat(Option3, False, result, " cyl", "D")
        Model.TextToFlat(Option4, False, result, " A×", "°)")
        Return result.ToString()

    End Function

#End Region

End Class
End Namespace
