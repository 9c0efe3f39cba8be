' Represents one checklist item with fifteen Boolean flags and one free-text field. Option15 and
' Option16 carry the same label, and the labels "R" and "L" sit on Option13 and Option14.
' FillOptions adds sixteen Option entries to the inherited list, numbered to match the property
' suffixes. ToString sends flags 1 to 15 through Model.BoolToFlat with their Description labels,
' then sends the Option16 text through Model.TextToFlat into the same StringBuilder. Adding a flag
' means touching four places: a field and property with a Description, a FillOptions entry and a
' ToString call.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Models
<Serializable()> _
Public Class Item7_10
	Inherits Models.ItemBase

	''' <summary>
	''' Every Boolean field in this class starts False, so a new item has no flag set.
	''' </summary>
	Private m_Option1 As Boolean
	<Description("clear")> _
	Public Property Option1() As Boolean
		Get
			Return Me.m_Option1
		End Get
		Set(ByVal value As Boolean)
			' Setters never touch other flags. For example, Option1 and Option2 can both be true,
			' and both then reach BoolToFlat.
			Me.m_Option1 = value
		End Set
	End Property

	Private m_Option2 As Boolean
	<Description("PSC")> _
	Public Property Option2() As Boolean
		Get
			Return Me.m_Option2
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option2 = value
		End Set
	End Property

	Private m_Option3 As Boolean
	<Description("ASC")> _
	Public Property Option3() As Boolean
		Get
			Return Me.m_Option3
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option3 = value
		End Set
	End Property

	''' <summary>
	''' Options 4 to 8 carry a run of numbered labels. Each is a separate flag, and nothing limits
	''' the run to one selection.
	''' </summary>
	Private m_Option4 As Boolean
	<Description("E-Ⅰ")> _
	Public Property Option4() As Boolean
		Get
			Return Me.m_Option4
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option4 = value
		End Set
	End Property

	Private m_Option5 As Boolean
	<Description("E-Ⅱ")> _
	Public Property Option5() As Boolean
		Get
			Return Me.m_Option5
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option5 = value
		End Set
	End Property

	Private m_Option6 As Boolean
	<Description("E-Ⅲ")> _
	Public Property Option6() As Boolean
		Get
			Return Me.m_Option6
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option6 = value
		End Set
	End Property

	Private m_Option7 As Boolean
	<Description("E-Ⅳ")> _
	Public Property Option7() As Boolean
		Get
			Return Me.m_Option7
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option7 = value
		End Set
	End Property

	Private m_Option8 As Boolean
	<Description("E-Ⅴ")> _
	Public Property Option8() As Boolean
		Get
			Return Me.m_Option8
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option8 = value
		End Set
	End Property

	Private m_Option9 As Boolean
	<Description("IOL")> _
	Public Property Option9() As Boolean
		Get
			Return Me.m_Option9
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option9 = value
		End Set
	End Property

	Private m_Option10 As Boolean
	<Description("aphakia")> _
	Public Property Option10() As Boolean
		Get
			Return Me.m_Option10
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option10 = value
		End Set
	End Property

	Private m_Option11 As Boolean
	<Description("after cat")> _
	Public Property Option11() As Boolean
		Get
			Return Me.m_Option11
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option11 = value
		End Set
	End Property

	Private m_Option12 As Boolean
	<Description("cortical")> _
	Public Property Option12() As Boolean
		Get
			Return Me.m_Option12
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option12 = value
		End Set
	End Property

	''' <summary>
	''' Option13 and Option14 are plain flags like the rest. Nothing ties them to any particular
	''' group of the flags above.
	''' </summary>
	Private m_Option13 As Boolean
	<Description("R")> _
	Public Property Option13() As Boolean
		Get
			Return Me.m_Option13
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option13 = value
		End Set
	End Property

	Private m_Option14 As Boolean
	<Description("L")> _
	Public Property Option14() As Boolean
		Get
			Return Me.m_Option14
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option14 = value
		End Set
	End Property

	Private m_Option15 As Boolean
	<Description("コメント")> _
	Public Property Option15() As Boolean
		Get
			Return Me.m_Option15
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option15 = value
		End Set
	End Property

	''' <summary>
	''' The only non-Boolean member. It is Nothing until assigned and is passed as-is to TextToFlat.
	''' </summary>
	Private m_Option16 As String
	<Description("コメント")> _
	Public Property Option16() As String
		Get
			Return Me.m_Option16
		End Get
		Set(ByVal value As String)
			Me.m_Option16 = value
		End Set
	End Property

	''' <summary>
	''' Passes the identifiers to ItemBase and creates no Option entries itself.
	''' </summary>
	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
		MyBase.new(templateId, groupId, id, name, description)
	End Sub

	''' <summary>
	''' Position n is paired with the name "Option" &amp; n and with that property's Description.
	''' For example, entry 10 is "Option10" with the label "aphakia". Keep the label text identical
	''' to the attribute when editing either one. The method only appends, so calling it twice
	''' leaves 32 entries.
	''' </summary>
	Public Overrides Sub FillOptions()
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "clear"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "PSC"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "ASC"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "E-Ⅰ"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "E-Ⅱ"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "E-Ⅲ"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 7, "Option7", "E-Ⅳ"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 8, "Option8", "E-Ⅴ"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 9, "Option9", "IOL"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 10, "Option10", "aphakia"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 11, "Option11", "after cat"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 12, "Option12", "cortical"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 13, "Option13", "R"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 14, "Option14", "L"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 15, "Option15", "コメント"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 16, "Option16", "コメント"))
	End Sub

	''' <summary>
	''' Constant -1, independent of the flags.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' Output order is fixed by the call sequence below: Option1 through Option15, then the text
	''' field.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim builder As New Text.StringBuilder()

		' Each Description is looked up with a literal property name, so renaming a property means
		' updating its literal here as well.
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
		Model.BoolToFlat(Me.Option12, Utility.GetPropertyDescription(Me, "Option12"), builder)
		Model.BoolToFlat(Me.Option13, Utility.GetPropertyDescription(Me, "Option13"), builder)
		Model.BoolToFlat(Me.Option14, Utility.GetPropertyDescription(Me, "Option14"), builder)
		Model.BoolToFlat(Me.Option15, Utility.GetPropertyDescription(Me, "Option15"), builder)
		' No Description is passed for the text field, so the shared label on Option16 does not
		' reach the output through this call.
		Model.TextToFlat(Me.Option16, True, builder, "", "")

		Return builder.ToString
	End Function

End Class
End Namespace
