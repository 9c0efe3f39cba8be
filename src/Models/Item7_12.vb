' Holds one checklist item as three Boolean flags and a free-text field, with the last flag and
' the text field sharing a label. FillOptions adds four Option entries, numbered 1 to 4, to the
' list inherited from ItemBase. ToString joins the flags, each paired with its label, and then the
' text into one string.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Models
<Serializable()> _
Public Class Item7_12
	Inherits Models.ItemBase

	''' <summary>
	''' Each Boolean here defaults to False.
	''' </summary>
	Private m_Option1 As Boolean
	<Description("異常なし")> _
	Public Property Option1() As Boolean
		Get
			Return Me.m_Option1
		End Get
		Set(ByVal value As Boolean)
			' Nothing here clears Option2 when this is set, so the two flags are not exclusive.
			Me.m_Option1 = value
		End Set
	End Property

	Private m_Option2 As Boolean
	<Description("安定している")> _
	Public Property Option2() As Boolean
		Get
			Return Me.m_Option2
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option2 = value
		End Set
	End Property

	Private m_Option3 As Boolean
	<Description("コメント")> _
	Public Property Option3() As Boolean
		Get
			Return Me.m_Option3
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option3 = value
		End Set
	End Property

	''' <summary>
	''' The only String member. It stays Nothing until assigned and is handed to TextToFlat
	''' unchanged.
	''' </summary>
	Private m_Option4 As String
	<Description("コメント")> _
	Public Property Option4() As String
		Get
			Return Me.m_Option4
		End Get
		Set(ByVal value As String)
			Me.m_Option4 = value
		End Set
	End Property

	''' <summary>
	''' Only calls the ItemBase constructor. The option list comes from FillOptions.
	''' </summary>
	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
		MyBase.new(templateId, groupId, id, name, description)
	End Sub

	''' <summary>
	''' Positions follow the property numbers, and each label repeats the attribute text. The list
	''' is appended to, never reset.
	''' </summary>
	Public Overrides Sub FillOptions()
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "異常なし"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "安定している"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "コメント"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "コメント"))
	End Sub

	''' <summary>
	''' The constant -1 for every instance.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' Call order fixes the output order: Option1, Option2, Option3, then the text.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim builder As New Text.StringBuilder()

		' Lookup is by property name, so this string and the property name must change together.
		Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
		Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
		Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
		Model.TextToFlat(Me.Option4, True, builder, "", "")

		Return builder.ToString
	End Function

End Class
End Namespace
