' Stores six Boolean flags and one string for an item, labelling each property with a Description
' attribute. FillOptions builds seven Option entries numbered 1 to 7 in property order, copying
' those label literals. ToString writes the same seven values in the same order into one
' StringBuilder: the six flags through BoolToFlat with their looked-up descriptions, then the
' string through TextToFlat. Instances are Serializable, so the private fields define the stored
' form.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

<Serializable()>
Public Class Item2_13
	Inherits ItemBase

#Region "Local Variables"
	Private m_Option1 As Boolean
	Private m_Option2 As Boolean
	Private m_Option3 As Boolean
	Private m_Option4 As Boolean
	Private m_Option5 As Boolean
	Private m_Option6 As Boolean
	''' <summary>
	''' This is the single text field. As a String it is Nothing until set, and it comes right after
	''' the Option6 flag in both FillOptions and ToString.
	''' </summary>
	Private m_Option7 As String

#End Region

	Public Sub New(ByVal templateId As Integer, ByVal groupId As Integer, ByVal id As Integer,
		ByVal name As String, ByVal description As String)
		MyBase.New(templateId, groupId, id, name, description)
	End Sub

#Region "Custom Properties"
	<Description("1day")>
	Public Property Option1() As Boolean
		Get
			Return m_Option1
		End Get
		Set(ByVal value As Boolean)
			m_Option1 = value
		End Set
	End Property
	<Description("1W")>
	Public Property Option2() As Boolean
		Get
			Return m_Option2
		End Get
		Set(ByVal value As Boolean)
			m_Option2 = value
		End Set
	End Property
	<Description("2W")>
	Public Property Option3() As Boolean
		Get
			Return m_Option3
		End Get
		Set(ByVal value As Boolean)
			m_Option3 = value
		End Set
	End Property
	<Description("1M")>
	Public Property Option4() As Boolean
		Get
			Return m_Option4
		End Get
		Set(ByVal value As Boolean)
			m_Option4 = value
		End Set
	End Property
	<Description("TC")>
	Public Property Option5() As Boolean
		Get
			Return m_Option5
		End Get
		Set(ByVal value As Boolean)
			m_Option5 = value
		End Set
	End Property
	<Description("コメント")>
	Public Property Option6() As Boolean
		Get
			Return m_Option6
		End Get
		Set(ByVal value As Boolean)
			m_Option6 = value
		End Set
	End Property
	''' <summary>
	''' The empty Description here matches the empty label given to entry 7 in FillOptions.
	''' </summary>
	<Description("")>
	Public Property Option7() As String
		Get
			Return m_Option7
		End Get
		Set(ByVal value As String)
			m_Option7 = value
		End Set
	End Property
#End Region

#Region "Implements"
	''' <summary>
	''' Numbers 1 to 7 follow the property suffixes. Adding a property means appending an entry here
	''' and a matching call in ToString, so the two sequences stay aligned.
	''' </summary>
	Public Overrides Sub FillOptions()
		Options.Add(New [Option](TemplateId, GroupId, Id, 1, "Option1", "1day"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 2, "Option2", "1W"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 3, "Option3", "2W"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 4, "Option4", "1M"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 5, "Option5", "TC"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 6, "Option6", "コメント"))
		Options.Add(New [Option](TemplateId, GroupId, Id, 7, "Option7", ""))
	End Sub

	''' <summary>
	''' -1 for every instance.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryID() As Integer
		Get
			Return -1
		End Get
	End Property

	''' <summary>
	''' Flags are written with descriptions resolved from property-name literals, which the compiler
	''' does not verify. The text field at the end passes empty strings instead of a looked-up
	''' label.
	''' </summary>
	Public Overrides Function ToString() As String
		Dim Sb As New System.Text.StringBuilder
		Model.BoolToFlat(Option1, Utility.GetPropertyDescription(Me, "Option1"), Sb)
		Model.BoolToFlat(Option2, Utility.GetPropertyDescription(Me, "Option2"), Sb)
		Model.BoolToFlat(Option3, Utility.GetPropertyDescription(Me, "Option3"), Sb)
		Model.BoolToFlat(Option4, Utility.GetPropertyDescription(Me, "Option4"), Sb)
		Model.BoolToFlat(Option5, Utility.GetPropertyDescription(Me, "Option5"), Sb)
		Model.BoolToFlat(Option6, Utility.GetPropertyDescription(Me, "Option6"), Sb)
		Model.TextToFlat(Option7, True, Sb, "", "")
		Return Sb.ToString()
	End Function
#End Region

End Class
End Namespace
