' Holds five text values and joins them into one flat string in a fixed order, with set text
' placed around each. The constructor only passes its arguments to ItemBase. FillOptions lists the
' five options with ordinals 1 to 5 and the Description labels. ToString hands each value to
' TextToFlat with the flag False.
Imports FENDAZA.Common

Namespace Models

<Serializable()> _
Public Class Item3_04
    Inherits ItemBase

#Region "Properties"

    Private m_Option1 As String
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String
    Private m_Option5 As String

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

    <Description("入力5")> _
    Public Property Option5() As String
        Get
            Return m_Option5
        End Get
        Set(value As String)
            m_Option5 = value
        End Set
    End Property

#End Region

#Region "Initialization"

    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)

        MyBase.New(templateId, groupId, id, name, description)

    End Sub

    Public Overrides Sub FillOptions()

        ' The ordinals follow the property names, and the labels copy the Description attributes,
        ' which must be kept in step.
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "入力1"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "入力2"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "入力3"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "入力4"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "入力5"))

    End Sub

#End Region

#Region "Overrides"

    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Fixed at -1, whatever ids were passed in.
            Return -1
        End Get
    End Property


    Public Overrides Function ToString() As String

        Dim result As StringBuilder = New StringBuilder()

        ' After the builder come the text before and the text after the value. Option1 gets "="
        ' and Option2 gets "(". Options 3 and 4 close with "D". Option5 closes with "°)", matching
        ' the "(" given to Option2. Reordering these calls reorders the output.
        Model.TextToFlat(Option1, False, result, "=", "")
        Model.TextToFlat(Option2, False, result, "(", "")
        Model.TextToFlat(Option3, False, result, "×S", "D")
        Model.TextToFlat(Option4, False, result, " cyl", "D")
        Model.TextToFlat(Option5, False, result, " A×", "°)")
        Return result.ToString()

    End Function

#End Region

End Class
End Namespace
