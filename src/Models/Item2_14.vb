' Models an item made of five flag-and-text pairs: each Boolean flag is followed by a String
' property whose Description is a trailing label. FillOptions records ten Option entries numbered
' 1 to 10 in that alternating order. ToString writes the pairs in the same order into one
' StringBuilder. Each flag goes through BoolToFlat with its looked-up description, and each text
' goes through TextToFlat with its label literal as the last argument. Throughout, odd-numbered
' properties are Boolean and even-numbered ones are String.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

<Serializable()> _
Public Class Item2_14
    Inherits ItemBase

#Region "Local Variables"
    ''' <summary>
    ''' Fields alternate Boolean and String, and each String field pairs with the Boolean just above
    ''' it. Because the class is Serializable, these fields make up the stored form.
    ''' </summary>
    Private m_Option1 As Boolean
    Private m_Option2 As String
    Private m_Option3 As Boolean
    Private m_Option4 As String
    Private m_Option5 As Boolean
    Private m_Option6 As String
    Private m_Option7 As Boolean
    Private m_Option8 As String
    Private m_Option9 As Boolean
    Private m_Option10 As String
#End Region

    Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, _
        ByVal name As String, ByVal description As String)
        MyBase.New(templateId, groupId, id, name, description)
    End Sub

#Region "Custom Properties"
    ''' <summary>
    ''' This flag has a single-letter label and its paired text property's label follows. The same
    ''' two literals reappear in FillOptions.
    ''' </summary>
    <Description("t")> _
    Public Property Option1() As Boolean
        Get
            Return m_Option1
        End Get
        Set(ByVal value As Boolean)
            m_Option1 = value
        End Set
    End Property
	<Description("時間前から")>
	Public Property Option2() As String
		Get
			Return m_Option2
		End Get
		Set(ByVal value As String)
			m_Option2 = value
		End Set
	End Property
    <Description("d")> _
    Public Property Option3() As Boolean
        Get
            Return m_Option3
        End Get
        Set(ByVal value As Boolean)
            m_Option3 = value
        End Set
    End Property
	<Description("日前から")>
	Public Property Option4() As String
		Get
			Return m_Option4
		End Get
		Set(ByVal value As String)
			m_Option4 = value
		End Set
	End Property
    <Description("w")> _
    Public Property Option5() As Boolean
        Get
            Return m_Option5
        End Get
        Set(ByVal value As Boolean)
            m_Option5 = value
        End Set
    End Property
   	<Description("週間前から")>
	Public Property Option6() As String
		Get
			Return m_Option6
		End Get
		Set(ByVal value As String)
			m_Option6 = value
		End Set
	End Property
    <Description("m")> _
    Public Property Option7() As Boolean
        Get
            Return m_Option7
        End Get
        Set(ByVal value As Boolean)
            m_Option7 = value
        End Set
    End Property
   	<Description("ヶ月前から")>
	Public Property Option8() As String
		Get
			Return m_Option8
		End Get
		Set(ByVal value As String)
			m_Option8 = value
		End Set
	End Property
    <Description("y")> _
    Public Property Option9() As Boolean
        Get
            Return m_Option9
        End Get
        Set(ByVal value As Boolean)
            m_Option9 = value
        End Set
    End Property
	<Description("年前から")>
	Public Property Option10() As String
		Get
			Return m_Option10
		End Get
		Set(ByVal value As String)
			m_Option10 = value
		End Set
	End Property
#End Region

#Region "Implements"
	''' <summary>
	''' Entries keep the flag-then-text alternation, so entry 2k-1 is a flag and entry 2k is its
	''' text; for example, entries 7 and 8 are Option7 and Option8. Both label literals in each pair
	''' must stay in step with the Description attributes.
	''' </summary>
	Public Overrides Sub FillOptions()
		Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "t"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "時間前から"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "d"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "日前から"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "w"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 6, "Option6", "週間前から"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 7, "Option7", "m"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 8, "Option8", "ヶ月前から"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 9, "Option9", "y"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 10, "Option10", "年前から"))
	End Sub

	''' <summary>
	''' Fixed at -1, regardless of field values.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' Each pair is written flag first, then text. The call order here is the only thing that sets
	''' the output order.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim Sb As New System.Text.StringBuilder
		Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), Sb)
		' The trailing label is passed as a literal equal to Option2's Description rather than
		' looked up. Changing the attribute alone therefore leaves this argument unchanged, and
		' the same holds for the other four text calls.
		Model.TextToFlat(Option2, True, Sb, "", "時間前から")
		Model.BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), Sb)
		Model.TextToFlat(Option4, True, Sb, "", "日前から")
		Model.BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), Sb)
		Model.TextToFlat(Option6, True, Sb, "", "週間前から")
		Model.BoolToFlat(Option7, Utility.GetPropertyDescription(Me, "Option7"), Sb)
		Model.TextToFlat(Option8, True, Sb, "", "ヶ月前から")
		Model.BoolToFlat(Option9, Utility.GetPropertyDescription(Me, "Option9"), Sb)
		' This last pair closes the sequence, and the returned string comes from exactly these ten
		' calls in this order.
		Model.TextToFlat(Option10, True, Sb, "", "年前から")
		Return Sb.ToString()
	End Function
#End Region

End Class
End Namespace
