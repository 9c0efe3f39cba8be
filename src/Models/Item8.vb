' Holds more ItemBase models built the same way: private backing fields behind properties tagged
' with Description text, FillOptions registering one Option per property, PrimaryID fixed at -1,
' and ToString writing flags through BoolToFlat and strings through TextToFlat onto one
' StringBuilder. In Item8_01, each flag is paired with a text value, and its option numbers follow
' the property suffixes 1, 2, 4 and 5, so number 3 is not used.
Imports System.ComponentModel
Imports FENDAZA.Common.Utility

Namespace Models
#Region "Group8"
    ''' <summary>
    ''' Two flag/text pairs: flag "R" with its "mm" text, and flag "L" with its own "mm" text. Each
    ''' flag and its text are set separately, so a text can hold a value while its flag is False.
    ''' </summary>
    <Serializable()>
    Public Class Item8_01
        Inherits ItemBase
        ''' <summary>
        ''' The fields skip the number 3, matching the property names Option1, Option2, Option4 and
        ''' Option5.
        ''' </summary>
        Private m_Option1 As Boolean
        Private m_Option2 As String
        Private m_Option4 As Boolean
        Private m_Option5 As String

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("R")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("mm")>
        Public Property Option2 As String
            Get
                Return m_Option2
            End Get
            Set(ByVal value As String)
                m_Option2 = value
            End Set
        End Property

        <Description("L")>
        Public Property Option4 As Boolean
            Get
                Return m_Option4
            End Get
            Set(ByVal value As Boolean)
                m_Option4 = value
            End Set
        End Property
        <Description("mm")>
        Public Property Option5 As String
            Get
                Return m_Option5
            End Get
            Set(ByVal value As String)
                m_Option5 = value
            End Set
        End Property

        ''' <summary>
        ''' Option numbers match the property suffixes, so number 3 is never registered for this
        ''' item.
        ''' </summary>
        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "R"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "mm"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "L"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "mm"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Writes each flag directly followed by its own text, so the R pair comes before the L
        ''' pair. Both TextToFlat calls pass "mm" as a typed literal rather than reading it from the
        ''' Description attributes.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            TextToFlat(Option2, True, sb, "", "mm")
            BoolToFlat(Option4, GetPropertyDescription(Me, "Option4"), sb)
            TextToFlat(Option5, True, sb, "", "mm")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' A single free-text value with no flags. ToString passes it with False and two empty strings.
    ''' </summary>
    <Serializable()>
    Public Class Item8_02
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
            TextToFlat(Option1, False, sb, "", "")
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Two separate flags with no rule tying them, so both, either or neither may be True.
    ''' </summary>
    <Serializable()>
    Public Class Item8_03
        Inherits ItemBase
        Private m_Option1 As Boolean
        Private m_Option2 As Boolean

        Sub New(ByVal templateId As Integer, ByVal groupId As Integer,
                ByVal id As Integer, ByVal name As String, ByVal description As String)
            MyBase.New(templateId, groupId, id, name, description)
        End Sub
        <Description("異常なし")>
        Public Property Option1 As Boolean
            Get
                Return m_Option1
            End Get
            Set(ByVal value As Boolean)
                m_Option1 = value
            End Set
        End Property
        <Description("異常あり")>
        Public Property Option2 As Boolean
            Get
                Return m_Option2
            End Get
            Set(ByVal value As Boolean)
                m_Option2 = value
            End Set
        End Property

        Public Overrides Sub FillOptions()
            Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "異常なし"))
            Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "異常あり"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' ToString passes each flag to BoolToFlat on its own, with Option1 always written before
        ''' Option2.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            BoolToFlat(Option1, GetPropertyDescription(Me, "Option1"), sb)
            BoolToFlat(Option2, GetPropertyDescription(Me, "Option2"), sb)
            Return sb.ToString
        End Function
    End Class
    ''' <summary>
    ''' Same property, label and ToString call as Item8_02.
    ''' </summary>
    <Serializable()>
    Public Class Item8_04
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
            ' Registers its one option under number 3, while Item8_02 uses 1 for the same property
            ' name and label.
            Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option1", "コメント"))
        End Sub

        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim sb As New Text.StringBuilder
            TextToFlat(Option1, False, sb, "", "")
            Return sb.ToString
        End Function
    End Class
#End Region
End Namespace
