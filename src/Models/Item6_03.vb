' Holds one string value for an ItemBase item, registered as a single Option labelled "mm", and
' rendered by ToString through TextToFlat with "mm" as the second literal.
Imports System.ComponentModel

Namespace Models
  ''' -------------------------------------------------<summary>
  ''' 6_03
  ''' </summary>
  ''' -------------------------------------------------
  <Serializable()> _
  Public Class Item6_03
    Inherits ItemBase

#Region " Attributes & Properties"
    Private m_Option1 As String
    ''' <summary>
    ''' Same text as the Option label in FillOptions and the second literal in ToString; the three
    ''' appear together, so a change to one belongs in all.
    ''' </summary>
    <Description("mm")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(ByVal value As String)
        ' Stored as given, with no parsing or range check.
        m_Option1 = value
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
      ' Single entry at position 1 with this item's template, group and item ids.
      Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "mm"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Fixed for the class; the value plays no part.
        Return -1
      End Get
    End Property

    ''' ------------------------------------------------------------------------------<summary>
    ''' Value's formated
    ''' </summary>
    ''' ------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
      Dim data As New System.Text.StringBuilder
      ' For Option1 = "25", the call receives "25", False, a fresh builder, an empty first literal
      ' and "mm".
      FENDAZA.Common.Model.TextToFlat(Me.Option1, False, data, "", "mm")
      Return data.ToString
    End Function

#End Region
  End Class
End Namespace
