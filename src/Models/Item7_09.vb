' Records one checklist item as five Boolean flags plus one free-text field. Option5 and Option6
' share a label. FillOptions registers all six as numbered Option entries in the inherited Options
' list. ToString emits the five flags through Model.BoolToFlat, each paired with its Description.
' The text in Option6 goes through Model.TextToFlat, and no label is looked up for it.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Models
<Serializable()> _
Public Class Item7_09
	Inherits Models.ItemBase

	''' <summary>
	''' False until set, as is every Boolean flag in this class.
	''' </summary>
	Private m_Option1 As Boolean
	<Description("np")> _
	Public Property Option1() As Boolean
		Get
			Return Me.m_Option1
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option1 = value
		End Set
	End Property

	Private m_Option2 As Boolean
	<Description("rubeosis")> _
	Public Property Option2() As Boolean
		Get
			Return Me.m_Option2
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option2 = value
		End Set
	End Property

	Private m_Option3 As Boolean
	<Description("R")> _
	Public Property Option3() As Boolean
		Get
			Return Me.m_Option3
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option3 = value
		End Set
	End Property

	Private m_Option4 As Boolean
	<Description("L")> _
	Public Property Option4() As Boolean
		Get
			Return Me.m_Option4
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option4 = value
		End Set
	End Property

	Private m_Option5 As Boolean
	<Description("コメント")> _
	Public Property Option5() As Boolean
		Get
			Return Me.m_Option5
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option5 = value
		End Set
	End Property

	''' <summary>
	''' Unlike the five flags, this holds text. It is Nothing until assigned, and that value reaches
	''' TextToFlat unchanged.
	''' </summary>
	Private m_Option6 As String
	<Description("コメント")> _
	Public Property Option6() As String
		Get
			Return Me.m_Option6
		End Get
		Set(ByVal value As String)
			Me.m_Option6 = value
		End Set
	End Property

	''' <summary>
	''' Only hands the identifiers to ItemBase. The Option entries are added by FillOptions.
	''' </summary>
	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
		MyBase.new(templateId, groupId, id, name, description)
	End Sub

	''' <summary>
	''' Entry positions 1 to 6 follow the property suffixes. Entry 6 describes the text property,
	''' yet it is registered the same way as the Boolean ones. The method appends without clearing,
	''' so repeated calls duplicate the list.
	''' </summary>
	Public Overrides Sub FillOptions()
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "np"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "rubeosis"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "R"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "L"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "コメント"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "コメント"))
	End Sub

	''' <summary>
	''' Returns -1 for every instance.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' The five flags are appended first, in property order, and the text field last.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim builder As New Text.StringBuilder()

		Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
		Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
		Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
		Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
		Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)
		' Unlike the calls above, this one passes no Description, so the label on Option6 does not
		' reach the output through this call.
		Model.TextToFlat(Me.Option6, True, builder, "", "")

		Return builder.ToString
	End Function

End Class
End Namespace
