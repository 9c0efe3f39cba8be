' Holds two string values for an ItemBase item, labelled "時" and "分" on their properties and
' Option entries, and formats them through TextToFlat. ToString passes Option1 with ":" as second
' literal and then Option2 with empty literals, both into one StringBuilder, so the first value's
' output precedes the second's.
Imports System.ComponentModel

Namespace Models
  ''' -------------------------------------------------<summary>
  ''' 6_15
  ''' </summary>
  ''' -------------------------------------------------
  <Serializable()> _
  Public Class Item6_15
    Inherits ItemBase

#Region " Attributes & Properties"
    Private m_Option1 As String
    <Description("時")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(ByVal value As String)
        m_Option1 = value
      End Set
    End Property

    ''' <summary>
    ''' Backing field for Option2; Nothing until set and serialized with the object.
    ''' </summary>
    Private m_Option2 As String
    <Description("分")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(ByVal value As String)
        m_Option2 = value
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
      ' Positions 1 and 2 follow the property order; each entry reuses this item's ids, and
      ' nothing clears Options first.
      Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "時"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "分"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Constant -1, independent of both values.
        Return -1
      End Get
    End Property

    ''' ------------------------------------------------------------------------------<summary>
    ''' Value's formated
    ''' </summary>
    ''' ------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
      Dim data As New System.Text.StringBuilder
      ' For Option1 = "9" and Option2 = "30", the calls receive "9" with "" and ":" and then "30"
      ' with two empty literals.
      FENDAZA.Common.Model.TextToFlat(Me.Option1, False, data, "", ":")
      FENDAZA.Common.Model.TextToFlat(Me.Option2, False, data, "", "")
      Return data.ToString
    End Function

#End Region
  End Class
End Namespace
