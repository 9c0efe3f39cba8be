' Keeps two values for an ItemBase item and exposes them as described properties, as two Option
' entries and as one formatted string. Labels "mm" and "D" appear on the properties, on the
' Options and, as "mm /" and "D", in ToString, so a label change touches three places.
Imports System.ComponentModel

Namespace Models
  ''' -------------------------------------------------<summary>
  ''' 6_06
  ''' </summary>
  ''' -------------------------------------------------
  <Serializable()> _
  Public Class Item6_06
    Inherits ItemBase

#Region " Attributes & Properties"
    ''' <summary>
    ''' Nothing until assigned; serialized with the object since the class is Serializable.
    ''' </summary>
    Private m_Option1 As String
    <Description("mm")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(ByVal value As String)
        m_Option1 = value
      End Set
    End Property

    Private m_Option2 As String
    <Description("D")> _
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
      ' Positions 1 and 2 follow the property order; nothing here clears Options before adding.
      Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "mm"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "D"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Returns the same -1 for all instances.
        Return -1
      End Get
    End Property

    ''' ------------------------------------------------------------------------------<summary>
    ''' Value's formated
    ''' </summary>
    ''' ------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
      Dim data As New System.Text.StringBuilder
      ' A fresh builder per call means repeated ToString calls do not pile up text; Option1 goes
      ' in before Option2.
      FENDAZA.Common.Model.TextToFlat(Me.Option1, False, data, "", "mm /")
      FENDAZA.Common.Model.TextToFlat(Me.Option2, False, data, "", "D")
      Return data.ToString
    End Function

#End Region
  End Class
End Namespace
