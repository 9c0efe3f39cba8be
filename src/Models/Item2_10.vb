' Defines an item model with three independent Boolean flags, and each flag's property carries a
' label in its Description attribute. FillOptions registers one Option per flag in the inherited
' Options collection, numbered 1 to 3. ToString writes each flag and its looked-up label into one
' shared StringBuilder, in the same order as FillOptions.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

''' <summary>
''' The class is Serializable, so the runtime serializer stores these private fields; renaming or
''' retyping them changes the stored form.
''' </summary>
<Serializable()> _
Public Class Item2_10
    Inherits ItemBase

#Region "Local Variables"
    Private m_Option1 As Boolean
    Private m_Option2 As Boolean
    Private m_Option3 As Boolean
#End Region

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, _
        ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

#Region "Custom Properties"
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
#End Region

#Region "Implements"
    ''' <summary>
    ''' Each entry pairs a sequence number and the property name with the same label text as that
    ''' property's Description, so change both literals together.
    ''' </summary>
    Public Overrides Sub FillOptions()
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "右"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "左"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "両"))
    End Sub

    ''' <summary>
    ''' Returns the constant -1, whichever flags are set.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property

    ''' <summary>
    ''' The property names are passed as string literals, which the compiler does not check against
    ''' the real property names; the call order here sets the output order.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim Sb As New System.Text.StringBuilder
        Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), Sb)
        Model.BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), Sb)
        Model.BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), Sb)
        Return Sb.ToString()
    End Function
#End Region

End Class
End Namespace
