' Holds one free-text value and turns it into flat text. The constructor only hands the ids, name
' and description to ItemBase, FillOptions registers the single option, and ToString writes the
' value with empty text before and after it.
Imports FENDAZA.Common

Namespace Models

''' <summary>
''' A single free-text input, passed on with no prefix or suffix.
''' </summary>
<Serializable()> _
Public Class Item10_01
    Inherits ItemBase


#Region "Properties"

    Private m_Option1 As String

    <Description("")> _
    Public Property Option1() As String
        Get
            Return m_Option1
        End Get
        Set(value As String)
            m_Option1 = value
        End Set
    End Property

#End Region

#Region "Initialization"

    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)

        MyBase.New(templateId, groupId, id, name, description)

    End Sub

    Public Overrides Sub FillOptions()

        ' The ordinal 1 and the name Option1 follow the property, and the empty label repeats its
        ' empty Description.
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", ""))

    End Sub


#End Region

#Region "Overrides"

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Fixed at -1 for every instance, whatever ids the constructor received.
            Return -1
        End Get
    End Property


    Public Overrides Function ToString() As String

        Dim result As StringBuilder = New StringBuilder()

        Model.TextToFlat(Option1, False, result, "", "")
        Return result.ToString()

    End Function


#End Region

End Class
End Namespace
