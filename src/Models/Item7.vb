' Defines a set of serializable models derived from ItemBase, each holding a few Boolean flags
' and/or free-text strings exposed as properties. Every property carries a Description attribute
' whose text appears in two places: FillOptions registers one Option per property under the same
' label with an option number, and ToString reads the attribute back through
' GetPropertyDescription when it writes a flag. ToString sends each property through BoolToFlat or
' TextToFlat in a fixed order onto one StringBuilder, so the order of the calls sets the order of
' the pieces. PrimaryID is the fixed value -1 in every class here.
Imports System.ComponentModel
Imports FENDAZA.Common.Utility

Namespace Models
#Region "Group7"
    ''' <summary>
    ''' Four separate Boolean flags labelled "goot", "steep", "flat" and "other", plus one free-text
    ''' string. Nothing ties the flags together, so any combination can be set at once, including
    ''' all of them or none.
    ''' </summary>
    <Serializable()>
    Public Class Item7_21
        Inherits ItemBase
        ''' <summary>
        ''' The backing fields are plain instance fields, so the Serializable attribute carries them
        ''' with the object. A new instance starts with every flag False and m_Option5 Nothing until
        ''' a setter runs.
        ''' </summary>
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean
        Private m_Option3 As Boolean
        Private m_Option4 As Boolean
        Private m_Option5 As String

        ''' <summary>
        ''' Passes all five arguments to ItemBase unchanged and sets no options itself. Options
        ''' stays unfilled until FillOptions is called.
        ''' </summary>
        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        ''' <summary>
        ''' ToString reads this attribute text through GetPropertyDescription, so editing it changes
        ''' the output. The label passed in FillOptions is a separate literal and does not follow an
        ''' edit made here.
        ''' </summary>
        <Description("goot")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property

        <Description("steep")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        <Description("flat")>
        Public Property Option3 As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property

        <Description("other")>
        Public Property Option4 As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property

        <Description("コメント")>
        Public Property Option5 As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property

        ''' <summary>
        ''' Adds one Option per property, numbered 1 to 5 in property order. Each Option carries the
        ''' ids held by ItemBase, the property name as a string and the same text as that property's
        ''' Description attribute. Nothing here checks what Options already holds, so a second call
        ''' adds five more entries.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "goot"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "steep"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "flat"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "other"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "コメント"))
        End Sub

        ''' <summary>
        ''' Fixed at -1 and does not depend on which options are set.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Each flag is passed to BoolToFlat together with its attribute text, then the free text
        ''' goes to TextToFlat, all on one shared StringBuilder. GetPropertyDescription finds the
        ''' property by the string name given here, so renaming a property means changing this
        ''' string with it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            BoolToFlat(Option3, GetPropertyDescription(Me, "Option3"), sb)
            BoolToFlat(Option4, GetPropertyDescription(Me, "Option4"), sb)
            ' Unlike the single-string items further down, this call passes True as the second
            ' argument. Both trailing strings are empty, so no extra text is supplied with the
            ' value.
            TextToFlat(Option5, True, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Same shape as Item7_21, with options 2 and 3 labelled "tight" and "loose" instead of "steep"
    ''' and "flat".
    ''' </summary>
    <Serializable()>
    Public Class Item7_22
        Inherits ItemBase
        ''' <summary>
        ''' Flags start False and m_Option5 starts as Nothing, as the language defaults give.
        ''' </summary>
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean
        Private m_Option3 As Boolean
        Private m_Option4 As Boolean
        Private m_Option5 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("goot")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property

        <Description("tight")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        <Description("loose")>
        Public Property Option3 As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property

        <Description("other")>
        Public Property Option4 As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property

        <Description("コメント")>
        Public Property Option5 As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property

        ''' <summary>
        ''' These labels repeat the Description attributes above as separate literals, so the two
        ''' sets must be edited together to stay alike.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "goot"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "tight"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "loose"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "other"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Output order is fixed: Option1 to Option4 through BoolToFlat, then Option5 through
        ''' TextToFlat with True and two empty strings.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            BoolToFlat(Option3, GetPropertyDescription(Me, "Option3"), sb)
            BoolToFlat(Option4, GetPropertyDescription(Me, "Option4"), sb)
            TextToFlat(Option5, True, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Matches Item7_22 in fields, labels, option numbers and output, and only the class name
    ''' differs. A change made to one class does not carry over to the other.
    ''' </summary>
    <Serializable()>
    Public Class Item7_23
        Inherits ItemBase
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean
        Private m_Option3 As Boolean
        Private m_Option4 As Boolean
        Private m_Option5 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("goot")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property

        <Description("tight")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        <Description("loose")>
        Public Property Option3 As Boolean
            Get
                Return m_Option3
            End Get
            Set(ByVal value As Boolean)
                m_Option3 = value
            End Set
        End Property

        <Description("other")>
        Public Property Option4 As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property

        <Description("コメント")>
        Public Property Option5 As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property

        ''' <summary>
        ''' Numbers 1 to 5 follow the property suffixes, as in Item7_22.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "goot"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "tight"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "loose"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "other"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            BoolToFlat(Option3, GetPropertyDescription(Me, "Option3"), sb)
            BoolToFlat(Option4, GetPropertyDescription(Me, "Option4"), sb)
            TextToFlat(Option5, True, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Two flags, "good" and "other", plus one text string, registered as options 1 to 3.
    ''' </summary>
    <Serializable()>
    Public Class Item7_24
        Inherits ItemBase
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean
        Private m_Option3 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("good")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property

        <Description("other")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        <Description("コメント")>
        Public Property Option3 As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property

        ''' <summary>
        ''' The text property is option 3 here because only two flags come before it.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "good"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "other"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' With only two flags, the text string is the third piece written. It still passes True as
        ''' the second argument, as the five-property items do.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            TextToFlat(Option3, True, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Matches Item7_24 member for member, with the same labels, option numbers and output order.
    ''' </summary>
    <Serializable()>
    Public Class Item7_25
        Inherits ItemBase
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean
        Private m_Option3 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("good")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property

        <Description("other")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        <Description("コメント")>
        Public Property Option3 As String
            Get
                Return m_Option3
            End Get
            Set(ByVal value As String)
                m_Option3 = value
            End Set
        End Property

        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "good"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "other"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Same sequence as Item7_24: two BoolToFlat calls, then TextToFlat with True.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            TextToFlat(Option3, True, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' A single text value labelled "sec" and no flags, so ToString never calls BoolToFlat or
    ''' GetPropertyDescription.
    ''' </summary>
    <Serializable()>
    Public Class Item7_26
        Inherits ItemBase
        Private m_Option1 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("sec")>
        Public Property Option1 As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        ''' <summary>
        ''' Registers the one property as option 1.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "sec"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' The output is whatever TextToFlat writes for the one string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            ' Passes False as the second argument and "sec" as the last, the same text as the
            ' Description attribute. That literal is typed here rather than read from the
            ' attribute, so changing the attribute alone does not change this output.
            TextToFlat(Option1, False, sb, "", "sec")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Same property, label and ToString call as Item7_26.
    ''' </summary>
    <Serializable()>
    Public Class Item7_27
        Inherits ItemBase
        Private m_Option1 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("sec")>
        Public Property Option1 As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        Public Overrides Sub FillOptions()
            ' The option number here is 2, while Item7_26 uses 1 for the same property name and
            ' label.
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option1", "sec"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            ' Same arguments as Item7_26: False, an empty string, then the literal "sec".
            TextToFlat(Option1, False, sb, "", "sec")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' One free-text string with no flags, registered as option 1.
    ''' </summary>
    <Serializable()>
    Public Class Item7_28
        Inherits ItemBase
        Private m_Option1 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("コメント")>
        Public Property Option1 As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            ' Both trailing arguments are empty, so only the value and False reach TextToFlat.
            TextToFlat(Option1, False, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' One text value whose Description attribute and option label are both "分".
    ''' </summary>
    <Serializable()>
    Public Class Item7_33
        Inherits ItemBase
        Private m_Option1 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("分")>
        Public Property Option1 As String
            Get
                Return m_Option1
            End Get
            Set(ByVal value As String)
                m_Option1 = value
            End Set
        End Property

        ''' <summary>
        ''' Registers the one property as option 1, with the same label as its attribute.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "分"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            ' The last argument is empty, so the "分" text is not passed to TextToFlat the way
            ' "sec" is in Item7_26.
            TextToFlat(Option1, False, sb, "", "")
            Return sb.ToString
        End Function
    End Class
#End Region
End Namespace
