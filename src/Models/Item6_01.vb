' Keeps three string inputs on an ItemBase item, registers them as Option entries 1 to 3, and
' formats them into one string. Property names, Option names and Description labels correspond one
' to one. ToString sends the values in order to TextToFlat with one shared StringBuilder, pairing
' them with "(S)", "(C)" and "(A)" as first literals and "D / ", "D / " and "° " as second
' literals.
Imports System.ComponentModel

Namespace Models
  ''' -------------------------------------------------<summary>
  ''' 6_01
  ''' </summary>
  ''' -------------------------------------------------
  <Serializable()> _
  Public Class Item6_01
    Inherits ItemBase

#Region " Attributes & Properties"
    Private m_Option1 As String
    <Description("入力1")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(ByVal value As String)
        m_Option1 = value
      End Set
    End Property

    Private m_Option2 As String
    <Description("入力2")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(ByVal value As String)
        m_Option2 = value
      End Set
    End Property

    Private m_Option3 As String
    <Description("入力3")> _
    Public Property Option3() As String
      Get
        Return m_Option3
      End Get
      Set(ByVal value As String)
        m_Option3 = value
      End Set
    End Property

#End Region
#Region " Constructor "
    ''' ------------------------------------------------------<summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="templateId">Integer</param>
    ''' <param name="groupId">Integer</param>
    ''' <param name="id">Integer</param>
    ''' <param name="name">String</param>
    ''' <param name="description">String</param>
    ''' ------------------------------------------------------
    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub
#End Region
#Region " HiddenProperties "

    Public Overrides Sub FillOptions()
      ' Positions 1, 2 and 3 follow the property order; each entry reuses this item's template,
      ' group and item ids.
      Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "入力1"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "入力2"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "入力3"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Always -1 here, whatever the values.
        Return -1
      End Get
    End Property

    ''' ------------------------------------------------------------------------------<summary>
    ''' Value's formated
    ''' </summary>
    ''' ------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
      Dim data As New System.Text.StringBuilder
      ' For Option1 = "1.5", Option2 = "-0.5" and Option3 = "90", the three calls receive those
      ' values in that order, each with False, the same builder and its own literal pair.
      FENDAZA.Common.Model.TextToFlat(Me.Option1, False, data, "(S)", "D / ")
      FENDAZA.Common.Model.TextToFlat(Me.Option2, False, data, "(C)", "D / ")
      FENDAZA.Common.Model.TextToFlat(Me.Option3, False, data, "(A)", "° ")
      Return data.ToString
    End Function

#End Region
  End Class
End Namespace
