Imports FENDAZA.Common

Namespace Models

''' <summary>
''' The site as three independent tick boxes, as in Item2_10, followed by the symptom as free text.
''' </summary>
<Serializable()> _
Public Class Item2_15
    Inherits ItemBase

#Region "Local Variables"
    ''' <summary>
    ''' The three side flags are set independently, and nothing in this class clears one when
    ''' another is set. Right, left and both can therefore all be true together.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
    Private m_Option4 As String
#End Region

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, _
        ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

#Region "Custom Properties"
    ''' <summary>
    ''' ToString reads this Description text at run time through Utility.GetPropertyDescription.
    ''' Editing the attribute changes the output, and the matching label in FillOptions must be
    ''' edited with it.
    ''' </summary>
    <Description("右")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
    <Description("左")> _
    Public Property Option2() As Boolean
        Get
            Return m_Option2
        End Get
        Set(ByVal value As Boolean)
            m_Option2 = value
        End Set
    End Property
    <Description("両")> _
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
    <Description("")> _
    Public Property Option4() As String
        Get
            Return m_Option4
        End Get
        Set(ByVal value As String)
            m_Option4 = value
        End Set
    End Property
#End Region

#Region "Implements"
    ''' <summary>
    ''' Each index and name string mirrors the OptionN property it stands for, and each label
    ''' repeats that property's Description. A mismatch lets the option list and the properties
    ''' drift apart.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "右"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "左"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "両"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", ""))
    End Sub

    ''' <summary>
    ''' This is a constant -1, so PrimaryID never distinguishes one instance of this item from
    ''' another.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides Function ToString() As String
        Dim Sb As New System.Text.StringBuilder
        ' The order of these calls sets the output order: the right, left and both labels come
        ' first, then the symptom text.
        Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), Sb)
        Model.BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), Sb)
        Model.BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), Sb)
        ' Prefix and suffix are empty, so the symptom text is written with no unit or bracket
        ' around it.
        Model.TextToFlat(Option4, True, Sb, "", "")
        Return Sb.ToString()
    End Function
#End Region

End Class
End Namespace
