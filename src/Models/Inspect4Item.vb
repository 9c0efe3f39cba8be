' Defines eight serializable ItemBase subclasses, each storing a fixed set of check-box and text
' values as Option1 to OptionN properties backed by private fields. In every class, FillOptions
' registers one Option record per property, carrying its ordinal, its property name as a string
' and the same Japanese label that the property's Description attribute holds, so the two lists
' must be kept in step by hand. ToString flattens the current values into one string through
' Model.BoolToFlat and Model.TextToFlat, and reads the labels of Boolean properties back through
' Utility.GetPropertyDescription. Four classes share a fourteen-value layout that builds two
' composite text groups, two hold a single comment, and two pair a selection flag with a product
' name.
Option Strict On
Option Explicit On
Option Infer On
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common

Namespace Models

    ''' <summary>
    ''' 多焦点・累進２
    ''' </summary>
    <Serializable()> _
    Public Class Item4_06
        Inherits ItemBase

        ''' <summary>
        ''' Option1 and Option9 are the only Boolean fields. Option2 to Option8 make up the first
        ''' text group and Option10 to Option14 the second, and ToString depends on exactly that
        ''' split and order.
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
        ''' <summary>
        ''' Option9 sits between the two text groups, and ToString emits its flag between them in
        ''' the same position.
        ''' </summary>
        Private m_Option10 As String
        ''' <summary>
        ''' Option10 opens the second text group. Its label 入力1 repeats Option2's, so only the
        ''' ordinal and the property name tell the two apart.
        ''' </summary>
        Private m_Option11 As String
        Private m_Option12 As String
        Private m_Option13 As String
        Private m_Option14 As String

        ''' <summary>
        ''' Passes all five identifiers straight to ItemBase and sets no option values. The String
        ''' fields therefore start as Nothing and the Booleans as False until they are assigned.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        ''' <summary>
        ''' This Description text is what ToString looks up through
        ''' Utility.GetPropertyDescription(Me, "Option1"). It equals the label registered for
        ''' ordinal 1 in FillOptions, so editing one without the other makes them differ.
        ''' </summary>
        <Description("トライアル")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        ''' <summary>
        ''' Labels 入力1 to 入力7 on Option2 to Option8 number the pieces of the first text group in the
        ''' order ToString appends them.
        ''' </summary>
        <Description("入力1")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option3() As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option4() As String
            Get
                Return m_Option4
            End Get
            Set(ByVal value As String)
                m_Option4 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option5() As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option6() As String
            Get
                Return m_Option6
            End Get
            Set(ByVal value As String)
                m_Option6 = value
            End Set
        End Property
        <Description("入力6")>
        Public Property Option7() As String
            Get
                Return m_Option7
            End Get
            Set(ByVal value As String)
                m_Option7 = value
            End Set
        End Property
        <Description("入力7")>
        Public Property Option8() As String
            Get
                Return m_Option8
            End Get
            Set(ByVal value As String)
                m_Option8 = value
            End Set
        End Property
        ''' <summary>
        ''' The second check box. ToString looks up this Description by the literal name "Option9",
        ''' so renaming the property breaks that lookup silently.
        ''' </summary>
        <Description("追加補正")>
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        ''' <summary>
        ''' The labels restart here at 入力1 for the second text group, which has five pieces instead
        ''' of seven.
        ''' </summary>
        <Description("入力1")>
        Public Property Option10() As String
            Get
                Return m_Option10
            End Get
            Set(ByVal value As String)
                m_Option10 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option11() As String
            Get
                Return m_Option11
            End Get
            Set(ByVal value As String)
                m_Option11 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option12() As String
            Get
                Return m_Option12
            End Get
            Set(ByVal value As String)
                m_Option12 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option13() As String
            Get
                Return m_Option13
            End Get
            Set(ByVal value As String)
                m_Option13 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option14() As String
            Get
                Return m_Option14
            End Get
            Set(ByVal value As String)
                m_Option14 = value
            End Set
        End Property

        ''' <summary>
        ''' Registers one Option per property in declaration order, with ordinals 1 to 14. Each
        ''' entry carries this item's TemplateId, GroupId and Id. The second string is the property
        ''' name as plain text, so the compiler cannot catch a mismatch after a rename.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "トライアル"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "入力5"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "入力6"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "入力7"))
            ' Ordinal 9 is the second Boolean, and its label must stay equal to Option9's
            ' Description attribute.
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "追加補正"))
            ' Ordinals 10 to 14 reuse the label texts of ordinals 2 to 6, so a consumer that keys
            ' on label alone could not separate the two groups.
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "入力5"))

        End Sub

        ''' <summary>
        ''' Every class in this file returns the fixed value -1 here. The value is not derived from
        ''' any stored option.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Output follows field order: Option1's flag, then the first text group, then Option9's
        ''' flag, then the second text group, all appended to result1.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            ' The label paired with the flag is fetched by the literal name "Option1", so that
            ' string has to match the property name exactly.
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)

            ' txt is a scratch builder. The seven first-group values are appended to it with the
            ' flag False, and only the assembled piece reaches result1.
            Dim txt As New StringBuilder
            ' The "=(" literal passed with Option2 and the ")" passed with Option8 are the only
            ' bracket characters in this group. Reordering or dropping either call would leave
            ' them unbalanced.
            Model.TextToFlat(Option2, False, txt, "=(", "")
            Model.TextToFlat(Option3, False, txt, "×BC", "")
            Model.TextToFlat(Option4, False, txt, "P", "")
            Model.TextToFlat(Option5, False, txt, "S", "")
            Model.TextToFlat(Option6, False, txt, "C", "")
            ' Apart from the closing ")", this is the only piece in the group whose fifth argument
            ' is non-empty, the "°" after the value.
            Model.TextToFlat(Option7, False, txt, "A×", "°")
            Model.TextToFlat(Option8, False, txt, " D", ")")
            ' The finished group goes to result1 as a single value with the flag True, unlike its
            ' parts, which were all passed with False.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), result1)

            ' Clearing is required because txt still holds the first group. Without it, the second
            ' group's text would be appended after the first and the first would be written twice.
            txt.Clear()
            Model.TextToFlat(Option10, False, txt, "=(", "")
            ' This group differs from the first. It has no "×BC" or "P" pieces, its second piece
            ' uses "×S", and its closing piece pairs " DD" with ")".
            Model.TextToFlat(Option11, False, txt, "×S", "")
            Model.TextToFlat(Option12, False, txt, "C", "")
            Model.TextToFlat(Option13, False, txt, "A×", "°")
            Model.TextToFlat(Option14, False, txt, " DD", ")")
            ' As with the first group, the assembled second group is appended to result1 once,
            ' with the flag True.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Return result1.ToString

        End Function
    End Class

    ''' <summary>
    ''' 多焦点・累進３
    ''' </summary>
    <Serializable()> _
    Public Class Item4_07
        Inherits ItemBase

        ''' <summary>
        ''' Fields, labels, ordinals and ToString match Item4_06 piece for piece. An edit meant for
        ''' every fourteen-value class in this file must be repeated in each of them.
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
        ''' As in the other classes here, the constructor only forwards its arguments to ItemBase
        ''' and leaves every option at its type default.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        ''' <summary>
        ''' Shares its label トライアル with ordinal 1 in FillOptions and with the lookup by "Option1" in
        ''' ToString.
        ''' </summary>
        <Description("トライアル")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option3() As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option4() As String
            Get
                Return m_Option4
            End Get
            Set(ByVal value As String)
                m_Option4 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option5() As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option6() As String
            Get
                Return m_Option6
            End Get
            Set(ByVal value As String)
                m_Option6 = value
            End Set
        End Property
        <Description("入力6")>
        Public Property Option7() As String
            Get
                Return m_Option7
            End Get
            Set(ByVal value As String)
                m_Option7 = value
            End Set
        End Property
        <Description("入力7")>
        Public Property Option8() As String
            Get
                Return m_Option8
            End Get
            Set(ByVal value As String)
                m_Option8 = value
            End Set
        End Property
        ''' <summary>
        ''' The 追加補正 flag. Its label is fetched by name in ToString and repeated for ordinal 9 in
        ''' FillOptions.
        ''' </summary>
        <Description("追加補正")>
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option10() As String
            Get
                Return m_Option10
            End Get
            Set(ByVal value As String)
                m_Option10 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option11() As String
            Get
                Return m_Option11
            End Get
            Set(ByVal value As String)
                m_Option11 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option12() As String
            Get
                Return m_Option12
            End Get
            Set(ByVal value As String)
                m_Option12 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option13() As String
            Get
                Return m_Option13
            End Get
            Set(ByVal value As String)
                m_Option13 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option14() As String
            Get
                Return m_Option14
            End Get
            Set(ByVal value As String)
                m_Option14 = value
            End Set
        End Property

        ''' <summary>
        ''' Ordinals 1 to 14 follow declaration order, with Option1 and Option9 the only Boolean
        ''' entries.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "トライアル"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "入力5"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "入力6"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "入力7"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "追加補正"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "入力5"))

        End Sub

        ''' <summary>
        ''' Fixed at -1, the same as in every other class in this file.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Builds the flattened text in the same four steps as Item4_06: flag, first group, flag,
        ''' second group.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)

            ' The first group's seven pieces are collected here before being added to result1 as
            ' one value.
            Dim txt As New StringBuilder
            Model.TextToFlat(Option2, False, txt, "=(", "")
            Model.TextToFlat(Option3, False, txt, "×BC", "")
            Model.TextToFlat(Option4, False, txt, "P", "")
            Model.TextToFlat(Option5, False, txt, "S", "")
            Model.TextToFlat(Option6, False, txt, "C", "")
            Model.TextToFlat(Option7, False, txt, "A×", "°")
            Model.TextToFlat(Option8, False, txt, " D", ")")
            ' Only this call and the one for the second group write text values into result1 with
            ' the flag True.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            ' The Option9 flag is written after the first group and before the second, following
            ' the property order.
            Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), result1)

            ' Reusing txt after Clear keeps the first group's text out of the second group.
            txt.Clear()
            Model.TextToFlat(Option10, False, txt, "=(", "")
            Model.TextToFlat(Option11, False, txt, "×S", "")
            Model.TextToFlat(Option12, False, txt, "C", "")
            Model.TextToFlat(Option13, False, txt, "A×", "°")
            Model.TextToFlat(Option14, False, txt, " DD", ")")
            ' The closing ")" came from the Option14 call, so the second group ends with it, just
            ' as the first ends with Option8's.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Return result1.ToString

        End Function

    End Class

    ''' <summary>
    ''' 多焦点・累進酷似症例１
    ''' </summary>
    <Serializable()> _
    Public Class Item4_08
        Inherits ItemBase

        ''' <summary>
        ''' Holds one free-text comment and no Boolean flag, so ToString needs no label lookup.
        ''' </summary>
        Private m_Option1 As String

        ''' <summary>
        ''' Forwards the identifiers to ItemBase; the comment starts as Nothing until it is set.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        ''' <summary>
        ''' The label コメント is repeated for ordinal 1 in FillOptions.
        ''' </summary>
        <Description("コメント")>
        Public Property Option1() As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        ''' <summary>
        ''' Registers a single Option with ordinal 1, matching the single property.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "コメント"))

        End Sub

        ''' <summary>
        ''' Fixed at -1, as in the other classes.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' The result contains only what TextToFlat appends for the comment, with the flag False
        ''' and both literals empty. Unlike the flagged classes, no label is added.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim txt As New StringBuilder
            Model.TextToFlat(Option1, False, txt, "", "")

            Return txt.ToString

        End Function

    End Class

    ''' <summary>
    ''' 多焦点・累進酷似症例２
    ''' </summary>
    <Serializable()> _
    Public Class Item4_09
        Inherits ItemBase

        ''' <summary>
        ''' A selection flag paired with a product name; the two are written in that order.
        ''' </summary>
        Private m_Option1 As Boolean
        Private m_Option2 As String

        ''' <summary>
        ''' Forwards the identifiers to ItemBase, leaving the flag False and the name Nothing until
        ''' they are assigned.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        ''' <summary>
        ''' The label 選択 is what ToString looks up by the name "Option1", and it matches ordinal 1
        ''' in FillOptions.
        ''' </summary>
        <Description("選択")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("商品名")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property

        ''' <summary>
        ''' Two entries, ordinals 1 and 2, in the same order as the properties.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "選択"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "商品名"))

        End Sub

        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' There is no scratch builder here. The product name goes straight into result1 with the
        ''' flag True, the same flag the fourteen-value classes use for their assembled groups.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            ' The flag comes first, so the label lookup by "Option1" runs before the name is
            ' appended.
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)
            Model.TextToFlat(Option2, True, result1, "", "")

            Return result1.ToString

        End Function

    End Class

    ''' <summary>
    ''' 単焦点酷似症例１
    ''' </summary>
    <Serializable()> _
    Public Class Item4_10
        Inherits ItemBase

        ''' <summary>
        ''' Same fourteen-field layout as Item4_06 and Item4_07, with two Boolean fields at
        ''' positions 1 and 9 and twelve text fields around them.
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
        ''' Only forwards to ItemBase; none of the fourteen values are initialised here.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        <Description("トライアル")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option3() As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option4() As String
            Get
                Return m_Option4
            End Get
            Set(ByVal value As String)
                m_Option4 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option5() As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option6() As String
            Get
                Return m_Option6
            End Get
            Set(ByVal value As String)
                m_Option6 = value
            End Set
        End Property
        <Description("入力6")>
        Public Property Option7() As String
            Get
                Return m_Option7
            End Get
            Set(ByVal value As String)
                m_Option7 = value
            End Set
        End Property
        <Description("入力7")>
        Public Property Option8() As String
            Get
                Return m_Option8
            End Get
            Set(ByVal value As String)
                m_Option8 = value
            End Set
        End Property
        ''' <summary>
        ''' Its Description is read by name in ToString, so the string "Option9" there depends on
        ''' this property keeping its name.
        ''' </summary>
        <Description("追加補正")>
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option10() As String
            Get
                Return m_Option10
            End Get
            Set(ByVal value As String)
                m_Option10 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option11() As String
            Get
                Return m_Option11
            End Get
            Set(ByVal value As String)
                m_Option11 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option12() As String
            Get
                Return m_Option12
            End Get
            Set(ByVal value As String)
                m_Option12 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option13() As String
            Get
                Return m_Option13
            End Get
            Set(ByVal value As String)
                m_Option13 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option14() As String
            Get
                Return m_Option14
            End Get
            Set(ByVal value As String)
                m_Option14 = value
            End Set
        End Property

        ''' <summary>
        ''' Same ordinals and labels as Item4_06. The second group again reuses 入力1 to 入力5 for
        ''' ordinals 10 to 14.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "トライアル"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "入力5"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "入力6"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "入力7"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "追加補正"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "入力5"))

        End Sub

        ''' <summary>
        ''' Fixed at -1 regardless of the stored values.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Identical flattening sequence to Item4_06, so changing one piece's literals here would
        ''' make this class's output differ from the others.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)

            ' Collects Option2 to Option8 with the flag False before the group is added to result1
            ' as one value.
            Dim txt As New StringBuilder
            Model.TextToFlat(Option2, False, txt, "=(", "")
            Model.TextToFlat(Option3, False, txt, "×BC", "")
            Model.TextToFlat(Option4, False, txt, "P", "")
            Model.TextToFlat(Option5, False, txt, "S", "")
            Model.TextToFlat(Option6, False, txt, "C", "")
            Model.TextToFlat(Option7, False, txt, "A×", "°")
            Model.TextToFlat(Option8, False, txt, " D", ")")
            ' The first group is added to result1 only after all seven pieces have been appended
            ' to txt.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), result1)

            ' Without this Clear, the second group would carry the first group's text ahead of its
            ' own.
            txt.Clear()
            Model.TextToFlat(Option10, False, txt, "=(", "")
            Model.TextToFlat(Option11, False, txt, "×S", "")
            Model.TextToFlat(Option12, False, txt, "C", "")
            Model.TextToFlat(Option13, False, txt, "A×", "°")
            Model.TextToFlat(Option14, False, txt, " DD", ")")
            ' The second group is added to result1 as one value, with the flag True.
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Return result1.ToString

        End Function

    End Class

    ''' <summary>
    ''' 単焦点酷似症例２
    ''' </summary>
    <Serializable()> _
    Public Class Item4_11
        Inherits ItemBase

        ''' <summary>
        ''' Another copy of the fourteen-value layout. Its labels, ordinals and output steps are the
        ''' same as Item4_10's.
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
        ''' Forwards the identifiers to ItemBase unchanged.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        ''' <summary>
        ''' First Boolean; the label トライアル is shared with FillOptions ordinal 1.
        ''' </summary>
        <Description("トライアル")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option3() As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option4() As String
            Get
                Return m_Option4
            End Get
            Set(ByVal value As String)
                m_Option4 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option5() As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option6() As String
            Get
                Return m_Option6
            End Get
            Set(ByVal value As String)
                m_Option6 = value
            End Set
        End Property
        <Description("入力6")>
        Public Property Option7() As String
            Get
                Return m_Option7
            End Get
            Set(ByVal value As String)
                m_Option7 = value
            End Set
        End Property
        <Description("入力7")>
        Public Property Option8() As String
            Get
                Return m_Option8
            End Get
            Set(ByVal value As String)
                m_Option8 = value
            End Set
        End Property
        <Description("追加補正")>
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        <Description("入力1")>
        Public Property Option10() As String
            Get
                Return m_Option10
            End Get
            Set(ByVal value As String)
                m_Option10 = value
            End Set
        End Property
        <Description("入力2")>
        Public Property Option11() As String
            Get
                Return m_Option11
            End Get
            Set(ByVal value As String)
                m_Option11 = value
            End Set
        End Property
        <Description("入力3")>
        Public Property Option12() As String
            Get
                Return m_Option12
            End Get
            Set(ByVal value As String)
                m_Option12 = value
            End Set
        End Property
        <Description("入力4")>
        Public Property Option13() As String
            Get
                Return m_Option13
            End Get
            Set(ByVal value As String)
                m_Option13 = value
            End Set
        End Property
        <Description("入力5")>
        Public Property Option14() As String
            Get
                Return m_Option14
            End Get
            Set(ByVal value As String)
                m_Option14 = value
            End Set
        End Property

        ''' <summary>
        ''' Registers ordinals 1 to 14, with each property name given as a string literal.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "トライアル"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "入力5"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "入力6"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "入力7"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "追加補正"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "入力1"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "入力2"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "入力3"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "入力4"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "入力5"))

        End Sub

        ''' <summary>
        ''' Fixed at -1, as in every class here.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Flag, first group, flag, second group, in that order, all written into result1.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)

            Dim txt As New StringBuilder
            ' The first group opens with the "=(" literal and closes with the ")" passed with
            ' Option8.
            Model.TextToFlat(Option2, False, txt, "=(", "")
            Model.TextToFlat(Option3, False, txt, "×BC", "")
            Model.TextToFlat(Option4, False, txt, "P", "")
            Model.TextToFlat(Option5, False, txt, "S", "")
            Model.TextToFlat(Option6, False, txt, "C", "")
            Model.TextToFlat(Option7, False, txt, "A×", "°")
            Model.TextToFlat(Option8, False, txt, " D", ")")
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            ' The second flag's label is looked up by the literal "Option9".
            Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), result1)

            ' Clear empties txt so the second group starts from nothing.
            txt.Clear()
            Model.TextToFlat(Option10, False, txt, "=(", "")
            Model.TextToFlat(Option11, False, txt, "×S", "")
            Model.TextToFlat(Option12, False, txt, "C", "")
            Model.TextToFlat(Option13, False, txt, "A×", "°")
            Model.TextToFlat(Option14, False, txt, " DD", ")")
            Model.TextToFlat(txt.ToString, True, result1, "", "")

            Return result1.ToString

        End Function

    End Class

    ''' <summary>
    ''' 単焦点酷似症例３
    ''' </summary>
    <Serializable()> _
    Public Class Item4_12
        Inherits ItemBase

        ''' <summary>
        ''' Holds one comment, laid out and flattened the same way as Item4_08.
        ''' </summary>
        Private m_Option1 As String

        ''' <summary>
        ''' Forwards to ItemBase; the comment stays Nothing until it is set.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        <Description("コメント")>
        Public Property Option1() As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        ''' <summary>
        ''' A single entry with ordinal 1 for the one property.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "コメント"))

        End Sub

        ''' <summary>
        ''' Fixed at -1, as in the other classes.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Returns the comment as appended by TextToFlat with the flag False and empty literals,
        ''' with no label or flag text around it.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim txt As New StringBuilder
            Model.TextToFlat(Option1, False, txt, "", "")

            Return txt.ToString

        End Function

    End Class

    ''' <summary>
    ''' 単焦点酷似症例４
    ''' </summary>
    <Serializable()> _
    Public Class Item4_13
        Inherits ItemBase

        ''' <summary>
        ''' Flag plus product name, laid out and flattened the same way as Item4_09.
        ''' </summary>
        Private m_Option1 As Boolean
        Private m_Option2 As String

        ''' <summary>
        ''' Forwards the identifiers to ItemBase; the flag starts False and the name Nothing.
        ''' </summary>
        Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)

            MyBase.New(templateId, groupId, id, name, description)

        End Sub

        <Description("選択")>
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        ''' <summary>
        ''' The label 商品名 matches ordinal 2 in FillOptions. ToString never reads this Description,
        ''' because the name is passed without a label lookup.
        ''' </summary>
        <Description("商品名")>
        Public Property Option2() As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property

        ''' <summary>
        ''' Two entries with ordinals 1 and 2, in property order.
        ''' </summary>
        Public Overrides Sub FillOptions()

            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "選択"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "商品名"))

        End Sub

        ''' <summary>
        ''' Fixed at -1, as in the other classes.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer

            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Writes the flag with its looked-up label, then appends the product name to the same
        ''' builder with the flag True.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim result1 As New StringBuilder
            Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result1)
            Model.TextToFlat(Option2, True, result1, "", "")

            Return result1.ToString

        End Function

    End Class

End Namespace
