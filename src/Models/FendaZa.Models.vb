' Defines serializable ItemBase subclasses for examination form items: text values labelled mmHg,
' 時 and 分 in group 6, and Boolean checkbox flags with a free-text comment for the eye findings in
' group 7. Each class keeps three lists in step: its OptionN properties with their Description
' labels, FillOptions, which registers the same names and labels under 1-based indices, and
' ToString, which appends each property in declaration order to one StringBuilder through the
' inherited TextToFlat or BoolToFlat helpers. The property names travel as string literals, so the
' compiler cannot check them. A rename must be made in all three places. PrimaryID returns the
' constant -1 in every class here.
Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
#Region "6 検査"
#Region "6-3 理学所見(その他)"
#Region "6-17. 血圧"
    ''' <summary>
    ''' Holds a single free-text reading labelled mmHg. The same label appears in the Description
    ''' attribute, in FillOptions and as the last argument of TextToFlat in ToString, so changing
    ''' the unit means editing all three.
    ''' </summary>
    <Serializable()> _
    Public Class Item6_17
        Inherits ItemBase

        ''' <summary>
        ''' Passes all five identifiers and texts unchanged to ItemBase. The constructor itself does
        ''' not call FillOptions, so registering the option is left to whoever calls that method.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' Backing field for the reading. As a String it is Nothing until set. Because the class is
        ''' marked Serializable, this private field is part of the serialized form, so renaming or
        ''' retyping it changes what saved data maps onto.
        ''' </summary>
        Private m_Option1 As String
        <Description("mmHg")> _
        Public Property Option1() As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers the one option with index 1, the exact property name "Option1" and the same
        ''' mmHg label as the attribute. The name is a plain string, so a property rename will
        ''' compile but no longer match. Each call appends, and nothing here clears Options first.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "mmHg"))
        End Sub

        ''' <summary>
        ''' Constant -1, independent of whatever value has been entered.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Starts from a new StringBuilder on every call, so the result depends only on the current
        ''' value of Option1 and not on earlier calls.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            ' False is the flag these group 6 measurement fields pass, while the free-text comment
            ' fields of group 7 pass True. The empty string and "mmHg" are the two remaining text
            ' arguments, and the last one repeats the Description label.
            TextToFlat(Option1, False, str, "", "mmHg")
            Return str.ToString
        End Function
    End Class
#End Region

