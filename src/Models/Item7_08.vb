' Represents one checklist item made of six Boolean flags, each labelled through a Description
' attribute. FillOptions adds six matching Option entries, numbered 1 to 6, to the Options list
' inherited from ItemBase. ToString reads the flags back in the same sequence and feeds each value
' and its looked-up label into Model.BoolToFlat, building a single string. If a label changes, it
' has to be edited in the attribute, in FillOptions and, if the property is renamed, in the
' ToString literal.
Imports FENDAZA.Common
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Models
<Serializable()> _
Public Class Item7_08
	Inherits Models.ItemBase

	''' <summary>
	''' Defaults to False, like each of the other flags in this class.
	''' </summary>
	Private m_Option1 As Boolean
	<Description("-")> _
	Public Property Option1() As Boolean
		Get
			Return Me.m_Option1
		End Get
		Set(ByVal value As Boolean)
			' The setter stores the value as given. It does not clear the other flags, so several
			' options may be selected together.
			Me.m_Option1 = value
		End Set
	End Property

	Private m_Option2 As Boolean
	<Description("+-")> _
	Public Property Option2() As Boolean
		Get
			Return Me.m_Option2
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option2 = value
		End Set
	End Property

	Private m_Option3 As Boolean
	<Description("+")> _
	Public Property Option3() As Boolean
		Get
			Return Me.m_Option3
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option3 = value
		End Set
	End Property

	Private m_Option4 As Boolean
	<Description("2+")> _
	Public Property Option4() As Boolean
		Get
			Return Me.m_Option4
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option4 = value
		End Set
	End Property

	Private m_Option5 As Boolean
	<Description("3+")> _
	Public Property Option5() As Boolean
		Get
			Return Me.m_Option5
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option5 = value
		End Set
	End Property

	Private m_Option6 As Boolean
	<Description("4+")> _
	Public Property Option6() As Boolean
		Get
			Return Me.m_Option6
		End Get
		Set(ByVal value As Boolean)
			Me.m_Option6 = value
		End Set
	End Property

	''' <summary>
	''' Forwards all five arguments to ItemBase and does nothing else. Options stays unfilled by
	''' this constructor.
	''' </summary>
	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer, ByVal name As String, ByVal description As String)
		MyBase.new(templateId, groupId, id, name, description)
	End Sub

	''' <summary>
	''' Positions 1 to 6 match the number in each property name, and every label repeats that
	''' property's Description. Because the method only appends, calling it more than once leaves
	''' duplicate entries in Options.
	''' </summary>
	Public Overrides Sub FillOptions()
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 1, "Option1", "-"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 2, "Option2", "+-"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 3, "Option3", "+"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 4, "Option4", "2+"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 5, "Option5", "3+"))
		Me.Options.Add(New Models.Option(Me.TemplateId, Me.GroupId, Me.Id, 6, "Option6", "4+"))
	End Sub

	''' <summary>
	''' The value is the constant -1 and does not depend on any state of the item.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' Each flag is appended in property order, Option1 first and Option6 last, through a single
	''' StringBuilder.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim builder As New Text.StringBuilder()

		' GetPropertyDescription(Me, "Option1") reads the Description of the property with this
		' exact name, so the string must track the property name.
		Model.BoolToFlat(Me.Option1, Utility.GetPropertyDescription(Me, "Option1"), builder)
		Model.BoolToFlat(Me.Option2, Utility.GetPropertyDescription(Me, "Option2"), builder)
		Model.BoolToFlat(Me.Option3, Utility.GetPropertyDescription(Me, "Option3"), builder)
		Model.BoolToFlat(Me.Option4, Utility.GetPropertyDescription(Me, "Option4"), builder)
		Model.BoolToFlat(Me.Option5, Utility.GetPropertyDescription(Me, "Option5"), builder)
		Model.BoolToFlat(Me.Option6, Utility.GetPropertyDescription(Me, "Option6"), builder)

		Return builder.ToString
	End Function

End Class
End Namespace
