' Defines eight serializable form items. Each holds a few user-entered values, registers them as
' ordered Options, and flattens them into one line of text through ToString. Item4_14, Item4_15,
' Item4_18 and Item4_19 share one fourteen-value layout: a trial flag and seven inputs, then an
' additional-correction flag and five more inputs. Item4_16 and Item4_20 carry only a comment
' string, while Item4_17 and Item4_21 pair a selection flag with a product name. Every class
' passes its identifiers straight to ItemBase, fills the inherited Options list in property order,
' and builds its text only through the Model and Utility helpers.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
  ''' <summary>
  ''' メガネーション(１枚目)
  ''' </summary>
  <Serializable()> _
Public Class Item4_14
    Inherits ItemBase

    ''' <summary>
    ''' Backing fields for the fourteen properties. Because the class is marked Serializable,
    ''' formatter-based serialization stores these private fields, so renaming or retyping one
    ''' changes the stored shape. Booleans start False and strings start as Nothing until set, and
    ''' ToString hands them to the helpers as they are.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String
    Private m_Option5 As String
    Private m_Option6 As String
    Private m_Option7 As String
    Private m_Option8 As String
    ''' <summary>
    ''' The second flag, which in ToString sits between the two input groups and heads the five
    ''' inputs Option10 through Option14.
    ''' </summary>
    Private m_Option9 As Boolean
    Private m_Option10 As String
    Private m_Option11 As String
    Private m_Option12 As String
    Private m_Option13 As String
    Private m_Option14 As String

    ''' <summary>
    ''' Forwards all five identifiers to ItemBase unchanged. No option value is set here, and no
    ''' Option is registered; FillOptions does that as a separate call.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' ToString looks this text up by passing the object and the name "Option1" to
    ''' Utility.GetPropertyDescription. The text here also matches the label FillOptions gives this
    ''' property, so both places carry the same wording.
    ''' </summary>
    <Description("トライアル")> _
    Public Property Option1() As Boolean
      Get
        Return m_Option1
      End Get
      Set(value As Boolean)
        m_Option1 = value
      End Set
    End Property

    ''' <summary>
    ''' Option2 through Option8 form the first input group, labelled 入力1 to 入力7 in order.
    ''' </summary>
    <Description("入力1")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(value As String)
        m_Option2 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option3() As String
      Get
        Return m_Option3
      End Get
      Set(value As String)
        m_Option3 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option4() As String
      Get
        Return m_Option4
      End Get
      Set(value As String)
        m_Option4 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option5() As String
      Get
        Return m_Option5
      End Get
      Set(value As String)
        m_Option5 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option6() As String
      Get
        Return m_Option6
      End Get
      Set(value As String)
        m_Option6 = value
      End Set
    End Property

    <Description("入力6")> _
    Public Property Option7() As String
      Get
        Return m_Option7
      End Get
      Set(value As String)
        m_Option7 = value
      End Set
    End Property

    <Description("入力7")> _
    Public Property Option8() As String
      Get
        Return m_Option8
      End Get
      Set(value As String)
        m_Option8 = value
      End Set
    End Property

    ''' <summary>
    ''' Like Option1, this flag's description is fetched by its literal property name in ToString,
    ''' so its Description text is what reaches the output label.
    ''' </summary>
    <Description("追加補正")> _
    Public Property Option9() As Boolean
      Get
        Return m_Option9
      End Get
      Set(value As Boolean)
        m_Option9 = value
      End Set
    End Property

    ''' <summary>
    ''' Option10 through Option14 reuse the labels 入力1 to 入力5 from the first group. Labels therefore
    ''' do not identify a property; the ordinals 10 to 14 given in FillOptions and the property
    ''' names do.
    ''' </summary>
    <Description("入力1")> _
    Public Property Option10() As String
      Get
        Return m_Option10
      End Get
      Set(value As String)
        m_Option10 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option11() As String
      Get
        Return m_Option11
      End Get
      Set(value As String)
        m_Option11 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option12() As String
      Get
        Return m_Option12
      End Get
      Set(value As String)
        m_Option12 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option13() As String
      Get
        Return m_Option13
      End Get
      Set(value As String)
        m_Option13 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option14() As String
      Get
        Return m_Option14
      End Get
      Set(value As String)
        m_Option14 = value
      End Set
    End Property

    ''' <summary>
    ''' Appends one Option per property to the inherited Options list. Each ordinal from 1 to 14
    ''' equals the property's number, and each label equals its Description text. NameOf keeps
    ''' property names in step with a rename, but labels are literals and must be edited by hand
    ''' alongside the attributes. Nothing here clears Options first or checks for entries already
    ''' present.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "トライアル"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 3, NameOf(Option3), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 4, NameOf(Option4), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 5, NameOf(Option5), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 6, NameOf(Option6), "入力5"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 7, NameOf(Option7), "入力6"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 8, NameOf(Option8), "入力7"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 9, NameOf(Option9), "追加補正"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 10, NameOf(Option10), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 11, NameOf(Option11), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 12, NameOf(Option12), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 13, NameOf(Option13), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 14, NameOf(Option14), "入力5"))
    End Sub

    ''' <summary>
    ''' Returns the constant -1 regardless of any option value; every class in the file overrides
    ''' PrimaryID the same way.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Builds the text in four steps that follow property order: the trial flag, the first input
    ''' group, the correction flag, then the second input group. Each group's values go into the
    ''' scratch builder sbl with False as the second argument. Only the assembled group string
    ''' reaches ret, with True. The prefix and suffix strings are passed next to each value; for
    ''' example, Option7 is given "A×" and "°", and Option8 " D" and ")".
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      ' The property name is a string literal rather than NameOf, so renaming Option1 also
      ' requires changing this argument or the lookup will no longer match the property.
      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)

      ' sbl gathers one group's pieces so that the whole group reaches ret through a single
      ' TextToFlat call instead of seven separate ones.
      Dim sbl As New Text.StringBuilder
      ' The first piece carries the "=(" prefix and the last piece, Option8, carries the ")"
      ' suffix, so dropping or reordering these calls moves where the parentheses fall.
      Model.TextToFlat(Option2, False, sbl, "=(", "")
      Model.TextToFlat(Option3, False, sbl, "×BC", "")
      Model.TextToFlat(Option4, False, sbl, "P", "")
      Model.TextToFlat(Option5, False, sbl, "S", "")
      Model.TextToFlat(Option6, False, sbl, "C", "")
      Model.TextToFlat(Option7, False, sbl, "A×", "°")
      Model.TextToFlat(Option8, False, sbl, " D", ")")

      ' The assembled group is handed over even when every input was empty and sbl holds an empty
      ' string; how an empty value is treated is left to TextToFlat.
      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      ' Placed after the first group so the correction flag appears between the two groups; it
      ' uses the same literal-name lookup as Option1.
      Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), ret)

      ' The builder is reused, so clearing it keeps the first group's text out of the second;
      ' without this the call below would send both groups together.
      sbl.Clear()
      ' The second group has five pieces rather than seven. It opens with the same "=(", uses "×S"
      ' after its first value, and ends with " DD" before ")" instead of " D".
      Model.TextToFlat(Option10, False, sbl, "=(", "")
      Model.TextToFlat(Option11, False, sbl, "×S", "")
      Model.TextToFlat(Option12, False, sbl, "C", "")
      Model.TextToFlat(Option13, False, sbl, "A×", "°")
      Model.TextToFlat(Option14, False, sbl, " DD", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      ' ret holds only what the helpers appended; if they appended nothing, an empty string is
      ' returned.
      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' メガネーション(２枚目)
  ''' </summary>
  <Serializable()> _
  Public Class Item4_15
    Inherits ItemBase

    ''' <summary>
    ''' Fields, labels, ordinals and ToString steps in this class match Item4_14 one for one, as do
    ''' those of Item4_18 and Item4_19. A layout change made in one of these four classes is not
    ''' picked up by the others.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String
    Private m_Option5 As String
    Private m_Option6 As String
    Private m_Option7 As String
    Private m_Option8 As String
    Private m_Option9 As Boolean
    Private m_Option10 As String
    Private m_Option11 As String
    Private m_Option12 As String
    Private m_Option13 As String
    Private m_Option14 As String

    ''' <summary>
    ''' Passes the identifiers to ItemBase unchanged; every option keeps its default until a caller
    ''' assigns it.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' The Description text is fetched in ToString by the literal name "Option1" and equals the
    ''' label passed for ordinal 1 in FillOptions.
    ''' </summary>
    <Description("トライアル")> _
    Public Property Option1() As Boolean
      Get
        Return m_Option1
      End Get
      Set(value As Boolean)
        m_Option1 = value
      End Set
    End Property

    <Description("入力1")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(value As String)
        m_Option2 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option3() As String
      Get
        Return m_Option3
      End Get
      Set(value As String)
        m_Option3 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option4() As String
      Get
        Return m_Option4
      End Get
      Set(value As String)
        m_Option4 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option5() As String
      Get
        Return m_Option5
      End Get
      Set(value As String)
        m_Option5 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option6() As String
      Get
        Return m_Option6
      End Get
      Set(value As String)
        m_Option6 = value
      End Set
    End Property

    <Description("入力6")> _
    Public Property Option7() As String
      Get
        Return m_Option7
      End Get
      Set(value As String)
        m_Option7 = value
      End Set
    End Property

    <Description("入力7")> _
    Public Property Option8() As String
      Get
        Return m_Option8
      End Get
      Set(value As String)
        m_Option8 = value
      End Set
    End Property

    <Description("追加補正")> _
    Public Property Option9() As Boolean
      Get
        Return m_Option9
      End Get
      Set(value As Boolean)
        m_Option9 = value
      End Set
    End Property

    ''' <summary>
    ''' Labels 入力1 to 入力5 repeat those of Option2 through Option6; ordinals 10 to 14 tell them
    ''' apart.
    ''' </summary>
    <Description("入力1")> _
    Public Property Option10() As String
      Get
        Return m_Option10
      End Get
      Set(value As String)
        m_Option10 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option11() As String
      Get
        Return m_Option11
      End Get
      Set(value As String)
        m_Option11 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option12() As String
      Get
        Return m_Option12
      End Get
      Set(value As String)
        m_Option12 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option13() As String
      Get
        Return m_Option13
      End Get
      Set(value As String)
        m_Option13 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option14() As String
      Get
        Return m_Option14
      End Get
      Set(value As String)
        m_Option14 = value
      End Set
    End Property

    ''' <summary>
    ''' Registers fourteen Options with ordinals 1 to 14 in property order. The label for each entry
    ''' repeats the Description text on the matching property.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "トライアル"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 3, NameOf(Option3), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 4, NameOf(Option4), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 5, NameOf(Option5), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 6, NameOf(Option6), "入力5"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 7, NameOf(Option7), "入力6"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 8, NameOf(Option8), "入力7"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 9, NameOf(Option9), "追加補正"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 10, NameOf(Option10), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 11, NameOf(Option11), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 12, NameOf(Option12), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 13, NameOf(Option13), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 14, NameOf(Option14), "入力5"))
    End Sub

    ''' <summary>
    ''' Constant -1, the same as the other classes.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Follows the same four steps as Item4_14: flag, seven-piece group, flag, then five-piece
    ''' group. Each group is assembled in sbl and sent to ret with True.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      ' Literal property name; a rename of Option1 must be mirrored here.
      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)

      Dim sbl As New Text.StringBuilder
      Model.TextToFlat(Option2, False, sbl, "=(", "")
      Model.TextToFlat(Option3, False, sbl, "×BC", "")
      Model.TextToFlat(Option4, False, sbl, "P", "")
      Model.TextToFlat(Option5, False, sbl, "S", "")
      Model.TextToFlat(Option6, False, sbl, "C", "")
      Model.TextToFlat(Option7, False, sbl, "A×", "°")
      Model.TextToFlat(Option8, False, sbl, " D", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      ' Literal property name for the correction flag; a rename of Option9 must be mirrored here
      ' too.
      Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), ret)

      ' Clears the reused builder so the second group starts empty.
      sbl.Clear()
      Model.TextToFlat(Option10, False, sbl, "=(", "")
      Model.TextToFlat(Option11, False, sbl, "×S", "")
      Model.TextToFlat(Option12, False, sbl, "C", "")
      Model.TextToFlat(Option13, False, sbl, "A×", "°")
      Model.TextToFlat(Option14, False, sbl, " DD", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' 気になっていた商品
  ''' </summary>
  <Serializable()> _
  Public Class Item4_16
    Inherits ItemBase

    ''' <summary>
    ''' The only stored value, a comment string that is Nothing until assigned.
    ''' </summary>
    Private m_Option1 As String

    ''' <summary>
    ''' Forwards the identifiers to ItemBase; the comment is left unset.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' The Description text matches the single label registered in FillOptions.
    ''' </summary>
    <Description("コメント")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(value As String)
        m_Option1 = value
      End Set
    End Property


    ''' <summary>
    ''' Registers exactly one Option, ordinal 1, for the comment.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "コメント"))
    End Sub

    ''' <summary>
    ''' Constant -1, as elsewhere in the file.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' With only one value, no scratch builder is needed. The comment goes straight into ret with
    ''' False and an empty prefix and suffix, the same form used for each grouped piece in Item4_14.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      Model.TextToFlat(Option1, False, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' シェービングラインアップ（１枚目）
  ''' </summary>
  <Serializable()> _
  Public Class Item4_17
    Inherits ItemBase

    ''' <summary>
    ''' A selection flag and a product name; the flag is False and the name Nothing until set.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String

    ''' <summary>
    ''' Forwards the identifiers to ItemBase; neither value is set here.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' ToString fetches this Description by the literal name "Option1", so its text is what labels
    ''' the flag in the output.
    ''' </summary>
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


    ''' <summary>
    ''' Registers two Options, ordinals 1 and 2, whose labels match the Description texts.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "選択"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "商品名"))
    End Sub

    ''' <summary>
    ''' Constant -1, as in every class here.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Writes the flag with its description, then the product name. The name is passed with True,
    ''' the same argument Item4_14 uses for its assembled groups, unlike the False used for the
    ''' comment classes.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)
      Model.TextToFlat(Option2, True, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' シェービングラインアップ（２枚目）
  ''' </summary>
  <Serializable()> _
  Public Class Item4_18
    Inherits ItemBase

    ''' <summary>
    ''' Same fourteen-field layout as Item4_14, with the trial flag, seven inputs, correction flag
    ''' and five inputs. The backing fields are serialized by name as in that class.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String
    Private m_Option5 As String
    Private m_Option6 As String
    Private m_Option7 As String
    Private m_Option8 As String
    Private m_Option9 As Boolean
    Private m_Option10 As String
    Private m_Option11 As String
    Private m_Option12 As String
    Private m_Option13 As String
    Private m_Option14 As String

    ''' <summary>
    ''' Passes the identifiers to ItemBase unchanged.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' Description text is looked up by literal name in ToString and repeated as the label for
    ''' ordinal 1.
    ''' </summary>
    <Description("トライアル")> _
    Public Property Option1() As Boolean
      Get
        Return m_Option1
      End Get
      Set(value As Boolean)
        m_Option1 = value
      End Set
    End Property

    <Description("入力1")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(value As String)
        m_Option2 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option3() As String
      Get
        Return m_Option3
      End Get
      Set(value As String)
        m_Option3 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option4() As String
      Get
        Return m_Option4
      End Get
      Set(value As String)
        m_Option4 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option5() As String
      Get
        Return m_Option5
      End Get
      Set(value As String)
        m_Option5 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option6() As String
      Get
        Return m_Option6
      End Get
      Set(value As String)
        m_Option6 = value
      End Set
    End Property

    <Description("入力6")> _
    Public Property Option7() As String
      Get
        Return m_Option7
      End Get
      Set(value As String)
        m_Option7 = value
      End Set
    End Property

    <Description("入力7")> _
    Public Property Option8() As String
      Get
        Return m_Option8
      End Get
      Set(value As String)
        m_Option8 = value
      End Set
    End Property

    ''' <summary>
    ''' The correction flag that separates the two input groups in the output.
    ''' </summary>
    <Description("追加補正")> _
    Public Property Option9() As Boolean
      Get
        Return m_Option9
      End Get
      Set(value As Boolean)
        m_Option9 = value
      End Set
    End Property

    <Description("入力1")> _
    Public Property Option10() As String
      Get
        Return m_Option10
      End Get
      Set(value As String)
        m_Option10 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option11() As String
      Get
        Return m_Option11
      End Get
      Set(value As String)
        m_Option11 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option12() As String
      Get
        Return m_Option12
      End Get
      Set(value As String)
        m_Option12 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option13() As String
      Get
        Return m_Option13
      End Get
      Set(value As String)
        m_Option13 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option14() As String
      Get
        Return m_Option14
      End Get
      Set(value As String)
        m_Option14 = value
      End Set
    End Property

    ''' <summary>
    ''' Ordinals 1 to 14 match property numbers; labels are literals kept equal to the Description
    ''' texts.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "トライアル"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 3, NameOf(Option3), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 4, NameOf(Option4), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 5, NameOf(Option5), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 6, NameOf(Option6), "入力5"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 7, NameOf(Option7), "入力6"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 8, NameOf(Option8), "入力7"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 9, NameOf(Option9), "追加補正"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 10, NameOf(Option10), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 11, NameOf(Option11), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 12, NameOf(Option12), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 13, NameOf(Option13), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 14, NameOf(Option14), "入力5"))
    End Sub

    ''' <summary>
    ''' Constant -1.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Same construction as Item4_14. The first group uses seven prefix and suffix pairs ending in
    ''' " D" and ")", and the second uses five ending in " DD" and ")".
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      ' Literal property name; must follow any rename of Option1.
      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)

      Dim sbl As New Text.StringBuilder
      Model.TextToFlat(Option2, False, sbl, "=(", "")
      Model.TextToFlat(Option3, False, sbl, "×BC", "")
      Model.TextToFlat(Option4, False, sbl, "P", "")
      Model.TextToFlat(Option5, False, sbl, "S", "")
      Model.TextToFlat(Option6, False, sbl, "C", "")
      Model.TextToFlat(Option7, False, sbl, "A×", "°")
      Model.TextToFlat(Option8, False, sbl, " D", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      ' Literal property name; must follow any rename of Option9.
      Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), ret)

      ' Without this clear the first group's text would be sent again with the second.
      sbl.Clear()
      Model.TextToFlat(Option10, False, sbl, "=(", "")
      Model.TextToFlat(Option11, False, sbl, "×S", "")
      Model.TextToFlat(Option12, False, sbl, "C", "")
      Model.TextToFlat(Option13, False, sbl, "A×", "°")
      Model.TextToFlat(Option14, False, sbl, " DD", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' ヘアケア（１枚目）
  ''' </summary>
  <Serializable()> _
  Public Class Item4_19
    Inherits ItemBase

    ''' <summary>
    ''' Identical layout to Item4_14 and the other fourteen-value classes; its fields are serialized
    ''' by name.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As String
    Private m_Option4 As String
    Private m_Option5 As String
    Private m_Option6 As String
    Private m_Option7 As String
    Private m_Option8 As String
    Private m_Option9 As Boolean
    Private m_Option10 As String
    Private m_Option11 As String
    Private m_Option12 As String
    Private m_Option13 As String
    Private m_Option14 As String

    ''' <summary>
    ''' Identifiers go to ItemBase unchanged; options stay at defaults.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    ''' <summary>
    ''' The trial flag, fetched by the literal name "Option1" in ToString.
    ''' </summary>
    <Description("トライアル")> _
    Public Property Option1() As Boolean
      Get
        Return m_Option1
      End Get
      Set(value As Boolean)
        m_Option1 = value
      End Set
    End Property

    <Description("入力1")> _
    Public Property Option2() As String
      Get
        Return m_Option2
      End Get
      Set(value As String)
        m_Option2 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option3() As String
      Get
        Return m_Option3
      End Get
      Set(value As String)
        m_Option3 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option4() As String
      Get
        Return m_Option4
      End Get
      Set(value As String)
        m_Option4 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option5() As String
      Get
        Return m_Option5
      End Get
      Set(value As String)
        m_Option5 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option6() As String
      Get
        Return m_Option6
      End Get
      Set(value As String)
        m_Option6 = value
      End Set
    End Property

    <Description("入力6")> _
    Public Property Option7() As String
      Get
        Return m_Option7
      End Get
      Set(value As String)
        m_Option7 = value
      End Set
    End Property

    <Description("入力7")> _
    Public Property Option8() As String
      Get
        Return m_Option8
      End Get
      Set(value As String)
        m_Option8 = value
      End Set
    End Property

    <Description("追加補正")> _
    Public Property Option9() As Boolean
      Get
        Return m_Option9
      End Get
      Set(value As Boolean)
        m_Option9 = value
      End Set
    End Property

    <Description("入力1")> _
    Public Property Option10() As String
      Get
        Return m_Option10
      End Get
      Set(value As String)
        m_Option10 = value
      End Set
    End Property

    <Description("入力2")> _
    Public Property Option11() As String
      Get
        Return m_Option11
      End Get
      Set(value As String)
        m_Option11 = value
      End Set
    End Property

    <Description("入力3")> _
    Public Property Option12() As String
      Get
        Return m_Option12
      End Get
      Set(value As String)
        m_Option12 = value
      End Set
    End Property

    <Description("入力4")> _
    Public Property Option13() As String
      Get
        Return m_Option13
      End Get
      Set(value As String)
        m_Option13 = value
      End Set
    End Property

    <Description("入力5")> _
    Public Property Option14() As String
      Get
        Return m_Option14
      End Get
      Set(value As String)
        m_Option14 = value
      End Set
    End Property

    ''' <summary>
    ''' Fourteen Options in property order, ordinals 1 to 14.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "トライアル"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 3, NameOf(Option3), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 4, NameOf(Option4), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 5, NameOf(Option5), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 6, NameOf(Option6), "入力5"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 7, NameOf(Option7), "入力6"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 8, NameOf(Option8), "入力7"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 9, NameOf(Option9), "追加補正"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 10, NameOf(Option10), "入力1"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 11, NameOf(Option11), "入力2"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 12, NameOf(Option12), "入力3"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 13, NameOf(Option13), "入力4"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 14, NameOf(Option14), "入力5"))
    End Sub

    ''' <summary>
    ''' Constant -1.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Same four steps as Item4_14, with both groups assembled in sbl before reaching ret.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)

      Dim sbl As New Text.StringBuilder
      Model.TextToFlat(Option2, False, sbl, "=(", "")
      Model.TextToFlat(Option3, False, sbl, "×BC", "")
      Model.TextToFlat(Option4, False, sbl, "P", "")
      Model.TextToFlat(Option5, False, sbl, "S", "")
      Model.TextToFlat(Option6, False, sbl, "C", "")
      Model.TextToFlat(Option7, False, sbl, "A×", "°")
      Model.TextToFlat(Option8, False, sbl, " D", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      ' The flag is written between the groups, so moving this call changes the output order.
      Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), ret)

      ' Empties the shared builder before the five-piece group.
      sbl.Clear()
      Model.TextToFlat(Option10, False, sbl, "=(", "")
      Model.TextToFlat(Option11, False, sbl, "×S", "")
      Model.TextToFlat(Option12, False, sbl, "C", "")
      Model.TextToFlat(Option13, False, sbl, "A×", "°")
      Model.TextToFlat(Option14, False, sbl, " DD", ")")

      Model.TextToFlat(sbl.ToString, True, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' ヘアケア（２枚目）
  ''' </summary>
  <Serializable()> _
  Public Class Item4_20
    Inherits ItemBase

    ''' <summary>
    ''' The single comment value, Nothing until assigned, as in Item4_16.
    ''' </summary>
    Private m_Option1 As String

    ''' <summary>
    ''' Forwards identifiers to ItemBase unchanged.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

    <Description("コメント")> _
    Public Property Option1() As String
      Get
        Return m_Option1
      End Get
      Set(value As String)
        m_Option1 = value
      End Set
    End Property

    ''' <summary>
    ''' One Option, ordinal 1, labelled as in the Description attribute.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "コメント"))
    End Sub

    ''' <summary>
    ''' Constant -1.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' The comment goes directly into ret with False and no prefix or suffix, matching Item4_16.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      Model.TextToFlat(Option1, False, ret, "", "")

      Return ret.ToString

    End Function


  End Class

  ''' <summary>
  ''' ヘアケア（商品ライン）
  ''' </summary>
  <Serializable()> _
  Public Class Item4_21
    Inherits ItemBase

    ''' <summary>
    ''' Selection flag and product name, the same pair as Item4_17.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String

    ''' <summary>
    ''' Identifiers go to ItemBase unchanged.
    ''' </summary>
    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)
      MyBase.New(templateId, groupId, id, name, description)
    End Sub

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


    ''' <summary>
    ''' Two Options, ordinals 1 and 2, labelled to match the Description texts.
    ''' </summary>
    Public Overrides Sub FillOptions()
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 1, NameOf(Option1), "選択"))
      Options.Add(New Models.Option(TemplateId, GroupId, Id, 2, NameOf(Option2), "商品名"))
    End Sub

    ''' <summary>
    ''' Constant -1, independent of the stored values.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
      Get
        Return -1
      End Get
    End Property

    ''' <summary>
    ''' Flag with its looked-up description first, then the product name with True, in the same
    ''' order as Item4_17.
    ''' </summary>
    Public Overrides Function ToString() As String

      Dim ret As New Text.StringBuilder

      Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), ret)
      Model.TextToFlat(Option2, True, ret, "", "")

      Return ret.ToString

    End Function


  End Class

End Namespace