#Region "6-18. ECG"
    ''' <summary>
    ''' Holds two text parts labelled 時 and 分. ToString emits them in a fixed order, and a colon is
    ''' passed between them instead of the labels.
    ''' </summary>
    <Serializable()> _
    Public Class Item6_18
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers and texts to ItemBase unchanged. There is no extra
        ''' initialisation, so both parts start as Nothing.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' Backing field for the first part. ToString writes it first, and it also holds index 1 in
        ''' FillOptions.
        ''' </summary>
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
        ''' Backing field for the second part. It comes second both in FillOptions (index 2) and in
        ''' the flat text.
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
        ''' <summary>
        ''' The indices 1 and 2 follow declaration order. The labels must stay equal to the
        ''' Description attributes so that the option list and the property metadata describe the
        ''' same field.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "時"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "分"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Both calls write into the same StringBuilder, so the order of the two TextToFlat lines
        ''' decides the order of the parts. Swapping them would put Option2 ahead of the colon
        ''' argument.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            ' Here the last argument is ":" rather than the 時 label. The second call passes an
            ' empty string in that position, so the only separator text supplied by this method is
            ' the colon after Option1.
            TextToFlat(Option1, False, str, "", ":")
            TextToFlat(Option2, False, str, "", "")
            Return str.ToString()
        End Function
    End Class
#End Region

#Region "6-19. 心手帳"
    ''' <summary>
    ''' Holds a single free-text value labelled 分. ToString passes empty strings in place of the
    ''' label, so 分 is not among its arguments.
    ''' </summary>
    <Serializable()> _
    Public Class Item6_19
        Inherits ItemBase

        ''' <summary>
        ''' Forwards to ItemBase with no further setup. Option1 stays Nothing until it is assigned.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' Backing field for the only value. It is String rather than a number, so nothing here
        ''' checks its content or range.
        ''' </summary>
        Private m_Option1 As String
        <Description("分")> _
        Public Property Option1() As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers the single option as index 1 under the name "Option1". The name must match the
        ''' property name exactly.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "分"))
        End Sub

        ''' <summary>
        ''' Returns -1 for every instance, just like the other items in this file.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Uses the same False flag as the other group 6 text fields. Both text arguments are
        ''' empty, which is the difference from Item6_17, where "mmHg" is passed.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            TextToFlat(Option1, False, str, "", "")
            Return str.ToString
        End Function
    End Class
#End Region
#End Region
#End Region

#Region "7 眼症状"

#Region "7-1. iritis"
    ''' <summary>
    ''' Holds eleven Boolean finding flags, an R and L pair placed between them, a Boolean comment
    ''' flag and a String comment. ToString emits all of them in declaration order: flags first,
    ''' then the comment text.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_01
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase. All flags start False and the comment text starts
        ''' as Nothing.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first of the Boolean flags. Each flag is independent, and nothing in this class
        ''' stops "np" from being set together with any of the findings after it.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("np")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("concretion")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("injection")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("follicle")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("papilla")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        Private m_Option6 As Boolean
        <Description("chemosis")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        Private m_Option7 As Boolean
        <Description("hyposphagma")> _
        Public Property Option7() As Boolean
            Get
                Return m_Option7
            End Get
            Set(ByVal value As Boolean)
                m_Option7 = value
            End Set
        End Property
        Private m_Option8 As Boolean
        <Description("pinguecula")> _
        Public Property Option8() As Boolean
            Get
                Return m_Option8
            End Get
            Set(ByVal value As Boolean)
                m_Option8 = value
            End Set
        End Property
        ''' <summary>
        ''' The R and L flags (Option9 and Option10) are ordinary flags in the same sequence. No
        ''' code ties them to a particular finding or requires either one to be set.
        ''' </summary>
        Private m_Option9 As Boolean
        <Description("R")> _
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        Private m_Option10 As Boolean
        <Description("L")> _
        Public Property Option10() As Boolean
            Get
                Return m_Option10
            End Get
            Set(ByVal value As Boolean)
                m_Option10 = value
            End Set
        End Property
        Private m_Option11 As Boolean
        <Description("GPC")> _
        Public Property Option11() As Boolean
            Get
                Return m_Option11
            End Get
            Set(ByVal value As Boolean)
                m_Option11 = value
            End Set
        End Property
        ''' <summary>
        ''' This Boolean and the String after it share the label コメント. The Boolean is one more flag
        ''' handled by BoolToFlat, while the text is handled separately by TextToFlat.
        ''' </summary>
        Private m_Option12 As Boolean
        <Description("コメント")> _
        Public Property Option12() As Boolean
            Get
                Return m_Option12
            End Get
            Set(ByVal value As Boolean)
                m_Option12 = value
            End Set
        End Property
        ''' <summary>
        ''' The only String property in this class. It is also the last one emitted by ToString.
        ''' </summary>
        Private m_Option13 As String
        <Description("コメント")> _
        Public Property Option13() As String
            Get
                Return m_Option13
            End Get
            Set(ByVal value As String)
                m_Option13 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers the thirteen options with indices 1 to 13 in declaration order. The String
        ''' comment gets an entry just like the flags, so the Options list does not tell the two
        ''' types apart. Each call appends without clearing.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "np"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "concretion"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "injection"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "follicle"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "papilla"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "chemosis"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "hyposphagma"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "pinguecula"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "R"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "L"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "GPC"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "コメント"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "コメント"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Every flag goes through BoolToFlat with its label read at run time from the Description
        ''' attribute, looked up by property-name string. Editing an attribute therefore changes the
        ''' output without any edit here. For example, if only Option2 and Option9 are True, the
        ''' calls pass True for "concretion" and "R" and False for every other label, in declaration
        ''' order.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            BoolToFlat(Option7, Utility.GetPropertyDescription(Me, "Option7"), str)
            BoolToFlat(Option8, Utility.GetPropertyDescription(Me, "Option8"), str)
            BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), str)
            BoolToFlat(Option10, Utility.GetPropertyDescription(Me, "Option10"), str)
            BoolToFlat(Option11, Utility.GetPropertyDescription(Me, "Option11"), str)
            BoolToFlat(Option12, Utility.GetPropertyDescription(Me, "Option13"), str)
            ' The comment text is appended after all the flags, with True as its flag. Nothing
            ' here tests the Boolean comment flag first, so the text is passed to TextToFlat
            ' whether or not that flag is set.
            TextToFlat(Option13, True, str, "", "")
            Return str.ToString
        End Function
    End Class
#End Region

