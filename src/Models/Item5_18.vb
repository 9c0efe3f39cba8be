' Models an ItemBase item with four string inputs: private fields behind plain properties, four
' matching Option entries added by FillOptions, and a ToString that joins the values through
' TextToFlat. The Description on each property and the label given to its Option carry the same
' text. The constructor only forwards its five arguments to ItemBase, so Options stays as the base
' class leaves it until FillOptions is called.
Imports System.ComponentModel

Namespace Models
  ''' -------------------------------------------------<summary>
  ''' 5_18
  ''' </summary>
  ''' -------------------------------------------------
  <Serializable()> _
  Public Class Item5_18
    Inherits ItemBase

#Region " Attributes & Properties"
    ''' <summary>
    ''' The setter accepts any string, including Nothing, without validation, and ToString passes
    ''' the stored value on as is.
    ''' </summary>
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

    Private m_Option4 As String
    <Description("入力4")> _
    Public Property Option4() As String
      Get
        Return m_Option4
      End Get
      Set(ByVal value As String)
        m_Option4 = value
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

    ''' <summary>
    ''' Each entry copies this item's TemplateId, GroupId and Id and adds an index from 1 to 4; no
    ''' clearing happens here before the four adds.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "入力1"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "入力2"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "入力3"))
      Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "入力4"))
    End Sub

    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        ' Constant for the class; no option value feeds into it.
        Return -1
      End Get
    End Property

    ''' ------------------------------------------------------------------------------<summary>
    ''' Value's formated
    ''' </summary>
    ''' ------------------------------------------------------------------------------
    Public Overrides Function ToString() As String
      ' A fresh builder per call, so repeated ToString calls do not accumulate text; every
      ' TextToFlat call below receives this same instance, and their order fixes the order of the
      ' output.
      Dim data As New System.Text.StringBuilder
      FENDAZA.Common.Model.TextToFlat(Me.Option1, False, data, "=(", "")
      FENDAZA.Common.Model.TextToFlat(Me.Option2, False, data, "×S", "")
      FENDAZA.Common.Model.TextToFlat(Me.Option3, False, data, "C", "")
      FENDAZA.Common.Model.TextToFlat(Me.Option4, False, data, "A×", "° )")
      Return data.ToString
    End Function

#End Region
  End Class
End Namespace
