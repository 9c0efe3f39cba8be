' Fourteen fields are stored: Boolean Option1, strings Option2 to Option8, Boolean Option9 and
' strings Option10 to Option14. FillOptions declares them as fourteen Option entries in that
' order. ToString emits the Option1 flag first. It then assembles Option2 to Option8 in a scratch
' StringBuilder, passes that text to the result as one value, and emits the Option9 flag. Finally
' it assembles Option10 to Option14 in the same cleared builder and passes it on the same way.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Text

Namespace Models

<Serializable()> _
Public Class Item4_03
    Inherits ItemBase

#Region "Properties"

    ''' <summary>
    ''' Option1 and Option9 are the two Boolean fields, False until set, and go through
    ''' Model.BoolToFlat. All other fields are strings handled by Model.TextToFlat.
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

#End Region


#Region "Initialization"

    Public Sub New(templateId As Integer, groupId As Integer, id As Integer, name As String, description As String)

        MyBase.New(templateId, groupId, id, name, description)

    End Sub

    Public Overrides Sub FillOptions()

        ' Option10 to Option14 carry the same labels 入力1 to 入力5 as Option2 to Option6, so the
        ' ordinal and name string are what distinguish them.
        Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "トライアル"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "入力1"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "入力2"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "入力3"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "入力4"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 6, "Option6", "入力5"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 7, "Option7", "入力6"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 8, "Option8", "入力7"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 9, "Option9", "追加補正"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 10, "Option10", "入力1"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 11, "Option11", "入力2"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 12, "Option12", "入力3"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 13, "Option13", "入力4"))
        Options.Add(New [Option](TemplateId, GroupId, Id, 14, "Option14", "入力5"))

    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' PrimaryID returns -1 for every instance and reads no field.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return -1
        End Get
    End Property


    Public Overrides Function ToString() As String

        Dim result As StringBuilder = New StringBuilder()

        '全体のトライアルのフラグを追加
        Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), result)

        '----------------------------
        '　附加●
        '----------------------------
        '値
        Dim tmp01 As StringBuilder = New StringBuilder()
        ' Collecting the first group in tmp01 lets its seven values, bracketed by '=(' and ')',
        ' reach result as one value instead of seven separate ones.
        Model.TextToFlat(Option2, False, tmp01, "=(", "")
        Model.TextToFlat(Option3, False, tmp01, "×BC", "")
        Model.TextToFlat(Option4, False, tmp01, "P", "")
        Model.TextToFlat(Option5, False, tmp01, "S", "")
        Model.TextToFlat(Option6, False, tmp01, "C", "")
        Model.TextToFlat(Option7, False, tmp01, "A×", "°")
        Model.TextToFlat(Option8, False, tmp01, " D", ")")
        ' This call passes True where the inner calls pass False, and adds no literal pieces, so
        ' the group's own brackets stand as written.
        Model.TextToFlat(tmp01.ToString(), True, result, "", "")
        ' The Option9 flag is placed between the two groups, so moving this call changes where the
        ' flag appears in the output.
        Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), result)
        ' tmp01 is reused for the second group. Without this Clear, the first group's text would
        ' be carried into the second and written to result again.
        tmp01.Clear()

        '----------------------------
        '　附加○
        '----------------------------
        '値
        Model.TextToFlat(Option10, False, tmp01, "=(", "")
        ' The second group uses '×S' instead of '×BC' and has no 'P' or separate 'S' step. It
        ' closes with ' DD' and ')' rather than ' D' and ')'.
        Model.TextToFlat(Option11, False, tmp01, "×S", "")
        Model.TextToFlat(Option12, False, tmp01, "C", "")
        Model.TextToFlat(Option13, False, tmp01, "A×", "°")
        Model.TextToFlat(Option14, False, tmp01, " DD", ")")
        ' The second group reaches result as one value, so its brackets cover only Option10 to
        ' Option14.
        Model.TextToFlat(tmp01.ToString(), True, result, "", "")
        Return result.ToString()
    End Function

#End Region


End Class

End Namespace