#Region "7-2. corneal"
    ''' <summary>
    ''' Holds twelve Boolean finding flags, among them an R and L pair at indices 9 and 10, then a
    ''' Boolean comment flag at 13 and a String comment at 14.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_02
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase without further setup.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first flag. Like the others, it is independent, so no combination of flags is
        ''' rejected.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("clear")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("SPK")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("opacity")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("edama")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("erosion")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        Private m_Option6 As Boolean
        <Description("ulcer")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        Private m_Option7 As Boolean
        <Description("infiltration")> _
        Public Property Option7() As Boolean
            Get
                Return m_Option7
            End Get
            Set(ByVal value As Boolean)
                m_Option7 = value
            End Set
        End Property
        Private m_Option8 As Boolean
        <Description("Ds fold")> _
        Public Property Option8() As Boolean
            Get
                Return m_Option8
            End Get
            Set(ByVal value As Boolean)
                m_Option8 = value
            End Set
        End Property
        ''' <summary>
        ''' R and L are plain flags at indices 9 and 10 here, the same positions as in Item7_01. NV
        ''' and pannus follow them as further findings.
        ''' </summary>
        Private m_Option9 As Boolean
        <Description("R")> _
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        Private m_Option10 As Boolean
        <Description("L")> _
        Public Property Option10() As Boolean
            Get
                Return m_Option10
            End Get
            Set(ByVal value As Boolean)
                m_Option10 = value
            End Set
        End Property
        Private m_Option11 As Boolean
        <Description("NV")> _
        Public Property Option11() As Boolean
            Get
                Return m_Option11
            End Get
            Set(ByVal value As Boolean)
                m_Option11 = value
            End Set
        End Property
        Private m_Option12 As Boolean
        <Description("pannus")> _
        Public Property Option12() As Boolean
            Get
                Return m_Option12
            End Get
            Set(ByVal value As Boolean)
                m_Option12 = value
            End Set
        End Property
        ''' <summary>
        ''' Boolean flag labelled コメント. It is kept apart from the comment text, which is the String
        ''' property that follows.
        ''' </summary>
        Private m_Option13 As Boolean
        <Description("コメント")> _
        Public Property Option13() As Boolean
            Get
                Return m_Option13
            End Get
            Set(ByVal value As Boolean)
                m_Option13 = value
            End Set
        End Property
        ''' <summary>
        ''' Free-text comment. It is the only String here and the last thing written by ToString.
        ''' </summary>
        Private m_Option14 As String
        <Description("コメント")> _
        Public Property Option14() As String
            Get
                Return m_Option14
            End Get
            Set(ByVal value As String)
                m_Option14 = value
            End Set
        End Property
        ''' <summary>
        ''' Indices 1 to 14 follow declaration order. The second argument is the property name used
        ''' for lookups and the last argument repeats the Description label, so both must change
        ''' together with the property.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "clear"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "SPK"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "opacity"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "edama"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "erosion"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "ulcer"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "infiltration"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "Ds fold"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "R"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "L"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "NV"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "pannus"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "コメント"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "コメント"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Appends all thirteen Boolean flags in index order, each labelled from its Description
        ''' attribute through Utility.GetPropertyDescription. The names are literals, so a misspelt
        ''' name fails only at run time.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            BoolToFlat(Option7, Utility.GetPropertyDescription(Me, "Option7"), str)
            BoolToFlat(Option8, Utility.GetPropertyDescription(Me, "Option8"), str)
            BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), str)
            BoolToFlat(Option10, Utility.GetPropertyDescription(Me, "Option10"), str)
            BoolToFlat(Option11, Utility.GetPropertyDescription(Me, "Option11"), str)
            BoolToFlat(Option12, Utility.GetPropertyDescription(Me, "Option12"), str)
            BoolToFlat(Option13, Utility.GetPropertyDescription(Me, "Option13"), str)
            ' The comment text comes last with True as its flag. It is passed without checking the
            ' Boolean comment flag.
            TextToFlat(Option14, True, str, "", "")
            Return str.ToString
        End Function
    End Class
#End Region

#Region "7-3. lid"
    ''' <summary>
    ''' Holds thirteen Boolean flags, then a Boolean comment flag and a String comment. R and L sit
    ''' at indices 12 and 13 here, not 9 and 10 as in Item7_01 and Item7_02, so an option index only
    ''' has meaning together with its class.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_03
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase. All fifteen values start at their type defaults.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first flag. The flags are not exclusive, so "np" can be stored alongside any
        ''' finding.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("np")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("hordeolum")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("chalazion")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("papilloma")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("blepharitis")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        Private m_Option6 As Boolean
        <Description("entropion")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        Private m_Option7 As Boolean
        <Description("ectropion")> _
        Public Property Option7() As Boolean
            Get
                Return m_Option7
            End Get
            Set(ByVal value As Boolean)
                m_Option7 = value
            End Set
        End Property
        Private m_Option8 As Boolean
        <Description("trichiasis")> _
        Public Property Option8() As Boolean
            Get
                Return m_Option8
            End Get
            Set(ByVal value As Boolean)
                m_Option8 = value
            End Set
        End Property
        Private m_Option9 As Boolean
        <Description("swelling")> _
        Public Property Option9() As Boolean
            Get
                Return m_Option9
            End Get
            Set(ByVal value As Boolean)
                m_Option9 = value
            End Set
        End Property
        Private m_Option10 As Boolean
        <Description("tumor")> _
        Public Property Option10() As Boolean
            Get
                Return m_Option10
            End Get
            Set(ByVal value As Boolean)
                m_Option10 = value
            End Set
        End Property
        Private m_Option11 As Boolean
        <Description("rubor")> _
        Public Property Option11() As Boolean
            Get
                Return m_Option11
            End Get
            Set(ByVal value As Boolean)
                m_Option11 = value
            End Set
        End Property
        ''' <summary>
        ''' R and L come after all eleven findings in this class, which shifts their indices to 12
        ''' and 13.
        ''' </summary>
        Private m_Option12 As Boolean
        <Description("R")> _
        Public Property Option12() As Boolean
            Get
                Return m_Option12
            End Get
            Set(ByVal value As Boolean)
                m_Option12 = value
            End Set
        End Property
        Private m_Option13 As Boolean
        <Description("L")> _
        Public Property Option13() As Boolean
            Get
                Return m_Option13
            End Get
            Set(ByVal value As Boolean)
                m_Option13 = value
            End Set
        End Property
        ''' <summary>
        ''' Boolean comment flag at index 14, paired with the String comment at index 15.
        ''' </summary>
        Private m_Option14 As Boolean
        <Description("コメント")> _
        Public Property Option14() As Boolean
            Get
                Return m_Option14
            End Get
            Set(ByVal value As Boolean)
                m_Option14 = value
            End Set
        End Property
        Private m_Option15 As String
        <Description("コメント")> _
        Public Property Option15() As String
            Get
                Return m_Option15
            End Get
            Set(ByVal value As String)
                m_Option15 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers fifteen options, indices 1 to 15, in the same order as the properties and
        ''' ToString. Inserting a new option in the middle would renumber every option after it.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "np"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "hordeolum"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "chalazion"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "papilloma"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "blepharitis"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "entropion"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "ectropion"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "trichiasis"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "swelling"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "tumor"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "rubor"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "R"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "L"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "コメント"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 15, "Option15", "コメント"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Emits the fourteen Boolean flags in index order through BoolToFlat, taking each label
        ''' from the attributes at run time, and then the comment text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            BoolToFlat(Option7, Utility.GetPropertyDescription(Me, "Option7"), str)
            BoolToFlat(Option8, Utility.GetPropertyDescription(Me, "Option8"), str)
            BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), str)
            BoolToFlat(Option10, Utility.GetPropertyDescription(Me, "Option10"), str)
            BoolToFlat(Option11, Utility.GetPropertyDescription(Me, "Option11"), str)
            BoolToFlat(Option12, Utility.GetPropertyDescription(Me, "Option12"), str)
            BoolToFlat(Option13, Utility.GetPropertyDescription(Me, "Option13"), str)
            BoolToFlat(Option14, Utility.GetPropertyDescription(Me, "Option14"), str)
            ' The comment text is appended last with the True flag, whatever the Boolean comment
            ' flag holds.
            TextToFlat(Option15, True, str, "", "")
            Return str.ToString
        End Function
    End Class
#End Region

#Region "7-4. conjunctiva"
    ''' <summary>
    ''' Holds five Boolean flags (deep, shallow, sl shallow, normal depth, clear), an R and L pair,
    ''' a Boolean comment flag and a String comment.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_04
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase with no other initialisation.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first of the depth labels. Nothing here makes deep, shallow, sl shallow and normal
        ''' depth exclusive, so several can be True at once, and each is then passed as True to
        ''' BoolToFlat.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("deep")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("shallow")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("sl shallow")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("normal depth")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("clear")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        ''' <summary>
        ''' R and L are at indices 6 and 7, directly after the five flags.
        ''' </summary>
        Private m_Option6 As Boolean
        <Description("R")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        Private m_Option7 As Boolean
        <Description("L")> _
        Public Property Option7() As Boolean
            Get
                Return m_Option7
            End Get
            Set(ByVal value As Boolean)
                m_Option7 = value
            End Set
        End Property
        ''' <summary>
        ''' Boolean comment flag at index 8. The free text follows at index 9.
        ''' </summary>
        Private m_Option8 As Boolean
        <Description("コメント")> _
        Public Property Option8() As Boolean
            Get
                Return m_Option8
            End Get
            Set(ByVal value As Boolean)
                m_Option8 = value
            End Set
        End Property
        Private m_Option9 As String
        <Description("コメント")> _
        Public Property Option9() As String
            Get
                Return m_Option9
            End Get
            Set(ByVal value As String)
                m_Option9 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers nine options, indices 1 to 9, with names and labels that match the properties
        ''' above.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "deep"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "shallow"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "sl shallow"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "normal depth"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "clear"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "R"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "L"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "コメント"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "コメント"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Writes the eight Boolean flags in order, labelled from their attributes, then the
        ''' comment text with True. For example, with only Option2 and Option6 True, the calls pass
        ''' True for "shallow" and "R" and False for the rest.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            BoolToFlat(Option7, Utility.GetPropertyDescription(Me, "Option7"), str)
            BoolToFlat(Option8, Utility.GetPropertyDescription(Me, "Option8"), str)
            TextToFlat(Option9, True, str, "", "")
            Return str.ToString
        End Function
    End Class
#End Region

#Region "7-5. conjunctiva in mucosa"
    ''' <summary>
    ''' Holds six Boolean grade flags labelled "-", "+-", "+", "2+", "3+" and "4+", with no comment
    ''' field.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_05
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase. All six grades start False.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first grade flag. The grades are stored as six separate Booleans, not as one value,
        ''' so more than one grade can be True at the same time.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("-")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("+-")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("+")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("2+")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("3+")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        Private m_Option6 As Boolean
        <Description("4+")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers the six grades with indices 1 to 6, from "-" up to "4+". The order of the
        ''' grade labels follows the index order.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "-"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "+-"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "2+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "3+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "4+"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Calls BoolToFlat once per grade in index order and has no TextToFlat call, since this
        ''' class has no String field. When several grades are True, each is passed as True in turn.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            Return str.ToString
        End Function
    End Class
#End Region

#Region "7-6. conjunctiva congestion"
    ''' <summary>
    ''' Same six-grade structure and labels as Item7_05. It is a separate class, so each item keeps
    ''' its own identifiers from the constructor and its own serialized fields.
    ''' </summary>
    <Serializable()> _
    Public Class Item7_06
        Inherits ItemBase

        ''' <summary>
        ''' Forwards the identifiers to ItemBase. The grades start False.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub

        ''' <summary>
        ''' The first of six independent grade flags. As in Item7_05, setting one does not clear the
        ''' others.
        ''' </summary>
        Private m_Option1 As Boolean
        <Description("-")> _
        Public Property Option1() As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        Private m_Option2 As Boolean
        <Description("+-")> _
        Public Property Option2() As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property
        Private m_Option3 As Boolean
        <Description("+")> _
        Public Property Option3() As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property
        Private m_Option4 As Boolean
        <Description("2+")> _
        Public Property Option4() As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        Private m_Option5 As Boolean
        <Description("3+")> _
        Public Property Option5() As Boolean
            Get
                Return m_Option5
            End Get
            Set(ByVal value As Boolean)
                m_Option5 = value
            End Set
        End Property
        Private m_Option6 As Boolean
        <Description("4+")> _
        Public Property Option6() As Boolean
            Get
                Return m_Option6
            End Get
            Set(ByVal value As Boolean)
                m_Option6 = value
            End Set
        End Property
        ''' <summary>
        ''' Registers the grades as indices 1 to 6, with the same labels and order as Item7_05.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "-"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "+-"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "2+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "3+"))
            Options.Add(New [Option](Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "4+"))

        End Sub
        ''' <summary>
        ''' Constant -1.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property
        ''' <summary>
        ''' Emits the six grades in index order, each with its label read from the Description
        ''' attribute, and has no free-text part.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim str As New StringBuilder
            BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), str)
            BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), str)
            BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), str)
            BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), str)
            BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), str)
            BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), str)
            Return str.ToString
        End Function
    End Class
#End Region

#End Region


End Namespace
