' A Boolean selection flag and a product-name string are stored on an ItemBase subclass and listed
' as two Option entries. ToString writes the flag first through Model.BoolToFlat and then the name
' through Model.TextToFlat, both into one StringBuilder.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Models

<Serializable()> _
Public Class Item4_01
    Inherits ItemBase

#Region "Properties"

    ''' <summary>
    ''' As a Boolean, this field is False until set, so an unset selection still reaches BoolToFlat
    ''' as False.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String

    <Description("選択")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(value As Boolean)
            m_Option1 = value
        End Set
    End Property

    <Description("商品名")> _
    Public Property Option2() As String
        Get
            Return m_Option2
        End Get
        Set(value As String)
            m_Option2 = value
        End Set
    End Property

#End Region

#Region "Initialization"

    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)

        MyBase.New(templateId, groupId, id, name, description)

    End Sub

    Public Overrides Sub FillOptions()

        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "選択"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "商品名"))

    End Sub

#End Region

#Region "Overrides"

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property


    Public Overrides Function ToString() As String

        Dim result As StringBuilder = New StringBuilder()

        ' The label is fetched by the string "Option1", so it follows whatever Description that
        ' lookup finds rather than being written here. The later name call passes True where the
        ' comment-only items pass False.
        Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result)
        Model.TextToFlat(Option2, True, result, "", "")
        Return result.ToString()

    End Function


#End Region

End Class
End Namespace
