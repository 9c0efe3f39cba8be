' Represents one checklist item made of eleven Boolean flags, in two labelled series. Option1 to
' Option5 carry the labels H0 to H4, and Option6 to Option11 carry S0 to S5. FillOptions registers
' the eleven labels as Option entries numbered 1 to 11 in the inherited list. ToString passes each
' flag and its Description to Model.BoolToFlat in the same order. The class has no free-text
' field, so every output piece comes from a flag.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Models
<Serializable()> _
Public Class Item7_13
	Inherits Models.ItemBase

	''' <summary>
	''' Starts False, like every flag here. An item with no flag set is the default.
	''' </summary>
	Private m_Option1 As Boolean
	<Description("H0")> _
	Public Property Option1() As Boolean
		Get
			Return Me.m_Option1
		End Get
		Set(ByVal value As Boolean)
			' No setter checks the other flags. Two flags in the same series, for example Option1
			' (H0) and Option3 (H2), can both be true, and both are then emitted.
			Me.m_Option1 = value
		End Set
	End Property

	Private m_Option2 As Boolean
	<Description("H1")> _
	Public Property Option2() As Boolean
		Get
			Return Me.m_Option2
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option2 = value
		End Set
	End Property

	Private m_Option3 As Boolean
	<Description("H2")> _
	Public Property Option3() As Boolean
		Get
			Return Me.m_Option3
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option3 = value
		End Set
	End Property

	Private m_Option4 As Boolean
	<Description("H3")> _
	Public Property Option4() As Boolean
		Get
			Return Me.m_Option4
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option4 = value
		End Set
	End Property

	Private m_Option5 As Boolean
	<Description("H4")> _
	Public Property Option5() As Boolean
		Get
			Return Me.m_Option5
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option5 = value
		End Set
	End Property

	''' <summary>
	''' The second series begins here. Its labels start again at 0, so the label digit is one less
	''' than the position within the series. For example, Option6 is S0 and Option11 is S5.
	''' </summary>
	Private m_Option6 As Boolean
	<Description("S0")> _
	Public Property Option6() As Boolean
		Get
			Return Me.m_Option6
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option6 = value
		End Set
	End Property

	Private m_Option7 As Boolean
	<Description("S1")> _
	Public Property Option7() As Boolean
		Get
			Return Me.m_Option7
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option7 = value
		End Set
	End Property

	Private m_Option8 As Boolean
	<Description("S2")> _
	Public Property Option8() As Boolean
		Get
			Return Me.m_Option8
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option8 = value
		End Set
	End Property

	Private m_Option9 As Boolean
	<Description("S3")> _
	Public Property Option9() As Boolean
		Get
			Return Me.m_Option9
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option9 = value
		End Set
	End Property

	Private m_Option10 As Boolean
	<Description("S4")> _
	Public Property Option10() As Boolean
		Get
			Return Me.m_Option10
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option10 = value
		End Set
	End Property

	Private m_Option11 As Boolean
	<Description("S5")> _
	Public Property Option11() As Boolean
		Get
			Return Me.m_Option11
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option11 = value
		End Set
	End Property

	''' <summary>
	''' Hands the identifiers to ItemBase. No Option entries are made here.
	''' </summary>
	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
		MyBase.new(templateId, groupId, id, name, description)
	End Sub

	''' <summary>
	''' Entry n uses the name "Option" &amp; n and that property's Description. For example, entry 6
	''' is "Option6" with the label "S0". Because it only appends, a second call doubles the list to
	''' 22 entries.
	''' </summary>
	Public Overrides Sub FillOptions()
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "H0"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "H1"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "H2"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "H3"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "H4"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "S0"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "S1"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "S2"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "S3"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "S4"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "S5"))
	End Sub

	''' <summary>
	''' Returns -1 whatever the flag values are.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' All eleven flags are appended in numeric order to one StringBuilder. The H series therefore
	''' always precedes the S series in the result.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim builder As New Text.StringBuilder()

		' Each label is read from the Description of the property named in the literal, so these
		' strings must be renamed along with the properties.
		Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
		Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
		Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
		Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
		Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)
		Model.BoolToFlat(Me.Option6, Utility.GetPropertyDescription(Me, "Option6"), builder)
		Model.BoolToFlat(Me.Option7, Utility.GetPropertyDescription(Me, "Option7"), builder)
		Model.BoolToFlat(Me.Option8, Utility.GetPropertyDescription(Me, "Option8"), builder)
		Model.BoolToFlat(Me.Option9, Utility.GetPropertyDescription(Me, "Option9"), builder)
		Model.BoolToFlat(Me.Option10, Utility.GetPropertyDescription(Me, "Option10"), builder)
		Model.BoolToFlat(Me.Option11, Utility.GetPropertyDescription(Me, "Option11"), builder)

		Return builder.ToString
	End Function

End Class
End Namespace
